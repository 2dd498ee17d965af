''' <summary>
''' Maintains the MotivosSaldo table (code, name, notes) through a form that switches between a
''' browse mode (Bloquear) and an edit mode (DesBloquear). Selecting a row in Tabla loads that
''' record into the text boxes. Nuevo or Modificar then open edit mode, and the Modificado flag
''' tells Guardar whether to INSERT or UPDATE. Every successful save or delete returns to browse
''' mode, clears the fields and rebuilds the list with GeneraTabla. Function keys and Escape on the
''' form map onto the same buttons, so keyboard and mouse follow the same path.
''' </summary>
Public Class dlgMotivosSaldo
    Private OrdenarFilas As New ListViewColumnSorter ' Ordenador de columnas del listview
    ''' <summary>
    ''' True while editing an existing record and False for a new one; Guardar reads it to choose
    ''' between UPDATE and INSERT.
    ''' </summary>
    Private Modificado As Boolean

    Private Sub dlgMotivosSaldo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Bloquear()
        Call GeneraTabla()
    End Sub

    ''' <summary>
    ''' The fields are cleared before AsignarCodigo fills txtCodigo, because Limpiar would otherwise
    ''' erase the new code.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        Call DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtNombre.Focus()
        Call Limpiar()
        txtCodigo.Enabled = False
        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Proposes the next code as the highest stored code plus one, so a maximum of 7 gives 8. On an
    ''' empty table MAX returns NULL, which gives 1.
    ''' </summary>
    Private Function AsignarCodigo() As Integer
        Dim ds As DataSet
        Dim Fila As DataRow
        ConsultaSQL("SELECT MAX(Codigo)+1 FROM MotivosSaldo", ds)
        For Each Fila In ds.Tables(0).Rows
            If IsDBNull(Fila(0)) Then
                AsignarCodigo = 1
            Else
                AsignarCodigo = ExtraeCampo(Fila(0), 1)
            End If
        Next
    End Function

    ''' <summary>
    ''' Keeps the loaded code locked and selects the whole name, so typing replaces it.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True
        Call DesBloquear()
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    ''' <summary>
    ''' Rejects an empty name first. It then refuses a name already used by a different code; the
    ''' Codigo&lt;&gt; filter keeps a record being edited from clashing with itself. On a duplicate
    ''' the form stays in edit mode.
    ''' </summary>
    Private Sub Guardar()
        Dim ds As DataSet
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del motivo de saldo", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If
        ConsultaSQL("SELECT Nombre FROM MotivosSaldo WHERE Nombre='" & Replace(txtNombre.Text, "'", "''") & "' AND Codigo<>'" & Replace(txtCodigo.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un registro con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
        Else
            ' The code is checked again before inserting, since a row with that code may exist by
            ' the time of saving. An update also requires the row to still exist. Either failure
            ' leaves the form in edit mode.
            If Modificado = False Then
                ConsultaSQL("SELECT Codigo FROM MotivosSaldo WHERE Codigo='" & Replace(txtCodigo.Text, "'", "''") & "'", ds)
                If ds.Tables(0).Rows.Count <= 0 Then
                    EjecutaSQL("INSERT INTO MotivosSaldo (Codigo,Nombre,Observaciones) VALUES ('" & Replace(txtCodigo.Text, "'", "''") & "','" & Replace(txtNombre.Text, "'", "''") & "','" & Replace(txtObservaciones.Text, "'", "''") & "')")
                Else
                    MsgBox("Ya existe este código de tipo de motivo de saldo", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Else
                ConsultaSQL("SELECT Codigo FROM MotivosSaldo WHERE Codigo='" & Replace(txtCodigo.Text, "'", "''") & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    EjecutaSQL("UPDATE MotivosSaldo SET Nombre='" & Replace(txtNombre.Text, "'", "''") & "', Observaciones='" & Replace(txtObservaciones.Text, "'", "''") & "' WHERE Codigo='" & Replace(txtCodigo.Text, "'", "''") & "'")
                Else
                    MsgBox("No existe el motivo de saldo a modificar en la base de datos", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            ' This runs only after a successful insert or update.
            Call Bloquear()
            Call Limpiar()
            Call GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Returns to browse mode and reloads the selected row, discarding the edits. If no row is
    ''' selected, the selection handler leaves the fields as they are.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Call Bloquear()
        Call Tabla_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Deletes the record whose code is currently in txtCodigo, only after the user answers Yes.
    ''' </summary>
    Private Sub Eliminar()
        Dim ds As DataSet
        Dim Respuesta As Object
        Respuesta = MsgBox("¿Desea eliminar el motivo de saldo '" & txtCodigo.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If Respuesta = MsgBoxResult.Yes Then
            EjecutaSQL("DELETE MotivosSaldo WHERE Codigo='" & Replace(txtCodigo.Text, "'", "''") & "'")
            Call Bloquear()
            Call Limpiar()
            Call GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browse mode: the input fields are locked, and only Nuevo and Cerrar are available until a
    ''' row is selected.
    ''' </summary>
    Private Sub Bloquear()
        Datos.Enabled = False
        txtObservaciones.Enabled = False
        Tabla1.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
    End Sub

    ''' <summary>
    ''' Edit mode: the list and the Nuevo and Cerrar buttons are locked. Nuevo and Modificar disable
    ''' btnEliminar again right after calling this.
    ''' </summary>
    Private Sub DesBloquear()
        Datos.Enabled = True
        txtObservaciones.Enabled = True
        Tabla1.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnCancelar.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtObservaciones.Text = ""
    End Sub

    Private Sub GeneraTabla()
        Dim ds As DataSet
        ' The sorter is detached while ListaData refills the list and reattached afterwards, so
        ' the last column sort applies again to the new rows.
        Tabla.ListViewItemSorter = Nothing ' Quitamos el ordenador
        ConsultaSQL("SELECT Codigo, Nombre FROM MotivosSaldo ORDER BY Codigo", ds)
        Call ListaData(ds, Tabla)
        Tabla.ListViewItemSorter = OrdenarFilas ' Activamos el ordenador
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' PerformClick goes through the buttons, so a key whose button is disabled in the current mode
    ''' does nothing.
    ''' </summary>
    Private Sub dlgMotivosSaldo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                btnNuevo.PerformClick()
            Case Keys.F3
                btnModificar.PerformClick()
            ' Escape cancels the edit while in edit mode and closes the form otherwise.
            Case Keys.Escape
                If btnCancelar.Enabled = True Then
                    Call Cancelar(sender, e)
                Else
                    Close()
                End If
            Case Keys.F5
                btnGuardar.PerformClick()
            Case Keys.F6
                btnEliminar.PerformClick()
            Case Keys.Enter
                ' Enter inside txtObservaciones is left to that box; anywhere else SendEnter
                ' handles it.
                If ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    ''' <summary>
    ''' Loads the full record for the first selected item, using its text as the code. A code no
    ''' longer found clears the fields and turns off Modificar and Eliminar.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim ds As DataSet
        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM MotivosSaldo WHERE Codigo='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Codigo"))
                txtNombre.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"))
                txtObservaciones.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Observaciones"))
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
            Else
                Call Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Call FormatoTextBox(sender, 1)
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        Call OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub

    Private Sub txtPesoLineal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 5)
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Call Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Call Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Call Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Call Cancelar(sender, e)
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Call Eliminar()
    End Sub

    Private Sub dlgMotivosSaldo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The control box is hidden again on every resize.
        ControlBox = False
    End Sub
End Class
