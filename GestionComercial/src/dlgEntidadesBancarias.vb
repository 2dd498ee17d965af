''' <summary>
''' Maintains the Entidades bank-account table through a list plus an edit panel, and can also act
''' as a picker that hands one account back to its caller. Selecting an item loads that row into the
''' text boxes. Nuevo and Modificar unlock the panel and set Modificado, and Guardar validates the
''' input and then runs an INSERT or an UPDATE depending on that flag. Bloquear and DesBloquear
''' switch between browsing mode and editing mode, and the keyboard shortcuts only act when the
''' matching toolbar button is enabled. When Origen is True, Validar copies the selected code and
''' name into NEntidad, Nombre and Ok before closing.
''' </summary>
Public Class dlgEntidadesBancarias

    Public NEntidad As String
    Public Nombre As String
    Public Ok As Boolean
    ''' <summary>
    ''' True while an existing record is being edited and False for a new one. Nuevo and Modificar
    ''' set it, and Guardar reads it to choose between UPDATE and INSERT.
    ''' </summary>
    Private Modificado As Boolean

    ''' <summary>
    ''' Set by the caller before the form is shown. Only when it is True does a selection enable
    ''' btnValidar and does Validar return a result.
    ''' </summary>
    Public Origen As Boolean

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick

        ' The toolbar index is shifted down by one, so the button at index 3 reaches Case 2
        ' (Nuevo) and the one at index 1 reaches Case 0 (close). Any index without a Case does
        ' nothing.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0 : Ok = False : Me.Close()
            Case 2 : Nuevo()
            Case 3 : Modificar()
            Case 4 : Guardar()
            Case 5 : Cancelar(sender, e)
            Case 6 : Eliminar()
            Case 8 : Buscar()
            Case 9 : Validar()
        End Select

    End Sub

    Private Sub Buscar()

        Dim f As New dlgBuscador
        ' This local DataSet hides the form's list control of the same name, so the loop below
        ' must write Me.Tabla to reach the list.
        Dim Tabla As New DataSet
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.EntidadesBancarias
        f.Cargar = True
        f.ShowDialog()
        ' An empty Codigo from the search dialog means nothing was chosen. Otherwise any list item
        ' whose text equals that code is selected and scrolled into view, which also fires
        ' Tabla_SelectedIndexChanged and loads the record.
        If f.Codigo <> "" Then
            For i As Integer = 0 To Me.Tabla.Items.Count - 1
                If Me.Tabla.Items(i).Text = f.Codigo Then
                    Me.Tabla.Items.Item(i).Selected = True
                    Me.Tabla.EnsureVisible(i)
                End If
            Next
        End If
        f.Dispose()

    End Sub

    Private Sub dlgEntidadesBancarias_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        ' Enter is swallowed here so it produces no character, except in txtObservaciones, which
        ' keeps it.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            e.Handled = True
        End If

    End Sub

    Private Sub dlgEntidadesBancarias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Bloquear()
        GeneraTabla()

    End Sub

    ''' <summary>
    ''' Limpiar clears txtCodigo, so the new code has to be assigned after it. The code box stays
    ''' editable, so the suggested value can be overwritten.
    ''' </summary>
    Private Sub Nuevo()

        Modificado = False
        DesBloquear()
        Me.txtCodigo.Enabled = True
        ' DesBloquear has just enabled Eliminar, so it is disabled again because a new record has
        ' nothing to delete yet.
        Me.btnEliminar.Enabled = False
        Me.txtNombre.Focus()
        Limpiar()
        Me.txtCodigo.Text = AsignarCodigo()

    End Sub

    ''' <summary>
    ''' Asks the database for the highest Codigo plus one. A NULL result, as happens when the table
    ''' is empty, gives "01". Otherwise the value passes through ExtraeCampo and is padded to two
    ''' digits, so a maximum of 7 gives "08". A maximum of 99 gives "100", which fails Guardar's
    ''' two-character check. If no row comes back, the function returns Nothing.
    ''' </summary>
    Private Function AsignarCodigo() As String

        Dim rsNemo As New DataSet
        ConsultaSQL("SELECT MAX(Codigo)+1 FROM Entidades", rsNemo)
        For Each r As DataRow In rsNemo.Tables(0).Rows
            If IsDBNull(r(0)) Then
                AsignarCodigo = "01"
            Else
                AsignarCodigo = Format(ExtraeCampo(r(0), "01", "dd/MM/yy"), "00")
            End If
        Next

    End Function

    ''' <summary>
    ''' Editing keeps the key fixed by disabling txtCodigo, so the WHERE clause in Guardar's UPDATE
    ''' still matches the row that was loaded. The name text is selected so typing replaces it.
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
    ''' Doubles every single quote so the text can sit inside the quoted SQL literals built below;
    ''' for example, l'oficina becomes l''oficina.
    ''' </summary>
    Private Function Comillas(ByVal valor As String) As String

        Return Replace(valor, "'", "''")

    End Function

    ''' <summary>
    ''' Runs its checks in order and stops at the first failure: code length, name, name clash,
    ''' account parts present, then the CalcularCuentaCorrecta check. Only after all of them pass is
    ''' the database written and the form returned to browsing mode.
    ''' </summary>
    Private Sub Guardar()

        Dim rsManto As New DataSet
        Dim sSQL() As String

        ' Codes must be exactly two characters long, which matches the "00" format from
        ' AsignarCodigo.
        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo) : Exit Sub
        End If

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre de la cuenta bancaria", MsgBoxStyle.Information)
            SetFocus2(txtNombre) : Exit Sub
        End If

        ' Excluding the record's own Codigo lets an edited account keep its current name while
        ' still blocking a name that another account already uses.
        ConsultaSQL("SELECT Nombre FROM Entidades WHERE Nombre='" & Comillas(txtNombre.Text) & "' AND Codigo<>'" & Comillas(txtCodigo.Text) & "'", rsManto)
        If rsManto.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe una cuenta bancaria con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre) : Exit Sub
        End If

        ' All four parts of the account number must be filled in before CalcularCuentaCorrecta is
        ' called on them.
        If txtEntidad.Text = "" Or txtOficina.Text = "" Or txtDC.Text = "" Or txtCuenta.Text = "" Then
            MsgBox("Atención: El número de cuenta bancaria no está completo", MsgBoxStyle.Exclamation)
            txtEntidad.Focus() : Exit Sub
        End If

        If Not CalcularCuentaCorrecta(txtEntidad.Text, txtOficina.Text, txtDC.Text, txtCuenta.Text) Then
            MsgBox("Atención: El número de cuenta bancaria no es correcto", MsgBoxStyle.Exclamation)
            txtEntidad.Focus() : Exit Sub
        End If

        If Not Modificado Then

            ' The code field can be edited for a new record, so the insert first checks that the
            ' code is not already taken.
            ConsultaSQL("SELECT Codigo FROM Entidades WHERE Codigo='" + Comillas(txtCodigo.Text) + "'", rsManto)

            If rsManto.Tables(0).Rows.Count <= 0 Then

                ReDim sSQL(22)

                'Guardar registro nuevo
                sSQL(0) = "INSERT INTO Entidades " _
                        & "(Codigo,Nombre,Entidad,Oficina,DC,Cuenta,Subcuenta,CuentaNormaBancaria,Sufijo,CodPlaza,Observaciones) " _
                        & "VALUES ('" _
                        & Comillas(txtCodigo.Text) & "','" _
                        & Comillas(txtNombre.Text) & "','" _
                        & Comillas(txtEntidad.Text) & "','" _
                        & Comillas(txtOficina.Text) & "','" _
                        & Comillas(txtDC.Text) & "','" _
                        & Comillas(txtCuenta.Text) & "','" _
                        & Comillas(txtSubcuenta.Text) & "','" _
                        & Comillas(txtSubcuentaNorma.Text) & "','" _
                        & Comillas(txtSufijo.Text) & "','" _
                        & Comillas(txtCodPlaza.Text) & "','" _
                        & Comillas(txtObservaciones.Text) & "')"

                EjecutaSQL(sSQL(0), True, Nothing, Nothing)

            Else
                MsgBox("Ya existe este código de cuenta", MsgBoxStyle.Exclamation) : Exit Sub
            End If

        Else

            ' The row is looked up again because it may have been removed since it was loaded. In
            ' that case the update is refused.
            ConsultaSQL("SELECT Codigo FROM Entidades WHERE Codigo='" + Comillas(txtCodigo.Text) + "'", rsManto)

            If rsManto.Tables(0).Rows.Count > 0 Then

                ReDim sSQL(22)

                'Modificar registro Existente
                sSQL(0) = "UPDATE Entidades " _
                        & "SET Nombre='" & Comillas(txtNombre.Text) _
                        & "', Entidad='" & Comillas(txtEntidad.Text) _
                        & "', Oficina='" & Comillas(txtOficina.Text) _
                        & "', DC='" & Comillas(txtDC.Text) _
                        & "', Cuenta='" & Comillas(txtCuenta.Text) _
                        & "', Subcuenta='" & Comillas(txtSubcuenta.Text) _
                        & "', CuentaNormaBancaria='" & Comillas(txtSubcuentaNorma.Text) _
                        & "', Sufijo='" & Comillas(txtSufijo.Text) _
                        & "', CodPlaza='" & Comillas(txtCodPlaza.Text) _
                        & "', Observaciones='" & Comillas(txtObservaciones.Text) _
                        & "' WHERE Codigo='" & Comillas(Me.txtCodigo.Text) + "'"

                EjecutaSQL(sSQL(0), True, Nothing, Nothing)
            Else
                MsgBox("No existe la cuenta a modificar en la base de datos", MsgBoxStyle.Critical) : Exit Sub
            End If

        End If

        ' Once the save succeeds, the form returns to browsing mode with an empty panel, and the
        ' list is reloaded so it shows the new or changed name.
        Bloquear()
        Limpiar()
        GeneraTabla()

    End Sub

    ''' <summary>
    ''' Discards edits by locking the panel and then reloading the selected row through the
    ''' selection handler, which also re-enables Modificar and Eliminar. If nothing is selected, the
    ''' handler does nothing, so the edited text stays in the now-disabled boxes.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)

        Bloquear()
        Me.Tabla_SelectedIndexChanged(sender, e)

    End Sub

    Private Sub Eliminar()

        Dim rsManto As New DataSet, Res As Object

        ' The confirmation shows the code, and the DELETE runs only when the answer is Yes.
        Res = MsgBox("¿Desea eliminar la cuenta '" + txtCodigo.Text + "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

        If Res = MsgBoxResult.Yes Then
            EjecutaSQL("DELETE Entidades WHERE Codigo='" + Comillas(txtCodigo.Text) + "'", True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTabla()

        End If

    End Sub

    ''' <summary>
    ''' Browsing mode: the edit panel is disabled and only New, Close and Search stay on. Modificar,
    ''' Eliminar and Validar are turned back on only by Tabla_SelectedIndexChanged when a record is
    ''' loaded.
    ''' </summary>
    Private Sub Bloquear()

        Me.Datos.Enabled = False
        Me.txtObservaciones.Enabled = False
        Me.Tabla1.Enabled = True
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
    ''' Editing mode, the reverse of Bloquear. Only Undo and Save (and Eliminar, which Nuevo and
    ''' Modificar then disable) stay usable, and Close is off so the dialog cannot be left mid-edit
    ''' with the toolbar.
    ''' </summary>
    Private Sub DesBloquear()

        Me.Datos.Enabled = True
        Me.txtObservaciones.Enabled = True
        Me.Tabla1.Enabled = False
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
        Me.txtEntidad.Text = ""
        Me.txtOficina.Text = ""
        Me.txtDC.Text = ""
        Me.txtCuenta.Text = ""
        Me.txtSubcuenta.Text = ""
        Me.txtSubcuentaNorma.Text = ""
        Me.txtSufijo.Text = ""
        Me.txtCodPlaza.Text = ""
        Me.txtObservaciones.Text = ""

    End Sub

    ''' <summary>
    ''' Reloads the list from Codigo and Nombre only. Buscar and the selection handler treat each
    ''' item's Text as its Codigo.
    ''' </summary>
    Private Sub GeneraTabla()

        Dim rsNemo As New DataSet
        ConsultaSQL("SELECT Codigo,Nombre FROM Entidades", rsNemo)
        ListaData(rsNemo, Tabla, 0, False)

    End Sub

    Private Sub txtNContacto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, TipoCampoTexto.Numerico)

    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged

        FormatoTextBox(sender, TipoCampoTexto.VariosDatos)

    End Sub

    Private Sub txtCargo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, TipoCampoTexto.VariosDatos)

    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, TipoCampoTexto.VariosDatos)

    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, TipoCampoTexto.Numerico)

    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, TipoCampoTexto.VariosDatos)

    End Sub

    ''' <summary>
    ''' Shortcut keys mirror the toolbar: F2 New, F3 Modify, F4 Save, F5 Delete, F6 Search, F7
    ''' Validate. Each one acts only when its button is enabled and visible, so the shortcuts follow
    ''' the same mode rules as Bloquear and DesBloquear. Nothing happens while Shift is held.
    ''' </summary>
    Private Sub dlgEntidadesBancarias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim btnClick As ToolBarButton = Nothing

        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    btnClick = Me.btnNuevo
                    If Not btnClick Is Nothing Then
                        If btnClick.Enabled And btnClick.Visible Then Nuevo()
                    End If
                Case Keys.F3
                    btnClick = Me.btnModificar
                    If Not btnClick Is Nothing Then
                        If btnClick.Enabled And btnClick.Visible Then Modificar()
                    End If
                ' Escape cancels the current edit when Undo is available and otherwise closes the
                ' dialog without a result.
                Case Keys.Escape
                    If btnDeshacer.Enabled Then
                        btnClick = Me.btnDeshacer
                        If Not btnClick Is Nothing Then
                            If btnClick.Enabled And btnClick.Visible Then Cancelar(sender, e)
                        End If
                    Else
                        btnClick = Me.btnCerrar
                        If Not btnClick Is Nothing Then
                            If btnClick.Enabled And btnClick.Visible Then Ok = False : Me.Close()
                        End If
                    End If
                Case Keys.F4
                    btnClick = Me.btnGuardar
                    If Not btnClick Is Nothing Then
                        If btnClick.Enabled And btnClick.Visible Then Guardar()
                    End If
                Case Keys.F5
                    btnClick = Me.btnEliminar
                    If Not btnClick Is Nothing Then
                        If btnClick.Enabled And btnClick.Visible Then Eliminar()
                    End If
                Case Keys.F6
                    btnClick = Me.btnBuscar
                    If Not btnClick Is Nothing Then
                        If btnClick.Enabled And btnClick.Visible Then Buscar()
                    End If
                Case Keys.F7
                    btnClick = Me.btnValidar
                    If Not btnClick Is Nothing Then
                        If btnClick.Enabled And btnClick.Visible Then Validar()
                    End If
                ' Enter moves on through SendEnter except in three boxes. txtObservaciones keeps
                ' Enter, and the two sub-account boxes handle Enter themselves by reformatting
                ' their text with CodigoContable.
                Case Keys.Enter
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    If Me.ActiveControl.Name = "txtSubcuenta" Then Exit Sub
                    If Me.ActiveControl.Name = "txtSubcuentaNorma" Then Exit Sub
                    SendEnter(Me)
            End Select
        End If

    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)

    End Sub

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
    ''' An empty selection leaves the panel unchanged. A selected code that no longer exists in the
    ''' table clears the panel and disables the record actions instead.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

        Dim rsNemo As New DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM Entidades WHERE Codigo='" & Comillas(Tabla.SelectedItems(0).Text) & "'", rsNemo)
            If rsNemo.Tables(0).Rows.Count > 0 Then
                ' Each column passes through ExtraeCampo with an empty string as the alternative
                ' value before it is shown.
                Me.txtCodigo.Text = ExtraeCampo(rsNemo.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy")
                Me.txtNombre.Text = ExtraeCampo(rsNemo.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                Me.txtEntidad.Text = ExtraeCampo(rsNemo.Tables(0).Rows(0)("Entidad"), "", "dd/MM/yy")
                Me.txtOficina.Text = ExtraeCampo(rsNemo.Tables(0).Rows(0)("Oficina"), "", "dd/MM/yy")
                Me.txtDC.Text = ExtraeCampo(rsNemo.Tables(0).Rows(0)("DC"), "", "dd/MM/yy")
                Me.txtCuenta.Text = ExtraeCampo(rsNemo.Tables(0).Rows(0)("Cuenta"), "", "dd/MM/yy")
                Me.txtSubcuenta.Text = ExtraeCampo(rsNemo.Tables(0).Rows(0)("Subcuenta"), "", "dd/MM/yy")
                Me.txtSubcuentaNorma.Text = ExtraeCampo(rsNemo.Tables(0).Rows(0)("CuentaNormaBancaria"), "", "dd/MM/yy")
                Me.txtSufijo.Text = ExtraeCampo(rsNemo.Tables(0).Rows(0)("Sufijo"), "", "dd/MM/yy")
                Me.txtCodPlaza.Text = ExtraeCampo(rsNemo.Tables(0).Rows(0)("CodPlaza"), "", "dd/MM/yy")
                Me.txtObservaciones.Text = ExtraeCampo(rsNemo.Tables(0).Rows(0)("Observaciones"), "", "dd/MM/yy")
                Me.btnEliminar.Enabled = True
                Me.btnModificar.Enabled = True
                ' Validation is offered only when the form was opened with Origen set to True.
                If Origen Then Me.btnValidar.Enabled = True
            Else
                Limpiar()
                Me.btnEliminar.Enabled = False
                Me.btnModificar.Enabled = False
                Me.btnValidar.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns a result only when a row is selected and Origen is True. The caller reads NEntidad,
    ''' Nombre and Ok after the form closes, and Ok stays False on every other way of closing.
    ''' </summary>
    Private Sub Validar()

        If Tabla.SelectedItems.Count > 0 And Origen Then
            NEntidad = Me.txtCodigo.Text
            Nombre = Me.txtNombre.Text
            Ok = True
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking an item or pressing Enter in the list both lead to Validar, so picking an
    ''' account works from the mouse or the keyboard.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick

        Validar()

    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown

        If e.KeyCode = Keys.Enter Then Validar()

    End Sub

    ''' <summary>
    ''' The account-number boxes all use the Numerico formatting type, while the two sub-account
    ''' boxes use NumericoAmpliado.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged

        FormatoTextBox(sender, TipoCampoTexto.Numerico)

    End Sub

    Private Sub txtEntidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEntidad.TextChanged

        FormatoTextBox(sender, TipoCampoTexto.Numerico)

    End Sub

    Private Sub txtOficina_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOficina.TextChanged

        FormatoTextBox(sender, TipoCampoTexto.Numerico)

    End Sub

    Private Sub txtDC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDC.TextChanged

        FormatoTextBox(sender, TipoCampoTexto.Numerico)

    End Sub

    Private Sub txtCuenta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCuenta.TextChanged

        FormatoTextBox(sender, TipoCampoTexto.Numerico)

    End Sub

    ''' <summary>
    ''' Enter replaces the typed sub-account with the result of CodigoContable, and the form-level
    ''' Enter handling skips this box.
    ''' </summary>
    Private Sub txtSubcuenta_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubcuenta.KeyDown

        If e.KeyCode = Keys.Enter Then txtSubcuenta.Text = CodigoContable(txtSubcuenta.Text)

    End Sub

    Private Sub txtSubcuenta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubcuenta.TextChanged

        FormatoTextBox(sender, TipoCampoTexto.NumericoAmpliado)

    End Sub

    ''' <summary>
    ''' Same Enter handling as txtSubcuenta, applied to the second sub-account box.
    ''' </summary>
    Private Sub txtSubcuentaNorma_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubcuentaNorma.KeyDown

        If e.KeyCode = Keys.Enter Then txtSubcuentaNorma.Text = CodigoContable(txtSubcuentaNorma.Text)

    End Sub

    Private Sub txtSubcuentaNorma_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubcuentaNorma.TextChanged

        FormatoTextBox(sender, TipoCampoTexto.NumericoAmpliado)

    End Sub

    Private Sub txtSufijo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSufijo.TextChanged

        FormatoTextBox(sender, TipoCampoTexto.Numerico)

    End Sub

    Private Sub txtCodPlaza_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodPlaza.TextChanged

        FormatoTextBox(sender, TipoCampoTexto.Numerico)

    End Sub
End Class
