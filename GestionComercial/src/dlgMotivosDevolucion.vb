''' <summary>
''' Maintains return reasons through a list view and an edit group box, with MotivoDevolucion
''' holding the record in use. Selecting a row builds that record from the row's code and shows it
''' in the fields. The buttons, or the keys F2 to F6 and Escape, create, edit, save, cancel, delete
''' or search. Habilitar switches between browse mode (list, New, Search active) and edit mode
''' (fields, Save, Cancel active). ActualizarDatosControles copies the object into the controls, and
''' ActualizarDatosClase copies them back before Guardar. After a save or delete, GeneraTabla
''' reloads the list and reselects the record that was being edited.
''' </summary>
Public Class dlgMotivosDevolucion

    Public Ok As Boolean
    ''' <summary>
    ''' Current record, replaced by a new instance on selection, New, Cancel and Delete; a
    ''' NMotivoModificando above zero marks a stored record and is what enables Modify and Delete.
    ''' </summary>
    Public MotivoDevolucion As New clsMotivoDevolucion

    Private Sub dlgMotivosDevolucion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' With Shift held, no shortcut is handled at all.
        If e.Shift = False Then
            If e.KeyCode = Keys.F2 Then
                btnNuevo.PerformClick()
            ElseIf e.KeyCode = Keys.F3 Then
                btnModificar.PerformClick()
            ElseIf e.KeyCode = Keys.Escape Then
                ' Cancel is enabled only in edit mode, so Escape abandons an edit when editing and
                ' closes the dialog otherwise.
                If btnCancelar.Enabled = True Then
                    btnCancelar.PerformClick()
                Else
                    btnCerrar.PerformClick()
                End If
            ElseIf e.KeyCode = Keys.F4 Then
                btnGuardar.PerformClick()
            ElseIf e.KeyCode = Keys.F5 Then
                btnEliminar.PerformClick()
            ElseIf e.KeyCode = Keys.F6 Then
                btnBuscar.PerformClick()
            ElseIf e.KeyCode = Keys.Enter Then
                ' When txtObservaciones has focus, Enter is not passed to SendEnter.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
            End If
        End If
    End Sub

    Private Sub dlgMotivosDevolucion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Habilitar(False)
        Me.Ok = False

        Me.GeneraTabla()
    End Sub

    Private Sub Habilitar(ByVal Habilit As Boolean)
        Me.Tabla1.Enabled = Not Habilit
        Me.btnNuevo.Enabled = Not Habilit
        Me.btnGuardar.Enabled = Habilit
        Me.btnCancelar.Enabled = Habilit
        Me.btnBuscar.Enabled = Not Habilit

        HabilitarControlesForm(gbDatos, Habilit)
        ' Set after HabilitarControlesForm so the code box stays read-only in edit mode too.
        Me.txtCodigo.ReadOnly = True

        ' A new, unsaved object keeps Modify and Delete disabled in both modes; a stored record
        ' enables them only while browsing.
        If Me.MotivoDevolucion.NMotivoModificando > 0 Then
            Me.btnModificar.Enabled = Not Habilit
            Me.btnEliminar.Enabled = Not Habilit
        Else
            Me.btnModificar.Enabled = False
            Me.btnEliminar.Enabled = False
        End If
    End Sub

    Private Sub ActualizarDatosControles()
        Me.txtCodigo.Text = Me.MotivoDevolucion.NMotivo
        Me.txtReferencia.Text = Me.MotivoDevolucion.Referencia
        Me.txtDescripcion.Text = Me.MotivoDevolucion.Nombre
        Me.ckDefecto.Checked = Me.MotivoDevolucion.Defecto
    End Sub

    Private Sub ActualizarDatosClase()
        Me.MotivoDevolucion.NMotivo = TextoNumerico(Me.txtCodigo.Text, "0", -1, False)
        Me.MotivoDevolucion.Referencia = txtReferencia.Text
        Me.MotivoDevolucion.Nombre = Me.txtDescripcion.Text
        Me.MotivoDevolucion.Defecto = Me.ckDefecto.Checked
    End Sub

    Private Sub GeneraTabla()
        Dim nMotivoSele As Integer = 0

        ' The edited record's code is kept before the list is rebuilt, so its row can be selected
        ' again afterwards.
        If Me.MotivoDevolucion.NMotivoModificando > 0 Then nMotivoSele = Me.MotivoDevolucion.NMotivoModificando

        Dim Datos As DataTable = clsMotivoDevolucion.CargarTablaMotivosDevolucion

        ListaData(Datos, Me.Tabla, False)

        Dim Fila As ListViewItem
        ' Only the first row whose cDefecto column reads "Sí" is coloured, because the loop stops
        ' there.
        For Each Fila In Me.Tabla.Items
            If Fila.SubItems(cDefecto.Index).Text = "Sí" Then
                Fila.BackColor = Color.LightGreen
                Exit For
            End If
        Next

        If nMotivoSele > 0 Then
            For Each Fila In Me.Tabla.Items
                ' Matching is on the first column's text; for example, NMotivoModificando 7
                ' selects the row whose text is "7".
                If Fila.Text = CStr(nMotivoSele) Then
                    Fila.Selected = True
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Me.Tabla.SelectedItems.Count > 0 Then
            ' Any selection change, including clearing it, returns the form to browse mode, which
            ' discards unsaved edits in the fields.
            Me.MotivoDevolucion = New clsMotivoDevolucion(Me.Tabla.SelectedItems(0).Text)
        Else
            Me.MotivoDevolucion = New clsMotivoDevolucion
        End If

        Me.Habilitar(False)
        Me.ActualizarDatosControles()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Me.MotivoDevolucion = New clsMotivoDevolucion
        Me.ActualizarDatosControles()
        Me.Habilitar(True)
        Me.txtReferencia.Focus()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If Me.MotivoDevolucion.NMotivoModificando > 0 Then
            Me.Habilitar(True)
            Me.txtReferencia.Focus()
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim sMsgBox As String = ""

        ' The fields must be copied into the object first, since Guardar works on the object. If
        ' Guardar fails, it reports through sMsgBox and the form stays in edit mode.
        Me.ActualizarDatosClase()

        If Me.MotivoDevolucion.Guardar(sMsgBox) Then
            Me.Habilitar(False)
            Me.GeneraTabla()
        Else
            MsgBox(sMsgBox, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Habilitar(False)
        If Me.MotivoDevolucion.NMotivoModificando > 0 Then
            ' Cancel rebuilds a stored record from its code, so edited values are dropped; for a
            ' new record, it just clears the fields.
            Me.MotivoDevolucion = New clsMotivoDevolucion(CStr(Me.MotivoDevolucion.NMotivoModificando))
        Else
            Me.MotivoDevolucion = New clsMotivoDevolucion
        End If
        Me.ActualizarDatosControles()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If MsgBox("¿Está seguro de eliminar el motivo de devolución '" & Me.MotivoDevolucion.Referencia & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' The delete uses NMotivoModificando, which is above zero here because the button is
            ' enabled only for a stored record.
            clsMotivoDevolucion.Eliminar(CStr(Me.MotivoDevolucion.NMotivoModificando))
            Me.MotivoDevolucion = New clsMotivoDevolucion
            Me.Habilitar(False)
            Me.ActualizarDatosControles()
            Me.GeneraTabla()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim formulario As New dlgBuscador
        formulario.Owner = Me
        formulario.TipoBuscador = dlgBuscador.Buscadores.MotivosDevolucion
        formulario.ShowDialog()

        ' Codigo is acted on only when numeric. The loop does not stop at a match, and selecting a
        ' row raises SelectedIndexChanged, which loads that record.
        If IsNumeric(formulario.Codigo) = True Then
            For n As Integer = 0 To Me.Tabla.Items.Count - 1
                If Me.Tabla.Items(n).Text = formulario.Codigo Then
                    Me.Tabla.Items(n).Selected = True
                    Me.Tabla.EnsureVisible(n)
                End If
            Next
        End If
    End Sub

End Class
