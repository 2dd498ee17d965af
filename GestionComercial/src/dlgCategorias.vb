''' <summary>
''' Lists, creates, edits and deletes rows of the Categorias table, and can hand a chosen category
''' back to the form that opened it. Load locks the edit panel and fills the list. Selecting a row
''' loads its fields, and Nuevo or Modificar unlock the panel and set Modificado, which tells
''' Guardar whether to insert or update. Bloquear and DesBloquear switch the buttons between a
''' browse state and an edit state. The F2–F6 and Escape keys call the same routines only while the
''' matching button is enabled and visible. When the owner is frmArticulos, saving or
''' double-clicking a row fills Codigo, Referencia and Descripcion, sets Ok and closes.
''' </summary>
Public Class dlgCategorias
    ''' <summary>
    ''' Descripcion, Referencia and Codigo are filled only when the dialog returns a category to
    ''' frmArticulos, from Guardar or from a double-click on the list.
    ''' </summary>
    Public Descripcion As String
    Public Referencia As String
    Public Codigo As String
    ''' <summary>
    ''' Reset to False on load and on Escape-close; set to True only where a category is handed back
    ''' to the owner.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' True while an existing row is being edited and False for a new one; Guardar reads it to
    ''' choose between UPDATE and INSERT.
    ''' </summary>
    Private Modificado As Boolean
    Public Origen As Boolean
    ''' <summary>
    ''' Filters the list when CategoriaComoNivel3 is set and is written into NSubfamilia on every
    ''' insert and update; it defaults to "0".
    ''' </summary>
    Public NSubfamilia As String = "0"

    ''' <summary>
    ''' Opens the category search dialog for the same subfamily; if it returns a numeric code,
    ''' selects every list row whose first column equals that code and scrolls it into view. For
    ''' example, a return of "7" selects row "7", and the ListView then raises SelectedIndexChanged
    ''' to load its fields.
    ''' </summary>
    Private Sub Buscar()
        Dim dlg As New dlgBuscador
        dlg.NSubfamilia = NSubfamilia
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Categorias
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            For i As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items(i).Text = dlg.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
        ' ShowDialog does not dispose the form on close, so it is released here after Codigo has
        ' been read.
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Shortcuts act only without Shift, and each one checks its button so the keyboard cannot skip
    ''' past the state set by Bloquear or DesBloquear.
    ''' </summary>
    Private Sub dlgCategorias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btn As ToolStripButton = Nothing

        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    btn = btnNuevo
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then Nuevo()
                    End If
                Case Keys.F3
                    btn = btnModificar
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then Modificar()
                    End If
                ' While editing, Cancelar is enabled, so Escape discards the edit; in the browse
                ' state it closes the dialog with Ok set to False.
                Case Keys.Escape
                    If btnCancelar.Enabled Then
                        btn = btnCancelar
                        If btn IsNot Nothing Then
                            If btn.Enabled And btn.Visible Then Cancelar(sender, e)
                        End If
                    Else
                        btn = btnCerrar
                        If btn IsNot Nothing Then
                            If btn.Enabled And btn.Visible Then
                                Ok = False
                                Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    btn = btnGuardar
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then Guardar()
                    End If
                Case Keys.F5
                    btn = btnEliminar
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then Eliminar()
                    End If
                Case Keys.F6
                    btn = btnBuscar
                    If btn IsNot Nothing Then
                        If btn.Enabled And btn.Visible Then Buscar()
                    End If
                Case Keys.Enter
                    ' Enter is left alone in txtObservaciones; in every other control SendEnter is
                    ' applied to the form.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Starts in the browse state with Ok cleared, so closing without a choice reports no
    ''' selection.
    ''' </summary>
    Private Sub dlgCategorias_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        Ok = False
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Clearing Modificado makes Guardar insert. Limpiar runs before AsignarCodigo so the proposed
    ''' code is not wiped, and the code box stays editable so the user can override it.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtReferencia.Focus()
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub


    ''' <summary>
    ''' Proposes the highest NCategoria across all subfamilies plus one: a maximum of 12 gives "13",
    ''' and an empty table returns NULL, which gives "1". If the query yields no rows, the result
    ''' stays "".
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim dedonde As DataRow
        Dim ds As New DataSet
        AsignarCodigo = ""
        ConsultaSQL("SELECT MAX(NCategoria)+1 FROM Categorias", ds)
        For Each dedonde In ds.Tables(0).Rows
            If IsDBNull(dedonde(0)) Then
                AsignarCodigo = "1"
            Else
                AsignarCodigo = ExtraeCampo(dedonde(0), "1", "dd/MM/yy")
            End If
        Next

    End Function

    ''' <summary>
    ''' The code box is locked so the UPDATE in Guardar targets the row that was loaded from the
    ''' list.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Checks run in this order: numeric code, non-empty reference, non-empty name, reference not
    ''' used by another code, and name not used by another code. Only then does it insert or update.
    ''' </summary>
    Private Sub Guardar()
        Dim ds As New DataSet

        If Not IsNumeric(txtCodigo.Text) Then
            MsgBox("El código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If

        If txtReferencia.Text = "" Then
            MsgBox("Debe introducir la referencia de la categoria", MsgBoxStyle.Information)
            SetFocus2(txtReferencia)
            Exit Sub
        End If

        If txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre de la categoria", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        ' The NCategoria<> condition excludes the row being saved, so editing a category without
        ' changing its reference still passes.
        ConsultaSQL("SELECT Referencia FROM Categorias WHERE Referencia = '" & Replace(txtReferencia.Text, "'", "''") & "' AND NCategoria<>'" & Replace(txtCodigo.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe una categoria con la misma referencia", MsgBoxStyle.Information)
            SetFocus2(txtReferencia)
            Exit Sub
        End If

        ConsultaSQL("SELECT Nombre FROM Categorias WHERE Nombre = '" & Replace(txtDescripcion.Text, "'", "''") & "' AND NCategoria<>'" & Replace(txtCodigo.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe una categoria con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If


        ' Inserts only if the code is still free; otherwise it warns and stays in edit mode so the
        ' user can change the code.
        If Modificado = False Then
            ConsultaSQL("SELECT NCategoria FROM Categorias  WHERE NCategoria='" & Replace(txtCodigo.Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count <= 0 Then
                EjecutaSQL("INSERT INTO Categorias (NCategoria,Referencia,Nombre,NSubfamilia) VALUES ('" & Replace(txtCodigo.Text, "'", "''") & "','" & Replace(txtReferencia.Text, "'", "''") & "','" & Replace(txtDescripcion.Text, "'", "''") & "','" & Replace(NSubfamilia, "'", "''") & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de categoria", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ' Updates only if the row still exists; if it was removed meanwhile, the user is
            ' warned and nothing is written.
            ConsultaSQL("SELECT NCategoria FROM Categorias WHERE NCategoria='" & Replace(txtCodigo.Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("UPDATE Categorias SET  Referencia='" & Replace(txtReferencia.Text, "'", "''") & "', NSubfamilia='" & Replace(NSubfamilia, "'", "''") & "', Nombre='" & Replace(txtDescripcion.Text, "'", "''") & "' WHERE NCategoria='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                MsgBox("No existe la categoria a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If
        ' When opened from frmArticulos, the saved values are returned and the dialog closes.
        If Owner.Name = "frmArticulos" Then
            Codigo = txtCodigo.Text.Trim
            Referencia = txtReferencia.Text
            Descripcion = txtDescripcion.Text.Trim
            Ok = True
            Close()
        End If
        ' Returns to the browse state and reloads the list so the new or changed row appears.
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Relocks the panel and reloads the selected row's stored values over whatever was typed.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Asks for confirmation first; answering No changes nothing. Deletion is refused while any
    ''' Articulos row uses this code.
    ''' </summary>
    Private Sub Eliminar()
        Dim ds As New DataSet
        If MsgBox("¿Desea eliminar la categoria '" & txtReferencia.Text & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ConsultaSQL("SELECT * FROM Articulos WHERE NCategoria='" & Replace(txtCodigo.Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la categoria porque existen articulos de esta categoria", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            EjecutaSQL("DELETE Categorias WHERE NCategoria='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTabla()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Browse state: the data panel is disabled and the list is enabled. Modificar and Eliminar
    ''' stay off until SelectedIndexChanged loads a row.
    ''' </summary>
    Private Sub Bloquear()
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
    ''' Edit state: only Cancelar and Guardar can leave it. Callers then adjust Eliminar and
    ''' txtCodigo for new versus existing rows.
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
        txtReferencia.Text = ""
        txtDescripcion.Text = ""
    End Sub

    ''' <summary>
    ''' With CategoriaComoNivel3, only NSubfamilia's categories are listed; otherwise all of them,
    ''' ordered by code. The first column holds NCategoria, which Buscar and SelectedIndexChanged
    ''' match on.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim ds As New DataSet
        If CategoriaComoNivel3 Then
            ConsultaSQL("SELECT NCategoria,Referencia,Nombre FROM Categorias  Where NSubfamilia='" & Replace(NSubfamilia, "'", "''") & "' order by NCategoria", ds)
        Else
            ConsultaSQL("SELECT NCategoria,Referencia,Nombre FROM Categorias order by NCategoria", ds)
        End If
        ListaData(ds, Tabla, 0, False)
    End Sub

    ''' <summary>
    ''' Selecting all the text on focus lets typing replace the old value.
    ''' </summary>
    Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Acts only when the owner's ToString matches that of frmArticulos. It copies the code,
    ''' reference and name columns, in the order GeneraTabla selects them.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Owner.ToString = My.Forms.frmArticulos.ToString Then
            If Tabla.SelectedItems.Count > 0 Then
                Ok = True
                Codigo = Tabla.SelectedItems(0).Text
                Referencia = Tabla.SelectedItems(0).SubItems(1).Text
                Descripcion = Tabla.SelectedItems(0).SubItems(2).Text
                Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rereads the full row from the database using the code in the first column. Modificar and
    ''' Eliminar are enabled only if the row is found; if it is gone, the fields are cleared and
    ''' both buttons are disabled.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim ds As New DataSet
        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM Categorias WHERE NCategoria='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("NCategoria"), "", "dd/MM/yy")
                txtReferencia.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                txtDescripcion.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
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
    ''' Ok is left unchanged, so it keeps the False set at load unless a category was returned.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    ''' <summary>
    ''' The toolbar buttons call the same routines as the F-key shortcuts in KeyDown.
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
