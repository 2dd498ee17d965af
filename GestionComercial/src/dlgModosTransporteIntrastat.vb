''' <summary>
''' Maintains the list of Intrastat transport modes in a dialog that switches between a browse state
''' and an edit state. The shared ModoTransporte object holds the record on screen: selecting a row
''' reloads it by code, New replaces it with a blank one, and Save copies the form fields into it
''' before calling its Guardar. Habilitar switches the controls between the two states. GeneraTabla
''' refills the list after each successful save or delete, highlights the default row and reselects
''' the record that was being edited. Function keys trigger the same buttons.
''' </summary>
Public Class dlgModosTransporteIntrastat
    Public Ok As Boolean
    ''' <summary>
    ''' A non-empty NModoTransporteModificando marks a record that already exists; Modify, Delete
    ''' and Cancel use it as the code to act on or reload.
    ''' </summary>
    Public ModoTransporte As New clsModoTransporteIntrastat

    Private Sub dlgModosTransporteIntrastat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Keys pressed with Shift are ignored, so Shift+F2 and the like do nothing.
        If Not e.Shift Then
            Select Case e.KeyCode

                Case Keys.F2
                    btnNuevo.PerformClick()

                Case Keys.F3
                    btnModificar.PerformClick()

                Case Keys.Escape
                    ' Cancel is enabled only in the edit state, so Escape abandons an edit when
                    ' one is in progress and otherwise closes the dialog.
                    If btnCancelar.Enabled = True Then btnCancelar.PerformClick() Else btnCerrar.PerformClick()

                Case Keys.F4
                    btnGuardar.PerformClick()

                Case Keys.F5
                    btnEliminar.PerformClick()

                Case Keys.F6
                    btnBuscar.PerformClick()

                Case Keys.Enter
                    ' Enter in txtObservaciones is left to that control instead of being passed to
                    ' SendEnter.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)

            End Select
        End If
    End Sub

    Private Sub dlgModosTransporteIntrastat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Habilitar(False)
        Ok = False
        GeneraTabla()
    End Sub

    Private Sub Habilitar(ByVal Habilit As Boolean)
        ' Habilit True means the edit state: the list, New and Search are locked while Save and
        ' Cancel become available.
        Tabla1.Enabled = Not Habilit
        btnNuevo.Enabled = Not Habilit
        btnGuardar.Enabled = Habilit
        btnCancelar.Enabled = Habilit
        btnBuscar.Enabled = Not Habilit
        HabilitarControlesForm(gbDatos, Habilit)
        txtCodigo.ReadOnly = Not Habilit

        ' Modify and Delete need an existing record, so when NModoTransporteModificando is empty
        ' they stay disabled in both states.
        If Not ModoTransporte.NModoTransporteModificando = "" Then
            btnModificar.Enabled = Not Habilit
            btnEliminar.Enabled = Not Habilit
        Else
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If
    End Sub

    Private Sub ActualizarDatosControles()
        txtCodigo.Text = ModoTransporte.NModoTransporte
        txtDescripcion.Text = ModoTransporte.Nombre
        ckDefecto.Checked = ModoTransporte.Defecto
    End Sub

    Private Sub ActualizarDatosClase()
        ModoTransporte.NModoTransporte = txtCodigo.Text
        ModoTransporte.Nombre = txtDescripcion.Text
        ModoTransporte.Defecto = ckDefecto.Checked
    End Sub

    Private Sub GeneraTabla()

        Dim vModoSel As String = ""

        ' The code is taken before ListaData refills the list, so the same row can be selected
        ' again afterwards.
        If Not ModoTransporte.NModoTransporteModificando = "" Then vModoSel = ModoTransporte.NModoTransporteModificando

        ListaData(clsModoTransporteIntrastat.CargarTablaModosTransporte, Tabla, False)

        ' Exit For stops at the first row whose default column reads "Sí", so only that row is
        ' painted green.
        For Each ItmX As ListViewItem In Tabla.Items
            If ItmX.SubItems(cDefecto.Index).Text = "Sí" Then
                ItmX.BackColor = Color.LightGreen
                Exit For
            End If
        Next

        If Not vModoSel = "" Then
            For Each itmX As ListViewItem In Tabla.Items
                If itmX.Text = vModoSel Then
                    itmX.Selected = True
                    Exit For
                End If
            Next
        End If

    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            ' The first column holds the code, which is used to reload the whole record. With no
            ' row selected, a blank record is loaded instead, and any selection change returns the
            ' dialog to the browse state.
            ModoTransporte = New clsModoTransporteIntrastat(Tabla.SelectedItems.Item(0).Text)
        Else
            ModoTransporte = New clsModoTransporteIntrastat
        End If
        Habilitar(False)
        ActualizarDatosControles()
    End Sub



    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ModoTransporte = New clsModoTransporteIntrastat
        ActualizarDatosControles()
        Habilitar(True)
        txtCodigo.Focus()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If Not ModoTransporte.NModoTransporteModificando = "" Then
            Habilitar(True)
            txtCodigo.Focus()
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim vMensaje As String = ""
        ' If Guardar fails, the dialog stays in the edit state with the typed values and shows the
        ' message it returned.
        ActualizarDatosClase()
        If ModoTransporte.Guardar(vMensaje) Then
            Habilitar(False)
            GeneraTabla()
        Else
            MsgBox(vMensaje, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Habilitar(False)
        ' Cancel reloads the record from its stored code instead of keeping the object, because a
        ' failed save may already have overwritten its fields with the edited values.
        If Not ModoTransporte.NModoTransporteModificando = "" Then
            ModoTransporte = New clsModoTransporteIntrastat(ModoTransporte.NModoTransporteModificando)
        Else
            ModoTransporte = New clsModoTransporteIntrastat
        End If
        ActualizarDatosControles()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If MsgBox("¿Desea eliminar el modo de transporte '" & ModoTransporte.NModoTransporteModificando & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' Deletion is refused while invoices use the code, and the record stays loaded.
            If clsModoTransporteIntrastat.ExisteModoTransporteEnFacturas(ModoTransporte.NModoTransporteModificando) Then
                MsgBox("No se puede eliminar el modo de transporte porque se está utilizando en facturas", MsgBoxStyle.Exclamation)
            Else
                clsModoTransporteIntrastat.Eliminar(ModoTransporte.NModoTransporteModificando)
                ModoTransporte = New clsModoTransporteIntrastat
                Habilitar(False)
                ActualizarDatosControles()
                GeneraTabla()
            End If
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.ModosTransporteIntrastat
        dlg.ShowDialog()
        ' Only a numeric code returned by the search dialog is looked up. The loop does not stop
        ' at a match, so every row with that code is selected and scrolled into view.
        If IsNumeric(dlg.Codigo) Then
            For Ii As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items(Ii).Text = dlg.Codigo Then
                    Tabla.Items(Ii).Selected = True
                    Tabla.EnsureVisible(Ii)
                End If
            Next
        End If
        dlg.Dispose()
    End Sub

End Class
