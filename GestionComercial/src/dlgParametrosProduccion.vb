''' <summary>
''' Dialog for maintaining the special production characteristics (code, name, data type,
''' minimum/maximum, required flag, unit of measure) and, for list-typed ones, their ordered allowed
''' values. It switches between a browse mode (Bloquear) and an edit mode (DesBloquear). Nuevo or
''' Modificar enter edit mode; Guardar, Cancelar or Eliminar return to browse mode and refresh the
''' list through GeneraTabla. Selecting a list row loads its record into the fields. Validar then
''' hands the chosen code, name and type back through the public fields and closes with Ok set to
''' True. Toolbar buttons and function keys run the same routines.
''' </summary>
Public Class dlgParametrosProduccion
    Public NCaracteristica As String
    Public Nombre As String
    Public Ok As Boolean
    Public TipoSeleccionado As String
    ''' <summary>
    ''' Holds "1" until Validar overwrites it with the type combo's displayed text.
    ''' </summary>
    Public TipoProducto As String = CStr(1)

    ''' <summary>
    ''' Chooses between UPDATE (True, set by Modificar) and INSERT (False, set by Nuevo) in Guardar.
    ''' </summary>
    Dim Modificado As Boolean
    ''' <summary>
    ''' The grid's current text editor for the value column, kept so its TextChanged handler can be
    ''' detached and reattached.
    ''' </summary>
    Private textoDgFichaTecnica As DataGridViewTextBoxEditingControl

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' Toolbar positions are shifted by one, so the button at index 1 maps to case 0 and the
        ' one at index 9 to case 8. Indices with no case do nothing.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0
                Ok = False
                Close()

            Case 2
                Nuevo()
            Case 3
                Modificar()
            Case 4
                Guardar()
            Case 5
                Cancelar(sender, e)
            Case 6
                Eliminar()
            Case 8
                Validar()
        End Select
    End Sub

    Private Sub dlgParametrosProduccion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()

        CargarUnidadesMedida()

        GeneraTabla()
        ' Changing the index raises cbTipo_SelectedIndexChanged, which hides both the range panel
        ' and the values grid for type 0.
        cbTipo.SelectedIndex = 0
    End Sub

    Private Sub CargarUnidadesMedida()

        Dim Rs As New DataTable
        ' The order by Defecto then Descripcion decides which unit sits at index 0, and that is
        ' the unit Limpiar preselects.
        ConsultaSQL("SELECT * FROM UnidadesMedida ORDER BY Defecto,Descripcion", Rs, -1)

        cbUnidad.DisplayMember = "Descripcion"
        cbUnidad.ValueMember = "NMedida"

        cbUnidad.DataSource = Rs
    End Sub

    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False

        ' Limpiar runs after the focus call, so the fields are emptied and the new code is filled
        ' in while the name box already has focus.
        txtNombre.Focus()
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub

    Private Function AsignarCodigo() As String
        Dim Rs As New DataSet
        ' Takes the highest existing code plus one; on an empty table MAX yields NULL, which is
        ' handled below.
        ConsultaSQL("SELECT MAX(Codigo)+1 FROM CaracteristicasEspecialesProduccion ", Rs)

        For Each Reg As DataRow In Rs.Tables(0).Rows
            If IsDBNull(Reg(0)) Then
                AsignarCodigo = "1"
            Else
                ' The single value is formatted with no decimals, e.g. a current maximum of 7
                ' gives "8".
                AsignarCodigo = Format(ExtraeCampo(Reg(0), "1", "dd/MM/yy"), "0")
            End If
        Next
    End Function

    Private Sub Modificar()
        Modificado = True
        DesBloquear()

        btnEliminar.Enabled = False

        ' The code is the key used in Guardar's WHERE clauses, so it is locked while editing an
        ' existing record.
        txtCodigo.Enabled = False

        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    Private Sub Guardar()
        Dim Rs As New DataSet
        Dim Rs2 As New DataSet

        ' Checks run in order (numeric code, non-empty name, unique name), and the first failure
        ' focuses the offending box and aborts without touching the database.
        If Not IsNumeric(txtCodigo.Text) Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del campo", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        ' The name must be unique among all other codes, so an existing record may keep its own
        ' name when it is modified.
        ConsultaSQL("SELECT Nombre FROM CaracteristicasEspecialesProduccion WHERE Nombre='" & SqlStr(txtNombre.Text) & "' AND Codigo<>'" & txtCodigo.Text & "'", Rs)

        If Rs.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un campo con este nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        ' A new record is inserted only if its code is still free. An existing one is updated only
        ' if it is still present, so a deleted or reused code stops the save with a message.
        If Not Modificado Then
            ConsultaSQL("SELECT Codigo FROM CaracteristicasEspecialesProduccion WHERE  Codigo='" & txtCodigo.Text & "'", Rs)
            If Rs.Tables(0).Rows.Count <= 0 Then
                ' TipoDato stores the combo index 0–3, the same numbers GeneraTabla translates
                ' into labels. Min and max fall back to "0" through TextoNumerico, and Str writes
                ' them with a period as decimal separator. Requerido is written as the Boolean's
                ' text.
                EjecutaSQL("INSERT INTO CaracteristicasEspecialesProduccion (Codigo,Nombre,TipoDato,ValorMinimo,ValorMaximo,Requerido,NUnidadMedida) VALUES ('" & _
                           (txtCodigo.Text) & "'," & _
                           "'" & SqlStr(txtNombre.Text) & "'," & _
                           "'" & cbTipo.SelectedIndex & "'," & _
                           "'" & Str(TextoNumerico(txtValorMinimo.Text, "0", -1, False)) & "'," & _
                           "'" & Str(TextoNumerico(txtValorMaximo.Text, "0", -1, False)) & "'," & _
                           "'" & chRequerido.Checked & "'," & _
                           "'" & cbUnidad.SelectedValue & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de campo", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ConsultaSQL("SELECT Codigo FROM CaracteristicasEspecialesProduccion WHERE Codigo='" & txtCodigo.Text & "'", Rs)
            If Rs.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("UPDATE CaracteristicasEspecialesProduccion SET " & _
                            "Nombre='" & SqlStr(txtNombre.Text) & "'," & _
                            "TipoDato='" & cbTipo.SelectedIndex & "'," & _
                            "ValorMinimo='" & Str(TextoNumerico(txtValorMinimo.Text, "0", -1, False)) & "'," & _
                            "ValorMaximo='" & Str(TextoNumerico(txtValorMaximo.Text, "0", -1, False)) & "'," & _
                            "Requerido='" & chRequerido.Checked & "'," & _
                            "NUnidadMedida='" & cbUnidad.SelectedValue & "'" & _
                            "WHERE Codigo='" & txtCodigo.Text & "'", True, Nothing, Nothing)
            Else
                MsgBox("No existe el campo a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        '*******************************************************************************************************************
        'Primero hay que borrar todo lo que haya en la tabla
        '*******************************************************************************************************************
        EjecutaSQL("Delete from ValoresCaracteristicasEspecialesProduccion where NCaracteristica='" & txtCodigo.Text & "'", True, Nothing, Nothing)

        ' The values were deleted above for every type, so changing a characteristic away from
        ' list type also drops its old values. Only type 3 rewrites them.
        If cbTipo.SelectedIndex = 3 Then
            Dim Indice As Integer = 0

            For Each FilaTablaValores As DataGridViewRow In TablaValores.Rows
                If Not FilaTablaValores.IsNewRow Then
                    ' The grid's placeholder new row is skipped, and Indice is counted only for
                    ' saved rows, so three filled rows get indices 0, 1 and 2 in grid order.
                    EjecutaSQL("Insert into ValoresCaracteristicasEspecialesProduccion (NCaracteristica,Indice,Valor)  values ('" & txtCodigo.Text & "','" & Indice & "','" & SqlStr(FilaTablaValores.Cells(cValor.Name).Value) & "') ", True, Nothing, Nothing)
                    Indice = Indice + 1
                End If
            Next
        End If

        ' Returns to browse mode with empty fields and reloads the list so the saved record shows
        ' up.
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    Private Sub CargarListaDeValores()
        ' Only list-typed characteristics have stored values; ordering by indice restores the
        ' order Guardar wrote them in.
        If cbTipo.SelectedIndex = 3 Then
            Dim Rs As New DataSet
            TablaValores.Rows.Clear()
            ConsultaSQL("Select * from ValoresCaracteristicasEspecialesProduccion where ncaracteristica='" & txtCodigo.Text & "' order by indice", Rs)
            For Each Reg As DataRow In Rs.Tables(0).Rows
                TablaValores.Rows.Add(Reg.Item("Valor"))
            Next
        End If
    End Sub

    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        ' Reloads the fields from the list row that is still selected, discarding any unsaved
        ' edits.
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim Rs As New DataSet
        Dim Resp = MsgBox("¿Desea eliminar el parámetro '" & txtCodigo.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

        ' Only the characteristic row is deleted here; afterwards the dialog goes back to browse
        ' mode and the list is refreshed.
        If Resp = MsgBoxResult.Yes Then
            EjecutaSQL("DELETE CaracteristicasEspecialesProduccion WHERE Codigo='" & txtCodigo.Text & "'", True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browse mode: the fields panel is disabled and the list is usable. Modificar, Eliminar and
    ''' Validar stay off until Tabla_SelectedIndexChanged finds a record.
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
    End Sub

    ''' <summary>
    ''' Edit mode: the list is disabled so the selection cannot change under the edit. Eliminar is
    ''' enabled here but both Nuevo and Modificar switch it off again right after.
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
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtValorMinimo.Text = ""
        txtValorMaximo.Text = ""
        chRequerido.Checked = False
        cbUnidad.SelectedIndex = 0
        TablaValores.Rows.Clear()
    End Sub

    Private Sub GeneraTabla()
        Dim Rs As New DataSet
        ' The CASE turns the stored type index into its label; its 0–3 order matches the cbTipo
        ' indices used by Guardar and cbTipo_SelectedIndexChanged.
        ConsultaSQL("SELECT Codigo,Nombre,case tipodato when 0 then 'Alfanumérico' when 1 then 'Numérico' when 2 then 'Booleano (Sí/No)' when 3 then 'Lista de Valores' end as TipoDato  FROM CaracteristicasEspecialesProduccion ORDER BY Codigo", Rs)
        ListaData(Rs, Tabla, 0, False)
    End Sub

    Private Sub txtNContacto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCargo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgParametrosProduccion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Boton As ToolBarButton = Nothing

        ' Every shortcut below runs its routine only when the matching toolbar button is enabled
        ' and visible, so the keyboard obeys the same browse/edit mode rules as the toolbar.
        If Not e.Shift Then    ' Si no se ha pulsado la tecla SHIFT...
            Select Case e.KeyCode
                Case Keys.F2    ' Nuevo
                    Boton = btnNuevo
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Nuevo()
                        End If
                    End If
                Case Keys.F3    ' Modificar
                    Boton = btnModificar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Modificar()
                        End If
                    End If
                Case Keys.Escape    ' Deshacer cambios o Salir
                    ' Escape undoes edits while in edit mode (btnDeshacer enabled) and otherwise
                    ' closes the dialog without a result.
                    If btnDeshacer.Enabled Then
                        Boton = btnDeshacer
                        If Not Boton Is Nothing Then
                            If Boton.Enabled And Boton.Visible Then
                                Cancelar(sender, e)
                            End If
                        End If
                    Else
                        Boton = btnCerrar
                        If Not Boton Is Nothing Then
                            If Boton.Enabled And Boton.Visible Then
                                Ok = False
                                Close()
                            End If
                        End If
                    End If
                Case Keys.F4    ' Guardar
                    Boton = btnGuardar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Guardar()
                        End If
                    End If
                Case Keys.F5    ' Borrar
                    Boton = btnEliminar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Eliminar()
                        End If
                    End If
                Case Keys.F7    ' Validar
                    Boton = btnValidar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Validar()
                        End If
                    End If

                Case Keys.Enter
                    ' Enter is left alone in txtObservaciones; in any other control SendEnter is
                    ' called.
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    End If
                    SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        ' Selects the whole text on entry so typing replaces the current value.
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

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Rs As New DataSet

        ' With no selected item nothing is loaded and the fields keep their contents.
        If Tabla.SelectedItems.Count > 0 Then

            ' The item's text is its first column, the Codigo, and is used as the lookup key.
            ConsultaSQL("SELECT * FROM CaracteristicasEspecialesProduccion WHERE Codigo='" & Tabla.SelectedItems(0).Text & "'", Rs)
            If Rs.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy")
                txtNombre.Text = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                ' Setting the type index also fires cbTipo_SelectedIndexChanged, which shows the
                ' panel matching the loaded type.
                cbTipo.SelectedIndex = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Tipodato"), "", "dd/MM/yy")
                txtValorMinimo.Text = ExtraeCampo(Rs.Tables(0).Rows(0).Item("ValorMinimo"), "", "dd/MM/yy")
                txtValorMaximo.Text = ExtraeCampo(Rs.Tables(0).Rows(0).Item("ValorMaximo"), "", "dd/MM/yy")
                chRequerido.Checked = ExtraeCampo(Rs.Tables(0).Rows(0).Item("Requerido"), False, "dd/MM/yy")
                cbUnidad.SelectedValue = ExtraeCampo(Rs.Tables(0).Rows(0).Item("NUnidadMedida"), "", "dd/MM/yy")

                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                btnValidar.Enabled = True
            Else
                Limpiar()

                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If

            ' Runs after cbTipo is set, since it only fills the values grid when the loaded type
            ' is 3.
            CargarListaDeValores()
        End If
    End Sub

    Private Sub Validar()
        ' Results go back to the caller through the public fields, and Ok = True marks a real
        ' choice; closing any other way leaves Ok False. A list selection is required.
        If Tabla.SelectedItems.Count > 0 Then
            'nota:si se quiere validar el campo nombre pues hay que asignarselo a la caracteristicaEspecial
            NCaracteristica = txtCodigo.Text
            Nombre = txtNombre.Text
            ' Stores the combo's displayed text, not its index.
            TipoProducto = cbTipo.Text
            Ok = True
            Close()
        End If
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' Double-clicking or pressing Enter on the list accepts the selected characteristic
        ' through Validar.
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then Validar()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub cbTipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipo.SelectedIndexChanged
        ' Index 3 (list of values) shows the values grid, index 1 (numeric) shows the min/max
        ' panel, and the other types show neither.
        If cbTipo.SelectedIndex = 3 Then
            gbTablaValores.Visible = True
            pIntervaloValores.Visible = False
        ElseIf cbTipo.SelectedIndex = 1 Then
            pIntervaloValores.Visible = True
            gbTablaValores.Visible = False
        Else
            pIntervaloValores.Visible = False
            gbTablaValores.Visible = False
        End If
    End Sub

    Private Sub TablaValores_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles TablaValores.EditingControlShowing
        If TablaValores.SelectedCells.Count > 0 Then
            ' Only cells of the value column get the text-formatting handler; other columns keep
            ' the default editor behaviour.
            Dim NombreColumna As String = TablaValores.Columns(TablaValores.SelectedCells(0).ColumnIndex).Name

            If NombreColumna = cValor.Name Then
                textoDgFichaTecnica = CType(e.Control, DataGridViewTextBoxEditingControl)
                textoDgFichaTecnica.AutoCompleteMode = AutoCompleteMode.None
                ' The grid can hand back the same editing control each time editing starts, so the
                ' handler is removed before it is added to keep it from running more than once per
                ' keystroke.
                RemoveHandler textoDgFichaTecnica.TextChanged, AddressOf editingControlCar_TextChanged
                AddHandler textoDgFichaTecnica.TextChanged, AddressOf editingControlCar_TextChanged
            End If
        End If
    End Sub

    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Applies the same FormatoTextBox mode as the name box to each value typed into the grid.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtValorMinimo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValorMinimo.TextChanged
        ' Both limit boxes use the same FormatoTextBox mode, and Guardar parses their text with
        ' TextoNumerico.
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub txtValorMaximo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValorMaximo.TextChanged
        FormatoTextBox(sender, 6)
    End Sub
End Class
