''' <summary>
''' A Windows Forms dialog for maintaining size groups: each row in GruposTallas has a two-character
''' code and a name, and each group owns an ordered list of sizes in Tallas, with Spanish and
''' English names. The upper list Tabla shows all groups; selecting one loads its name and sizes
''' into the edit fields and into Tabla2. Bloquear and DesBloquear switch between browsing and
''' editing, and the Modificado flag set by Nuevo or Modificar tells Guardar whether to insert or
''' update. Size edits stay in Tabla2 until Guardar rewrites the group's Tallas rows. When another
''' form owns this dialog, the chosen code and name are returned through Codigo, Descripcion and Ok.
''' </summary>
Public Class dlgTallas
    ''' <summary>
    ''' Name of the group chosen or saved, read by the owning form after the dialog closes.
    ''' </summary>
    Public Descripcion As String
    ''' <summary>
    ''' Code of the group chosen or saved; it is meaningful only when Ok is True.
    ''' </summary>
    Public Codigo As String
    ''' <summary>
    ''' True only when Guardar or a double-click hands a group back to the owner; Load resets it and
    ''' closing with Escape clears it.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar, so Guardar knows whether to INSERT a new group
    ''' or UPDATE an existing one.
    ''' </summary>
    Dim Modificado As Boolean
    Public Origen As Boolean


    ''' <summary>
    ''' Opens the group search dialog and selects the group whose code matches the one picked there.
    ''' Selecting a row fires Tabla_SelectedIndexChanged, which loads that group's fields. An empty
    ''' code, as when the search is cancelled, changes nothing.
    ''' </summary>
    Private Sub Buscar()
        Dim dlg As dlgBuscador
        dlg = New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.GruposTallas
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            For i As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items(i).Text = dlg.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
        dlg.Dispose()
    End Sub

    Private Sub dlgTallas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Btn As ToolStripButton = Nothing

        ' Shortcuts act only when Shift is not held, and each one runs only if its toolbar button
        ' is enabled and visible, so the keyboard follows the same browse and edit modes as the
        ' toolbar.
        If e.Shift = 0 Then
            Select Case e.KeyCode
                Case Keys.F2
                    Btn = btnNuevo
                    If Btn IsNot Nothing AndAlso (Btn.Enabled And Btn.Visible) Then Nuevo()
                Case Keys.F3
                    Btn = btnModificar
                    If Btn IsNot Nothing AndAlso (Btn.Enabled And Btn.Visible) Then Modificar()
                ' In edit mode Cancelar is enabled, so Escape drops the edit. In browse mode
                ' Escape closes the dialog with Ok False, so the owner receives no selection.
                Case Keys.Escape

                    If btnCancelar.Enabled Then
                        Btn = btnCancelar
                        If Btn IsNot Nothing AndAlso (Btn.Enabled And Btn.Visible) Then Cancelar(sender, e)
                    Else
                        Btn = btnCerrar
                        If Btn IsNot Nothing AndAlso (Btn.Enabled And Btn.Visible) Then
                            Ok = False
                            Close()
                        End If
                    End If

                Case Keys.F4
                    Btn = btnGuardar
                    If Btn IsNot Nothing AndAlso (Btn.Enabled And Btn.Visible) Then Guardar()
                Case Keys.F5
                    Btn = btnEliminar
                    If Btn IsNot Nothing AndAlso (Btn.Enabled And Btn.Visible) Then Eliminar()
                Case Keys.Down

                Case Keys.Up

                Case Keys.F6
                    Btn = btnBuscar
                    If Btn IsNot Nothing AndAlso (Btn.Enabled And Btn.Visible) Then Buscar()
                Case Keys.Enter
                    ' Enter is left alone in txtObservaciones; in every other control SendEnter
                    ' handles it.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)
            End Select
        End If

    End Sub

    Private Sub dlgTallas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts in browse mode with nothing returned yet, then fills the group list from the
        ' database.
        Bloquear()
        Ok = False

        GeneraTabla()

    End Sub

    ''' <summary>
    ''' Enters edit mode for a new group with an editable code field. Eliminar is disabled again
    ''' because DesBloquear enables it and there is nothing to delete yet. The form is cleared
    ''' before the next free code is proposed, so no sizes from the previous group carry over.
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
    ''' Proposes the next group code as the highest code plus one, as two digits. With an empty
    ''' table MAX returns NULL and "01" is used. If the highest code is 07, the query returns 8 and
    ''' the "00" pattern gives "08". Past 99 the result has three characters, which Guardar's length
    ''' check does not accept.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim Ds As New DataSet
        Dim TmpCodigo As String = ""

        ConsultaSQL("SELECT MAX(NGrupoTallas)+1 FROM GruposTallas", Ds)
        For Each Dr As DataRow In Ds.Tables(0).Rows
            If IsDBNull(Dr(0)) Then
                TmpCodigo = "01"
            Else
                TmpCodigo = Format(ExtraeCampo(Dr(0), "01", "dd/MM/yy"), "00")
            End If
        Next

        Return TmpCodigo
    End Function


    Private Sub Modificar()
        ' Group "00" is reserved and cannot be edited.
        If txtCodigo.Text = "00" Then
            MsgBox("No se puede modificar este grupo de tallas. Este grupo es necesario para que la aplicación funcione correctamente.", MsgBoxStyle.Information)
        Else
            Modificado = True
            DesBloquear()
            btnEliminar.Enabled = False
            ' The code is locked so the UPDATE in Guardar targets the same row that was loaded.
            txtCodigo.Enabled = False
            txtDescripcion.Focus()
            txtDescripcion.SelectionStart = 0
            txtDescripcion.SelectionLength = Len(txtDescripcion.Text)
        End If
    End Sub

    ''' <summary>
    ''' Validates the form and then writes the group and its sizes. The order of steps is: code
    ''' length, non-empty name, name unique among other codes, then INSERT or UPDATE depending on
    ''' Modificado. After that the group's Tallas rows are replaced by the current contents of
    ''' Tabla2. Any failed check shows a message and stops before anything is written.
    ''' </summary>
    Private Sub Guardar()
        Dim Ds As New DataSet
        Dim Cad As String

        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If
        If txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre del grupo de tallas", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        ' The name must be unique across groups; excluding the group's own code lets an edit keep
        ' its current name.
        ConsultaSQL("SELECT Nombre FROM GruposTallas WHERE Nombre='" & EscaparSQL(txtDescripcion.Text) & "' AND NGrupoTallas<>'" & EscaparSQL(txtCodigo.Text) & "'", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un grupo de tallas con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        If Not Modificado Then
            ' For a new group the code must not exist yet, so a code typed over the proposed one
            ' cannot overwrite another group.
            ConsultaSQL("SELECT NGrupoTallas FROM GruposTallas  WHERE NGrupoTallas='" & EscaparSQL(txtCodigo.Text) & "'", Ds)
            If Ds.Tables(0).Rows.Count <= 0 Then
                Cad = "INSERT INTO GruposTallas (NGrupoTallas,Nombre) " & _
                    "VALUES ('" & EscaparSQL(txtCodigo.Text) & "','" & EscaparSQL(txtDescripcion.Text) & "')"
                EjecutaSQL(Cad, True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de grupo de tallas", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else

            ConsultaSQL("SELECT NGrupoTallas FROM GruposTallas WHERE NGrupoTallas='" & EscaparSQL(txtCodigo.Text) & "'", Ds)

            If Ds.Tables(0).Rows.Count > 0 Then
                Cad = "UPDATE GruposTallas SET  Nombre='" & EscaparSQL(txtDescripcion.Text) & _
                    "' WHERE NGrupoTallas='" & EscaparSQL(txtCodigo.Text) & "'"
                EjecutaSQL(Cad, True, Nothing, Nothing)
            Else
                MsgBox("No existe el grupo de tallas a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' Every size row of the group is deleted and rewritten from Tabla2. Orden takes the list
        ' position, so the order set with btnSubir and btnBajar is saved. For example, three sizes
        ' become Orden 0, 1 and 2.
        Cad = "Delete Tallas" & _
            " Where NGrupoTallas='" & EscaparSQL(txtCodigo.Text) & "'"
        EjecutaSQL(Cad, True, Nothing, Nothing)

        For i As Integer = 0 To Tabla2.Items.Count - 1
            Cad = "Insert into Tallas (NGrupoTallas,Orden,Talla,TallaIngles) values ('" & EscaparSQL(txtCodigo.Text) & "','" & i & "','" & EscaparSQL(Tabla2.Items(i).Text) & "','" & EscaparSQL(Tabla2.Items(i).SubItems(1).Text) & "')"
            EjecutaSQL(Cad, True, Nothing, Nothing)
        Next

        ' When opened from frmArticulos, the saved group is returned to the caller and the dialog
        ' closes. Execution still continues into the reset below.
        If Owner.Name = "frmArticulos" Then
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
    ''' Returns to browse mode and reloads the selected group from the database, which discards
    ''' unsaved changes. If no group is selected, the edited text stays on screen.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim Ds As New DataSet
        Dim Res As Object

        ' Group "00" is reserved and cannot be deleted.
        If txtCodigo.Text = "00" Then
            MsgBox("No puede eliminar este grupo de tallas. Este grupo es necesario para que la aplicación funcione correctamente.")
            Exit Sub
        End If

        Res = MsgBox("¿Desea eliminar el grupo de tallas '" & txtCodigo.Text & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Res = MsgBoxResult.Yes Then
            ' A group still referenced by any article is kept. Only unreferenced groups lose both
            ' their GruposTallas row and all of their Tallas rows.
            ConsultaSQL("SELECT * FROM Articulos WHERE NGrupoTallas='" & EscaparSQL(txtCodigo.Text) & "'", Ds)

            If Ds.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el grupo de tallas porque existen articulos de este grupo de tallas", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            EjecutaSQL("DELETE GruposTallas WHERE NGrupoTallas='" & EscaparSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE Tallas WHERE NGrupoTallas='" & EscaparSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)

            Bloquear()
            Limpiar()
            GeneraTabla()
        End If

    End Sub

    ''' <summary>
    ''' Browse mode: the group list is usable and the edit fields are disabled. Modificar and
    ''' Eliminar stay off until Tabla_SelectedIndexChanged finds a selected group.
    ''' </summary>
    Private Sub Bloquear()
        Datos.Enabled = False
        Tabla1.Enabled = True
        gbTallas.Enabled = False

        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        btnBuscar.Enabled = True
    End Sub

    ''' <summary>
    ''' Edit mode: the fields and size list are usable, while the group list, search and close are
    ''' disabled until Guardar or Cancelar.
    ''' </summary>
    Private Sub DesBloquear()
        Datos.Enabled = True
        gbTallas.Enabled = True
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
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal; for example, O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function EscaparSQL(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function

    Private Sub GeneraTabla()
        Dim Ds As New DataSet

        ' Fills Tabla with every group ordered by code; the code is the item text that Buscar and
        ' the selection handler match on.
        ConsultaSQL("SELECT NGrupoTallas,Nombre FROM GruposTallas order by NGrupoTallas", Ds)
        ListaData(Ds, Tabla, 0, False)
    End Sub

    ''' <summary>
    ''' Selects all existing text on entry so that typing replaces it.
    ''' </summary>
    Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus
        With sender
            .SelectionStart = 0
            .SelectionLength = Len(sender.Text)
        End With
    End Sub
    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    
    Private Sub txtObservaciones_GotFocus(sender As Object, e As EventArgs)
        With sender
            .SelectionStart = 0
            .SelectionLength = Len(sender.Text)
        End With
    End Sub

    Private Sub txtObservaciones_TextChanged(sender As Object, e As EventArgs) 
        FormatoTextBox(sender, 55)   
    End Sub

    Private Sub txtCodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.GotFocus
        With sender
            .SelectionStart = 0
            .SelectionLength = Len(sender.Text)
        End With
    End Sub

    ''' <summary>
    ''' Passes 1 to FormatoTextBox for the code field, where the description field passes 55.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' When the owner's string form matches that of dlgNuevoArticulo, a double-click returns the
    ''' selected group's code and name and closes the dialog.
    ''' </summary>
    Private Sub Tabla_DoubleClick(sender As Object, e As EventArgs) Handles Tabla.DoubleClick
        If Owner.ToString = dlgNuevoArticulo.ToString Then
            If Tabla.SelectedItems.Count > 0 Then
                Ok = True
                Codigo = Tabla.SelectedItems(0).Text
                Descripcion = Tabla.SelectedItems(0).SubItems(1).Text
                Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected group's name and sizes, and enables Modificar and Eliminar only if the
    ''' row still exists in the database. If it has vanished, the form is cleared and both actions
    ''' are turned off.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Ds As New DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM GruposTallas WHERE NGrupoTallas='" & EscaparSQL(Tabla.SelectedItems(0).Text) & "'", Ds)

            If Ds.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy")
                txtDescripcion.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")

                CargaTallas(Tabla.SelectedItems(0).Text)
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
    ''' Rebuilds Tabla2 from the group's sizes in their stored order. Column 0 holds the size and
    ''' column 1 the English name. The Tag holds the size name as it was loaded.
    ''' </summary>
    Private Sub CargaTallas(ByVal NGrupoTallas As String)
        Dim Ds As New DataSet

        ConsultaSQL("SELECT * FROM Tallas WHERE NGrupoTallas='" & EscaparSQL(NGrupoTallas) & "' order by orden", Ds)
        Tabla2.Items.Clear()
        For Each Dr As DataRow In Ds.Tables(0).Rows
            Tabla2.Items.Add(ExtraeCampo(Dr("Talla"), "", "dd/MM/yy"))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Dr("TallaIngles"), "", "dd/MM/yy"))
            Tabla2.Items(Tabla2.Items.Count - 1).Tag = ExtraeCampo(Dr("Talla"), "", "dd/MM/yy")
        Next
    End Sub


    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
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

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()

    End Sub

    ''' <summary>
    ''' Adds a size at the end of the list. A name already present, compared without regard to case,
    ''' is refused; for example, "xl" is rejected when "XL" exists. Nothing is written until
    ''' Guardar.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim dlg As New dlgTallaColor
        dlg.talla = True
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.ok Then
            For i As Integer = 0 To Tabla2.Items.Count - 1
                If Tabla2.Items(i).Text.ToUpper = dlg.nombre.ToUpper Then
                    MsgBox("La talla indicada ya existe en la tabla", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next
            Tabla2.Items.Add(dlg.nombre)
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(dlg.nombreIngles)

        End If
    End Sub

    ''' <summary>
    ''' Removes the selected sizes from the list only; the database changes when Guardar rewrites
    ''' the group's sizes. The removal is refused when no group code is set or when any selected
    ''' size is used by articles, and the check runs before the confirmation prompt.
    ''' </summary>
    Private Sub btnEliminarTalla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarTalla.Click
        Dim Ds As DataSet
        Dim Res As Object

        If Tabla2.SelectedItems.Count > 0 Then
            If txtCodigo.Text = "" Then
                MsgBox("No puede eliminar tallas de este grupo", MsgBoxStyle.Information)
                Exit Sub
            End If

            For Each Listitem As ListViewItem In Tabla2.SelectedItems
                If clsDatosArticulo.ExisteTallaEnArticulos(txtCodigo.Text, Listitem.Text) Then
                    MsgBox("No se puede eliminar la talla '" & Listitem.Text & "'. se está utilizando en artículos.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next

            Ds = New DataSet
            Res = MsgBox("¿Desea eliminar las tallas seleccionadas?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

            If Res = MsgBoxResult.Yes Then
                For i As Integer = 0 To Tabla2.SelectedItems.Count - 1
                    Tabla2.SelectedItems(i).Remove()
                Next
            End If
        End If
       

    End Sub

    ''' <summary>
    ''' Edits the selected size in the size dialog. The name is made read-only when articles already
    ''' use that size.
    ''' </summary>
    Private Sub btnModificarTalla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarTalla.Click
        If Tabla2.SelectedItems.Count > 0 Then
            Dim dlg As New dlgTallaColor
            Dim nombreAnterior As String = Tabla2.SelectedItems(0).Text
            dlg.talla = True
            dlg.nombre = Tabla2.SelectedItems(0).Text
            dlg.nombreIngles = Tabla2.SelectedItems(0).SubItems(1).Text
            dlg.Owner = Me
            dlg.txtNombre.ReadOnly = clsDatosArticulo.ExisteTallaEnArticulos(txtCodigo.Text, Tabla2.SelectedItems(0).Text)
            dlg.ShowDialog()
            If dlg.ok Then
                For i As Integer = 0 To Tabla2.Items.Count - 1
                    ' The duplicate check is skipped when the name is unchanged apart from case,
                    ' so renaming "xl" to "XL" is allowed.
                    If dlg.nombre.ToUpper <> nombreAnterior.ToUpper Then
                        If Tabla2.Items(i).Text.ToUpper = dlg.nombre.ToUpper Then
                            MsgBox("La talla indicada ya existe en la tabla", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    End If
                Next
                Tabla2.SelectedItems(0).Text = dlg.nombre
                Tabla2.SelectedItems(0).SubItems(1).Text = dlg.nombreIngles
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected size up one place by swapping its text, Tag and English name with the row
    ''' above. For example, selected row 2 trades contents with row 1, and row 1 is then selected.
    ''' The first row cannot move up.
    ''' </summary>
    Private Sub btnSubir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubir.Click
        If Tabla2.SelectedItems.Count > 0 Then
            If Tabla2.Items(Tabla2.SelectedItems(0).Index).Index > 0 Then
                Dim TextoItem As String = Tabla2.Items(Tabla2.SelectedItems(0).Index - 1).Text
                Dim TagItem As String = Tabla2.Items(Tabla2.SelectedItems(0).Index - 1).Tag
                Dim TextoItemIngles As String = Tabla2.Items(Tabla2.SelectedItems(0).Index - 1).SubItems(1).Text

                Tabla2.Items(Tabla2.SelectedItems(0).Index - 1).Text = Tabla2.SelectedItems(0).Text
                Tabla2.Items(Tabla2.SelectedItems(0).Index - 1).Tag = Tabla2.SelectedItems(0).Tag
                Tabla2.Items(Tabla2.SelectedItems(0).Index - 1).SubItems(1).Text = Tabla2.SelectedItems(0).SubItems(1).Text

                Tabla2.SelectedItems(0).Text = TextoItem
                Tabla2.SelectedItems(0).Tag = TagItem
                Tabla2.SelectedItems(0).SubItems(1).Text = TextoItemIngles
                Tabla2.Items(Tabla2.SelectedItems(0).Index - 1).Selected = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected size down one place by swapping its text and English name with the next
    ''' row, then selects that row. The last row cannot move down.
    ''' </summary>
    Private Sub btnBajar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBajar.Click
        If Tabla2.SelectedItems.Count > 0 Then
            If Tabla2.SelectedItems(0).Index < Tabla2.Items.Count - 1 Then
                Dim TextoItem As String = Tabla2.Items(Tabla2.SelectedItems(0).Index + 1).Text
                Dim TextoItemIngles As String = Tabla2.Items(Tabla2.SelectedItems(0).Index + 1).SubItems(1).Text

                Tabla2.Items(Tabla2.SelectedItems(0).Index + 1).Text = Tabla2.SelectedItems(0).Text
                Tabla2.Items(Tabla2.SelectedItems(0).Index + 1).SubItems(1).Text = Tabla2.SelectedItems(0).SubItems(1).Text
                Tabla2.SelectedItems(0).Text = TextoItem
                Tabla2.SelectedItems(0).SubItems(1).Text = TextoItemIngles
                Tabla2.Items(Tabla2.SelectedItems(0).Index + 1).Selected = True
            End If
        End If
    End Sub
End Class
