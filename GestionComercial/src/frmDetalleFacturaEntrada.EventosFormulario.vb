' Event handlers for the incoming-invoice detail form cover closing, switching to edit mode,
' cancelling an edit, keyboard shortcuts and the serial-port barcode reader. Activating the form
' opens the reader if its port is closed, and closing the form stops the reader timer and closes
' the port. Each shortcut key runs the same action as its toolbar button, but only while that
' button exists, is enabled and is visible. The button state set elsewhere therefore also decides
' what the keyboard can do.
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles
Imports ModuloFacturasEntrada
Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Switches an existing invoice into edit mode and keeps its current number in NFacturaAnt, so
    ''' the number from before the edit stays available after NFactura changes.
    ''' </summary>
    Public Sub Modificar()
        Habilitar(True)
        Bloquear(True)
        txtNProveedor.Focus()
        NuevaFactura = False
        NFacturaAnt = NFactura
    End Sub

    ''' <summary>
    ''' Comprueba si el lector™ de c™digos de barras est™ conectado. Si no lo est™, lo activa.
    ''' </summary>
    Private Sub frmDetalleFacturaEntrada_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Principal.PuertoSerie.IsOpen = False Then Principal.IniciarLectorPuertoSerie()
    End Sub

    Private Sub frmDetalleFacturaEntrada_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The reader timer is stopped first, then the port is closed only if it is still open.
        TimerLectorPuertoSerie.Stop()
        TimerLectorPuertoSerie.Enabled = False

        If Principal.PuertoSerie.IsOpen Then
            Principal.CerrarLectorPuertoSerie()
            Principal.PuertoSerie.Close()
        End If
    End Sub

    ''' <summary>
    ''' Control de teclas de acceso r™pido
    ''' </summary>
    Private Sub frmDetalleFacturaEntrada_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim Bt As System.Windows.Forms.ToolStripButton
        Select Case e.KeyCode
            ' Each shortcut repeats the same guard: the button must not be Nothing and must be
            ' both enabled and visible.
            Case Keys.F2
                Bt = btnNuevo
                If Not Bt Is Nothing Then
                    If Bt.Enabled And Bt.Visible Then
                        Nuevo(sender, e)
                    End If
                End If

            Case Keys.F3
                Bt = btnModificar
                If Not Bt Is Nothing Then
                    If Bt.Enabled And Bt.Visible Then
                        Modificar()
                    End If
                End If


            ' Escape cancels the edit while Cancel is enabled; otherwise it closes the form,
            ' subject to the Close button's own guard.
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    Bt = btnCancelar
                    If Not Bt Is Nothing Then
                        If Bt.Enabled And Bt.Visible Then
                            Cancelar(sender, e)
                        End If
                    End If
                Else
                    Bt = btnCerrar
                    If Not Bt Is Nothing Then
                        If Bt.Enabled And Bt.Visible Then
                            Me.Close()
                        End If
                    End If
                End If

            Case Keys.F4
                Bt = btnGuardar
                If Not Bt Is Nothing Then
                    If Bt.Enabled And Bt.Visible Then
                        Guardar(sender, e)
                    End If
                End If

            Case Keys.Enter
                ' Cropatamos comportamiento especial para textbox observaciones
                If Me.ActiveControl.Name = "txtObservaciones" Then
                    Exit Sub
                Else
                    SendEnter(Me)
                End If

            Case Keys.N And e.Alt And e.Control
                ' Flips the application-wide hidden-series flag; the series combo is reloaded only
                ' for a new invoice.
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                If NuevaFactura Then CargarComboSeries()
        End Select
    End Sub

    ''' <summary>
    ''' Leaves edit mode, clears the fields and reloads the invoice; for a new invoice, Modificar
    ''' stays disabled.
    ''' </summary>
    Private Sub Cancelar(sender As Object, e As EventArgs)
        Habilitar(False)
        Bloquear(False)
        Limpiar(sender, e)
        CargarFactura(sender, e)
        If NuevaFactura = True Then btnModificar.Enabled = False
    End Sub

    Private Sub dgVencimientos_Leave(sender As Object, e As EventArgs)
        ' Recalculates the due-date total whenever focus leaves the grid.
        TotalVencimientos()
    End Sub


End Class
