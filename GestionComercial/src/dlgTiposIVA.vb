' Keeps the TiposIVA table and the two per-line IVA flags in ConfiguracionIva, as a dialog that
' can also return a chosen IVA type to its caller. On load the form is locked in browse mode, the
' list is filled from TiposIVA, and the flags are read into the checkboxes. Picking a list item
' loads that record into the fields. Nuevo or Modificar unlocks the fields and sets Modificado,
' which decides whether Guardar inserts or updates; Guardar then locks the form again and reloads
' the list. When the caller sets Origen, Validar returns the selected code and name through the
' public fields, and Cerrar writes the checkbox flags back to the database and to global defaults.
Imports System.Data.SqlClient

Public Class dlgTiposIVA
    ''' <summary>
    ''' NIVA and Nombre are filled only by Validar, from the text boxes of the selected record, for
    ''' the caller to read after the form closes.
    ''' </summary>
    Public NIVA As String
    Public Nombre As String
    ''' <summary>
    ''' Validar sets this to True and Cerrar sets it to False, so a caller can tell a selection from
    ''' a plain close.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Saves the two checkboxes to ConfiguracionIva, treated as a single-row table: it updates when
    ''' any row exists and inserts one otherwise.
    ''' </summary>
    Private Sub Cerrar()
        Dim Tabla As New DataSet
        Dim Parametros() As SqlParameter
        ConsultaSQL("Select * from ConfiguracionIva", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            ' The update has no WHERE clause, so every row in ConfiguracionIva gets the flags,
            ' written as the text 'True' or 'False'.
            EjecutaSQL("Update ConfiguracionIva set IvaXLineaCompras='" & IIf(Me.chIvaCompras.Checked, "True", "False") & "',IvaXLineaVentas='" & IIf(Me.chIvaVentas.Checked, "True", "False") & "'", True, Parametros)
        Else
            EjecutaSQL("Insert into ConfiguracionIva (IvaXLineaCompras,IvaXLineaVentas) values ('" & IIf(Me.chIvaCompras.Checked, "True", "False") & "'," & "'" & IIf(Me.chIvaVentas.Checked, "True", "False") & "')", True, Parametros)
        End If
        ' Copies the flags into the global defaults so the rest of the program sees the new
        ' setting without reading the table again.
        IvaXLineaVentasDef = Me.chIvaVentas.Checked
        IvaXLineaComprasDef = Me.chIvaCompras.Checked
        Me.Ok = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal; for example d'Or
    ''' becomes d''Or.
    ''' </summary>
    Private Function SQLTexto(ByVal Texto As String) As String
        Return Replace(Texto, "'", "''")
    End Function
    ''' <summary>
    ''' Opens dlgBuscador modally and then selects the list item whose text equals the returned
    ''' code. Selecting it raises Tabla_SelectedIndexChanged, which loads the record into the
    ''' fields. An empty Codigo means nothing was chosen, and the selection is left as it was.
    ''' </summary>
    Private Sub Buscar()
        Dim Dialogo As New dlgBuscador
        Dim Tabla As New DataSet
        Dialogo.Owner = Me
        Dialogo.TipoBuscador = dlgBuscador.Buscadores.TiposIva
        Dialogo.Cargar = True
        Dialogo.ShowDialog()
        If Dialogo.Codigo <> "" Then
            ' Me.Tabla is the list control; the local DataSet named Tabla hides that name, so the
            ' Me qualifier is required here.
            For i As Integer = 0 To Me.Tabla.Items.Count - 1
                If Me.Tabla.Items(i).Text = Dialogo.Codigo Then
                    Me.Tabla.Items(i).Selected = True
                    Me.Tabla.EnsureVisible(i)
                End If
            Next
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after Codigo has been read.
        Dialogo.Dispose()

    End Sub
    ''' <summary>
    ''' Bloquear runs first so the form opens in browse mode. If ConfiguracionIva has no row, the
    ''' checkboxes keep their designer state.
    ''' </summary>
    Private Sub dlgTiposIVA_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()
        Dim Tabla As New DataSet
        ConsultaSQL("Select * from ConfiguracionIva", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            chIvaVentas.Checked = ExtraeCampo(Tabla.Tables(0).Rows(0)("IvaXLineaVentas"), False)
            chIvaCompras.Checked = ExtraeCampo(Tabla.Tables(0).Rows(0)("IvaXLineaCompras"), False)
        End If
    End Sub
    ''' <summary>
    ''' Modificado = False sends Guardar down the insert path. The code box stays editable so the
    ''' proposed code can be changed. Limpiar must run before AsignarCodigo, or it would blank the
    ''' proposed code.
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
    ''' Proposes MAX(NIVA)+1 formatted to two digits: a maximum of 7 gives 8 and then "08", and an
    ''' empty table gives NULL and then "01". From 99 onward the result has three digits, and
    ''' Guardar rejects any code whose length is not 2.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim Tabla As New DataSet

        ConsultaSQL("SELECT MAX(NIVA)+1 FROM TiposIVA", Tabla)
        For Each Fila As DataRow In Tabla.Tables(0).Rows
            If IsDBNull(Fila(0)) Then
                AsignarCodigo = "01"
            Else
                AsignarCodigo = Format(ExtraeCampo(Fila(0), "01"), "00")
            End If
        Next
    End Function
    ''' <summary>
    ''' Chooses Guardar's path: False, set by Nuevo, inserts; True, set by Modificar, updates the
    ''' row whose key is txtCodigo.
    ''' </summary>
    Private Modificado As Boolean
    ''' <summary>
    ''' The code box is disabled because it is the key in the UPDATE's WHERE clause. Delete is
    ''' disabled while editing, and the name text is selected so typing replaces it.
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
    ''' Checks, in order: a code of exactly 2 characters, a non-empty name, a name not used by
    ''' another code, and a non-empty value. Each failure shows a message, moves focus and marks the
    ''' field with ErrorProvider1, leaving the form unlocked for correction.
    ''' </summary>
    Private Sub Guardar()
        Dim Tabla As New DataSet
        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            ErrorProvider1.SetError(Me.txtCodigo, "El formato de código introducido no es correcto")
        ElseIf txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del tipo de IVA", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            ErrorProvider1.SetError(Me.txtNombre, "Debe introducir el nombre del tipo de IVA")

        Else
            ' The NIVA<> condition leaves out the record itself, so saving an update with an
            ' unchanged name does not count as a duplicate.
            ConsultaSQL("SELECT Nombre FROM TiposIVA WHERE Nombre='" & SQLTexto(Me.txtNombre.Text) & "' AND NIVA<>'" & SQLTexto(Me.txtCodigo.Text) & "'", Tabla)
            If Tabla.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe un tipo de IVA con el mismo nombre", MsgBoxStyle.Information)
                SetFocus2(txtNombre)
                ErrorProvider1.SetError(Me.txtNombre, "Ya existe un tipo de IVA con el mismo nombre")

            ElseIf txtValor.Text = "" Then
                MsgBox("Debe introducir el valor del tipo de IVA", MsgBoxStyle.Information)
                SetFocus2(txtValor)
                ErrorProvider1.SetError(Me.txtValor, "Debe introducir el valor del tipo de IVA")

            Else
                ' On insert the code is checked again, because the user may have typed a code that
                ' already exists.
                If Modificado = False Then
                    ConsultaSQL("SELECT NIVA FROM TiposIVA  WHERE NIVA='" & SQLTexto(Me.txtCodigo.Text) & "'", Tabla)

                    If Tabla.Tables(0).Rows.Count <= 0 Then
                        ' When the new record is checked as predefined, every row is cleared
                        ' first, so only the new row stays predefined.
                        If Me.chPredefinido.Checked = True Then
                            EjecutaSQL("Update TiposIVA set Predefinido='False'", True)
                        End If
                        ' Commas in the value fields become dots, so "21,5" is stored as '21.5';
                        ' all values go in as quoted literals.
                        EjecutaSQL("INSERT INTO TiposIVA (NIVA,Nombre,Valor,Predefinido,Subcuenta,ValorRecargo,SubcuentaRecargo,SubCuentaIVASoportado,SubcuentaRecargoSoportado,Observaciones) " & _
                            "VALUES ('" & SQLTexto(Me.txtCodigo.Text) & "'," & _
                                  "'" & SQLTexto(Me.txtNombre.Text) & "'," & _
                                  "'" & SQLTexto(Replace(txtValor.Text, ",", ".")) & "'," & _
                                  "'" & IIf(chPredefinido.Checked, "True", "False") & "'," & _
                                  "'" & SQLTexto(Me.txtCuenta.Text) & "'," & _
                                  "'" & SQLTexto(Replace(txtValorRecargo.Text, ",", ".")) & "'," & _
                                  "'" & SQLTexto(Me.txtCuentaRecargo.Text) & "'," & _
                                  "'" & SQLTexto(Me.txtCuentaIVASoportado.Text) & "'," & _
                                  "'" & SQLTexto(Me.txtCuentaRecSoportado.Text) & "'," & _
                                  "'" & SQLTexto(Me.txtObservaciones.Text) & "')", True)
                    Else
                        MsgBox("Ya existe este código de IVA", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Else
                    ' On update the row is checked first, because it may have been deleted since
                    ' it was loaded.
                    ConsultaSQL("SELECT NIVA FROM TiposIVA WHERE NIVA='" & SQLTexto(Me.txtCodigo.Text) & "'", Tabla)

                    If Tabla.Tables(0).Rows.Count > 0 Then
                        If chPredefinido.Checked = True Then
                            EjecutaSQL("Update TiposIVA set Predefinido='False'", True)
                        End If
                        EjecutaSQL("UPDATE TiposIVA SET " & _
                                        "Nombre='" & SQLTexto(Me.txtNombre.Text) & "', " & _
                                        "Valor='" & SQLTexto(Replace(Me.txtValor.Text, ",", ".")) & "', " & _
                                        "Predefinido='" & IIf(Me.chPredefinido.Checked, "True", "False") & "', " & _
                                        "Subcuenta='" & SQLTexto(Me.txtCuenta.Text) & "', " & _
                                        "ValorRecargo='" & SQLTexto(Replace(Me.txtValorRecargo.Text, ",", ".")) & "', " & _
                                        "SubcuentaRecargo='" & SQLTexto(Me.txtCuentaRecargo.Text) & "', " & _
                                        "SubCuentaIVASoportado='" & SQLTexto(Me.txtCuentaIVASoportado.Text) & "', " & _
                                        "SubCuentaRecargoSoportado='" & SQLTexto(Me.txtCuentaRecSoportado.Text) & "', " & _
                                        "Observaciones='" & SQLTexto(Me.txtObservaciones.Text) & "' " & _
                                        "WHERE NIVA='" & SQLTexto(Me.txtCodigo.Text) & "'", True)
                    Else
                        MsgBox("No existe el tipo de IVA a modificar en la base de datos", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
                ' Runs only after a successful insert or update: clears the error marks, returns
                ' to browse mode and reloads the list. The fields keep the saved values.
                Me.ErrorProvider1.Clear()
                Bloquear()
                GeneraTabla()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Locks the form, then reruns the selection handler to reload the selected record from the
    ''' database and discard the edits. With nothing selected, that handler does nothing and the
    ''' edited text stays in the fields.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As System.EventArgs)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub
    ''' <summary>
    ''' After confirmation, deletion is refused while any row in Clientes (NIVA) or Facturas
    ''' (TipoIva) uses the code; otherwise the row is deleted and the form is cleared and relocked.
    ''' </summary>
    Private Sub Eliminar()
        Dim Tabla As New DataSet
        If MsgBox("¿Desea eliminar el tipo de IVA '" & Me.txtCodigo.Text & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then

            ConsultaSQL("SELECT * FROM Clientes WHERE NIVA='" & SQLTexto(Me.txtCodigo.Text) & "'", Tabla)
            If Tabla.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el tipo de IVA porque existen clientes que trabajan con este tipo de IVA", MsgBoxStyle.Exclamation)
            Else
                ConsultaSQL("SELECT * FROM Facturas WHERE TipoIva='" & SQLTexto(Me.txtCodigo.Text) & "'", Tabla)

                If Tabla.Tables(0).Rows.Count > 0 Then
                    MsgBox("No se puede eliminar el tipo de IVA porque existen facturas que trabajan con este tipo de IVA", MsgBoxStyle.Exclamation)
                Else
                    EjecutaSQL("DELETE TiposIVA WHERE NIVA='" & SQLTexto(Me.txtCodigo.Text) & "'", True)
                    Bloquear()
                    Limpiar()
                    GeneraTabla()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Browse mode: the data panel is disabled and the list is enabled. Modificar, Eliminar and
    ''' Validar stay off until Tabla_SelectedIndexChanged loads a record.
    ''' </summary>
    Private Sub Bloquear()
        Datos.Enabled = False
        txtObservaciones.Enabled = False
        Tabla1.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        btnValidar.Enabled = False
        btnBuscar.Enabled = True
    End Sub
    ''' <summary>
    ''' Edit mode, the reverse of Bloquear: the list is disabled so a new selection cannot overwrite
    ''' the fields during an edit, and Cerrar is disabled so Escape goes to Cancelar.
    ''' </summary>
    Private Sub DesBloquear()
        Datos.Enabled = True
        txtObservaciones.Enabled = True
        Tabla1.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnCancelar.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
        btnValidar.Enabled = False
        btnBuscar.Enabled = False
    End Sub
    ''' <summary>
    ''' Clears only the record fields; the ConfiguracionIva checkboxes are left as they are.
    ''' </summary>
    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtValor.Text = ""
        txtValorRecargo.Text = ""
        txtCuenta.Text = ""
        txtCuentaRecargo.Text = ""
        txtCuentaIVASoportado.Text = ""
        txtCuentaRecSoportado.Text = ""
        txtObservaciones.Text = ""
        chPredefinido.Checked = False
    End Sub
    ''' <summary>
    ''' Refills the list with NIVA and Nombre; Buscar and Validar work from the item text.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Tabla As New DataSet
        ConsultaSQL("SELECT NIVA,Nombre FROM TiposIVA", Tabla)
        ListaData(Tabla, Me.Tabla, 0, False)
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
    ''' Keyboard shortcuts go through PerformClick, which raises Click only on enabled buttons, so
    ''' each key follows the current browse or edit mode. Keys pressed with Shift are ignored.
    ''' </summary>
    Private Sub dlgTiposIVA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2 : btnNuevo.PerformClick()
                Case Keys.F3 : btnModificar.PerformClick()
                ' Escape cancels an edit in edit mode and closes the form in browse mode, since
                ' only one of the two buttons is enabled.
                Case Keys.Escape : If btnCancelar.Enabled Then btnCancelar.PerformClick() Else btnCerrar.PerformClick()
                Case Keys.F4 : btnGuardar.PerformClick()
                Case Keys.F5 : btnEliminar.PerformClick()
                Case Keys.F6 : btnBuscar.PerformClick()
                Case Keys.F7 : btnValidar.PerformClick()
                Case Keys.Enter
                    ' Enter in txtObservaciones is left to that box instead of being passed to
                    ' SendEnter.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Each GotFocus handler selects all of the box's text so typing replaces it; sender is
    ''' late-bound as Object.
    ''' </summary>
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
    ''' Also fires when the selection is cleared; with no selected item it changes nothing. If the
    ''' code is no longer in TiposIVA, the fields are cleared and the record buttons are disabled.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Tabla As New DataSet
        If Me.Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM TiposIVA WHERE NIVA='" & SQLTexto(Me.Tabla.SelectedItems(0).Text) & "'", Tabla)
            If Tabla.Tables(0).Rows.Count > 0 Then
                Me.txtCodigo.Text = ExtraeCampo(Tabla.Tables(0).Rows(0)("NIVA"), "")
                Me.txtNombre.Text = ExtraeCampo(Tabla.Tables(0).Rows(0)("Nombre"), "")
                ' The numeric columns Valor and ValorRecargo pass 0 as ExtraeCampo's second
                ' argument, where the text columns pass "".
                Me.txtValor.Text = ExtraeCampo(Tabla.Tables(0).Rows(0)("Valor"), 0)
                Me.chPredefinido.Checked = ExtraeCampo(Tabla.Tables(0).Rows(0)("Predefinido"), False)
                Me.txtCuenta.Text = ExtraeCampo(Tabla.Tables(0).Rows(0)("Subcuenta"), "")
                Me.txtValorRecargo.Text = ExtraeCampo(Tabla.Tables(0).Rows(0)("ValorRecargo"), 0)
                Me.txtCuentaRecargo.Text = ExtraeCampo(Tabla.Tables(0).Rows(0)("SubcuentaRecargo"), "")
                Me.txtCuentaIVASoportado.Text = ExtraeCampo(Tabla.Tables(0).Rows(0)("SubcuentaIVASoportado"), "")
                Me.txtCuentaRecSoportado.Text = ExtraeCampo(Tabla.Tables(0).Rows(0)("SubcuentaRecargoSoportado"), "")
                txtObservaciones.Text = ExtraeCampo(Tabla.Tables(0).Rows(0)("Observaciones"), "")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                ' Validar is offered only when the caller opened the form with Origen set.
                If Origen Then btnValidar.Enabled = True
            Else
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Origen is set by the caller before showing the form, to use it for picking an IVA type
    ''' instead of only editing.
    ''' </summary>
    Public Origen As Boolean
    ''' <summary>
    ''' Requires a selected item and Origen. It returns the code and name from the text boxes, which
    ''' Tabla_SelectedIndexChanged filled from the selected row.
    ''' </summary>
    Private Sub Validar()
        If Tabla.SelectedItems.Count > 0 And Origen Then
            NIVA = txtCodigo.Text
            Nombre = txtNombre.Text
            Ok = True
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' A double-click and Enter on the list both pick the selected type, through Validar's same
    ''' checks.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Me.Validar()
    End Sub
    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then Validar()
    End Sub
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
    Private Sub txtValor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValor.TextChanged
        FormatoTextBox(sender, 5)
    End Sub
    Private Sub txtCuenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCuenta.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
    Private Sub txtValorRecargo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValorRecargo.TextChanged
        FormatoTextBox(sender, 5)
    End Sub
    Private Sub txtCuentaRecargo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCuentaRecargo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
    Private Sub txtCuentaIVASoportado_TextChanged(sender As Object, e As EventArgs) Handles txtCuentaIVASoportado.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Also reached by Escape in browse mode, through PerformClick.
    ''' </summary>
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Cerrar()
    End Sub
    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub
    Private Sub btnModificar_Click(sender As Object, e As EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub
    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Cancelar(sender, e)
    End Sub
    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub
    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub
    Private Sub btnValidar_Click(sender As Object, e As EventArgs) Handles btnValidar.Click
        Validar()
    End Sub
    ''' <summary>
    ''' Opens the bulk-change dialog modally; nothing here reloads the list or fields after it
    ''' closes.
    ''' </summary>
    Private Sub btnCambioTipoIvaClientes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCambioTipoIvaClientes.Click
        Dim Dialogo As New dlgCambioIvaClientesProveedoresArticulosMasivo
        Dialogo.Owner = Me
        Dialogo.ShowDialog()
    End Sub
End Class
