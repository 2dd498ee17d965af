' Maintains groups of colors stored in the GruposColores table and the colors of each group in the
' colores table, using a list of groups (Tabla) and an editable list of colors (Tabla2). Selecting
' a group loads its fields and colors from the database. Nuevo or Modificar unlock the editor, and
' Guardar validates the input, writes the group row and rewrites all of its colors; Bloquear then
' returns the form to browse mode. The Modificado field, set by Nuevo and Modificar, tells Guardar
' whether to insert or update. When opened from certain owner forms, the dialog also acts as a
' picker and hands Codigo, Descripcion and Ok back to the caller.
Imports System.Data.SqlClient

Public Class dlgColores
    ''' <summary>
    ''' Descripcion, Codigo and Ok are read by the caller after the dialog closes. They are filled
    ''' by Guardar when the owner is frmArticulos, or by double-clicking a group.
    ''' </summary>
    Public Descripcion As String
    Public Codigo As String
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar; Guardar uses it to choose between INSERT and
    ''' UPDATE for the group row.
    ''' </summary>
    Dim Modificado As Boolean
    Public Origen As Boolean

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; for example
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Function EscaparSQL(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function

    ''' <summary>
    ''' After the search dialog closes, an empty Codigo means nothing was chosen. Otherwise every
    ''' row whose first column equals that code is selected and scrolled into view. Selecting the
    ''' row raises SelectedIndexChanged, which loads the group into the editor.
    ''' </summary>
    Private Sub Buscar()
        Dim dlgNew As New dlgBuscador
        dlgNew.Owner = Me
        dlgNew.TipoBuscador = dlgBuscador.Buscadores.GruposColores
        dlgNew.ShowDialog()
        If dlgNew.Codigo <> "" Then
            For i = 0 To Tabla.Items.Count - 1
                If Tabla.Items(i).Text = dlgNew.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
        dlgNew.Dispose()
    End Sub
    ''' <summary>
    ''' Each shortcut acts only when its toolbar button is enabled and visible, so keys follow the
    ''' same browse and edit modes as the buttons. Key presses with Shift held are ignored.
    ''' </summary>
    Private Sub dlgColores_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim boton As ToolStripButton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    boton = Me.btnNuevo
                    If Not boton Is Nothing Then If (boton.Enabled And boton.Visible) Then Nuevo()
                Case Keys.F3
                    boton = Me.btnModificar
                    If Not boton Is Nothing Then If (boton.Enabled And boton.Visible) Then Modificar()
                ' In edit mode, when Cancelar is enabled, Escape discards the edit. In browse mode
                ' it closes the dialog with Ok left False.
                Case Keys.Escape
                    If Me.btnCancelar.Enabled Then
                        boton = Me.btnCancelar
                        If Not boton Is Nothing Then If (boton.Enabled And boton.Visible) Then Cancelar(sender, e)
                    Else
                        boton = Me.btnCerrar
                        If Not boton Is Nothing Then
                            If (boton.Enabled And boton.Visible) Then
                                Me.Ok = False
                                Me.Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    boton = Me.btnGuardar
                    If Not boton Is Nothing Then If (boton.Enabled And boton.Visible) Then Guardar()
                Case Keys.F5
                    boton = Me.btnEliminar
                    If Not boton Is Nothing Then If (boton.Enabled And boton.Visible) Then Eliminar()
                Case Keys.F6
                    boton = Me.btnBuscar
                    If Not boton Is Nothing Then If (boton.Enabled And boton.Visible) Then Buscar()
                ' Enter goes to SendEnter unless the active control is named txtObservaciones, in
                ' which case it is left to that control.
                Case Keys.Enter
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                    Else
                        SendEnter(Me)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The form starts in browse mode with Ok False and the group list filled.
    ''' </summary>
    Private Sub dlgColores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        Me.Ok = False
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Modificado False makes Guardar insert a new row. Limpiar runs before the code is proposed,
    ''' so the suggested code is not wiped. The code box stays enabled so the user can type another
    ''' code.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        Me.btnEliminar.Enabled = False
        txtDescripcion.Focus()
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Proposes the largest existing code plus one; for example, with 7 as the largest code it
    ''' returns "8". On an empty table MAX yields NULL, so the result is "1". If the query returns
    ''' no rows, the result stays "".
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim Resul As New DataSet
        AsignarCodigo = ""
        ConsultaSQL("SELECT MAX(NGrupoColores)+1 FROM GruposColores", Resul)
        For Each CodigoFila As DataRow In Resul.Tables(0).Rows
            If IsDBNull(CodigoFila(0)) Then AsignarCodigo = "1" Else AsignarCodigo = Format(ExtraeCampo(CodigoFila(0), "1"), "0")
        Next
    End Function

    ''' <summary>
    ''' Group "00" cannot be edited. The code box is locked so that Guardar's UPDATE targets the
    ''' group that was loaded, and the name is preselected so typing replaces it.
    ''' </summary>
    Private Sub Modificar()
        If txtCodigo.Text = "00" Then
            MsgBox("No se puede modificar este grupo de colores. Este grupo es necesario para que la aplicación funcione correctamente.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Modificado = True
        DesBloquear()
        Me.btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtDescripcion.Focus()
        txtDescripcion.SelectionStart = 0
        txtDescripcion.SelectionLength = Len(txtDescripcion.Text)
    End Sub

    ''' <summary>
    ''' Steps run in order: require a name, reject a name already used by another group, insert or
    ''' update the group row, then replace its colors. Each failed check shows a message and
    ''' returns, which keeps the form in edit mode.
    ''' </summary>
    Private Sub Guardar()
        Dim Resul As New DataSet
        Dim n As Integer
        If txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre del grupo de colores", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If
        ' The code is excluded from the duplicate-name check, so saving a group under its own
        ' unchanged name is not reported as a duplicate.
        ConsultaSQL("SELECT Nombre FROM GruposColores WHERE Nombre='" & EscaparSQL(txtDescripcion.Text) & "' AND NGrupoColores<>'" & EscaparSQL(txtCodigo.Text) & "'", Resul)
        If Resul.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un grupo de colores con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        Else
            ' A new group is inserted only if its code is not already taken.
            If Modificado = False Then
                ConsultaSQL("SELECT NGrupoColores FROM GruposColores  WHERE NGrupoColores='" & EscaparSQL(txtCodigo.Text) & "'", Resul)
                If Resul.Tables(0).Rows.Count <= 0 Then
                    '-- Añadimos el nuevo grupo de colores a la tabla de grupo de colores --
                    EjecutaSQL("INSERT INTO GruposColores (NGrupoColores,Nombre) VALUES ('" & EscaparSQL(txtCodigo.Text) & "','" & EscaparSQL(txtDescripcion.Text) & "')")
                Else
                    MsgBox("Ya existe este código de grupo de colores", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Else
                ' An update goes ahead only if the group still exists in the database.
                ConsultaSQL("SELECT NGrupoColores FROM GruposColores WHERE NGrupoColores='" & EscaparSQL(txtCodigo.Text) & "'", Resul)
                If Resul.Tables(0).Rows.Count > 0 Then
                    '-- Modificamos el grupo de colores --
                    EjecutaSQL("UPDATE GruposColores SET  Nombre='" & EscaparSQL(txtDescripcion.Text) & "' WHERE NGrupoColores='" & EscaparSQL(txtCodigo.Text) & "'")
                Else
                    MsgBox("No existe el grupo de colores a modificar en la base de datos", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            ' All stored colors of the group are deleted and rebuilt from Tabla2, so the list is
            ' the complete set. Colors removed or renamed in the list disappear from the table.
            ' Each list row supplies Color from its first column and ColorIngles from its second.
            EjecutaSQL("Delete colores Where NGrupoColores='" & EscaparSQL(txtCodigo.Text) & "'")
            For n = 0 To Tabla2.Items.Count - 1
                EjecutaSQL("Insert into colores (NGrupoColores,Color,ColorIngles) values ('" & EscaparSQL(txtCodigo.Text) & "','" & EscaparSQL(Tabla2.Items.Item(n).Text) & "','" & EscaparSQL(Tabla2.Items(n).SubItems.Item(1).Text) & "')")
            Next

            ' When the owner form is named frmArticulos, the saved group is returned to it and the
            ' dialog closes with Ok True.
            If Me.Owner.Name = "frmArticulos" Then
                Me.Codigo = txtCodigo.Text.Trim
                Me.Descripcion = txtDescripcion.Text.Trim
                Me.Ok = True
                Me.Close()
            End If
            ' Otherwise the form goes back to browse mode with an empty editor and a reloaded
            ' group list.
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Re-running the selection handler reloads the selected group from the database, which
    ''' discards unsaved edits. With no selection that handler does nothing, so the boxes keep their
    ''' current text.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Group "00" cannot be deleted. After confirmation, deletion is refused if any row in
    ''' Articulos references the group; otherwise the group row and then its colors are deleted.
    ''' </summary>
    Private Sub Eliminar()
        Dim Resul As New DataSet
        If txtCodigo.Text = "00" Then
            MsgBox("No puede eliminar este grupo de Colores. Este grupo es necesario para que la aplicación funcione correctamente", MsgBoxStyle.OkOnly)
        Else
            If MsgBox("¿Desea eliminar el grupo de colores '" & txtCodigo.Text & "'?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                ConsultaSQL("SELECT * FROM Articulos WHERE NGrupoColores='" & EscaparSQL(txtCodigo.Text) & "'", Resul)
                If Resul.Tables(0).Rows.Count > 0 Then
                    MsgBox("No se puede eliminar el grupo de colores porque existen artículos de este grupo de colores", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                EjecutaSQL("DELETE GruposColores WHERE NGrupoColores='" & EscaparSQL(txtCodigo.Text) & "'")
                EjecutaSQL("DELETE Colores WHERE NGrupoColores='" & EscaparSQL(txtCodigo.Text) & "'")
                Bloquear()
                Limpiar()
                GeneraTabla()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Browse mode: only Tabla1 and the New, Close and Search buttons are usable. Modify and Delete
    ''' stay off until Tabla_SelectedIndexChanged enables them for a loaded group.
    ''' </summary>
    Private Sub Bloquear()
        Datos.Enabled = False
        Tabla1.Enabled = True
        gbColores.Enabled = False
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        btnBuscar.Enabled = True
    End Sub

    ''' <summary>
    ''' Edit mode is the reverse of Bloquear. Nuevo and Modificar then turn Delete off again.
    ''' </summary>
    Private Sub DesBloquear()
        Datos.Enabled = True
        gbColores.Enabled = True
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
        Tabla2.Items.Clear()
    End Sub

    ''' <summary>
    ''' Loads all groups ordered by code into Tabla through ListaData.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Resul As New DataSet
        ConsultaSQL("SELECT NGrupoColores,Nombre FROM GruposColores order by NGrupoColores", Resul)
        ListaData(Resul, Tabla, 0)
    End Sub

    ''' <summary>
    ''' Selecting the whole text on focus means typing replaces the current value.
    ''' </summary>
    Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        ' FormatoTextBox receives 55 here, while the code box passes 1.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Picker mode applies when the owner's ToString matches that of dlgNuevoArticulo or
    ''' frmMateriasPrimas. The selected group's code and name are returned and the dialog closes
    ''' with Ok True.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Owner.ToString = dlgNuevoArticulo.ToString Or Owner.ToString = frmMateriasPrimas.ToString Then
            If Tabla.SelectedItems.Count > 0 Then
                Me.Ok = True
                Codigo = Tabla.SelectedItems(0).Text
                Descripcion = Tabla.SelectedItems(0).SubItems(1).Text
                Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The group is read again by code instead of being taken from the list row, so the editor
    ''' shows what is stored now. A group no longer in the database clears the editor and disables
    ''' Modify and Delete.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Resul As New DataSet
        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM GruposColores WHERE NGrupoColores='" & EscaparSQL(Tabla.SelectedItems(0).Text) & "'", Resul)
            If Resul.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(Resul.Tables(0).Rows(0)("NGrupoColores"), "")
                txtDescripcion.Text = ExtraeCampo(Resul.Tables(0).Rows(0)("Nombre"), "")
                Cargacolores(Tabla.SelectedItems(0).Text)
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
    ''' Refills Tabla2 with the group's colors: the color name in the first column and the English
    ''' name in the second. Tag also holds the color name as it was loaded.
    ''' </summary>
    Private Sub Cargacolores(ByVal NGrupoColores As String)
        Dim Resul As New DataSet
        ConsultaSQL("SELECT * FROM colores WHERE NGrupoColores='" & EscaparSQL(NGrupoColores) & "'", Resul)
        Tabla2.Items.Clear()
        For Each FilaColor As DataRow In Resul.Tables(0).Rows
            Tabla2.Items.Add(ExtraeCampo(FilaColor("color"), ""))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(FilaColor("colorIngles"), ""))
            Tabla2.Items(Tabla2.Items.Count - 1).Tag = ExtraeCampo(FilaColor("color"), "")
        Next
    End Sub
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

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

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

    ''' <summary>
    ''' dlgTallaColor is opened with talla False. The color is added only if no row has the same
    ''' name ignoring case; for example, "rojo" is refused when "Rojo" exists. Changes stay in the
    ''' list until Guardar writes them.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim dlgNew As New dlgTallaColor
        Dim n As Integer
        dlgNew.talla = False
        dlgNew.Owner = Me
        dlgNew.ShowDialog()

        If dlgNew.ok Then
            For n = 0 To Tabla2.Items.Count - 1
                If Tabla2.Items(n).Text.ToUpper = dlgNew.nombre.ToUpper Then
                    MsgBox("El color indicado ya existe en la tabla", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next
            Tabla2.Items.Add(dlgNew.nombre)
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(dlgNew.nombreIngles)

        End If
    End Sub

    ''' <summary>
    ''' Removes the selected colors from the list only; the database changes when Guardar rewrites
    ''' the colors. Removal is refused while the code box is empty.
    ''' </summary>
    Private Sub btnEliminarTalla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarTalla.Click
        If Tabla2.SelectedItems.Count > 0 Then
            Dim Resul As DataSet
            Dim n As Integer

            '--Si se está añadiendo un grupo de colores no se pueden eliminar colores--
            If txtCodigo.Text = "" Then
                MsgBox("No puede eliminar colores de este grupo", MsgBoxStyle.Information)
                Exit Sub
            End If

            Dim nestado As Object

            '------------------------------------------------------
            '-- Antes de eliminar compruebo que el color no esté usado en algún artículo
            For Each fila As ListViewItem In Tabla2.SelectedItems
                ' If any one selected color is used in articles for the group in txtCodigo,
                ' nothing is removed.
                If clsDatosArticulo.ExisteColorEnArticulos(txtCodigo.Text, fila.Text) Then
                    MsgBox("No se puede eliminar el color '" & fila.Text & "'. se está utilizando en artículos.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next


            Resul = New DataSet
            nestado = MsgBox("¿Desea eliminar los colores seleccionados?", _
                        MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
            If nestado = MsgBoxResult.Yes Then
                For n = 0 To Tabla2.SelectedItems.Count - 1
                    Tabla2.SelectedItems(n).Remove()
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requires a selection in both lists, because the group code passed to ExisteColorEnArticulos
    ''' comes from Tabla's selected row.
    ''' </summary>
    Private Sub btnModificarTalla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarTalla.Click
        Dim dlgNew As dlgTallaColor
        Dim Talla As String
        Dim n As Integer
        If Tabla2.SelectedItems.Count > 0 And Tabla.SelectedItems.Count > 0 Then
            dlgNew = New dlgTallaColor
            Talla = Tabla2.SelectedItems(0).Text
            dlgNew.talla = False
            dlgNew.nombre = Tabla2.SelectedItems(0).Text
            dlgNew.nombreIngles = Tabla2.SelectedItems(0).SubItems(1).Text
            dlgNew.Owner = Me

            '-- Si el color Existe en Artículos no se puede cambiar de nombre --
            dlgNew.txtNombre.ReadOnly = clsDatosArticulo.ExisteColorEnArticulos(Tabla.SelectedItems(0).Text, Tabla2.SelectedItems(0).Text)
            ' When the color is used in articles the name box is read-only, so only the English
            ' name can change.
            dlgNew.ShowDialog()

            If dlgNew.ok Then
                For n = 0 To Tabla2.Items.Count - 1
                    ' The duplicate check is skipped when the name is unchanged apart from case.
                    ' For example, renaming "Azul" to "AZUL" passes even though "Azul" is its own
                    ' row.
                    If dlgNew.nombre.ToUpper <> Talla.ToUpper Then
                        If Tabla2.Items(n).Text.ToUpper = dlgNew.nombre.ToUpper Then
                            MsgBox("El color indicado ya existe en la tabla", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    End If
                Next
                Tabla2.SelectedItems(0).Text = dlgNew.nombre
                Tabla2.SelectedItems(0).SubItems(1).Text = dlgNew.nombreIngles
            End If
        End If
    End Sub
End Class
