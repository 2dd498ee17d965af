' Maintains the raw-material colour table (ColoresMP) through a form with a list of stored rows
' and two edit fields for code and name. The form switches between a browse mode set by Bloquear,
' where rows can be selected, searched or picked, and an edit mode set by DesBloquear. Nuevo or
' Modificar start an edit, and Guardar or Cancelar return to browsing. Modificado, set by Nuevo or
' Modificar, tells Guardar whether to insert or update. When owned by frmMateriasPrimas, the form
' also acts as a picker and hands the chosen code and name back through Codigo, Descripcion and
' Ok.
Imports GestionComercial.ModuloComun

Public Class dlgColoresMP
    ''' <summary>
    ''' Code and name of the picked or saved colour, read by the owner after the dialog closes.
    ''' </summary>
    Public Descripcion, Codigo As String
    ''' <summary>
    ''' Set to True only when a colour is picked or saved for frmMateriasPrimas, each time just
    ''' before the form closes.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' True while editing an existing row and False while creating one; Guardar reads it to choose
    ''' between UPDATE and INSERT.
    ''' </summary>
    Private Modificado As Boolean

    Public Origen As Boolean


    Private Sub Buscar()
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.ColoresMateriasPrimas
        dlgBuscador.ShowDialog()
        ' An empty code means the search ended without a choice. Otherwise, selecting the matching
        ' row raises SelectedIndexChanged, which loads that row into the edit fields.
        If Not dlgBuscador.Codigo = "" Then
            For i As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items(i).Text = dlgBuscador.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
        ' ShowDialog does not dispose the form when it closes, so it is released here after its
        ' Codigo has been read.
        dlgBuscador.Dispose()
    End Sub

    ''' <summary>
    ''' Function keys act only when their toolbar button is both enabled and visible, so the
    ''' keyboard follows the same mode rules that Bloquear and DesBloquear apply to the toolbar. No
    ''' key is handled while Shift is held.
    ''' </summary>
    Private Sub dlgColoresMP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ToolBtnClick As ToolStripButton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    ToolBtnClick = btnNuevo
                    If Not ToolBtnClick Is Nothing Then
                        If ToolBtnClick.Enabled And ToolBtnClick.Visible Then Nuevo()
                    End If
                Case Keys.F3
                    ToolBtnClick = btnModificar
                    If Not ToolBtnClick Is Nothing Then
                        If ToolBtnClick.Enabled And ToolBtnClick.Visible Then Modificar()
                    End If
                ' Escape discards an edit in progress when Cancelar is available; otherwise it
                ' closes the form as a cancelled pick.
                Case Keys.Escape
                    If btnCancelar.Enabled Then
                        ToolBtnClick = btnCancelar
                        If Not ToolBtnClick Is Nothing Then
                            If ToolBtnClick.Enabled And ToolBtnClick.Visible Then Cancelar(sender, e)
                        End If
                    Else
                        ToolBtnClick = btnCerrar
                        If Not ToolBtnClick Is Nothing Then
                            If ToolBtnClick.Enabled And ToolBtnClick.Visible Then
                                Ok = False
                                Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    ToolBtnClick = btnGuardar
                    If Not ToolBtnClick Is Nothing Then
                        If ToolBtnClick.Enabled And ToolBtnClick.Visible Then Guardar()
                    End If
                Case Keys.F5
                    ToolBtnClick = btnEliminar
                    If Not ToolBtnClick Is Nothing Then
                        If ToolBtnClick.Enabled And ToolBtnClick.Visible Then Eliminar()
                    End If
                Case Keys.F6
                    ToolBtnClick = btnBuscar
                    If Not ToolBtnClick Is Nothing Then
                        If ToolBtnClick.Enabled And ToolBtnClick.Visible Then Buscar()
                    End If
                ' Enter is left alone in txtObservaciones and is otherwise handed to SendEnter
                ' with the form.
                Case Keys.Enter
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    ModuloComun.SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Starts in browse mode with no result and fills the list.
    ''' </summary>
    Private Sub dlgColoresMP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Bloquear()
        Ok = False
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Clears the fields after moving focus and only then proposes the next code, so Limpiar does
    ''' not wipe the suggestion.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtDescripcion.Focus()
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub
    ''' <summary>
    ''' Proposes the next code as the highest stored NColorMP plus one, formatted with "00". On an
    ''' empty table MAX returns NULL and the result is "01"; a maximum of 7 gives 8, which formats
    ''' as "08".
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim Datos As New DataSet
        AsignarCodigo = ""
        ModuloComun.ConsultaSQL("SELECT MAX(NColorMP)+1 FROM ColoresMP", Datos)
        For Each MiFila As DataRow In Datos.Tables(0).Rows
            If IsDBNull(MiFila.Item(0)) Then
                AsignarCodigo = "01"
            Else
                AsignarCodigo = Format(ExtraeCampo(MiFila.Item(0), "01", "dd/MM/yy"), "00")
            End If
        Next
    End Function
    ''' <summary>
    ''' Locks the code because it is the key the UPDATE in Guardar matches on, and preselects the
    ''' name so typing replaces it.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtDescripcion.Focus()
        txtDescripcion.SelectionStart = 0
        txtDescripcion.SelectionLength = Len(txtDescripcion.Text)
    End Sub
    ''' <summary>
    ''' Validates the fields, then inserts or updates depending on Modificado. Afterwards it either
    ''' hands the saved row back to frmMateriasPrimas or returns to browse mode with a refreshed
    ''' list.
    ''' </summary>
    Private Sub Guardar()
        Dim Datos As New DataSet
        ' Codes must be exactly two characters, the width AsignarCodigo produces.
        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", vbInformation)
            SetFocus2(txtCodigo)
            Exit Sub
        End If
        If txtDescripcion.Text = "" Then
            MsgBox("Debe introducir la descripción del Color de Hilo", vbInformation)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If
        ' Names must be unique among the other codes; excluding the current code lets an update
        ' keep its own name.
        ConsultaSQL("SELECT Nombre FROM ColoresMP WHERE Nombre='" & Replace(txtDescripcion.Text, "'", "''") & "' AND NColorMP<>'" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un Color de Materia Prima con el mismo nombre", vbInformation)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If
        ' Inserts only when the code is not yet stored and updates only when it still is, so a row
        ' added or removed since the list was loaded gets a message instead of a write.
        If Not Modificado Then
            ConsultaSQL("SELECT NColorMP FROM ColoresMP  WHERE NColorMP='" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count <= 0 Then
                Call EjecutaSQL("INSERT INTO ColoresMP (NColorMP,Nombre) VALUES ('" & Replace(txtCodigo.Text, "'", "''") & "','" & Replace(txtDescripcion.Text, "'", "''") & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de Color de Materia Prima", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ConsultaSQL("SELECT NColorMP FROM ColoresMP WHERE NColorMP='" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                Call EjecutaSQL("UPDATE ColoresMP SET  Nombre='" & Replace(txtDescripcion.Text, "'", "''") & "' WHERE NColorMP='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                MsgBox("No existe el Color de Materia Prima a modificar en la base de datos", vbCritical)
                Exit Sub
            End If
        End If
        ' When picking for frmMateriasPrimas, the saved row is handed back and the form closes.
        ' Close does not end this method, so the reset steps below still run.
        If Me.Owner.Name = "frmMateriasPrimas" Then
            Codigo = txtCodigo.Text.Trim
            Descripcion = txtDescripcion.Text.Trim
            Ok = True
            Me.Close()
        End If
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub
    ''' <summary>
    ''' Returns to browse mode and reloads the selected row from the database, discarding typed
    ''' changes; with nothing selected, the fields keep their text.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then refuses the delete while any row of MateriasPrimas still uses
    ''' this colour code.
    ''' </summary>
    Private Sub Eliminar()
        Dim dr
        Dim Datos As New DataSet

        dr = MsgBox("¿Desea eliminar el Color de Materia Prima '" & txtCodigo.Text & "'?", vbCritical + MsgBoxStyle.YesNo + vbQuestion)
        If dr = MsgBoxResult.Yes Then
            ConsultaSQL("SELECT * FROM MateriasPrimas WHERE NColorMP='" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el Color de Materia Prima porque existen materias primas con este color", vbExclamation)
                Exit Sub
            End If
            Call EjecutaSQL("DELETE ColoresMP WHERE NColorMP='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub
    ''' <summary>
    ''' Browse mode: the edit area is disabled and only actions that need no current row are
    ''' enabled. Modificar and Eliminar stay off until SelectedIndexChanged finds a stored row.
    ''' </summary>
    Private Sub Bloquear()
        ' Datos here is the form's control; the methods that declare a local DataSet named Datos
        ' shadow it.
        Datos.Enabled = False
        Tabla1.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        btnBuscar.Enabled = True
    End Sub

    ''' <summary>
    ''' Edit mode: the list, search, new and close actions stay locked until Guardar or Cancelar
    ''' calls Bloquear.
    ''' </summary>
    Private Sub DesBloquear()
        Datos.Enabled = True
        Tabla1.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnCancelar.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
        btnBuscar.Enabled = False
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtDescripcion.Text = ""
    End Sub

    ''' <summary>
    ''' Reloads the list ordered by code; Buscar depends on each item's Text holding the code.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Datos As New DataSet
        ConsultaSQL("SELECT NColorMP,Nombre FROM ColoresMP order by NColorMP", Datos)
        ListaData(Datos, Tabla, 0, False)
    End Sub

    ''' <summary>
    ''' Selects the whole text on focus so typing replaces it; txtCodigo does the same.
    ''' </summary>
    Private Sub txtDescripcion_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' A double-click picks the row only when the owner matches the default frmMateriasPrimas
    ''' instance by ToString, returning the row's code and name through Codigo, Descripcion and Ok.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Owner.ToString = My.Forms.frmMateriasPrimas.ToString Then
            If Tabla.SelectedItems.Count > 0 Then
                Ok = True
                Codigo = Tabla.SelectedItems(0).Text
                Descripcion = Tabla.SelectedItems(0).SubItems(1).Text
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the selected row back from the table rather than from the list item, and enables
    ''' Modificar and Eliminar only if the row still exists. With no selection, nothing changes.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Datos As New DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ModuloComun.ConsultaSQL("SELECT * FROM ColoresMP WHERE NColorMP='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NColorMP"), "", "dd/MM/yy")
                txtDescripcion.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
            Else
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes without setting Ok, so it keeps the False set in Load; both places that set Ok to
    ''' True close the form immediately.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The toolbar handlers call the same methods that the function keys reach through the KeyDown
    ''' handler.
    ''' </summary>
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar(sender, e)
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub
End Class
