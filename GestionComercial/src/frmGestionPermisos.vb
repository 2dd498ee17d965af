''' <summary>
''' Maintains application permissions. Each permission has a name, a visible flag, a set of checked
''' menu entries and a list of named subpermissions, stored in PermisosAplicacion, PermisosMenu and
''' SubpermisosPermisos under one shared ID. On load the left list is filled from PermisosAplicacion
''' and the menu tree is built from GruposMenu and Menu. Selecting a list item loads that permission
''' into the name box, checkbox, tree checks and grid. Nuevo or Modificar switch the form into edit
''' mode, and Guardar validates, rewrites the permission's rows and returns to browse mode. The
''' Codigo field carries the permission ID between these steps, so Nuevo or a list selection must
''' set it before Guardar or Eliminar run.
''' </summary>
Public Class frmGestionPermisos
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Copies the Formulario, Dialogo and ParametroFormulario columns of a Menu row, and
    ''' AgregarNodos stores one in each menu node's Tag. Being a structure, each Tag receives its
    ''' own boxed copy, so reusing one variable across rows doesn't make nodes share data.
    ''' </summary>
    Public Structure DatoNodo
        Public Formulario As String
        Public Dialogo As Boolean
        Public Parametro As String
    End Structure
    Private Evento As Boolean
    ''' <summary>
    ''' ID of the permission being shown or edited, as text, and empty when none is loaded. Limpiar
    ''' empties it, Nuevo and a list selection set it, and Guardar and Eliminar put it in every SQL
    ''' statement they run.
    ''' </summary>
    Private Codigo As String
    ''' <summary>
    ''' Editing control of the description cell being edited, kept so CellEndEdit can detach the
    ''' TextChanged handler that EditingControlShowing attached.
    ''' </summary>
    Private TextoDatagrid As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Fills the permission list and then builds the menu tree; no permission is loaded until the
    ''' user selects or creates one.
    ''' </summary>
    Private Sub frmGestionPermisos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GeneraTabla()
        Call GeneraMenu()

    End Sub


    ''' <summary>
    ''' Rebuilds the menu tree from scratch. Each GruposMenu row becomes a root node keyed "G" plus
    ''' the group ID, so group keys never match the plain Menu IDs used as child keys. The group ID
    ''' also goes in the node's Tag, and AgregarNodos then fills in that group's entries.
    ''' </summary>
    Sub GeneraMenu()
        Dim TablaGrupos As New DataSet
        Dim Grupo As DataRow
        Dim NodoGrupo As TreeNode
        Dim IDGrupo As Integer

        ' Repainting is suspended until EndUpdate so the tree isn't redrawn for every node added.
        tvMenu.BeginUpdate()
        tvMenu.Nodes.Clear()
        Call ConsultaSQLPrincipal("SELECT GruposMenu.IDGrupo,GruposMenu.Texto as TextoGrupo FROM GruposMenu ORDER BY GruposMenu.IDGrupo", TablaGrupos)
        If TablaGrupos.Tables(0).Rows.Count > 0 Then
            For Each Grupo In TablaGrupos.Tables(0).Rows
                IDGrupo = CInt(ExtraeCampo(Grupo("IDGrupo"), 0, "dd/MM/yy"))
                NodoGrupo = tvMenu.Nodes.Add("G" & IDGrupo, ExtraeCampo(Grupo("TextoGrupo"), "", "dd/MM/yy"), 0)
                NodoGrupo.Tag = ExtraeCampo(Grupo("IDGrupo"), 0, "dd/MM/yy")
                Call AgregarNodos(tvMenu, NodoGrupo, IDGrupo)
            Next Grupo
        End If
        ' Everything is expanded so every checkable entry is visible at once.
        tvMenu.ExpandAll()
        tvMenu.EndUpdate()
    End Sub
    ''' <summary>
    ''' Adds the Menu rows of one group below NODO: with IDPadre 0 it reads every row of the group,
    ''' and with a parent ID only that entry's children. Node keys are the Menu ID text, so
    ''' Nodes.Find over the whole tree locates parents and detects entries already added. Example
    ''' for group 3 with rows 10 (no parent), 11 (parent 10) and 12 (parent 11): 10 goes under G3,
    ''' 11 is added under 10, and the recursive call adds 12 under 11. When the outer loop later
    ''' reaches 12, it is found already and skipped.
    ''' </summary>
    Private Sub AgregarNodos(ByRef arbol As TreeView, ByVal NODO As TreeNode, ByVal IDGrupo As Integer, Optional ByVal IDPadre As Integer = 0)
        ' Creamos las distintas tablas (Dataset) que vamos a utilizar
        Dim Tabla As New DataSet
        Dim Registro(), NodoPadre() As TreeNode
        Dim Fila As DataRow
        Dim D As DatoNodo
        If IDPadre = 0 Then
            Call ConsultaSQLPrincipal("SELECT DISTINCT Menu.* FROM Menu  WHERE IDGrupo='" & IDGrupo & "' ORDER BY IDPadre,ID", Tabla)
        Else
            Call ConsultaSQLPrincipal("SELECT DISTINCT Menu.* FROM Menu WHERE IDGrupo='" & IDGrupo & "' AND IDPadre='" & IDPadre & "' ORDER BY IDPadre,ID", Tabla)
        End If

        For Each Fila In Tabla.Tables(0).Rows
            ' Filled per row before the branch, so top-level and child nodes both get the row's
            ' data in their Tag.
            D.Formulario = ExtraeCampo(Fila("Formulario"), "", "dd/MM/yy")
            D.Dialogo = ExtraeCampo(Fila("Dialogo"), False, "dd/MM/yy")
            D.Parametro = ExtraeCampo(Fila("ParametroFormulario"), "", "dd/MM/yy")
            If IsDBNull(Fila("IDPadre")) Then
                'Si no tiene padre es un primer nivel, creamos su NODO
                NODO.Nodes.Add(ExtraeCampo(Fila("ID"), "", "dd/MM/yy"), ExtraeCampo(Fila("Texto"), "", "dd/MM/yy"))
                NODO.Nodes.Item(NODO.Nodes.Count - 1).Tag = D
            Else
                ' Si tiene padre es subpárametro de un NODO, tenemos que meterlo dentro de su grupo
                ' Buscamos el nodo padre en el árbol que ya hay formado
                NodoPadre = arbol.Nodes.Find(ExtraeCampo(Fila("IDPadre"), "", "dd/MM/yy"), True)
                ' Any entry that has children is shown in navy with image 0, the same image index
                ' the group nodes use.
                NodoPadre(0).ForeColor = Drawing.Color.Navy
                NodoPadre(0).ImageIndex = 0
                NodoPadre(0).SelectedImageIndex = 0
                ' Comprobamos que el elemento no exista en el menú
                Registro = arbol.Nodes.Find(ExtraeCampo(Fila("ID"), "", "dd/MM/yy"), True)
                If Registro.Length = 0 Then
                    ' Añadimos el registro en el árbol del menú
                    NodoPadre(0).Nodes.Add(ExtraeCampo(Fila("ID"), "", "dd/MM/yy"), ExtraeCampo(Fila("Texto"), "", "dd/MM/yy"))
                    NodoPadre(0).Nodes.Item(NodoPadre(0).Nodes.Count - 1).Tag = D
                End If
                ' Llamamos recursivamente para hacer el mismo proceso con el que acaba de ser insertado
                AgregarNodos(arbol, NodoPadre(0), IDGrupo, ExtraeCampo(Fila("ID"), "", "dd/MM/yy"))
            End If
        Next Fila
    End Sub


    ''' <summary>
    ''' Starts a new permission with edit mode, a cleared form and a fresh ID; Limpiar runs before
    ''' Codigo is assigned because it empties Codigo.
    ''' </summary>
    Private Sub Nuevo()

        Bloqueo(True)
        Habilitar(False)
        txtNombre.Focus()
        Call Limpiar()
        ' An empty Tag tells Guardar the name is new, so it runs the uniqueness query.
        txtNombre.Tag = ""
        Dim TablaAux As New DataSet
        ' The next ID is the current maximum plus one; 1 is passed as ExtraeCampo's default for an
        ' empty table, where MAX yields NULL.
        Call ConsultaSQLPrincipal("SELECT max(isnull(id,0))+1 FROM PermisosAplicacion", TablaAux)
        Codigo = ExtraeCampo(TablaAux.Tables(0).Rows(0)(0), 1, "dd/MM/yy")
    End Sub
    ''' <summary>
    ''' A non-blank name is taken as the sign that a permission is loaded.
    ''' </summary>
    Private Sub Modificar()
        If Trim(txtNombre.Text) = "" Then
            MsgBox("No hay ningun grupo seleccionado.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Bloqueo(True)
        Habilitar(False)
        btnEliminar.Enabled = False
        ' Remembers the original name so Guardar only checks uniqueness when the name actually
        ' changes.
        txtNombre.Tag = txtNombre.Text
        txtNombre.Focus()
        txtNombre.SelectAll()
    End Sub

    ''' <summary>
    ''' Saves in three stages: validate the name and grid, rewrite the PermisosAplicacion and
    ''' PermisosMenu rows, then rewrite the subpermissions. Each stage deletes the permission's old
    ''' rows before inserting, so the same code serves new and modified permissions.
    ''' </summary>
    Private Sub Guardar()
        Dim Tabla As DataSet
        If Trim(txtNombre.Text) = "" Then
            MsgBox("El nombre del permiso no puede estar en blanco", MsgBoxStyle.Information)
            txtNombre.Focus()
            Exit Sub
        End If
        ' Queried when creating, or when the trimmed name differs from the original ignoring case;
        ' renaming "Ventas" to "VENTAS " skips the query because both compare as "VENTAS".
        If (txtNombre.Tag = "") Or (UCase(txtNombre.Tag) <> UCase(Trim(txtNombre.Text))) Then
            Tabla = New DataSet
            Call ConsultaSQL("SELECT Nombre FROM PermisosAplicacion  WHERE Nombre = '" & Trim(txtNombre.Text).Replace("'", "''") & "'", Tabla)
            If Tabla.Tables(0).Rows.Count > 0 Then
                MsgBox("El nombre del permiso introducido ya se encuentra en el sistema, cámbielo y vuelva a guardar", MsgBoxStyle.Information)
                txtNombre.Focus()
                Exit Sub
            End If
            Tabla.Clear()
        End If

        ' Commits any pending cell edit so the grid values read below are final.
        dgSubpermisos.EndEdit()
        ' The row being edited may not have gone through RowValidating yet, so its blank and
        ' duplicate checks are repeated here for the selected row.
        If dgSubpermisos.SelectedCells.Count > 0 Then
            dgSubpermisos.Rows(dgSubpermisos.SelectedCells(0).RowIndex).ErrorText = Nothing
            If dgSubpermisos(cDescripcion.Name, dgSubpermisos.SelectedCells(0).RowIndex).Value = "" Then dgSubpermisos.Rows(dgSubpermisos.SelectedCells(0).RowIndex).ErrorText = "La descripción del subpermisos no puede estar en blanco"
            For Each Fila As DataGridViewRow In dgSubpermisos.Rows
                If (Fila.Cells(cDescripcion.Name).Value = dgSubpermisos(cDescripcion.Name, dgSubpermisos.SelectedCells(0).RowIndex).Value) And (Fila.Index <> dgSubpermisos.SelectedCells(0).RowIndex) Then
                    dgSubpermisos.Rows(dgSubpermisos.SelectedCells(0).RowIndex).ErrorText = "Ya existe un subpermiso con la misma descripción en esta tabla"
                    Exit For
                End If
            Next
        End If
        ' Any row other than the new-entry row that still carries an error, from RowValidating or
        ' the check above, blocks the save.
        For Each Fila As DataGridViewRow In dgSubpermisos.Rows
            If Not Fila.IsNewRow Then
                If Fila.ErrorText <> "" Then
                    MsgBox("Hay filas incorrectas en la tabla de subpermisos." & vbNewLine & "Revise las filas marcadas y modifiquelas", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        Next

        Dim SQL As String
        SQL = ""


        ' The visible flag is stored as the Boolean's text form.
        Call EjecutaSQLPrincipal("DELETE FROM PermisosAplicacion WHERE ID='" & Codigo & "'")
        Call EjecutaSQLPrincipal("INSERT INTO PermisosAplicacion (ID,Nombre,visible) VALUES ( '" & Codigo & "', '" & Trim(txtNombre.Text).Replace("'", "''") & "', '" & ckVisible.Checked & "')")
        Call EjecutaSQLPrincipal("DELETE FROM PermisosMenu WHERE Permiso='" & Codigo & "'")

        ' Only descendants of each group root are visited, so group nodes themselves are never
        ' stored.
        For Each Nodo As TreeNode In tvMenu.Nodes
            GuardaPermisoMenu(Nodo)
        Next
        Call EjecutaSQLPrincipal("DELETE FROM SubpermisosPermisos WHERE IDPermiso='" & Codigo & "'")
        Dim Contador As Integer = 1
        Dim NumMaximo As Integer = 0
        Tabla = New DataSet
        ' Subpermission IDs are numbered across all permissions; new rows are numbered above the
        ' largest ID left in the table after this permission's rows were deleted.
        Call ConsultaSQLPrincipal("SELECT MAX(ID) as Maximo FROM SubpermisosPermisos", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            NumMaximo = CInt(ExtraeCampo(Tabla.Tables(0).Rows(0)("Maximo"), 0, "dd/MM/yy"))
        End If
        For Each Fila As DataGridViewRow In dgSubpermisos.Rows
            If Not Fila.IsNewRow Then
                ' Raising the counter to each kept row's ID keeps later new IDs above this
                ' permission's existing ones. Example: table maximum 20, grid rows tagged 25 and
                ' 26 followed by one new row: the counter goes to 25, then 26, and the new row
                ' gets 27.
                If NumMaximo < CInt(TextoNumerico(Fila.Tag, "0", -1, False)) Then NumMaximo = CInt(TextoNumerico(Fila.Tag, "0", -1, False))
                ' Rows loaded from the database carry their ID in Tag and keep it; typed-in rows
                ' have no numeric Tag, get the next number, and have it written back to their Tag.
                If Not (IsNumeric(CStr(Fila.Tag))) Then
                    NumMaximo = NumMaximo + 1
                    Fila.Tag = NumMaximo
                End If
                Call EjecutaSQLPrincipal("INSERT INTO SubpermisosPermisos(ID,IDPermiso,Nombre) VALUES ('" & Fila.Tag & "','" & Codigo & "','" & Trim(CStr(Fila.Cells(cDescripcion.Name).Value)).Replace("'", "''") & "')")
                Contador = Contador + 1
            End If
        Next
        ' Back to browse mode with the list reloaded; Codigo stays set to the saved permission.
        Bloqueo(False)
        Habilitar(True)
        Call GeneraTabla()
    End Sub

    ''' <summary>
    ''' Depth-first walk inserting one PermisosMenu row for each checked node below Nodo, using the
    ''' node's Name, which holds the Menu ID. Children are visited whether or not their parent is
    ''' checked.
    ''' </summary>
    Private Sub GuardaPermisoMenu(ByVal Nodo As TreeNode)
        For Each Nodo2 As TreeNode In Nodo.Nodes
            If Nodo2.Checked Then
                Call EjecutaSQLPrincipal("INSERT INTO PermisosMenu (IDMenu,Permiso) VALUES ( '" & Nodo2.Name & "', '" & Codigo & "')")
            End If
            If Nodo2.Nodes.Count > 0 Then
                Call GuardaPermisoMenu(Nodo2)
            End If

        Next
    End Sub


    ''' <summary>
    ''' Leaves edit mode and empties the form without touching the database.
    ''' </summary>
    Private Sub Cancelar()
        Bloqueo(False)
        Habilitar(True)
        Call Limpiar()

    End Sub

    ''' <summary>
    ''' Needs a loaded permission; after confirmation it removes the permission's rows from all
    ''' three tables and resets the form.
    ''' </summary>
    Private Sub Eliminar()
        If Codigo = "" Then
            MsgBox("No hay ningun grupo seleccionado.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim tablaux As New DataSet
        tablaux.Clear()

        If MsgBox("¿Desea eliminar el permiso '" & txtNombre.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Call EjecutaSQLPrincipal("DELETE PermisosAplicacion WHERE ID='" & Codigo & "'")
        Call EjecutaSQLPrincipal("DELETE PermisosMenu WHERE Permiso='" & Codigo & "'")
        Call EjecutaSQLPrincipal("DELETE SubpermisosPermisos WHERE IDPermiso='" & Codigo & "'")

        Bloqueo(False)
        Habilitar(True)
        Call Limpiar()
        Call GeneraTabla()


    End Sub
    ''' <summary>
    ''' True switches the toolbar to edit mode, where only Guardar and Cancelar work; False restores
    ''' browse mode with Nuevo, Modificar, Cerrar and Eliminar.
    ''' </summary>
    Private Sub Bloqueo(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnEliminar.Enabled = Not activo
    End Sub

    ''' <summary>
    ''' Opposite sense to Bloqueo: True is browse mode, with a read-only grid, a disabled name box
    ''' and a usable list. False allows editing and locks the list so the selection can't change
    ''' mid-edit.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        dgSubpermisos.ReadOnly = activo
        txtNombre.Enabled = Not activo
        ListaPermisos.Enabled = activo
    End Sub

    ''' <summary>
    ''' Empties every editor and Codigo. Unchecking the roots fires AfterCheck, which only reacts to
    ''' checks, and MarcarNodos unchecks all descendants.
    ''' </summary>
    Private Sub Limpiar()
        Codigo = ""
        With Me
            .Tag = ""
            .txtNombre.Text = ""
            .dgSubpermisos.Rows.Clear()
            .ckVisible.Checked = False
        End With
        For Each Fila As TreeNode In tvMenu.Nodes
            Fila.Checked = False
            Call MarcarNodos(Fila, False)
        Next

    End Sub
    ''' <summary>
    ''' Reloads the permission list; each item keeps its permission ID in Tag, visible permissions
    ''' show green and hidden ones salmon, and a missing value is treated as visible.
    ''' </summary>
    Private Sub GeneraTabla()

        Dim tablaux As New DataSet
        ListaPermisos.Items.Clear()
        Call ConsultaSQLPrincipal("SELECT ID,Nombre,visible FROM PermisosAplicacion ORDER BY ID", tablaux)

        For Each fila As DataRow In tablaux.Tables(0).Rows
            ListaPermisos.Items.Add(fila("Nombre"))
            ListaPermisos.Items(ListaPermisos.Items.Count - 1).Tag = CStr(ExtraeCampo(fila("ID"), 0, "dd/MM/yy"))
            If ExtraeCampo(fila("Visible"), True, "dd/MM/yy") Then
                ListaPermisos.Items(ListaPermisos.Items.Count - 1).BackColor = Drawing.Color.LightGreen
            Else
                ListaPermisos.Items(ListaPermisos.Items.Count - 1).BackColor = Drawing.Color.Salmon
            End If

        Next

    End Sub

    ''' <summary>
    ''' Formatting is reapplied on every change to the name.
    ''' </summary>
    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Shortcuts mirror the toolbar: F2 new, F3 modify, F5 save, F6 delete, and Escape cancels
    ''' while editing or closes otherwise. Each acts only when its button is enabled and visible,
    ''' and nothing happens while Shift is held.
    ''' </summary>
    Private Sub frmGestionPermisos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim B As ToolStripButton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    B = Me.btnNuevo
                    If Not B Is Nothing Then
                        If B.Enabled And B.Visible Then Call Nuevo()
                    End If
                Case Keys.F3
                    B = btnModificar
                    If Not B Is Nothing Then
                        If B.Enabled And B.Visible Then Call Modificar()
                    End If
                Case Keys.Escape
                    ' Cancel's enabled state is what tells edit mode from browse mode here.
                    If btnCancelar.Enabled Then
                        B = btnCancelar
                        If Not B Is Nothing Then
                            If B.Enabled And B.Visible Then Call Cancelar()
                        End If
                    Else
                        B = btnCerrar
                        If Not B Is Nothing Then
                            If B.Enabled And B.Visible Then Call Cerrar()
                        End If
                    End If
                Case Keys.F5
                    B = btnGuardar
                    If Not B Is Nothing Then
                        If B.Enabled And B.Visible Then Call Guardar()
                    End If
                Case Keys.F6
                    B = btnEliminar
                    If Not B Is Nothing Then
                        If B.Enabled And B.Visible Then Call Eliminar()
                    End If
            End Select
        End If
    End Sub





    ''' <summary>
    ''' Selects the whole name when the box gains focus, so typing replaces it.
    ''' </summary>
    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)

    End Sub

    ''' <summary>
    ''' Loads the selected permission into the form; the static flag makes a nested call return at
    ''' once while a load is running. Modificar and Eliminar are enabled even when the selection is
    ''' cleared, and an empty selection loads nothing.
    ''' </summary>
    Private Sub ListaPermisos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaPermisos.SelectedIndexChanged
        Static Evento2 As Boolean
        Dim Tablaaux As New DataSet
        Dim Tablaaux2 As New DataSet

        btnModificar.Enabled = True
        btnEliminar.Enabled = True
        If Evento2 Then Exit Sub
        Evento2 = True
        If ListaPermisos.SelectedItems.Count > 0 Then
            ' Limpiar runs first because it empties Codigo and every editor.
            Call Limpiar()

            Codigo = ListaPermisos.SelectedItems(0).Tag

            txtNombre.Text = ListaPermisos.SelectedItems(0).Text
            btnEliminar.Enabled = True

            Call ConsultaSQL("Select visible from permisosaplicacion where id='" & ListaPermisos.SelectedItems(0).Tag & "'", Tablaaux)
            ' Without a matching row the checkbox stays as Limpiar left it, unchecked.
            If Tablaaux.Tables(0).Rows.Count > 0 Then ckVisible.Checked = ExtraeCampo(Tablaaux.Tables(0).Rows(0)("Visible"), True, "dd/MM/yy")
            Call ConsultaSQLPrincipal("SELECT Menu.*, PermisosMenu.Permiso FROM Menu LEFT OUTER JOIN PermisosMenu ON Menu.ID=PermisosMenu.IDMenu WHERE PermisosMenu.Permiso='" & ListaPermisos.SelectedItems(0).Tag & "' " & "ORDER BY Menu.IDGrupo, Menu.ID", Tablaaux)
            If Tablaaux.Tables(0).Rows.Count > 0 Then
                Dim nodos() As TreeNode
                For Each filaMenu As DataRow In Tablaaux.Tables(0).Rows
                    ' Checking each stored entry fires AfterCheck, which also checks its ancestors
                    ' up to the group node.
                    nodos = tvMenu.Nodes.Find(ExtraeCampo(filaMenu("ID"), 0, "dd/MM/yy"), True)
                    If Not nodos Is Nothing Then
                        If nodos.GetLength(0) > 0 Then nodos(0).Checked = True
                    End If
                Next
            End If

            dgSubpermisos.Rows.Clear()


            Tablaaux = New DataSet
            Call ConsultaSQLPrincipal("SELECT * FROM SubpermisosPermisos WHERE IDPermiso ='" & ListaPermisos.SelectedItems(0).Tag & "' ORDER BY ID", Tablaaux)
            Dim Fila As Integer
            If Tablaaux.Tables(0).Rows.Count > 0 Then
                For Each FilaVar As DataRow In Tablaaux.Tables(0).Rows
                    Fila = dgSubpermisos.Rows.Add()
                    ' The database ID goes in the row's Tag, and Guardar keeps numeric Tags as IDs
                    ' when saving.
                    dgSubpermisos.Rows(Fila).Tag = ExtraeCampo(FilaVar("ID"), "", "dd/MM/yy")
                    dgSubpermisos.Rows(Fila).Cells("cDescripcion").Value = ExtraeCampo(FilaVar("Nombre"), "", "dd/MM/yy")
                Next
            End If
        End If
        Evento2 = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Call Cerrar()

    End Sub
    ''' <summary>
    ''' Tells the user that saved permissions apply only after a user change or restart, then
    ''' closes.
    ''' </summary>
    Private Sub Cerrar()
        MsgBox("Los cambios realizados tendran efecto al cambiar de usuario o reiniciar la aplicación.", MsgBoxStyle.Information)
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
        Call Cancelar()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Call Eliminar()
    End Sub

    ''' <summary>
    ''' The control box is switched off again on every resize, keeping the title-bar buttons hidden.
    ''' </summary>
    Private Sub frmGestionPermisos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Propagates checks upward: checking a node under an unchecked parent checks the parent, which
    ''' fires this handler again for it. Checking entry 12 under 11 under 10 under G3 checks 11, 10
    ''' and G3 in turn. Unchecking never propagates.
    ''' </summary>
    Private Sub tvMenu_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvMenu.AfterCheck
        Dim Nodos As TreeNode()
        If Not e.Node.Parent Is Nothing Then
            If Not e.Node.Parent.Checked And e.Node.Checked Then
                Nodos = tvMenu.Nodes.Find(e.Node.Parent.Name, True)
                If Not Nodos Is Nothing Then
                    If Nodos.GetLength(0) > 0 Then Nodos(0).Checked = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets every descendant of Nodo to Marcar recursively; each change also fires AfterCheck.
    ''' </summary>
    Private Sub MarcarNodos(ByVal Nodo As TreeNode, ByVal Marcar As Boolean)
        For Each Nodo2 As TreeNode In Nodo.Nodes
            Nodo2.Checked = Marcar
            If Nodo2.Nodes.Count > 0 Then
                Call MarcarNodos(Nodo2, Nodo2.Checked)
            End If

        Next
    End Sub


    ''' <summary>
    ''' The grid reuses its editing control across edits, so the handler is removed here to stop
    ''' handlers piling up on it.
    ''' </summary>
    Private Sub dgSubpermisos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSubpermisos.CellEndEdit
        If TextoDatagrid Is Nothing Then Exit Sub
        RemoveHandler TextoDatagrid.TextChanged, AddressOf cTexto_TextChanged
    End Sub

    ''' <summary>
    ''' Marks a blank or duplicated description in the row's ErrorText without cancelling, so the
    ''' user can leave the row; Guardar refuses to save while any mark remains.
    ''' </summary>
    Private Sub dgSubpermisos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgSubpermisos.RowValidating
        dgSubpermisos.Rows(e.RowIndex).ErrorText = Nothing
        If dgSubpermisos(cDescripcion.Name, e.RowIndex).Value = "" Then dgSubpermisos.Rows(e.RowIndex).ErrorText = "La descripcion no puede estar en blanco"
        For Each Fila As DataGridViewRow In dgSubpermisos.Rows
            If (Fila.Cells(cDescripcion.Name).Value = dgSubpermisos(cDescripcion.Name, e.RowIndex).Value) And (Fila.Index <> e.RowIndex) Then
                dgSubpermisos.Rows(e.RowIndex).ErrorText = "Ya existe una operación con la misma descripción en esta tabla"
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only the description column's editor gets the formatting handler; other columns are left
    ''' alone.
    ''' </summary>
    Private Sub dgSubpermisos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgSubpermisos.EditingControlShowing
        If dgSubpermisos.SelectedCells.Count > 0 Then
            Select Case dgSubpermisos.Columns(dgSubpermisos.SelectedCells(0).ColumnIndex).Name
                Case cDescripcion.Name
                    TextoDatagrid = CType(e.Control, DataGridViewTextBoxEditingControl)
                    AddHandler TextoDatagrid.TextChanged, AddressOf cTexto_TextChanged
            End Select
        End If
    End Sub

    Private Sub cTexto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 56)
    End Sub



    Private Sub GroupBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub
End Class
