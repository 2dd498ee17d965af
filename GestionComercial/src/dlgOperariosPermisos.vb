' Maintains the permission groups stored in the GruposPermisos table, each a code, a name and a
' string of permission names. Two lists drive the form: ListaGrupos shows the saved groups, and
' Lista shows every entry of MatrizPermisos with a checkbox. Choosing a group loads its code into
' Me.Tag, its name into txtNombre and ticks its permissions. Nuevo, Modificar, Guardar, Cancelar
' and Eliminar are reached from the toolbar or function keys, and Bloquear and DesBloquear switch
' the controls between view mode and edit mode. Guardar writes whatever code Me.Tag holds at that
' moment, so Nuevo or a selection must set it first.
Partial Public Class dlgOperariosPermisos

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The selection handler does not read this field, because its own Static local of the same
    ''' name shadows it.
    ''' </summary>
    Private Evento As Boolean

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        With BarraContactosCli
            ' The button index is shifted down by one, so button 1 closes and buttons 3 to 7 run
            ' the actions. Buttons 0 and 2 give -1 and 1, which match no case and do nothing.
            Select Case .Buttons.IndexOf(e.Button) - 1
                Case 0
                    Me.Close()
                Case 2 '// Nuevo
                    Call Nuevo()
                Case 3 '// Modificar
                    Call Modificar()
                Case 4 '// Guardar
                    Call Guardar()
                Case 5 '// Cancelar
                    Call Cancelar()
                Case 6 '// Eliminar
                    Call Eliminar()
            End Select
        End With
    End Sub
    Private Sub dlgOperariosPermisos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Bloquear()
        GeneraTabla()
        GeneraPermisos()
    End Sub
    Public Sub GeneraPermisos()
        Dim a As Integer

        'Generar la tabla de permisos
        Lista.Items.Clear()
        ' The loop starts at 1, so element 0 of MatrizPermisos never appears. Each item's text is
        ' the permission name, and that name is exactly what gets saved and later matched when a
        ' group is read back.
        For a = 1 To UBound(MatrizPermisos)
            Lista.Items.Add(CStr(a)).Text = MatrizPermisos(a).Nombre
        Next a
    End Sub
    Private Sub Nuevo()
        Dim Rs As DataSet


        DesBloquear()
        btnEliminar.Enabled = False
        txtNombre.Focus()
        Limpiar()
        txtNombre.Tag = ""

        Rs = New DataSet
        ' The next code is the highest numeric code plus one, and an empty table gives 0 + 1 = 1.
        ConsultaSQLPrincipal("SELECT isnull(MAX(cast(NGrupoPermisos as int)),0)+1 FROM GruposPermisos", Rs)

        ' The value is passed through ExtraeCampo and RellenaCar with length 3 and fill "0", then
        ' kept in Me.Tag as the code Guardar will write.
        Me.Tag = RellenaCar(ExtraeCampo(Rs.Tables(0).Rows(0).Item(0), 1, "dd/MM/yy"), 3, "0")
    End Sub
    Private Sub Modificar()
        '//==============================================
        '//Objetivo: Modificar un grupo de usuarios
        '// Entradas:
        '// Salidas:
        '//==============================================

        If Not Trim(txtNombre.Text) = "" Then
            Call DesBloquear()
            Me.btnEliminar.Enabled = False
            ' The original name is kept here so that Guardar can skip the duplicate-name check
            ' when the name is left unchanged.
            txtNombre.Tag = txtNombre.Text
            txtNombre.Focus()
            Me.txtNombre.SelectAll()
        Else
            MsgBox("No hay ningun grupo seleccionado.", MsgBoxStyle.Exclamation)
        End If
    End Sub
    Private Sub Guardar()
        '//==============================================
        '//Objetivo: Guardar los datos introducidos
        '// Entradas:
        '// Salidas:
        '//==============================================

        Dim b As String
        Dim y As Integer
        Dim Rs As DataSet

        If Trim(txtNombre.Text) = "" Then
            MsgBox("El campo grupo no está cumplimentado correctamente", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        ' The duplicate check runs for a new group (empty Tag) or when the name changed. The
        ' comparison ignores case, so renaming "ventas" to "Ventas" skips the check.
        If txtNombre.Tag = "" Or UCase(txtNombre.Tag) <> UCase(Trim(txtNombre.Text)) Then
            '//Controlar que no exista otro nombre de grupo guardado
            Rs = New DataSet()

            ConsultaSQLPrincipal("SELECT Nombre FROM GruposPermisos  WHERE Nombre='" & Replace(txtNombre.Text, "'", "''") & "'", Rs)

            If Rs.Tables(0).Rows.Count > 0 Then
                MsgBox("El nombre de grupo introducido ya se encuentra en el sistema, cámbielo y vuelva a guardar", MsgBoxStyle.Information)
                SetFocus2(txtNombre)
                Exit Sub
            End If

            Rs.Clear()
        End If


        ' Each ticked name is added followed by "#". For example, ticking "Ventas" and "Compras"
        ' gives "Ventas#Compras#", the format LeerPermiso parses.
        For y = 0 To Me.Lista.Items.Count - 1
            If Lista.Items(y).Checked = True Then
                b = b & Lista.Items(y).Text & "#"
            End If
        Next y
        ' A group with no permissions is refused, and the form stays in edit mode.
        If b = "" Then MsgBox("No hay seleccionados permisos para el nuevo grupo.", MsgBoxStyle.Information) : Exit Sub

        'Borrar el grupo de permisos
        EjecutaSQLPrincipal("DELETE FROM GruposPermisos WHERE NGrupoPermisos='" + Me.Tag + "'")
        'Insertar los datos del nuevo grupo de permisos
        EjecutaSQLPrincipal("INSERT INTO GruposPermisos (NGrupoPermisos,Nombre,Permisos) values ( '" + Me.Tag + "', " + "'" + Replace(Trim(txtNombre.Text), "'", "''") + "', " + "'" + b + "')")

        '//dejar el formulario en modo normal
        Me.Bloquear()
        ' The group list is rebuilt so that it shows the saved name or the new code.
        GeneraTabla()
    End Sub
    Private Sub Cancelar()
        Me.Bloquear()
        Limpiar()
    End Sub
    Private Sub Eliminar()
        '//==============================================
        '//Objetivo: Eliminar un grupo de usuarios
        '// Entradas:
        '// Salidas:
        '//==============================================
        Dim Rs As DataSet
        Dim Errores() As SqlClient.SqlParameter


        ' An empty Tag means no group is loaded, either after Limpiar or at start-up.
        If Me.Tag = "" Then
            MsgBox("No hay ningun grupo seleccionado.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '// Controlar que no hay ningun operario asignado a ese grupo
        Rs = New DataSet
        ' This query uses ConsultaSQL rather than ConsultaSQLPrincipal, unlike the group queries.
        ConsultaSQL("Select * from Operarios where NGrupoPermisos='" + Me.Tag + "'", Rs)
        If Rs.Tables(0).Rows.Count > 0 Then
            MsgBox("No se puede eliminar. Este grupo tiene operarios asignados.", MsgBoxStyle.Exclamation)
            Rs.Clear()
            Exit Sub
        End If
        Rs.Clear()

        '// Eliminar grupo
        If MsgBox("¿Desea eliminar el grupo '" & txtNombre.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Errores = Nothing
        ' The delete runs only after the operator check and the Yes answer both pass.
        EjecutaSQL("DELETE GruposPermisos WHERE NGrupoPermisos='" & Me.Tag & "'", True, Errores, Nothing)
        '//dejar el formulario en modo normal
        Me.Bloquear()
        Me.Limpiar()
        GeneraTabla()
    End Sub

    Private Sub Bloquear()
        '//==============================================
        '//Objetivo: Bloquear la pantalla para su visualización
        '// Entradas:
        '// Salidas:
        '//==============================================

        Tabla1.Enabled = True
        btnNuevo.Enabled = True
        ' Modificar and Eliminar stay disabled until the selection handler turns them on for a
        ' chosen group.
        btnModificar.Enabled = False
        btnDeshacer.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False

        frDatos.Enabled = False

    End Sub
    Private Sub DesBloquear()
        '//==============================================
        '//Objetivo: Desbloquear la pantalla para la edición
        '// Entradas:
        '// Salidas:
        '//==============================================

        Tabla1.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnDeshacer.Enabled = True
        btnGuardar.Enabled = True
        ' Eliminar is enabled here, but both Nuevo and Modificar disable it again right after
        ' calling this.
        btnEliminar.Enabled = True

        frDatos.Enabled = True

    End Sub
    Private Sub Limpiar()
        '//==============================================
        '//Objetivo: Limpiar todos los controles de la pantalla
        '// Entradas:
        '// Salidas:
        '//==============================================

        With Me
            .Tag = ""
            .txtNombre.Text = ""
        End With
        ' Rebuilding Lista also clears every checkbox.
        Call GeneraPermisos()
    End Sub
    Public Sub LeerPermiso(ByVal Permiso As String)
        '//==============================================
        '//Objetivo: Leer el permiso y activar la Check box de la lista
        '// Entradas: P Contiene la cadena cpn los permisos
        '// Salidas:
        '//==============================================
        Dim X As Integer
        Dim X2 As Integer
        Dim p As String

        '//Desactivar todas las Check box
        For X = 0 To Me.Lista.Items.Count - 1
            Lista.Items(X).Checked = False
        Next X

        'Activar las que estén activadas
        For X = 1 To Len(Permiso)
            If Mid(Permiso, X, 1) = "#" Then
                ' Every stored name scans the whole list, so the cost is names times items.
                For X2 = 0 To Me.Lista.Items.Count - 1 'Esta función puede resultar lenta según crezca la lista
                    If Lista.Items(X2).Text = p Then
                        Lista.Items(X2).Checked = True
                    End If
                Next X2
                p = ""
            Else
                p = p & Mid(Permiso, X, 1)
            End If
        Next X

    End Sub
    Private Sub GeneraTabla()
        Dim Rs As DataSet
        Dim Fila As DataRow

        Rs = New DataSet

        ListaGrupos.Items.Clear()
        ' The rows are sorted by code, and each row becomes an item showing the code with the name
        ' as a subitem. The selection handler reads that code back from the item text.
        ConsultaSQLPrincipal("SELECT NGrupoPermisos as COD,Nombre as GRUPO FROM GruposPermisos ORDER BY NGrupoPermisos", Rs)
        For Each Fila In Rs.Tables(0).Rows
            ListaGrupos.Items.Add(Fila("COD"))
            ListaGrupos.Items(ListaGrupos.Items.Count - 1).SubItems.Add(Fila("GRUPO"))
        Next

    End Sub

    Private Sub txtNombre_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgOperariosPermisos_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Dim Boton As ToolBarButton = Nothing

        ' With Shift held, no shortcut runs. Otherwise F2 to F5 and Escape copy the toolbar
        ' actions, and each one runs only while its button is enabled and visible, so the keys
        ' keep the same mode rules as the buttons.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    Boton = btnNuevo
                    If Not Boton Is Nothing Then If Boton.Enabled And Boton.Visible Then Nuevo()
                Case Keys.F3
                    Boton = btnModificar
                    If Not Boton Is Nothing Then If Boton.Enabled And Boton.Visible Then Modificar()
                ' In edit mode Escape cancels, and otherwise it closes the form.
                Case Keys.Escape
                    If btnDeshacer.Enabled Then
                        Boton = btnDeshacer
                        If Not Boton Is Nothing Then If Boton.Enabled And Boton.Visible Then Cancelar()
                    Else
                        Boton = btnCerrar
                        If Not Boton Is Nothing Then If Boton.Enabled And Boton.Visible Then Me.Close()
                    End If
                Case Keys.F4
                    Boton = btnGuardar
                    If Not Boton Is Nothing Then If Boton.Enabled And Boton.Visible Then Guardar()
                Case Keys.F5
                    Boton = btnEliminar
                    If Not Boton Is Nothing Then If Boton.Enabled And Boton.Visible Then Eliminar()
            End Select
        End If
    End Sub
    Private Sub txtNombre_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtNombre.GotFocus
        ' Selecting the whole text on focus lets typing replace the name right away.
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub ListaGrupos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListaGrupos.SelectedIndexChanged
        Static Evento As Boolean
        Dim Rs As DataSet
        Dim permiso As String

        Rs = New DataSet

        ' These buttons are enabled even when the selection becomes empty and nothing is loaded.
        btnModificar.Enabled = True
        btnEliminar.Enabled = True

        ' The static flag keeps a nested selection change from running while a group is still
        ' loading.
        If Evento Then Return
        Evento = True

        If ListaGrupos.SelectedItems.Count > 0 Then
            ConsultaSQLPrincipal("SELECT * FROM GruposPermisos WHERE NGrupoPermisos='" & ListaGrupos.SelectedItems(0).Text & "'", Rs)

            If Rs.Tables(0).Rows.Count > 0 Then
                ' The stored code goes back into Me.Tag, so Guardar and Eliminar act on this
                ' group.
                Me.Tag = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NGrupoPermisos"), "", "dd/MM/yy")
                txtNombre.Text = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                permiso = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Permisos"), "", "dd/MM/yy")

                btnEliminar.Enabled = True

                LeerPermiso(permiso)
            End If
        End If

        Evento = False
    End Sub

    Private Sub chTodos_CheckedChanged(sender As Object, e As EventArgs) Handles chTodos.CheckedChanged
        Dim i As Integer
        ' Every permission is ticked or cleared at once to match the checkbox.
        If chTodos.Checked Then
            For i = 0 To Lista.Items.Count - 1
                Lista.Items(i).Checked = True
            Next
        Else
            For i = 0 To Lista.Items.Count - 1
                Lista.Items(i).Checked = False
            Next
        End If
    End Sub
End Class
