''' <summary>
''' Lets the user browse, create, edit, delete and pick rows of the EntidadesEmisoras table: code,
''' name, bank account parts, suffix, place code and observations. GeneraTabla fills the list, and
''' selecting an item loads that row into the text boxes. Nuevo and Modificar unlock the fields and
''' set Modificado, which tells Guardar whether to INSERT or UPDATE; Guardar, Eliminar and Cancelar
''' then return to browse mode through Bloquear. When the caller sets Origen, Validar writes the
''' chosen code and name to NEntidad, Nombre and Ok for the caller to read after the dialog closes.
''' Toolbar buttons and function keys reach the same methods, and the keys respect each button's
''' enabled state.
''' </summary>
Public Class dlgEntidadesEmisoras
    ''' <summary>
    ''' Code of the row chosen through Validar, for the calling form to read after closing; NEntidad
    ''' and Nombre are only written there.
    ''' </summary>
    Public NEntidad As String
    Public Nombre As String
    ''' <summary>
    ''' True only when the dialog closed through Validar; both close paths set it to False.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar; Guardar reads it to choose INSERT or UPDATE.
    ''' </summary>
    Private Modificado As Boolean
    ''' <summary>
    ''' Set by the caller; only when True can a row be chosen and returned through Validar, the
    ''' double-click or Enter on the list.
    ''' </summary>
    Public Origen As Boolean

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' The button index is shifted down by one, so the button at index 1 runs Case 0 (close).
        ' Shifted indices 1 and 7 have no case, so buttons there do nothing.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0 ' Cerrar
                Ok = False
                Me.Close()
            Case 2 'Nuevo
                Nuevo()
            Case 3 ' Modificar
                Modificar()
            Case 4 ' Guardar
                Guardar()
            Case 5 ' Deshacer/Cancelar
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
    ''' The search dialog is modal. After it closes, its Codigo is matched against each list item's
    ''' text, the code column. Selecting the match raises Tabla_SelectedIndexChanged, which loads
    ''' that row into the fields.
    ''' </summary>
    Private Sub Buscar()
        Dim dlg As New dlgBuscador
        Dim rs As New DataSet

        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.EntidadesBancarias
        dlg.Cargar = True
        dlg.ShowDialog()
        ' An empty Codigo means nothing was chosen, so the current selection stays.
        If dlg.Codigo <> "" Then            'si hay codigo seleccionado
            ' The loop does not stop at the first match, so every item whose text equals the code
            ' gets selected.
            For i As Integer = 0 To Tabla.Items.Count - 1   'y lo encuentra en la tabla lo selecciona
                If Tabla.Items(i).Text = dlg.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next i
        End If
        dlg.Dispose()
    End Sub

    Private Sub dlgEntidadesEmisoras_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed here so it does not reach the focused control. txtObservaciones is
        ' left out so Enter still works inside it.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then              'si se pulsa el ENTER, se anula la tecla
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub    'excepto si es el campo de observaciones
            e.Handled = True
        End If

    End Sub

    Private Sub dlgEntidadesEmisoras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lock first so the form opens in browse mode, then fill the list.
        Bloquear()
        GeneraTabla()

    End Sub

    Private Sub Nuevo()
        ' False makes the next Guardar take the INSERT branch.
        Modificado = False
        Call DesBloquear()
        ' The code is editable only for new rows. Modificar disables it because UPDATE uses the
        ' code in its WHERE clause.
        txtCodigo.Enabled = True

        ' DesBloquear turns Eliminar on, so it is switched off again because an unsaved row has
        ' nothing to delete.
        btnEliminar.Enabled = False
        txtNombre.Focus()
        ' Limpiar also empties txtCodigo, so the new code must be assigned after it.
        Call Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub

    Private Function AsignarCodigo() As String
        Dim rs As New DataSet

        ' Reads the highest code plus one. On an empty table the result is DBNull, which gives
        ' "01".
        ConsultaSQL("SELECT MAX(Codigo)+1 FROM EntidadesEmisoras", rs)
        For Each rw As DataRow In rs.Tables(0).Rows
            If IsDBNull(rw(0)) Then
                AsignarCodigo = "01"
            Else
                ' The value is formatted to two digits, so a next value of 8 becomes "08". A next
                ' value of 100 gives "100", which Guardar rejects because it requires exactly two
                ' characters.
                AsignarCodigo = Format(ExtraeCampo(rw(0), "01", "dd/MM/yy"), "00")
            End If
        Next
    End Function

    Private Sub Modificar()
        ' True makes the next Guardar take the UPDATE branch for the code on screen.
        Modificado = True
        Call DesBloquear()
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtNombre.Focus()

        ' The whole name is selected so typing replaces it.
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    Private Function ComillasSQL(ByVal valor As String) As String
        ' Doubles each single quote so text fits inside a '...' SQL literal, e.g. d'Or becomes
        ' d''Or.
        Return Replace(valor, "'", "''")
    End Function

    Private Sub Guardar()
        Dim rs As New DataSet

        ' The checks run in order: code length, non-empty name, unique name, then the insert or
        ' update. Any failure exits and leaves the form in edit mode with the typed values kept.
        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre de la cuenta bancaria", MsgBoxStyle.Information)
            SetFocus2(txtNombre)

            Exit Sub
        End If
        'comprobacion de datos antes de grabar
        ConsultaSQL("SELECT Nombre FROM EntidadesEmisoras WHERE Nombre='" & ComillasSQL(txtNombre.Text) & "' AND Codigo<>'" & ComillasSQL(txtCodigo.Text) & "'", rs)
        ' The duplicate-name query skips rows with the same code, so an update that keeps its own
        ' name passes.
        If rs.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe una cuenta bancaria con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If
        If Modificado = False Then                                  'insertamos registro en la BD
            ConsultaSQL("SELECT Codigo FROM EntidadesEmisoras WHERE Codigo='" & ComillasSQL(txtCodigo.Text) & "'", rs)
            ' INSERT only when no row has this code. An existing code shows a message and the save
            ' stops.
            If rs.Tables(0).Rows.Count <= 0 Then                    'como no esta, lo grabamos
                ' txtSubcuentaNorma is stored in the CuentaNormaBancaria column. The order of
                ' values must match the column list.
                EjecutaSQL("INSERT INTO EntidadesEmisoras (Codigo,Nombre,Entidad,Oficina,DC,Cuenta,Subcuenta,CuentaNormaBancaria,Sufijo,CodPlaza,Observaciones)" _
                         & " VALUES ('" & ComillasSQL(txtCodigo.Text) & "','" & ComillasSQL(txtNombre.Text) _
                         & "','" & ComillasSQL(txtEntidad.Text) & "','" & ComillasSQL(txtOficina.Text) _
                         & "','" & ComillasSQL(txtDC.Text) & "','" & ComillasSQL(txtCuenta.Text) _
                         & "','" & ComillasSQL(txtSubcuenta.Text) & "','" & ComillasSQL(txtSubcuentaNorma.Text) _
                         & "','" & ComillasSQL(txtSufijo.Text) _
                         & "','" & ComillasSQL(txtCodPlaza.Text) _
                         & "','" & ComillasSQL(txtObservaciones.Text) & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de cuenta", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else                                                        'modificamos los datos del registro existente
            ConsultaSQL("SELECT Codigo FROM EntidadesEmisoras WHERE Codigo='" & ComillasSQL(txtCodigo.Text) & "'", rs)
            ' UPDATE only while the row still exists. If it was deleted in the meantime, the save
            ' stops with an error message.
            If rs.Tables(0).Rows.Count > 0 Then                     'como esta, lo modificamos
                EjecutaSQL("UPDATE EntidadesEmisoras SET Nombre='" & ComillasSQL(txtNombre.Text) _
                         & "', Entidad='" & ComillasSQL(txtEntidad.Text) _
                         & "', Oficina='" & ComillasSQL(txtOficina.Text) _
                         & "', DC='" & ComillasSQL(txtDC.Text) _
                         & "', Cuenta='" & ComillasSQL(txtCuenta.Text) _
                         & "', Subcuenta='" & ComillasSQL(txtSubcuenta.Text) _
                         & "', CuentaNormaBancaria='" & ComillasSQL(txtSubcuentaNorma.Text) _
                         & "', Sufijo='" & ComillasSQL(txtSufijo.Text) _
                         & "', CodPlaza='" & ComillasSQL(txtCodPlaza.Text) _
                         & "', Observaciones='" & ComillasSQL(txtObservaciones.Text) _
                         & "' WHERE Codigo='" & ComillasSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
            Else
                MsgBox("No existe la cuenta a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If
        ' After a successful save: back to browse mode, fields cleared, list reloaded so it shows
        ' the new or renamed row.
        Call Bloquear()
        Call Limpiar()
        Call GeneraTabla()
    End Sub

    ''' <summary>
    ''' Edits are discarded by reloading the selected row from the database through the selection
    ''' handler. With nothing selected, that handler does nothing and the boxes keep what was typed.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Call Bloquear()
        Call Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim rs As New DataSet
        Dim result As Object

        ' The confirmation shows the code, and the delete uses that same txtCodigo value.
        result = MsgBox("¿Desea eliminar la cuenta '" & txtCodigo.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
        If result = MsgBoxResult.Yes Then
            EjecutaSQL("DELETE EntidadesEmisoras WHERE Codigo='" & ComillasSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
            ' After deleting: browse mode, empty fields, and a reloaded list without the removed
            ' row.
            Call Bloquear()
            Call Limpiar()
            Call GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browse mode: fields disabled, list enabled, only Nuevo, Cerrar and Buscar active. Modificar,
    ''' Eliminar and Validar come back only through the selection handler.
    ''' </summary>
    Private Sub Bloquear()
        Datos.Enabled = False
        txtObservaciones.Enabled = False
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
    ''' Edit mode: the reverse of Bloquear. Disabling Cerrar means Escape in KeyDown goes to
    ''' Deshacer instead of closing.
    ''' </summary>
    Private Sub DesBloquear()
        Datos.Enabled = True
        txtObservaciones.Enabled = True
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
        ' All eleven boxes are cleared, the code included.
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtEntidad.Text = ""
        txtOficina.Text = ""
        txtDC.Text = ""
        txtCuenta.Text = ""
        txtSubcuenta.Text = ""
        txtSubcuentaNorma.Text = ""
        txtSufijo.Text = ""
        txtCodPlaza.Text = ""
        txtObservaciones.Text = ""
    End Sub

    Private Sub GeneraTabla()
        ' carga la tabla de cuentas
        Dim RS As New DataSet

        ' Only Codigo and Nombre are listed. Buscar and the selection handler treat each item's
        ' Text as the code, so Codigo must stay the first column.
        ConsultaSQL("SELECT Codigo,Nombre FROM EntidadesEmisoras", RS)
        Call ListaData(RS, Tabla, 0, False)

    End Sub


    Private Sub txtNContacto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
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

    ' Teclas de funcion
    Private Sub dlgEntidadesEmisoras_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Each function key acts only if its toolbar button exists, is enabled and is visible.
        ' This keeps the keyboard in step with Bloquear, DesBloquear and the selection handler.
        Dim btn As ToolBarButton = Nothing

        ' With Shift held, none of these keys does anything.
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    btn = btnNuevo
                    If btn IsNot Nothing AndAlso btn.Enabled And btn.Visible Then Nuevo()
                Case Keys.F3
                    btn = btnModificar
                    If btn IsNot Nothing AndAlso btn.Enabled And btn.Visible Then Modificar()
                Case Keys.Escape
                    ' Escape cancels the edit in edit mode. In browse mode it closes the dialog
                    ' with Ok False.
                    If btnDeshacer.Enabled Then
                        btn = btnDeshacer
                        If btn IsNot Nothing AndAlso btn.Enabled And btn.Visible Then Cancelar(sender, e)
                    Else
                        btn = btnCerrar
                        If btn IsNot Nothing AndAlso btn.Enabled And btn.Visible Then
                            Ok = False
                            Me.Close()
                        End If
                    End If
                Case Keys.F4
                    btn = btnGuardar
                    If btn IsNot Nothing AndAlso btn.Enabled And btn.Visible Then Guardar()
                Case Keys.F5
                    btn = btnEliminar
                    If btn IsNot Nothing AndAlso btn.Enabled And btn.Visible Then Eliminar()
                Case Keys.F6
                    btn = btnBuscar
                    If btn IsNot Nothing AndAlso btn.Enabled And btn.Visible Then Buscar()
                Case Keys.F7
                    btn = btnValidar
                    If btn IsNot Nothing AndAlso btn.Enabled And btn.Visible Then Validar()
                Case Keys.Enter
                    ' Enter is not forwarded from observations or from the two subaccount boxes;
                    ' those boxes have their own KeyDown that runs CodigoContable on Enter.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub    'excepto si es el campo de observaciones
                    If Me.ActiveControl.Name = "txtSubcuenta" Then Exit Sub        '  o de subcuentas
                    If Me.ActiveControl.Name = "txtSubcuentaNorma" Then Exit Sub
                    SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    ''' <summary>
    ''' Selects the whole text on focus so typing replaces it.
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

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim rs As New DataSet

        ' The handler also fires when the selection is cleared. With no item selected, nothing is
        ' loaded and the fields keep their previous values.
        If Tabla.SelectedItems.Count > 0 Then   'carga los datos del registro seleccionado
            ' The full row is read again by the selected code, because the list holds only code
            ' and name.
            ConsultaSQL("SELECT * FROM EntidadesEmisoras WHERE Codigo='" & ComillasSQL(Tabla.SelectedItems(0).Text) & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(rs.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy")
                txtNombre.Text = ExtraeCampo(rs.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                txtEntidad.Text = ExtraeCampo(rs.Tables(0).Rows(0)("Entidad"), "", "dd/MM/yy")
                txtOficina.Text = ExtraeCampo(rs.Tables(0).Rows(0)("Oficina"), "", "dd/MM/yy")
                txtDC.Text = ExtraeCampo(rs.Tables(0).Rows(0)("DC"), "", "dd/MM/yy")
                txtCuenta.Text = ExtraeCampo(rs.Tables(0).Rows(0)("Cuenta"), "", "dd/MM/yy")
                txtSubcuenta.Text = ExtraeCampo(rs.Tables(0).Rows(0)("Subcuenta"), "", "dd/MM/yy")
                txtSubcuentaNorma.Text = ExtraeCampo(rs.Tables(0).Rows(0)("CuentaNormaBancaria"), "", "dd/MM/yy")
                txtSufijo.Text = ExtraeCampo(rs.Tables(0).Rows(0)("Sufijo"), "", "dd/MM/yy")
                txtCodPlaza.Text = ExtraeCampo(rs.Tables(0).Rows(0)("CodPlaza"), "", "dd/MM/yy")
                txtObservaciones.Text = ExtraeCampo(rs.Tables(0).Rows(0)("Observaciones"), "", "dd/MM/yy")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                ' Validar is enabled only when the caller asked for a selection through Origen.
                If Origen = True Then btnValidar.Enabled = True
            Else
                ' If the row no longer exists, the fields are cleared and the actions that need a
                ' row are disabled.
                Call Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If
    End Sub

    Private Sub Validar()
        ' Needs both a selected item and Origen. Otherwise it does nothing and the dialog stays
        ' open.
        If Tabla.SelectedItems.Count > 0 And Origen = True Then
            ' The values come from the text boxes, which the selection handler filled from the
            ' selected row.
            NEntidad = txtCodigo.Text
            Nombre = txtNombre.Text
            Ok = True
            'Escribe txtCodigo y txtNombre en la pantalla de llamada
            Me.Close()
        End If
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' Double-click and Enter on the list both go through Validar, so they only close the
        ' dialog when Origen is True.
        Call Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call Validar()
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtEntidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEntidad.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtOficina_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOficina.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDC.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCuenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCuenta.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtSubcuenta_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubcuenta.KeyDown
        ' On Enter the typed text is replaced by the result of CodigoContable. The form's KeyDown
        ' leaves Enter to this box.
        If e.KeyCode = Keys.Enter Then txtSubcuenta.Text = CodigoContable(txtSubcuenta.Text)
    End Sub

    Private Sub txtSubcuenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubcuenta.TextChanged
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub txtSubcuentaNorma_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubcuentaNorma.KeyDown
        ' Same Enter handling as txtSubcuenta, for the value stored as CuentaNormaBancaria.
        If e.KeyCode = Keys.Enter Then txtSubcuentaNorma.Text = CodigoContable(txtSubcuentaNorma.Text)
    End Sub

    Private Sub txtSubcuentaNorma_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubcuentaNorma.TextChanged
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub txtSufijo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSufijo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCodPlaza_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodPlaza.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
End Class
