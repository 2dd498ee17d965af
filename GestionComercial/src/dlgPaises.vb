''' <summary>
''' Maintains the Paises table through a list-plus-form dialog: the list Tabla shows each code and
''' name, selecting a row loads its fields, and toolbar buttons or function keys drive new, edit,
''' save, undo, delete, search and pick actions. Bloquear and DesBloquear switch between browsing
''' and editing. The Modificado flag, set by Nuevo or Modificar, tells Guardar whether to insert or
''' update. After a successful save or delete the fields are cleared and the list is rebuilt from
''' the database. When the caller sets Origen, the dialog also acts as a picker that returns the
''' chosen code and name through public fields and Ok.
''' </summary>
Public Class dlgPaises
    ''' <summary>
    ''' Code of the country picked by Validar; written only when Origen is set and a row is
    ''' selected.
    ''' </summary>
    Public NPais As String
    Public Nombre As String
    ''' <summary>
    ''' Validar sets this True before closing with a choice; the toolbar close and the Escape close
    ''' set it False, so callers should check it before reading NPais and Nombre.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Set by the caller before showing the dialog; while it is False, Validar stays disabled and
    ''' double-click or Enter on the list do nothing.
    ''' </summary>
    Public Origen As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar; Guardar uses it to choose between INSERT and
    ''' UPDATE.
    ''' </summary>
    Private Modificado As Boolean

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Doubles single quotes so text can sit inside the quoted literals of the SQL built below:
    ''' Côte d'Ivoire becomes Côte d''Ivoire.
    ''' </summary>
    Private Function TextoSQL(ByVal Texto As String) As String
        Return Replace(Texto, "'", "''")
    End Function

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' IndexOf is reduced by one, so each case number is one less than the button's position in
        ' the toolbar: Case 0 is the second button and Case 2 the fourth. Positions without a case
        ' do nothing.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0
                'Cerrar
                Ok = False
                Close()
            Case 2
                'Nuevo
                Nuevo()
            Case 3
                'Modificar
                Modificar()
            Case 4
                'Guardar
                Guardar()
            Case 5
                'Deshacer
                Cancelar(sender, e)
            Case 6
                'Eliminar
                Eliminar()
            Case 8
                'Buscar
                Buscar()
            Case 9
                'Validar
                Validar()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the country search dialog modally. After it closes, selects and scrolls to each list
    ''' row whose text equals the returned code; an empty code leaves the selection untouched.
    ''' </summary>
    Private Sub Buscar()
        Dim DatosBuscados As New dlgBuscador
        Dim DsDatosBuscados As New DataSet

        DatosBuscados.Owner = Me
        DatosBuscados.TipoBuscador = dlgBuscador.Buscadores.Paises
        DatosBuscados.Cargar = True
        DatosBuscados.ShowDialog()

        If DatosBuscados.Codigo <> "" Then
            For i As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items(i).Text = DatosBuscados.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
        ' Needed because a form shown with ShowDialog is not disposed when it closes.
        DatosBuscados.Dispose()
    End Sub

    ''' <summary>
    ''' The order matters: the Intrastat panel visibility is set first, then the form is locked in
    ''' browse mode, and only then is the list filled.
    ''' </summary>
    Private Sub dlgPaises_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfiguracionVersionModulos()
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub ConfiguracionVersionModulos()
        ' The panel is shown only when the module flag and the permission both hold; Guardar
        ' repeats this same test before it checks Intrastat codes.
        PanelIntrastat.Visible = ModuloIntrastat And ValidarPermiso("MODULO INTRASTAT", "", False)
    End Sub

    ''' <summary>
    ''' Starts a new record: unlocks the form, re-enables the code box that Modificar disables, and
    ''' keeps delete off because nothing is saved yet.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtNombre.Focus()
        Limpiar()
        ' Must come after Limpiar, which would otherwise blank the proposed code.
        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Proposes one more than the current maximum, padded to three digits: if the query yields 42,
    ''' the code becomes 042. An empty table gives a null result and therefore 001. Past 999 the
    ''' value has four digits, and Guardar's length check rejects it.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim Ds As New DataSet

        ConsultaSQL("SELECT MAX(Codigo)+1 FROM Paises", Ds)
        For Each row As DataRow In Ds.Tables(0).Rows
            If IsDBNull(row(0)) Then
                AsignarCodigo = "001"
            Else
                AsignarCodigo = Format(ExtraeCampo(row(0), "001"), "000")
            End If
        Next
    End Function

    ''' <summary>
    ''' Switches to editing the selected row. The code box is disabled because the code is the key
    ''' in the UPDATE's WHERE clause, and the whole name is selected so typing replaces it.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    ''' <summary>
    ''' Validates in this order: a three-character code, a non-empty name, a name no other code
    ''' uses, and an unused Intrastat code when the module is active. It stops at the first failure,
    ''' shows a message and puts focus on the box at fault.
    ''' </summary>
    Private Sub Guardar()
        Dim DsGuardar As New DataSet
        If Len(txtCodigo.Text) <> 3 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        ElseIf txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del país", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        Else
            ' Excluding the current code lets an edit keep its own name: saving Francia under 033
            ' passes unless another code already holds Francia.
            ConsultaSQL("SELECT Nombre FROM Paises WHERE Nombre='" & TextoSQL(txtNombre.Text) & "' AND Codigo<>'" & TextoSQL(txtCodigo.Text) & "'", DsGuardar)
            If DsGuardar.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe un país con el mismo nombre", MsgBoxStyle.Information)
                SetFocus2(txtNombre)
                Exit Sub
            End If
        End If


        ' An empty Intrastat code skips the duplicate check, so several countries may share a
        ' blank value.
        If ModuloIntrastat And ValidarPermiso("MODULO INTRASTAT", "", False) And txtCodigoIntrastat.Text <> "" Then
            ConsultaSQL("SELECT CodigoIntrastat FROM Paises WHERE CodigoIntrastat='" & TextoSQL(txtCodigoIntrastat.Text) & "' AND Codigo<>'" & TextoSQL(txtCodigo.Text) & "'", DsGuardar)
            If DsGuardar.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe un país con el mismo código intrastat", MsgBoxStyle.Information)
                SetFocus2(txtCodigoIntrastat)
                Exit Sub
            End If
        End If


        If Not Modificado Then

            ' The code is looked up even for new records, because the user may type over the
            ' proposed code and enter one that already exists.
            ConsultaSQL("SELECT Codigo FROM Paises WHERE Codigo='" & TextoSQL(txtCodigo.Text) & "'", DsGuardar)
            If DsGuardar.Tables(0).Rows.Count <= 0 Then
                EjecutaSQL("INSERT INTO Paises (Codigo,Nombre,CodigoIntrastat) VALUES ('" & TextoSQL(txtCodigo.Text) & "','" & TextoSQL(txtNombre.Text) & "','" & TextoSQL(txtCodigoIntrastat.Text) & "')")
            Else
                MsgBox("Ya existe este código de país", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        Else
            ' The update runs only if the code still exists, in case the row was removed after it
            ' was loaded.
            ConsultaSQL("SELECT Codigo FROM Paises WHERE Codigo='" & TextoSQL(txtCodigo.Text) & "'", DsGuardar)
            If DsGuardar.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("UPDATE Paises SET Nombre='" & TextoSQL(txtNombre.Text) & "',CodigoIntrastat='" & TextoSQL(txtCodigoIntrastat.Text) & "' WHERE Codigo='" & TextoSQL(txtCodigo.Text) & "'")
            Else
                MsgBox("No existe el país a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' Reached only after a successful insert or update. Each failure path above exits first,
        ' leaving the form unlocked with the user's input.
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Undo: locks the form and re-runs the selection handler, which reloads the fields from the
    ''' database for the selected row. With no selection that handler does nothing, so the typed
    ''' text stays in the now disabled fields.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Asks for confirmation and refuses while any customer or delivery address references the
    ''' code. Otherwise it removes the country together with its Provincias and Poblaciones rows.
    ''' </summary>
    Private Sub Eliminar()
        Dim DsEliminar As New DataSet

        If MsgBox("¿Desea eliminar el país '" & txtCodigo.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ConsultaSQL("SELECT * FROM Clientes WHERE NPais='" & TextoSQL(txtCodigo.Text) & "'", DsEliminar)
            If DsEliminar.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar porque existen clientes que pertenecen a este país", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ConsultaSQL("SELECT * FROM DireccionesEntregaCliente WHERE NPais='" & TextoSQL(txtCodigo.Text) & "'", DsEliminar)
            If DsEliminar.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar porque existen direcciones de entrega que pertenecen a este país", MsgBoxStyle.Exclamation)
                Exit Sub
            End If


            ' The three deletes run only after both reference checks pass; declining the prompt
            ' changes nothing.
            EjecutaSQL("DELETE Paises WHERE Codigo='" & TextoSQL(txtCodigo.Text) & "'")
            EjecutaSQL("DELETE Provincias WHERE NPais='" & TextoSQL(txtCodigo.Text) & "'")
            EjecutaSQL("DELETE Poblaciones WHERE NPais='" & TextoSQL(txtCodigo.Text) & "'")

            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browse mode: the edit area is disabled, the list is usable, and only new, close and search
    ''' are available. The list selection handler turns modify and delete back on when a row is
    ''' loaded.
    ''' </summary>
    Private Sub Bloquear()
        Datos.Enabled = False
        Tabla1.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnDeshacer.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        btnValidar.Enabled = False
        btnBuscar.Enabled = True
    End Sub

    ''' <summary>
    ''' Edit mode: the list and navigation buttons are off, so the selection cannot change during an
    ''' unsaved edit. Nuevo turns delete back off after calling this.
    ''' </summary>
    Private Sub DesBloquear()
        Datos.Enabled = True
        Tabla1.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnDeshacer.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
        btnValidar.Enabled = False
        btnBuscar.Enabled = False
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtCodigoIntrastat.Text = ""
    End Sub

    ''' <summary>
    ''' Reloads the whole list, ordered by code, after each change; the query result is passed with
    ''' Tabla to ListaData.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim DsDatos As New DataSet

        ConsultaSQL("SELECT Codigo,Nombre FROM Paises ORDER BY Codigo", DsDatos)
        ListaData(DsDatos, Tabla)
    End Sub

    Private Sub txtNContacto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        ' FormatoTextBox runs on every change, including text set by code when a row is loaded.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCargo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts mirror the toolbar: F2 new, F3 modify, F4 save, F5 delete, F6 search, F7
    ''' pick. Each acts only if its button is enabled and visible, so a key never does what the
    ''' current mode forbids. Any Shift combination is ignored.
    ''' </summary>
    Private Sub dlgPaises_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Btn As ToolBarButton = Nothing

        If e.Shift Then
            Exit Sub
        End If

        Select Case e.KeyCode
            Case Keys.F2
                Btn = btnNuevo
                If Not Btn Is Nothing Then
                    If Btn.Enabled And Btn.Visible Then Nuevo()
                End If

            Case Keys.F3
                Btn = btnModificar
                If Not Btn Is Nothing Then
                    If Btn.Enabled And Btn.Visible Then Modificar()
                End If

            ' Escape means undo while editing, when undo is enabled, and close while browsing.
            Case Keys.Escape
                If btnDeshacer.Enabled Then
                    'Cancelar
                    Btn = btnDeshacer
                    If Not Btn Is Nothing Then
                        If Btn.Enabled And Btn.Visible Then Cancelar(sender, e)
                    End If
                Else
                    'Cerrar
                    Btn = btnCerrar
                    If Not Btn Is Nothing Then
                        If Btn.Enabled And Btn.Visible Then
                            Ok = False
                            Close()
                        End If
                    End If
                End If

            Case Keys.F4
                Btn = btnGuardar
                If Not Btn Is Nothing Then
                    If Btn.Enabled And Btn.Visible Then Guardar()
                End If

            Case Keys.F5
                Btn = btnEliminar
                If Not Btn Is Nothing Then
                    If Btn.Enabled And Btn.Visible Then Eliminar()
                End If

            Case Keys.F6
                Btn = btnBuscar
                If Not Btn Is Nothing Then
                    If Btn.Enabled And Btn.Visible Then Buscar()
                End If
            Case Keys.F7
                Btn = btnValidar
                If Not Btn Is Nothing Then
                    If Btn.Enabled And Btn.Visible Then Validar()
                End If

            Case Keys.Enter
                ' Enter is passed to SendEnter except when the active control is named
                ' txtObservaciones.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub

                SendEnter(Me)
        End Select
    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    ''' <summary>
    ''' Selects the whole name on focus so typing replaces it; sender is used through late binding.
    ''' </summary>
    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtCargo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtEmail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtTelefono_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtObservaciones_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    ''' <summary>
    ''' Loads the selected country from the database rather than from the list, because the list
    ''' holds only code and name and the Intrastat code is also needed.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim DsDatos As New DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM Paises WHERE Codigo='" & TextoSQL(Tabla.SelectedItems(0).Text) & "'", DsDatos)
            If DsDatos.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(DsDatos.Tables(0).Rows(0).Item("Codigo"))
                txtNombre.Text = ExtraeCampo(DsDatos.Tables(0).Rows(0).Item("Nombre"))
                txtCodigoIntrastat.Text = ExtraeCampo(DsDatos.Tables(0).Rows(0).Item("CodigoIntrastat"))
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                ' The pick action is offered only in picker mode.
                If Origen Then btnValidar.Enabled = True
            Else
                ' The selected code was not found, so the fields are cleared and the row actions
                ' disabled.
                Limpiar()

                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hands the loaded code and name back to the caller and closes with Ok set to True. Does
    ''' nothing unless a row is selected and Origen is set.
    ''' </summary>
    Private Sub Validar()
        If Tabla.SelectedItems.Count > 0 And Origen Then
            NPais = txtCodigo.Text
            Nombre = txtNombre.Text
            Ok = True
            Me.Close()
        End If
    End Sub
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Validar()
        End If
    End Sub

    ''' <summary>
    ''' Formatting on change also covers the value set by AsignarCodigo and by row loading.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtCodigoIntrastat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoIntrastat.TextChanged
        FormatoTextBox(sender, 58)
    End Sub
End Class
