' Wires the form's activation, closing and key events to the shared serial port in Principal and
' to the toolbar actions. Activation opens the port reader if the port is closed, and closing
' releases it. Each function-key shortcut runs its action only when the matching toolbar button
' exists and is enabled and visible, so keys follow the same rules as the buttons.
Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    Private Sub frmDetalleAlbaran_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not Principal.PuertoSerie.IsOpen Then
            Principal.IniciarLectorPuertoSerie()
        End If
    End Sub

    Private Sub frmDetalleAlbaran_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The timer is stopped before the shared port is closed, and the close runs only if the
        ' port is open.
        Me.TimerLectorPuertoSerie.Stop()
        Me.TimerLectorPuertoSerie.Enabled = False

        If Principal.PuertoSerie.IsOpen Then
            Principal.CerrarLectorPuertoSerie()
            Principal.PuertoSerie.Close()
        End If
    End Sub

    Private Sub frmDetalleAlbaran_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Dim Boton As ToolStripButton = Nothing

        Select Case e.KeyCode
            Case Keys.F2
                Boton = btnNuevo
                If Not Boton Is Nothing Then If Boton.Enabled And Boton.Visible Then Nuevo()

            Case Keys.F3
                Boton = btnModificar
                If Not Boton Is Nothing Then If Boton.Enabled And Boton.Visible Then Modificar()

            ' Escape cancels while Cancel is enabled; otherwise it closes the form, subject to the
            ' Close button's state.
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    Boton = btnCancelar
                    If Not Boton Is Nothing Then If Boton.Enabled And Boton.Visible Then Cancelar()
                Else
                    Boton = btnCerrar
                    If Not Boton Is Nothing Then If Boton.Enabled And Boton.Visible Then Me.Close()
                End If

            Case Keys.F4
                Boton = btnGuardar
                If Not Boton Is Nothing Then If Boton.Enabled And Boton.Visible Then Guardar()

            Case Keys.Return
                ' In the two observation boxes Return is left to the text box; elsewhere SendEnter
                ' handles it.
                If ActiveControl.Name = "txtObservaciones" Then Exit Sub
                If ActiveControl.Name = "txtObservacionesEnvio" Then Exit Sub
                SendEnter(Me)

            Case Keys.N And e.Alt And e.Control
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                ' Toggles the hidden-series setting; the series combo is reloaded only when
                ' NAlbaranCargar is empty.
                If NAlbaranCargar = "" Then CargarComboSeries()
            Case Keys.F10
                ' F10 launches the external program only if its executable exists under the
                ' startup folder and btnModificar is disabled.
                If System.IO.File.Exists(Application.StartupPath & "\AplicacionesExternas\LectorBasculas.exe") = True And btnModificar.Enabled = False Then AbrirAplicacionExterna()
        End Select
    End Sub

End Class
