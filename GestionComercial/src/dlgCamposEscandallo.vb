''' <summary>
''' Maintains the rows of CaracteristicasEspecialesEscandallo for the current TipoProducto and lets
''' the caller pick one. The form switches between a browse mode (Bloquear) and an edit mode
''' (DesBloquear), and the toolbar, the function keys and the list all dispatch to the same Nuevo,
''' Modificar, Guardar, Cancelar, Eliminar and Validar routines. Nuevo and Modificar set Modificado,
''' which Guardar later reads to choose between INSERT and UPDATE. After each save or delete the
''' form returns to browse mode, clears its fields and reloads the list. Validar copies the loaded
''' row into the public fields and closes with Ok True, while closing by button or Escape leaves Ok
''' False.
''' </summary>
Public Class dlgCamposEscandallo
    Public NCaracteristica As String
    Public Nombre As String
    Public Ok As Boolean
    Public TipoSeleccionado As String
    ''' <summary>
    ''' Set False by Nuevo and True by Modificar, so it must be set before Guardar runs.
    ''' </summary>
    Dim Modificado As Boolean
    ''' <summary>
    ''' The integer 1 is converted to the string "1". Load, the list, insert, update and delete
    ''' queries all filter on this value, so it must be set before the form loads.
    ''' </summary>
    Public TipoProducto As String = 1
    Private textoDgFichaTecnica As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Actions are chosen by the button's position in the toolbar's Buttons collection, not by the
    ''' button object, so reordering the buttons in the designer changes which action each one runs.
    ''' </summary>
    Private Sub BarraContactosCli_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button)

            Case 1
                Ok = False
                Me.Close()
            Case 3
                Nuevo()

            Case 4
                Modificar()

            Case 5
                Guardar()

            Case 6
                Cancelar(sender, e)

            Case 7
                Eliminar()

            Case 9
                Validar()

        End Select
    End Sub

    ''' <summary>
    ''' Setting cbTipo to index 0 fires cbTipo_SelectedIndexChanged, which hides pTipos and checks
    ''' rbAcumulado before any row is loaded.
    ''' </summary>
    Private Sub dlgCamposEscandallo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Bloquear()
        GeneraTabla()
        cbTipo.SelectedIndex = 0

    End Sub

    Private Sub Nuevo()

        Modificado = False
        DesBloquear()

        txtCodigo.Enabled = True
        ' DesBloquear has just enabled delete; it is turned off again because a new, unsaved row
        ' has nothing to delete.
        btnEliminar.Enabled = False

        txtNombre.Focus()
        ' Limpiar blanks txtCodigo and resets the base to the type's default, so the new code must
        ' be assigned after it.
        Limpiar()
        txtCodigo.Text = AsignarCodigo()

    End Sub

    ''' <summary>
    ''' MAX over an empty table still returns one row holding NULL, so the first code is "1".
    ''' Otherwise the value goes through ExtraeCampo and is formatted with "0"; for example, a
    ''' maximum of 7 gives "8". The result is returned by assigning to the function name.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim ds As New DataSet, Dr As DataRow
        ConsultaSQL("SELECT MAX(Codigo)+1 FROM CaracteristicasEspecialesEscandallo ", ds)
        For Each Dr In ds.Tables(0).Rows
            If IsDBNull(Dr(0)) Then
                AsignarCodigo = "1"
            Else
                AsignarCodigo = Format(ExtraeCampo(Dr(0), "1", "dd/MM/yy"), "0")
            End If
        Next

    End Function

    Private Sub Modificar()
        Modificado = True
        DesBloquear()

        btnEliminar.Enabled = False
        ' The code stays locked because it is the key in the UPDATE's WHERE clause.
        txtCodigo.Enabled = False

        ' Selecting the whole name means typing replaces it instead of appending.
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)

    End Sub

    ''' <summary>
    ''' Checks run in order: numeric code, non-empty name, name not used by another code, then the
    ''' insert or update. Any failure shows a message and leaves the form in edit mode.
    ''' </summary>
    Private Sub Guardar()
        Dim ds As New DataSet
        Dim dsComprobar As New DataSet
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
        ' Excluding rows with the same Codigo lets an edited row keep its own name. Doubled single
        ' quotes keep a name such as O'Neil inside the SQL literal.
        ConsultaSQL("SELECT Nombre FROM CaracteristicasEspecialesEscandallo WHERE Nombre='" & Replace(txtNombre.Text, "'", "''") & "' AND Codigo<>'" & txtCodigo.Text & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un campo con este nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        If Not Modificado Then
            ConsultaSQL("SELECT Codigo FROM CaracteristicasEspecialesEscandallo WHERE  Codigo='" & txtCodigo.Text & "' and tipoproducto='" & TipoProducto & "'", ds)
            If ds.Tables(0).Rows.Count <= 0 Then
                ' TipoDato stores the combo index (0 to 3), which GeneraTabla turns back into a
                ' label. The Boolean is concatenated as the text "True" or "False".
                EjecutaSQL("INSERT INTO CaracteristicasEspecialesEscandallo (Codigo,Nombre,TipoDato,tipoProducto,SobreMateriaPrima) VALUES ('" & txtCodigo.Text & "','" & Replace(txtNombre.Text, "'", "''") & "','" & cbTipo.SelectedIndex & "','" & TipoProducto & "','" & _
                rbCosteGeneral.Checked & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de campo", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            'Modificamos
            ConsultaSQL("SELECT Codigo FROM CaracteristicasEspecialesEscandallo WHERE Codigo='" & txtCodigo.Text & "' and TipoProducto='" & TipoProducto & "'", ds)
            ' An update only happens if the row still exists for this code and TipoProducto.
            If ds.Tables(0).Rows.Count > 0 Then

                ' Codigo and TipoProducto are never changed by an edit; only the name, data type
                ' and SobreMateriaPrima are.
                EjecutaSQL("UPDATE CaracteristicasEspecialesEscandallo SET Nombre='" & Replace(txtNombre.Text, "'", "''") & "',TipoDato='" & cbTipo.SelectedIndex & "',SobreMateriaPrima='" & rbCosteGeneral.Checked & "'WHERE Codigo='" & txtCodigo.Text & "' and TipoProducto='" & TipoProducto & "'", True, Nothing, Nothing)
            Else
                MsgBox("No existe el campo a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' Browse mode is restored before the reload, so Modificar, Eliminar and Validar stay off
        ' until a row is selected again.
        Bloquear()
        Limpiar()

        GeneraTabla()

    End Sub

    ''' <summary>
    ''' Edits are discarded by reloading the selected list row. If no row is selected, the fields
    ''' keep whatever was typed.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As System.Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim ds As New DataSet
        Dim Resp As Object
        Resp = MsgBox("¿Desea eliminar el escandallo '" & txtCodigo.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If Resp = MsgBoxResult.Yes Then
            ' The delete is refused while any EscandallosGrupos row refers to this code through
            ' NCaracteristica.
            ConsultaSQL("SELECT * FROM EscandallosGrupos WHERE NCaracteristica='" & Replace(txtCodigo.Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar porque existen escandallos que utilizan este campo", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            EjecutaSQL("DELETE CaracteristicasEspecialesEscandallo WHERE Codigo='" & Replace(txtCodigo.Text, "'", "''") & "' and tipoProducto='" & TipoProducto & "'", True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If

    End Sub

    ''' <summary>
    ''' Modificar, Eliminar and Validar are switched back on only by Tabla_SelectedIndexChanged,
    ''' once a row has been loaded.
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
    ''' Close is disabled while editing. This also makes Escape route to Cancelar, because
    ''' btnDeshacer is enabled.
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

    ''' <summary>
    ''' The radio default follows the same rule as cbTipo_SelectedIndexChanged: index 1 selects
    ''' rbCosteGeneral, and any other index selects rbAcumulado.
    ''' </summary>
    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        If cbTipo.SelectedIndex = 1 Then
            rbCosteGeneral.Checked = True
        Else
            rbAcumulado.Checked = True
        End If
    End Sub

    Private Sub GeneraTabla()
        Dim ds As New DataSet
        ' TipoDato values outside 0 to 3 match no WHEN branch, so they show as NULL in the list.
        ConsultaSQL("SELECT Codigo,Nombre,case tipodato when 0 then 'Valor Fijo' when 1 then 'Valor Porcentual' when 2 then 'Booleano (Sí/No)'  when 3 then 'Lista de Valores' end as TipoDato  FROM CaracteristicasEspecialesEscandallo WHERE tipoproducto='" & TipoProducto & "' and tipoproducto='" & TipoProducto & "' ORDER BY Codigo", ds)
        ListaData(ds, Tabla, 0, False)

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

    ''' <summary>
    ''' Each shortcut fires only if its toolbar button is enabled and visible, so the keys follow
    ''' the same mode rules as the toolbar. Holding Shift disables every shortcut.
    ''' </summary>
    Private Sub dlgCamposEscandallo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim bt As ToolBarButton = Nothing

        With e
            If Not .Shift Then
                Select Case .KeyCode
                    Case Keys.F2
                        bt = btnNuevo
                        If Not (bt Is Nothing) Then
                            If bt.Enabled And bt.Visible Then Nuevo()
                        End If

                    Case Keys.F3
                        bt = btnModificar
                        If Not (bt Is Nothing) Then
                            If bt.Enabled And bt.Visible Then Modificar()
                        End If
                    ' While editing, Escape cancels the edit; while browsing, it closes the form
                    ' with Ok False.
                    Case Keys.Escape
                        If btnDeshacer.Enabled Then
                            bt = btnDeshacer
                            If Not (bt Is Nothing) Then
                                If bt.Enabled And bt.Visible Then Cancelar(sender, e)
                            End If
                        Else
                            bt = btnCerrar
                            If Not (bt Is Nothing) Then
                                If bt.Enabled And bt.Visible Then
                                    Ok = False
                                    Me.Close()
                                End If
                            End If
                        End If
                    Case Keys.F4
                        bt = btnGuardar
                        If Not (bt Is Nothing) Then
                            If bt.Enabled And bt.Visible Then Guardar()
                        End If
                    Case Keys.F5
                        bt = btnEliminar
                        If Not (bt Is Nothing) Then
                            If bt.Enabled And bt.Visible Then Eliminar()
                        End If

                    Case Keys.F7
                        bt = btnValidar
                        If Not (bt Is Nothing) Then
                            If bt.Enabled And bt.Visible Then Validar()
                        End If
                    Case Keys.Return 'So no cambia el foco al pulsar intro
                        ' The exception is matched by control name, so renaming that control
                        ' changes the behaviour.
                        If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                        SendEnter(Me)
                End Select
            End If
        End With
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
    ''' The first column's text is used as Codigo. When the selection is cleared, for example just
    ''' before a new row is selected, nothing is changed.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

        Dim ds As New DataSet

        If Tabla.SelectedItems.Count > 0 Then

            ConsultaSQL("SELECT * FROM CaracteristicasEspecialesEscandallo WHERE Codigo='" & Tabla.SelectedItems(0).Text & "' and tipoProducto='" & TipoProducto & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy")
                txtNombre.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                ' Setting the index fires cbTipo_SelectedIndexChanged, which resets the radio
                ' buttons. The next lines must run after it so the stored SobreMateriaPrima wins.
                cbTipo.SelectedIndex = ExtraeCampo(ds.Tables(0).Rows(0)("tipodato"), "", "dd/MM/yy")
                ' ExtraeCampo receives True as its default, which is then compared with True to
                ' choose rbCosteGeneral.
                If ExtraeCampo(ds.Tables(0).Rows(0)("SobreMateriaPrima"), True, "dd/MM/yy") = True Then
                    rbCosteGeneral.Checked = True
                Else
                    rbAcumulado.Checked = True
                End If
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                btnValidar.Enabled = True
            Else
                ' The row is missing for this TipoProducto, so the fields are cleared and the row
                ' actions are disabled.
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' The public fields receive the last loaded row. TipoSeleccionado is the combo's display text,
    ''' not the stored index.
    ''' </summary>
    Private Sub Validar()
        If Tabla.SelectedItems.Count > 0 Then
            NCaracteristica = txtCodigo.Text
            Nombre = txtNombre.Text
            TipoSeleccionado = cbTipo.Text
            Ok = True
            Me.Close()
        End If
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' Tabla is disabled in edit mode, so a double click can only accept a row while browsing.
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        ' Enter on the list accepts the row in the same way as a double click.
        If e.KeyCode = Keys.Enter Then Validar()

    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)

    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub

    'Editar el Valor
    Public Sub editingControlCar_TextChanged( _
                         ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)

    End Sub

    ''' <summary>
    ''' Only index 1, 'Valor Porcentual' in GeneraTabla's labels, shows pTipos and lets the user
    ''' pick SobreMateriaPrima. Every other type is forced to rbAcumulado.
    ''' </summary>
    Private Sub cbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipo.SelectedIndexChanged
        If cbTipo.SelectedIndex = 1 Then
            pTipos.Visible = True
            rbCosteGeneral.Checked = True
        Else
            pTipos.Visible = False
            rbAcumulado.Checked = True
        End If

    End Sub
End Class
