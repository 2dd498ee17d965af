''' <summary>
''' Maintains permission groups, where each group row in GruposPermisos holds a code, a name and two
''' '#'-terminated lists of permission and subpermission IDs, and UsuariosPermisos links that group
''' code to operators. On load, GeneraTabla fills the group list and GeneraPermisos builds a
''' checkbox tree of permissions with nested subpermissions. Selecting a group checks its stored IDs
''' through LeerPermiso and lists its operators. The field Codigo holds the group being shown or
''' edited and is the key that Guardar and Eliminar use. Nuevo and Modificar put the form in edit
''' mode through Bloqueo and Habilitar, and Guardar or Cancelar take it back out; other handlers
''' read btnCancelar.Enabled to tell whether an edit is in progress.
''' </summary>
Public Class frmPermisos
    Dim Evento As Boolean
    Private Sub frmPermisos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GeneraTabla()
        GeneraPermisos()
    End Sub


    Public Sub GeneraPermisos()
        Dim Con As New DataSet
        ' The left join gives one row per subpermission, or a single row with null subpermission
        ' columns for a permission that has none. A null visible flag counts as visible. Ordering
        ' by permission name, then ID, keeps each permission's rows together, and the loop below
        ' relies on that.
        ConsultaSQLPrincipal("SELECT PermisosAplicacion.Nombre,PermisosAplicacion.ID,SubpermisosPermisos.ID  as IDSubpermiso,SubpermisosPermisos.Nombre as NomSubpermiso FROM PermisosAplicacion LEFT OUTER JOIN  SubpermisosPermisos ON PermisosAplicacion.ID=SubpermisosPermisos.IDPermiso where isnull(permisosaplicacion.visible,1)=1 ORDER BY  PermisosAplicacion.Nombre,PermisosAplicacion.ID,SubpermisosPermisos.Nombre ", Con)
        Dim NodoAcceso As TreeNode
        Dim NodoSubacceso As TreeNode
        ' Holds the ID of the last permission node added; -1 forces a node on the first row.
        Dim AccesoActivo As Integer = -1
        ArbolPermisos.BeginUpdate()
        ArbolPermisos.Nodes.Clear()
        For Each Fila As DataRow In Con.Tables(0).Rows
            ' A top-level node is added only when the ID changes. For example, rows with IDs 4, 4,
            ' 7 give nodes P4 and P7, and both ID-4 rows place their subpermissions under P4.
            If AccesoActivo <> ExtraeCampo(Fila("ID")) Then
                ' LeerPermiso searches for the keys "P"+ID and "S"+IDSubpermiso. Guardar writes
                ' out the raw ID kept in Tag.
                NodoAcceso = ArbolPermisos.Nodes.Add("P" & ExtraeCampo(Fila("ID")), ExtraeCampo(Fila("Nombre"), ""))
                NodoAcceso.Tag = (ExtraeCampo(Fila("ID")))
                AccesoActivo = ExtraeCampo(Fila("ID"))
            End If
            ' Skips the placeholder row of a permission without subpermissions, whose
            ' subpermission ID and name come back null.
            If Not NodoAcceso Is Nothing And ExtraeCampo(Fila("IDSubpermiso")) > 0 And ExtraeCampo(Fila("NomSubpermiso"), "") <> "" Then
                NodoSubacceso = NodoAcceso.Nodes.Add("S" & ExtraeCampo(Fila("IDSubpermiso")), ExtraeCampo(Fila("NomSubpermiso"), ""))
                NodoSubacceso.Tag = ExtraeCampo(Fila("IDSubpermiso"))
                NodoSubacceso = Nothing
            End If
        Next
        ArbolPermisos.EndUpdate()
    End Sub
    Dim Codigo As String

    Private Sub Nuevo()
        Dim Con As New DataSet
        Bloqueo(True)
        Habilitar(False)
        txtNombre.Focus()
        ' Limpiar clears Codigo and rebuilds the tree with nothing checked, so it has to run
        ' before the new code is computed below.
        Limpiar()
        ' An empty Tag tells Guardar this is a new group, so the name is always checked for
        ' duplicates.
        txtNombre.Tag = ""
        ' The next code is the highest existing code, cast to int, plus one, or 1 on an empty
        ' table. For example, codes 001 and 007 give 8.
        ConsultaSQLPrincipal("SELECT isnull(MAX(cast(NGrupoPermisos as int)),0)+1 FROM GruposPermisos", Con)
        ' The number is passed to RellenaCar with length 3 and fill "0", and kept in Codigo for
        ' Guardar.
        Codigo = RellenaCar(ExtraeCampo(Con.Tables(0).Rows(0)(0), 1), 3, "0")
        ' Habilitar(False) has just enabled the operator buttons; a new group turns them off
        ' again, so it is saved with no operators.
        btnAñadir.Enabled = False
        btnQuitar.Enabled = False
    End Sub

    Private Sub Modificar()
        If Trim(txtNombre.Text) = "" Then
            MsgBox("No hay ningun grupo seleccionado.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Bloqueo(True)
        Habilitar(False)
        btnEliminar.Enabled = False
        ' Keeps the name as loaded, so Guardar checks for duplicates only when the name is
        ' changed.
        txtNombre.Tag = txtNombre.Text
        txtNombre.Focus()
        txtNombre.SelectAll()
    End Sub

    Private Sub Guardar()
        If Trim(txtNombre.Text) = "" Then
            MsgBox("El campo grupo no está cumplimentado correctamente", MsgBoxStyle.Information)
            txtNombre.Focus()
            Exit Sub
        End If
        ' The comparison ignores case and surrounding spaces. The duplicate lookup therefore runs
        ' only for a new group or a renamed one.
        If txtNombre.Tag = "" Or UCase(txtNombre.Tag) <> UCase(Trim(txtNombre.Text)) Then
            Dim Con As New DataSet
            ConsultaSQLPrincipal("SELECT Nombre FROM GruposPermisos  WHERE Nombre='" & Replace(Trim(txtNombre.Text), "'", "''") & "'", Con)
            If Con.Tables(0).Rows.Count > 0 Then
                MsgBox("El nombre de grupo introducido ya se encuentra en el sistema, cámbielo y vuelva a guardar", MsgBoxStyle.Information)
                txtNombre.Focus()
                Exit Sub
            End If
            Con.Clear()
        End If

        Dim Cadena As String = ""
        Dim Cadena2 As String = ""
        ' Only checked top-level permissions are stored, and a checked subpermission counts only
        ' if its parent is checked too. Each ID is followed by '#', e.g. "3#7#" and "12#".
        For Each Nodo As TreeNode In ArbolPermisos.Nodes
            If Nodo.Checked Then
                Cadena = Cadena & Nodo.Tag & "#"
                If Nodo.Nodes.Count > 0 Then
                    For Each Sub_Nodo As TreeNode In Nodo.Nodes
                        If Sub_Nodo.Checked Then
                            Cadena2 = Cadena2 & Sub_Nodo.Tag & "#"
                        End If
                    Next
                End If
            End If
        Next
        ' At least one permission is required; the subpermission list may be empty.
        If Cadena = "" Then
            MsgBox("No hay seleccionados permisos para el nuevo grupo.", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Saving deletes any row with this code and then inserts it again, so the same path serves
        ' both new and modified groups. Operator links are rebuilt the same way from the Tag of
        ' each ListaUsuarios item.
        EjecutaSQLPrincipal("DELETE FROM GruposPermisos WHERE NGrupoPermisos='" & Codigo & "'")
        EjecutaSQLPrincipal("INSERT INTO GruposPermisos (NGrupoPermisos,Nombre,Permisos,Subpermisos) values ( '" & Codigo & "', '" & Replace(Trim(txtNombre.Text), "'", "''") & "', '" & Cadena & "', '" & Cadena2 & "')")
        EjecutaSQLPrincipal("DELETE FROM UsuariosPermisos WHERE NGrupo='" & Codigo & "'")
        For Each Tupla As ListViewItem In ListaUsuarios.Items
            EjecutaSQLPrincipal("INSERT INTO UsuariosPermisos (NGrupo,NOperario) values ( '" & Codigo & "', '" & Tupla.Tag & "')")
        Next
        Bloqueo(False)
        Habilitar(True)
        ' Reloading the list makes a new or renamed group appear in name order.
        GeneraTabla()
    End Sub

    Private Sub Cancelar()
        Bloqueo(False)
        Habilitar(True)
        Limpiar()
    End Sub

    Private Sub Eliminar()
        ' Codigo is set by selecting a group or by Nuevo, and emptied by Limpiar.
        If Codigo = "" Then
            MsgBox("No hay ningun grupo seleccionado.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim Con As New DataSet
        ' Deletion is refused while any Operarios row still references this code through
        ' NGrupoPermisos.
        ConsultaSQLPrincipal("Select * from Operarios where NGrupoPermisos='" & Codigo & "'", Con)
        If Con.Tables(0).Rows.Count > 0 Then
            MsgBox("No se puede eliminar. Este grupo tiene operarios asignados.", MsgBoxStyle.Exclamation)
            Con.Clear()
            Exit Sub
        End If
        Con.Clear()
        If MsgBox("¿Desea eliminar el grupo '" & txtNombre.Text & "'?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            EjecutaSQLPrincipal("DELETE GruposPermisos WHERE NGrupoPermisos='" & Codigo & "'")
            EjecutaSQLPrincipal("DELETE UsuariosPermisos WHERE NGrupo='" & Codigo & "'")

            Bloqueo(False)
            Habilitar(True)
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Bloqueo(True) enters edit mode, with only Save and Cancel enabled. The Cancel button's state
    ''' is the edit-mode flag read by the Escape key and by the group list handler.
    ''' </summary>
    Private Sub Bloqueo(ByVal activo As Boolean)

        btnNuevo.Enabled = Not (activo)
        btnModificar.Enabled = Not (activo)
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnEliminar.Enabled = Not activo
        btnPermisosAplicacion.Enabled = Not activo
    End Sub

    ''' <summary>
    ''' The parameter works in reverse: Habilitar(False) unlocks the name box and the operator
    ''' buttons, and Habilitar(True) locks them.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        txtNombre.Enabled = Not (activo)
        btnAñadir.Enabled = Not (activo)
        btnQuitar.Enabled = Not (activo)
    End Sub

    Private Sub Limpiar()
        Codigo = ""
        With Me
            .Tag = ""
            .txtNombre.Text = ""
            ListaUsuarios.Items.Clear()
        End With
        ' Rebuilding the tree also clears every check.
        GeneraPermisos()
    End Sub

    ''' <summary>
    ''' Both arguments are '#'-terminated ID lists in the form Guardar writes.
    ''' </summary>
    Public Sub LeerPermiso(ByVal Permiso As String, ByVal Subpermiso As String)
        Dim Cadena As String = ""
        For Each Nodo As TreeNode In ArbolPermisos.Nodes
            ' All checks are cleared first, so only the stored IDs end up checked.
            Nodo.Checked = 0
            For Each Sub_Nodo As TreeNode In Nodo.Nodes
                Sub_Nodo.Checked = 0
            Next
        Next
        Dim Lista As String() = Permiso.Split("#")
        Dim Lista2 As String() = Subpermiso.Split("#")
        ' The upper bound of length minus 2 skips the empty element after the final '#'. For
        ' example, "3#7#" splits into "3", "7", "", so i runs from 0 to 1. An empty string yields
        ' one element, and the loop does not run.
        For i = 0 To Lista.GetLength(0) - 2
            ' Permissions are searched only at the top level. IDs no longer present in the tree
            ' are ignored.
            Dim coincide() As TreeNode = ArbolPermisos.Nodes.Find("P" & Lista(i), False)
            If coincide.Length > 0 Then
                coincide(0).Checked = True
            End If
        Next
        For i = 0 To Lista2.GetLength(0) - 2
            ' Subpermissions are searched recursively, so they are found under whichever
            ' permission holds them.
            Dim coincide() As TreeNode = ArbolPermisos.Nodes.Find("S" & Lista2(i), True)
            If coincide.Length > 0 Then
                coincide(0).Checked = True
            End If
        Next
    End Sub

    Private Sub GeneraTabla()
        'Carga todos los grupos en el formulario
        Dim Con As New DataSet
        ListaGrupos.Items.Clear()
        ConsultaSQLPrincipal("SELECT NGrupoPermisos as COD,Nombre as GRUPO FROM GruposPermisos ORDER BY Nombre", Con)
        For Each Fila As DataRow In Con.Tables(0).Rows

            ListaGrupos.Items.Add(Fila("GRUPO"))
            ' The group code kept in Tag is what the selection handler queries by.
            ListaGrupos.Items(ListaGrupos.Items.Count - 1).Tag = (Fila("COD"))
        Next
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub frmPermisos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim boton As ToolStripButton = Nothing
        ' Shortcuts act only without Shift, and only when their button is enabled and visible, so
        ' they follow the same state as the toolbar.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    boton = btnNuevo
                    If boton IsNot Nothing Then
                        If boton.Enabled And boton.Visible Then Nuevo()
                    End If
                Case Keys.F3
                    boton = btnModificar
                    If boton IsNot Nothing Then
                        If boton.Enabled And boton.Visible Then Modificar()
                    End If
                ' Escape cancels while editing and closes the form otherwise.
                Case Keys.Escape
                    If btnCancelar.Enabled Then
                        boton = btnCancelar
                        If boton IsNot Nothing Then
                            If boton.Enabled And boton.Visible Then Cancelar()
                        End If
                    Else
                        boton = btnCerrar
                        If boton IsNot Nothing Then
                            If boton.Enabled And boton.Visible Then Cerrar()
                        End If
                    End If
                Case Keys.F5
                    boton = btnGuardar
                    If boton IsNot Nothing Then
                        If boton.Enabled And boton.Visible Then Guardar()
                    End If
                Case Keys.F6
                    boton = btnEliminar
                    If boton IsNot Nothing Then
                        If boton.Enabled And boton.Visible Then Eliminar()
                    End If
            End Select
        End If
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub


    Private Sub ListaGrupos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaGrupos.SelectedIndexChanged
        ' This Static local, which shadows the field of the same name, keeps its value between
        ' calls. Nested SelectedIndexChanged events raised while the details are being filled
        ' return early.
        Static Evento As Boolean
        Dim Con As New DataSet
        Dim Con2 As New DataSet
        ' Nothing changes while a group is being created or edited.
        If btnCancelar.Enabled Then Exit Sub
        ' Modify and Delete are enabled even when no item ends up selected.
        btnModificar.Enabled = True
        btnEliminar.Enabled = True
        If Evento Then Exit Sub
        Evento = True
        If ListaGrupos.SelectedItems.Count > 0 Then
            ConsultaSQLPrincipal("SELECT * FROM GruposPermisos WHERE NGrupoPermisos='" + ListaGrupos.SelectedItems(0).Tag + "'", Con)
            If Con.Tables(0).Rows.Count > 0 Then
                ' From here on, this group is the one Modificar, Guardar and Eliminar work on.
                Codigo = ExtraeCampo(Con.Tables(0).Rows(0)("NGrupoPermisos"), "")
                txtNombre.Text = ExtraeCampo(Con.Tables(0).Rows(0)("Nombre"), "")
                Dim Permiso As String = ExtraeCampo(Con.Tables(0).Rows(0)("Permisos"), "")
                Dim Subpermiso As String = ExtraeCampo(Con.Tables(0).Rows(0)("Subpermisos"), "")
                btnEliminar.Enabled = True
                LeerPermiso(Permiso, Subpermiso)
                ' The inner join lists only links whose operator still exists in Operarios.
                ' Because Guardar rebuilds links from this list, other links are dropped on the
                ' next save.
                ConsultaSQLPrincipal("SELECT UsuariosPermisos.NOperario, Operarios.Nombre AS Operario  FROM UsuariosPermisos INNER JOIN Operarios ON UsuariosPermisos.NOperario = Operarios.NOperario WHERE UsuariosPermisos.NGrupo='" + ListaGrupos.SelectedItems(0).Tag + "'", Con2)
                ListaUsuarios.Items.Clear()
                For Each Fila As DataRow In Con2.Tables(0).Rows
                    ListaUsuarios.Items.Add(ExtraeCampo(Fila("Operario"), ""))
                    ListaUsuarios.Items(ListaUsuarios.Items.Count - 1).Tag = (ExtraeCampo(Fila("NOperario"), ""))
                Next
            End If
        End If
        Evento = False
    End Sub


    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Cerrar()
    End Sub

    Private Sub Cerrar()
        Validar("", "", NOperarioActual)
        Principal.CargarMenu()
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
        Cancelar()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim Con As New DataSet
        Dim flag As Boolean
        Dim buscador As New dlgBuscador
        buscador.TipoBuscador = dlgBuscador.Buscadores.Operarios
        buscador.ShowDialog()
        ' An empty code means the dialog was closed without a choice.
        If buscador.Codigo <> "" Then
            ConsultaSQLPrincipal("SELECT * FROM Operarios WHERE NOperario='" & buscador.Codigo & "'", Con)
            If Con.Tables(0).Rows.Count > 0 Then
                For Each fila As ListViewItem In ListaUsuarios.Items
                    ' The new operator is compared by code with each listed item's Tag to avoid a
                    ' duplicate link.
                    If fila.Tag = Con.Tables(0).Rows(0)("NOperario") Then flag = True
                Next
            End If
            If flag Then
                MsgBox("Ya se ha asociado este usuario a este grupo", vbInformation)
                Exit Sub
            End If
            ConsultaSQLPrincipal("SELECT * FROM Operarios WHERE NOperario='" & buscador.Codigo & "'", Con)
            If Con.Tables(0).Rows.Count > 0 Then
                ' The list shows the name returned by the dialog, while Tag keeps the operator
                ' code that Guardar saves.
                ListaUsuarios.Items.Add(buscador.Nombre)
                ListaUsuarios.Items(ListaUsuarios.Items.Count - 1).Tag = ExtraeCampo(Con.Tables(0).Rows(0)("NOperario"), "")
            End If
        End If
    End Sub

    Private Sub btnQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitar.Click
        If ListaUsuarios.SelectedItems.Count > 0 Then ListaUsuarios.SelectedItems(0).Remove()
    End Sub

    Private Sub frmPermisos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is hidden on every resize, so the form is closed only through Cerrar.
        Me.ControlBox = False

    End Sub

    Private Sub btnPermisosAplicacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPermisosAplicacion.Click
        If InputBox("Contraseña", "Gestión Avanzada de Permisos") = "<PERMISSIONS_PASSWORD>" Then
            Dim frmGestionPermisos As New frmGestionPermisos
            frmGestionPermisos.Owner = Me
            frmGestionPermisos.ShowDialog()
            ' After the dialog closes, the permission data is regenerated and the tree rebuilt so
            ' that changed permissions appear. Rebuilding the tree clears the current checks.
            ActualizarPermisosVersion()
            GenerarDatasetPermisos()
            GeneraPermisos()
        Else
            MsgBox("Acceso no autorizado.", MsgBoxStyle.Critical)
            End
        End If
    End Sub
End Class
