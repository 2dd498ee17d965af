' Maintains the province list of one country, given by NPais, and can also act as a picker that
' hands a chosen province back to its caller. The form switches between a browse mode (Bloquear),
' where the list, Nuevo and Buscar are active, and an edit mode (DesBloquear), where the code and
' name boxes are editable and only Guardar and Deshacer stay usable. Selecting a list row reloads
' that province from the database into the boxes. Guardar inserts or updates depending on whether
' Nuevo or Modificar started the edit, then returns to browse mode and reloads the list. Toolbar
' clicks and function keys reach the same methods, and when Origen is set, Validar stores the
' selection in NProvincia, Nombre and Ok and closes the form.
Partial Public Class dlgProvincias

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Code of the province chosen through Validar, read by the caller after the form closes.
    ''' </summary>
    Public NProvincia As String
    Public Nombre As String
    ''' <summary>
    ''' True only when the form closed through Validar; every close path through Cerrar or Escape
    ''' sets it to False.
    ''' </summary>
    Public Ok As Boolean

    ''' <summary>
    ''' Chooses the branch in Guardar: False after Nuevo leads to an INSERT, True after Modificar
    ''' leads to an UPDATE.
    ''' </summary>
    Dim Modificado As Boolean
    ''' <summary>
    ''' When True, the form works as a picker: Validar is enabled on selection and can return a
    ''' province.
    ''' </summary>
    Public Origen As Boolean
    ''' <summary>
    ''' Country that scopes every query on Provincias, so it must be set before the form loads.
    ''' </summary>
    Public NPais As String

    ''' <summary>
    ''' Doubles each single quote so the value fits inside a quoted SQL literal, e.g. O'Brien
    ''' becomes O''Brien.
    ''' </summary>
    Private Function TextoSQL(ByVal Texto As String) As String
        Return Replace(Texto, "'", "''")
    End Function

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' Each case number is the clicked button's index minus one, so Cerrar is the button at
        ' index 1 and Buscar the one at index 9.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0 ' Cerrar
                Ok = False
                Me.Close()
            Case 2 ' Nuevo
                Nuevo()
            Case 3 ' Modificar
                Modificar()
            Case 4 ' Guardar
                Guardar()
            Case 5 ' Cancelar
                Cancelar(sender, e)
            Case 6 ' Eliminar
                Eliminar()
            Case 8 ' Buscar
                Buscar()
            Case 9 ' Validar
                Validar()
        End Select

    End Sub

    ''' <summary>
    ''' Opens the search dialog filtered by this country and, if it returns a code, selects the
    ''' matching list row and scrolls to it. Selecting the row raises Tabla_SelectedIndexChanged,
    ''' which loads the province into the boxes.
    ''' </summary>
    Private Sub Buscar()

        Dim dialogo As New dlgBuscador
        Dim ds As New DataSet


        dialogo.Owner = Me
        dialogo.TipoBuscador = dlgBuscador.Buscadores.Provincias
        dialogo.Cargar = True
        dialogo.NPais = Me.NPais

        dialogo.ShowDialog()

        ' An empty Codigo means the search was closed without a choice, so the list is left as it
        ' was.
        If Not dialogo.Codigo = "" Then
            For i As Integer = 0 To Me.Tabla.Items.Count - 1
                If Me.Tabla.Items(i).Text = dialogo.Codigo Then
                    Me.Tabla.Items(i).Selected = True
                    Me.Tabla.EnsureVisible(i)
                End If
            Next
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        dialogo.Dispose()

    End Sub

    Private Sub dlgProvincias_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starts in browse mode before the list is filled from NPais.
        Bloquear()
        GeneraTabla()

    End Sub

    ''' <summary>
    ''' Enters edit mode for a new province. Eliminar is disabled again after DesBloquear enabled
    ''' it, and the boxes are cleared before the next free code is filled in.
    ''' </summary>
    Private Sub Nuevo()

        Modificado = False
        DesBloquear()
        Me.txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        Me.txtNombre.Focus()
        Limpiar()
        Me.txtCodigo.Text = AsignarCodigo()

    End Sub

    Private Function AsignarCodigo() As String

        Dim ods As New DataSet

        ' MAX(Codigo)+1 yields one row; its value is NULL when the country has no provinces yet.
        ModuloComun.ConsultaSQL("SELECT MAX(Codigo)+1 FROM Provincias WHERE NPais='" & TextoSQL(Me.NPais) & "'", ods)

        For Each ord As DataRow In ods.Tables(0).Rows
            If IsDBNull(ord.Item(0)) Then
                AsignarCodigo = "01"
            Else
                ' The value is passed through ExtraeCampo and formatted with two digits, e.g. a
                ' highest code of 7 gives 8 and then "08"; a highest code of 99 gives "100", which
                ' Guardar's two-character check refuses.
                AsignarCodigo = Format(ExtraeCampo(ord.Item(0), "01", "dd/MM/yy"), "00")
            End If
        Next

    End Function

    ''' <summary>
    ''' Enters edit mode for the selected province. The code box stays locked because the code is
    ''' the key the UPDATE in Guardar matches on, and the whole name is selected so typing replaces
    ''' it.
    ''' </summary>
    Private Sub Modificar()

        Modificado = True
        DesBloquear()
        Me.btnEliminar.Enabled = False
        Me.txtCodigo.Enabled = False
        Me.txtNombre.Focus()
        Me.txtNombre.SelectionStart = 0
        Me.txtNombre.SelectionLength = Len(Me.txtNombre.Text)

    End Sub

    ''' <summary>
    ''' Checks run in order and the first failure shows a message and stops: the code must be
    ''' exactly two characters, the name must not be empty, and no other code in this country may
    ''' already carry the same name.
    ''' </summary>
    Private Sub Guardar()

        Dim ods As New DataSet
        Dim ods2 As New DataSet

        If Len(Me.txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            ModuloComun.SetFocus2(txtCodigo)
            Exit Sub
        End If

        If Me.txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre de la provincia", MsgBoxStyle.Information)
            ModuloComun.SetFocus2(txtNombre)
            Exit Sub
        End If

        ' The Codigo<> condition leaves out the row being edited, so saving a province under its
        ' own name is not treated as a duplicate.
        ModuloComun.ConsultaSQL("SELECT Nombre FROM Provincias WHERE NPais='" & TextoSQL(Me.NPais) & "' AND Nombre='" & TextoSQL(Me.txtNombre.Text) & "' AND Codigo<>'" & TextoSQL(Me.txtCodigo.Text) & "'", ods)

        If ods.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe una provincia con el mismo nombre para este país", MsgBoxStyle.Information)
            ModuloComun.SetFocus2(txtNombre)
            Exit Sub
        End If
        If Not Modificado Then
            ' A new province is inserted only if its code is not already used in this country;
            ' otherwise nothing is written and the form stays in edit mode.
            ModuloComun.ConsultaSQL("SELECT Codigo FROM Provincias WHERE NPais='" & TextoSQL(Me.NPais) & "' AND Codigo='" & TextoSQL(Me.txtCodigo.Text) & "'", ods)
            If ods.Tables(0).Rows.Count <= 0 Then
                ModuloComun.EjecutaSQL("INSERT INTO Provincias (Codigo,NPais,Nombre) VALUES ('" & _
                                        TextoSQL(Me.txtCodigo.Text) & "','" & TextoSQL(Me.NPais) & "','" & TextoSQL(Me.txtNombre.Text) & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de provincia", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ' An update only runs if the row still exists, because its code and country are what
            ' the WHERE clause matches.
            ModuloComun.ConsultaSQL("SELECT Codigo FROM Provincias WHERE NPais='" & TextoSQL(Me.NPais) & "' AND Codigo='" & TextoSQL(Me.txtCodigo.Text) & "'", ods)
            If ods.Tables(0).Rows.Count > 0 Then
                ModuloComun.EjecutaSQL("UPDATE Provincias" & _
                                " SET Nombre='" & TextoSQL(Me.txtNombre.Text) & "'" & _
                                "WHERE NPais='" & TextoSQL(Me.NPais) & "' AND " & _
                                "Codigo='" & TextoSQL(Me.txtCodigo.Text) & "'", True, Nothing, Nothing)
            Else
                MsgBox("No existe la provincia a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' Only a successful save gets here: it returns to browse mode, clears the boxes and
        ' reloads the list.
        Bloquear()
        Limpiar()
        GeneraTabla()

    End Sub

    ''' <summary>
    ''' Leaves edit mode and reloads the selected row from the database, discarding the typed
    ''' values; if no row is selected, the boxes keep their text.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)

        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Deletes only after confirmation and only when no client and no delivery address has this
    ''' code in NProvincia. The province's Poblaciones rows for the same country are deleted with
    ''' it.
    ''' </summary>
    Private Sub Eliminar()

        Dim ods As New DataSet
        Dim hr As Object

        hr = MsgBox("¿Desea eliminar la provincia '" & Me.txtCodigo.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)

        If hr = MsgBoxResult.Yes Then
            ModuloComun.ConsultaSQL("SELECT * FROM Clientes WHERE NProvincia='" & TextoSQL(Me.txtCodigo.Text) & "'", ods)
            If ods.Tables(0).Rows.Count <= 0 Then
                ModuloComun.ConsultaSQL("SELECT * FROM DireccionesEntregaCliente WHERE NProvincia='" & TextoSQL(Me.txtCodigo.Text) & "'", ods)
                If ods.Tables(0).Rows.Count <= 0 Then
                    ModuloComun.EjecutaSQL("DELETE Provincias WHERE NPais='" & TextoSQL(Me.NPais) & "' AND Codigo='" & TextoSQL(Me.txtCodigo.Text) & "'", True, Nothing, Nothing)
                    ModuloComun.EjecutaSQL("DELETE Poblaciones WHERE NPais='" & TextoSQL(Me.NPais) & "' AND NProvincia='" & TextoSQL(Me.txtCodigo.Text) & "'", True, Nothing, Nothing)
                    Bloquear()
                    Limpiar()
                    GeneraTabla()
                Else
                    MsgBox("No se puede eliminar porque existen direcciones de entrega que pertenecen a este provincia", MsgBoxStyle.Exclamation)
                End If
            Else
                MsgBox("No se puede eliminar porque existen clientes que pertenecen a este provincia", MsgBoxStyle.Exclamation)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Browse mode: the data panel is disabled and the list is enabled. Modificar, Eliminar and
    ''' Validar stay off until Tabla_SelectedIndexChanged finds a selected row.
    ''' </summary>
    Private Sub Bloquear()

        Me.Datos.Enabled = False
        Tabla1.Enabled = True
        Me.btnNuevo.Enabled = True
        Me.btnModificar.Enabled = False
        Me.btnDeshacer.Enabled = False
        Me.btnGuardar.Enabled = False
        Me.btnEliminar.Enabled = False
        Me.btnCerrar.Enabled = True
        Me.btnValidar.Enabled = False
        Me.btnBuscar.Enabled = True

    End Sub

    ''' <summary>
    ''' Edit mode: the list and every action except Guardar and Deshacer are disabled, so the
    ''' selection cannot change while a province is being edited.
    ''' </summary>
    Private Sub DesBloquear()

        Me.Datos.Enabled = True
        Tabla1.Enabled = False
        Me.btnNuevo.Enabled = False
        Me.btnModificar.Enabled = False
        Me.btnDeshacer.Enabled = True
        Me.btnGuardar.Enabled = True
        Me.btnEliminar.Enabled = True
        Me.btnCerrar.Enabled = False
        Me.btnValidar.Enabled = False
        Me.btnBuscar.Enabled = False

    End Sub

    Private Sub Limpiar()

        Me.txtCodigo.Text = ""
        Me.txtNombre.Text = ""

    End Sub

    Private Sub GeneraTabla()

        Dim ods As New DataSet

        ' Rows are ordered by code, and ListaData fills Tabla from them.
        ModuloComun.ConsultaSQL("SELECT Codigo,Nombre FROM Provincias WHERE NPais='" & TextoSQL(Me.NPais) & "' ORDER BY Codigo", ods)
        ListaData(ods, Me.Tabla, 0, False)

    End Sub

    Private Sub txtNContacto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCargo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgProvincias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' Each function key acts only if its toolbar button is enabled and visible, so the
        ' keyboard follows the same mode rules as the toolbar.
        Dim boton As ToolBarButton = Nothing

        ' Any key combination with Shift is ignored.
        If e.Shift Then Exit Sub

        Select Case e.KeyCode

            Case Keys.F2 'Nuevo

                boton = btnNuevo
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then Nuevo()
                End If

            Case Keys.F3 'Modificar

                boton = btnModificar
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then Modificar()
                End If

            Case Keys.Escape ' Deshacer ó cerrar

                ' Escape cancels the edit in edit mode; in browse mode it closes the form with Ok
                ' set to False.
                If btnDeshacer.Enabled Then
                    boton = btnDeshacer
                    If Not boton Is Nothing Then
                        If boton.Enabled And boton.Visible Then Cancelar(sender, e)
                    End If
                Else
                    boton = btnCerrar
                    If Not boton Is Nothing Then
                        If boton.Enabled And boton.Visible Then
                            Ok = False
                            Me.Close()
                        End If
                    End If
                End If

            Case Keys.F4 'Guardar

                boton = btnGuardar
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then Guardar()
                End If

            Case Keys.F5 'Eliminar

                boton = btnEliminar
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then Eliminar()
                End If

            Case Keys.F6 'Buscar

                boton = btnBuscar
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then Buscar()
                End If

            Case Keys.F7 'Validar

                boton = btnValidar
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then Validar()
                End If


            Case Keys.Enter

                ' Enter moves on through SendEnter, except when the active control is named
                ' txtObservaciones.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub

                ModuloComun.SendEnter(Me)


        End Select

    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)

    End Sub

    ''' <summary>
    ''' Selects the whole name when the box gets focus, so typing replaces it.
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
    ''' Reloads the selected province by code and country rather than trusting the list text, and
    ''' enables Modificar and Eliminar only when the row is found. When the row is gone, the boxes
    ''' are cleared and those buttons are disabled.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

        Dim ods As New DataSet

        If Me.Tabla.SelectedItems.Count > 0 Then
            ModuloComun.ConsultaSQL("SELECT * FROM Provincias WHERE Codigo='" & TextoSQL(Me.Tabla.SelectedItems(0).Text) & "' AND NPais='" & TextoSQL(Me.NPais) & "'", ods)
            If ods.Tables(0).Rows.Count > 0 Then
                Me.txtCodigo.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy")
                Me.txtNombre.Text = ExtraeCampo(ods.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                Me.btnEliminar.Enabled = True
                Me.btnModificar.Enabled = True
                ' Validar is enabled only in picker mode.
                If Origen Then btnValidar.Enabled = True

            Else
                Limpiar()
                Me.btnEliminar.Enabled = False
                Me.btnModificar.Enabled = False
                btnValidar.Enabled = False

            End If
        End If

    End Sub


    ''' <summary>
    ''' Does nothing unless a row is selected and Origen is set. It copies the boxes, which
    ''' Tabla_SelectedIndexChanged has filled, into the public fields before closing.
    ''' </summary>
    Private Sub Validar()

        If Me.Tabla.SelectedItems.Count > 0 And Origen Then
            NProvincia = Me.txtCodigo.Text
            Nombre = Me.txtNombre.Text
            Ok = True
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking a row and pressing Enter in the list both lead to Validar, which does
    ''' nothing when the form is not a picker.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick

        Validar()

    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown

        If e.KeyCode = Keys.Enter Then Validar()

    End Sub

    ''' <summary>
    ''' Runs FormatoTextBox on the code box with mode 1 each time its text changes.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 5)
    End Sub

End Class
