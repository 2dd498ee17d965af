''' <summary>
''' Maintains the TiposGastos table of expense types and can also act as a picker that returns one
''' of them to the caller. The form switches between two modes: Bloquear shows the list and disables
''' the fields, and DesBloquear enables the fields for editing and locks the list. Nuevo or
''' Modificar enter edit mode and set Modificado, which later makes Guardar choose INSERT or UPDATE.
''' Guardar, Eliminar and Cancelar return to list mode, and the first two then reload the grid. When
''' Origen is True, Validar copies the selected code and name into NTipoCliente and Nombre, sets Ok
''' and closes the form, so the caller reads those fields after ShowDialog.
''' </summary>
Public Class dlgTiposGastos


    ''' <summary>
    ''' Receives the selected code from Validar; it stays unset unless Validar runs.
    ''' </summary>
    Public NTipoCliente As String
    Public Nombre As String
    ''' <summary>
    ''' True only after Validar closes the form; both close paths set it to False.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Set by Nuevo (False) and Modificar (True); Guardar reads it to pick INSERT or UPDATE.
    ''' </summary>
    Private Modificado As Boolean
    ''' <summary>
    ''' Set by the caller before showing the form; only when True can a row be returned through
    ''' Validar and btnValidar be enabled.
    ''' </summary>
    Public Origen As Boolean

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick

        ' The index is shifted down by one, so the button at toolbar position 5 reaches Case 4
        ' (Guardar); positions that map to an unlisted case do nothing.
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

    ''' <summary>
    ''' Opens the search dialog and selects every list row whose text equals the returned code;
    ''' selecting a row raises Tabla.SelectedIndexChanged, which loads that record into the fields.
    ''' </summary>
    Private Sub Buscar()
        Dim dlg As New dlgBuscador
        Dim i As Integer


        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.TiposGastos
        dlg.ShowDialog()

        ' An empty Codigo means the search was closed without a choice, so the list is left alone.
        If dlg.Codigo <> "" Then
            For i = 0 To Tabla.Items.Count - 1
                If Tabla.Items(i).Text = dlg.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
        dlg.Dispose()
    End Sub

    Private Sub dlgTiposGastos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' List mode is set before the grid is filled, so the user starts by browsing rather than
        ' editing.
        Bloquear()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Limpiar must run before AsignarCodigo, because it also clears txtCodigo; the proposed code
    ''' is then written into the cleared field. btnEliminar is turned off again after DesBloquear
    ''' enables it, since a new record has nothing to delete yet.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtNombre.Focus()
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Proposes the next code as MAX(Codigo)+1, e.g. existing codes 1 to 7 give "8". On an empty
    ''' table MAX returns NULL, so the result stays "1"; it also stays "1" if the query returns no
    ''' rows.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim MisRegistros As New DataSet
        Dim Rows As DataRow

        AsignarCodigo = "1"
        Call ConsultaSQL("SELECT MAX(Codigo)+1 FROM TiposGastos", MisRegistros)
        For Each Rows In MisRegistros.Tables(0).Rows
            If IsDBNull(Rows(0)) Then
                AsignarCodigo = "1"
            Else
                AsignarCodigo = ExtraeCampo(Rows(0), "1", "dd/MM/yy")
            End If
        Next
    End Function

    ''' <summary>
    ''' The code box is locked so the UPDATE in Guardar still targets the row that was loaded; the
    ''' whole name is selected so typing replaces it.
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
    ''' Doubles each apostrophe so the text can sit inside a quoted SQL literal, e.g. Gasto's
    ''' becomes Gasto''s.
    ''' </summary>
    Private Function TextoSQL(ByVal Texto As String) As String
        TextoSQL = Replace(Texto, "'", "''")
    End Function

    Private Sub Guardar()
        Dim MisRegistros As New DataSet
        Dim SQL As String

        ' Name and subcuenta are required, and they are checked in that order; on the first
        ' missing one the method returns with the form still in edit mode.
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del tipo de gasto", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        If txtSubcuenta.Text = "" Then
            MsgBox("Debe introducir la subcuenta asociada al tipo de gasto", MsgBoxStyle.Information)
            SetFocus2(txtSubcuenta)
            Exit Sub
        End If

        ' The duplicate-name check leaves out the row's own code, so saving a modified record with
        ' its unchanged name is not reported as a duplicate.
        Call ConsultaSQL("SELECT Nombre FROM TiposGastos WHERE Nombre='" & TextoSQL(txtNombre.Text) & "' AND Codigo<>'" & TextoSQL(txtCodigo.Text) & "'", MisRegistros)

        If MisRegistros.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un tipo de gasto con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
        Else
            If Modificado = False Then
                ' In new mode the code must not exist yet, since it may have been typed over the
                ' proposed value or taken by another user after AsignarCodigo ran.
                Call ConsultaSQL("SELECT Codigo FROM TiposGastos WHERE Codigo='" & TextoSQL(txtCodigo.Text) & "'", MisRegistros)

                If MisRegistros.Tables(0).Rows.Count <= 0 Then
                    SQL = "INSERT INTO TiposGastos (Codigo,Nombre,Subcuenta,Comentario,SubcuentaSuplido,ComentarioSuplido,Observaciones) VALUES ('" & TextoSQL(txtCodigo.Text) & "','" & TextoSQL(txtNombre.Text) & "','" & TextoSQL(txtSubcuenta.Text) & "','" & TextoSQL(txtComentario.Text) & "','" & TextoSQL(txtSubCuentaSuplido.Text) & "','" & TextoSQL(txtComentarioSuplido.Text) & "','" & TextoSQL(txtObservaciones.Text) & "')"

                    EjecutaSQL(SQL, True, Nothing, Nothing)
                Else
                    MsgBox("Ya existe este código de tipo de gasto", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Else
                ' In modify mode the row must still exist; otherwise the UPDATE would match
                ' nothing, so the user is told instead.
                Call ConsultaSQL("SELECT Codigo FROM TiposGastos WHERE Codigo='" & TextoSQL(txtCodigo.Text) & "'", MisRegistros)

                If MisRegistros.Tables(0).Rows.Count > 0 Then
                    SQL = "UPDATE TiposGastos SET Nombre='" & TextoSQL(txtNombre.Text) & "', Observaciones='" & TextoSQL(txtObservaciones.Text) & "', Subcuenta='" & TextoSQL(txtSubcuenta.Text) & "', Comentario='" & TextoSQL(txtComentario.Text) & "', SubcuentaSuplido='" & TextoSQL(txtSubCuentaSuplido.Text) & "', ComentarioSuplido='" & TextoSQL(txtComentarioSuplido.Text) & "' WHERE Codigo='" & TextoSQL(txtCodigo.Text) & "'"

                    EjecutaSQL(SQL, True, Nothing, Nothing)
                Else
                    MsgBox("No existe el tipo de gasto a modificar en la base de datos", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' This is reached only after a successful INSERT or UPDATE; every error path above
            ' exits first, leaving the edits on screen.
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Leaves edit mode and reloads the selected row from the database, discarding unsaved changes.
    ''' If no row is selected, the fields keep whatever was typed.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As System.EventArgs)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Deletion is refused while any DetalleFacturaEntrada line or Proveedores row still refers to
    ''' this code, so those rows never point at a missing expense type.
    ''' </summary>
    Private Sub Eliminar()
        Dim MisRegistros As New DataSet

        If MsgBox("¿Desea eliminar el tipo de gasto '" & txtCodigo.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = vbYes Then
            Call ConsultaSQL("SELECT * FROM DetalleFacturaEntrada WHERE TipoGasto='" & TextoSQL(txtCodigo.Text) & "'", MisRegistros)

            If MisRegistros.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el tipo de gasto porque existen facturas asociadas a este tipo de gasto.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Call ConsultaSQL("SELECT * FROM Proveedores WHERE NGasto='" & TextoSQL(txtCodigo.Text) & "'", MisRegistros)

            If MisRegistros.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el tipo de gasto porque existen proveedores asociados a este tipo de gasto.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            EjecutaSQL("DELETE from TiposGastos WHERE Codigo='" & TextoSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' List mode: only New, Search and Close start enabled; Tabla_SelectedIndexChanged later
    ''' enables Modify, Delete and, with Origen, Validate.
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
    ''' Edit mode: the list and the navigation buttons are locked, so only Save, Undo and Delete can
    ''' act on the record being edited.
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
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtObservaciones.Text = ""
        txtSubcuenta.Text = ""
        txtSubCuentaSuplido.Text = ""
        txtComentario.Text = ""
        txtComentarioSuplido.Text = ""
    End Sub

    ''' <summary>
    ''' Reloads the grid with code, name and subcuenta; it runs on load and after each save or
    ''' delete.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim MisRegistros As New DataSet

        Call ConsultaSQL("SELECT Codigo,Nombre,Subcuenta FROM TiposGastos", MisRegistros)
        Call ListaData(MisRegistros, Tabla, 0, False)

    End Sub

    Private Sub txtNContacto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, Formatos.Moneda)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, Formatos.Texto100)
    End Sub

    Private Sub txtCargo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, Formatos.Texto100)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, Formatos.Texto100)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, Formatos.Moneda)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, Formatos.Texto100)
    End Sub

    Private Sub dlgTiposGastos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim TBB As ToolBarButton = Nothing

        ' With Shift held no shortcut runs. Each key fires its action only if the matching toolbar
        ' button is enabled and visible, so keyboard and toolbar obey the same mode rules.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2 : TBB = btnNuevo
                    If TBB IsNot Nothing AndAlso TBB.Enabled And TBB.Visible Then Nuevo()
                Case Keys.F3 : TBB = btnModificar
                    If TBB IsNot Nothing AndAlso TBB.Enabled And TBB.Visible Then Modificar()

                ' Escape undoes the edit while in edit mode; in list mode it closes the form with
                ' Ok = False.
                Case Keys.Escape

                    If btnDeshacer.Enabled Then
                        TBB = btnDeshacer
                        If TBB IsNot Nothing AndAlso TBB.Enabled And TBB.Visible Then Cancelar(sender, e)
                    Else
                        TBB = btnCerrar
                        If TBB IsNot Nothing AndAlso TBB.Enabled And TBB.Visible Then
                            Ok = False
                            Me.Close()
                        End If
                    End If

                Case Keys.F4 : TBB = btnGuardar
                    If TBB IsNot Nothing AndAlso TBB.Enabled And TBB.Visible Then Guardar()
                Case Keys.F5 : TBB = btnEliminar
                    If TBB IsNot Nothing AndAlso TBB.Enabled And TBB.Visible Then Eliminar()
                Case Keys.F6 : TBB = btnBuscar
                    If TBB IsNot Nothing AndAlso TBB.Enabled And TBB.Visible Then Buscar()
                Case Keys.F7 : TBB = btnValidar
                    If TBB IsNot Nothing AndAlso TBB.Enabled And TBB.Visible Then Validar()

                Case Keys.Enter

            End Select

        End If
    End Sub


    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Late-bound access on sender; selecting all text lets the user overwrite the field by
        ' typing.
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
    ''' Fills every field from the database rather than from the grid, so columns not shown in the
    ''' list are loaded too. When the selection becomes empty nothing changes, and the fields keep
    ''' the last record.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim MisRegistros As New DataSet

        If Tabla.SelectedItems.Count > 0 Then
            Call ConsultaSQL("SELECT * FROM TiposGastos WHERE Codigo='" & TextoSQL(Tabla.SelectedItems.Item(0).Text) & "'", MisRegistros)

            If MisRegistros.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(MisRegistros.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy")
                txtNombre.Text = ExtraeCampo(MisRegistros.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                txtSubcuenta.Text = ExtraeCampo(MisRegistros.Tables(0).Rows(0).Item("Subcuenta"), "", "dd/MM/yy")
                txtSubCuentaSuplido.Text = ExtraeCampo(MisRegistros.Tables(0).Rows(0).Item("SubcuentaSuplido"), "", "dd/MM/yy")
                txtComentario.Text = ExtraeCampo(MisRegistros.Tables(0).Rows(0).Item("Comentario"), "", "dd/MM/yy")
                txtComentarioSuplido.Text = ExtraeCampo(MisRegistros.Tables(0).Rows(0).Item("ComentarioSuplido"), "", "dd/MM/yy")
                txtObservaciones.Text = ExtraeCampo(MisRegistros.Tables(0).Rows(0).Item("Observaciones"), "", "dd/MM/yy")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                ' Validate is offered only when the form was opened as a picker.
                If Origen Then
                    btnValidar.Enabled = True
                End If
            Else
                ' The code was listed but is no longer found, e.g. deleted by someone else, so the
                ' fields are cleared and the record actions disabled.
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Both a selection and Origen are required; the values returned are those loaded into the text
    ''' boxes by Tabla_SelectedIndexChanged.
    ''' </summary>
    Private Sub Validar()
        If Tabla.SelectedItems.Count > 0 And Origen Then
            NTipoCliente = txtCodigo.Text
            Nombre = txtNombre.Text
            Ok = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' A double-click or Enter on the list confirms the choice, with the same guards as the
    ''' Validate button.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Validar()
        End If
    End Sub


    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ' The code box uses the Moneda format, the same one applied to other numeric fields in
        ' this form.
        FormatoTextBox(sender, Formatos.Moneda)
    End Sub

    Private Sub txtSubcuenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, Formatos.Subcuenta)
    End Sub

    Private Sub txtObservaciones_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, Formatos.Texto100)
    End Sub

    Private Sub txtSubcuenta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubcuenta.KeyDown
        ' Pressing Enter replaces the typed subcuenta with the value that CodigoContable returns
        ' for it.
        If e.KeyCode = Keys.Enter Then txtSubcuenta.Text = CodigoContable(txtSubcuenta.Text)
    End Sub

    Private Sub txtSubcuenta_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubcuenta.TextChanged
        FormatoTextBox(sender, Formatos.Subcuenta)
    End Sub

    Private Sub txtComentario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtComentario.TextChanged
        FormatoTextBox(sender, Formatos.Texto100)
    End Sub

    Private Sub txtSubCuentaSuplido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubCuentaSuplido.KeyDown
        ' The same Enter replacement as for txtSubcuenta, applied to the suplido subcuenta.
        If e.KeyCode = Keys.Enter Then txtSubCuentaSuplido.Text = CodigoContable(txtSubCuentaSuplido.Text)
    End Sub

    Private Sub txtSubCuentaSuplido_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubCuentaSuplido.TextChanged
        FormatoTextBox(sender, Formatos.Subcuenta)
    End Sub
End Class
