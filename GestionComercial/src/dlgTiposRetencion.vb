' Maintains the TiposRetencion table in one form: it lists the records, lets the user create, edit
' and delete them, and can hand one back to the caller. Load locks the fields and fills the list.
' Toolbar buttons and function keys route to the same handful of actions, and selecting a list row
' loads that record into the fields. Bloquear and DesBloquear switch between browse and edit
' states, and Modificado, set when editing starts, decides whether Guardar inserts or updates.
' When the caller sets Origen, Validar copies the chosen code and name into public fields, sets Ok
' and closes.
Option Strict Off
Option Explicit On 

Public Class dlgTiposRetencion
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Output for the caller, filled by Validar together with Nombre and Ok; Ok is set False when
    ''' the form is closed from the toolbar or Escape instead.
    ''' </summary>
    Public NRetencion As String
    Public Nombre As String
    Public Ok As Boolean
    ''' <summary>
    ''' True after Modificar, False after Nuevo; Guardar uses it to choose between UPDATE and
    ''' INSERT.
    ''' </summary>
    Private Modificado As Boolean
    ''' <summary>
    ''' Set by the caller to allow picking a record; without it Validar does nothing and the
    ''' validate button stays disabled.
    ''' </summary>
    Public Origen As Boolean



    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick

        ' The index is shifted down by one, so the button at position 1 maps to case 0 (close);
        ' case values 1 and 7 fall through with no action.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0 : Ok = False : Close()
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
    ''' Opens the shared search dialog modally and, if it returns a code, selects the list item
    ''' whose first column matches. That selection raises Tabla_SelectedIndexChanged, which loads
    ''' the record into the fields.
    ''' </summary>
    Private Sub Buscar()
        Dim d As New dlgBuscador
        Dim d1 As New DataSet
        d.Owner = Me
        d.TipoBuscador = dlgBuscador.Buscadores.TiposRetencion
        d.Cargar = True
        d.ShowDialog()
        If d.Codigo <> "" Then
            For n As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items(n).Text = d.Codigo Then Tabla.Items(n).Selected = True : Tabla.EnsureVisible(n)
            Next
        End If
        ' The dialog is disposed only after its Codigo has been read.
        d.Dispose()
    End Sub

    Private Sub dlgTiposRetencion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Locks the fields before filling the list so the form always opens in browse state.
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtNombre.Focus()
        ' Limpiar clears txtCodigo too, so the suggested code must be assigned after it, not
        ' before.
        Limpiar()
        txtCodigo.Text = AsignarCodigo()

    End Sub

    ''' <summary>
    ''' Suggests the next code as the highest stored NRetencion plus one, formatted to two digits.
    ''' Example: max 7 gives 8, shown as "08"; an empty table returns NULL and gives "01". A max of
    ''' 99 yields "100", which Guardar's two-character check rejects.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim cod As String
        Dim Dat As New DataSet
        Dim F As DataRow

        ModuloComun.ConsultaSQL("SELECT MAX(NRetencion)+1 FROM TiposRetencion", Dat)
        For Each F In Dat.Tables(0).Rows
            If IsDBNull(F.Item(0)) Then
                cod = "01"
            Else
                cod = Format(ModuloComun.ExtraeCampo(F.Item(0), "01", "dd/MM/yy"), "00")
            End If
        Next
        AsignarCodigo = cod
    End Function

    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        ' The code is the key in the UPDATE's WHERE clause, so it is locked while editing an
        ' existing record.
        txtCodigo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal; e.g. O'Brien becomes
    ''' O''Brien.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Checks run in order: code length, non-empty name, unique name, non-empty value. The first
    ''' failure shows a message, focuses the field, marks it in ErrorProvider1 and exits, leaving
    ''' the form in edit state.
    ''' </summary>
    Private Sub Guardar()
        Dim dat As New DataSet
        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            ModuloComun.SetFocus2(txtCodigo)
            ErrorProvider1.SetError(txtCodigo, "El formato de código introducido no es correcto")
            Exit Sub
        End If

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del tipo de retención", MsgBoxStyle.Information)
            ModuloComun.SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Debe introducir el nombre del tipo de retención")
            Exit Sub
        End If

        ' Excludes the current code so that saving a record with its own unchanged name is not
        ' reported as a duplicate.
        ModuloComun.ConsultaSQL("SELECT Nombre FROM TiposRetencion WHERE Nombre='" & SqlTexto(txtNombre.Text) & "' AND NRetencion<>'" & SqlTexto(txtCodigo.Text) & "'", dat)
        If dat.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un tipo de retención con el mismo nombre", MsgBoxStyle.Information)
            ModuloComun.SetFocus2(txtNombre)
            ErrorProvider1.SetError(txtNombre, "Ya existe un tipo de retención con el mismo nombre")
            Exit Sub
        End If

        If txtValor.Text = "" Then
            MsgBox("Debe introducir el valor del tipo de retención", MsgBoxStyle.Information)
            ModuloComun.SetFocus2(txtValor)
            ErrorProvider1.SetError(txtValor, "Debe introducir el valor del tipo de retención")
            Exit Sub
        End If

        If Modificado = False Then
            ' Insert path: the code must not already exist, otherwise nothing is written.
            ModuloComun.ConsultaSQL("SELECT NRetencion FROM TiposRetencion WHERE NRetencion='" & SqlTexto(txtCodigo.Text) & "'", dat)
            If dat.Tables(0).Rows.Count <= 0 Then
                ' When the new record is predefined, every row is reset first so only the row
                ' written next ends up with 'True'.
                If chPredefinido.Checked = True Then
                    ModuloComun.EjecutaSQL("Update TiposRetencion set Predefinido='False'", True, Nothing, Nothing)
                End If
                ' A decimal comma in the value is turned into a dot, e.g. "15,5" becomes "15.5";
                ' Impreso stores only the first two characters of the combo text.
                ModuloComun.EjecutaSQL("INSERT INTO TiposRetencion (NRetencion,Nombre,Valor,Predefinido,Subcuenta,Observaciones,Impreso) VALUES ('" & SqlTexto(txtCodigo.Text) & "'," & "'" & SqlTexto(txtNombre.Text) & "'," & "'" & SqlTexto(Replace(txtValor.Text, ",", ".")) & "','" & IIf(chPredefinido.Checked, "True", "False") & "'," & "'" & SqlTexto(txtCuenta.Text) & "'," & "'" & SqlTexto(txtObservaciones.Text) & "'," & "'" & SqlTexto(Mid(cbImpreso.Text, 1, 2)) & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de retención", MsgBoxStyle.Exclamation) : Exit Sub
            End If
        Else
            ' Update path: the record must still exist, otherwise the user is told and nothing is
            ' written.
            ModuloComun.ConsultaSQL("SELECT NRetencion FROM TiposRetencion WHERE NRetencion='" & SqlTexto(txtCodigo.Text) & "'", dat)
            If dat.Tables(0).Rows.Count > 0 Then
                If chPredefinido.Checked = True Then
                    ModuloComun.EjecutaSQL("Update TiposRetencion set Predefinido='False'", True, Nothing, Nothing)
                End If
                ModuloComun.EjecutaSQL("UPDATE TiposRetencion SET Nombre='" & SqlTexto(txtNombre.Text) & "', " & "Valor='" & SqlTexto(Replace(txtValor.Text, ",", ".")) & "', " & "Predefinido='" & IIf(chPredefinido.Checked, "True", "False") & "', " & "Subcuenta='" & SqlTexto(txtCuenta.Text) & "', " & "Observaciones='" & SqlTexto(txtObservaciones.Text) & "', " & "Impreso='" & SqlTexto(Mid(cbImpreso.Text, 1, 2)) & "' " & "WHERE NRetencion='" & SqlTexto(txtCodigo.Text) & "'", True, Nothing, Nothing)
            Else
                MsgBox("No existe el tipo de retención a modificar en la base de datos", MsgBoxStyle.Critical) : Exit Sub
            End If
        End If

        ' On success the errors are cleared, the form returns to browse state and the list is
        ' reloaded.
        ErrorProvider1.Clear()
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        ' Re-running the selection handler reloads the selected row's saved values over any edits.
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim dat As New DataSet

        If MsgBox("¿Desea eliminar el tipo de retención '" & txtCodigo.Text & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' Deletion is refused while any row in Facturas references this code in TipoRetencion.
            ModuloComun.ConsultaSQL("SELECT * FROM Facturas WHERE TipoRetencion='" & SqlTexto(txtCodigo.Text) & "'", dat)
            If dat.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el tipo de retención porque existen facturas asociadas a este tipo de retención", MsgBoxStyle.Exclamation) : Exit Sub
            End If
            ModuloComun.EjecutaSQL("DELETE TiposRetencion WHERE NRetencion='" & SqlTexto(txtCodigo.Text) & "'", True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browse state: fields locked, list usable. Modificar, Eliminar and Validar stay disabled here
    ''' until the selection handler turns them on for a loaded row.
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
    ''' Edit state: fields open, list locked, and only undo, save and delete remain enabled, so the
    ''' user must save or cancel before leaving.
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
        txtValor.Text = ""
        txtCuenta.Text = ""
        txtValor.Text = ""
        txtCuenta.Text = ""
        txtObservaciones.Text = ""
        chPredefinido.Checked = False
    End Sub

    ''' <summary>
    ''' The list's first column holds NRetencion, and Buscar and Tabla_SelectedIndexChanged both
    ''' match or read on that text.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim dat As New DataSet
        Dim F As DataRow

        ModuloComun.ConsultaSQL("SELECT NRetencion,Nombre FROM TiposRetencion", dat)

        ModuloComun.ListaData(dat, Tabla, 0, False)
    End Sub


    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgTiposRetencion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim b As System.Windows.Forms.ToolBarButton = Nothing
        ' Function keys mirror the toolbar and act only when the matching button is enabled and
        ' visible, so shortcuts follow the same browse/edit rules. Nothing happens while Shift is
        ' held.
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    b = btnNuevo
                    If b IsNot Nothing Then If b.Enabled And b.Visible Then Nuevo()
                Case Keys.F3
                    b = btnModificar
                    If b IsNot Nothing Then If b.Enabled And b.Visible Then Modificar()
                ' Escape cancels in edit state and closes the form in browse state.
                Case Keys.Escape
                    If btnDeshacer.Enabled Then
                        b = btnDeshacer
                        If b IsNot Nothing Then If b.Enabled And b.Visible Then Cancelar(sender, e)
                    Else
                        b = btnCerrar
                        If b IsNot Nothing Then If b.Enabled And b.Visible Then Ok = False : Me.Close()
                    End If
                Case Keys.F4
                    b = btnGuardar
                    If b IsNot Nothing Then If b.Enabled And b.Visible Then Guardar()
                Case Keys.F5
                    b = btnEliminar
                    If b IsNot Nothing Then If b.Enabled And b.Visible Then Eliminar()
                Case Keys.F6
                    b = btnBuscar
                    If b IsNot Nothing Then If b.Enabled And b.Visible Then Buscar()
                Case Keys.F7
                    b = btnValidar
                    If b IsNot Nothing Then If b.Enabled And b.Visible Then Validar()
                Case Keys.Enter
                    ' Enter normally moves to the next control; txtObservaciones is exempt, and
                    ' txtCuenta is too because its own KeyDown handler uses Enter.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    If Me.ActiveControl.Name = "txtCuenta" Then Exit Sub

                    ModuloComun.SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        ' Selects all the text whenever the name box gets focus, so typing replaces it.
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim dat As New DataSet
        Dim n As Integer

        If Tabla.SelectedItems.Count > 0 Then
            ModuloComun.ConsultaSQL("SELECT * FROM TiposRetencion WHERE NRetencion='" & SqlTexto(Tabla.SelectedItems(0).Text) & "'", dat)

            If dat.Tables(0).Rows.Count > 0 Then
                With dat.Tables(0).Rows(0)
                    txtCodigo.Text = ModuloComun.ExtraeCampo(.Item("NRetencion"), "", "dd/MM/yy")
                    txtNombre.Text = ModuloComun.ExtraeCampo(.Item("Nombre"), "", "dd/MM/yy")
                    txtValor.Text = ModuloComun.ExtraeCampo(.Item("Valor"), 0, "dd/MM/yy")
                    txtCuenta.Text = ModuloComun.ExtraeCampo(.Item("Subcuenta"), "", "dd/MM/yy")
                    chPredefinido.Checked = ModuloComun.ExtraeCampo(.Item("Predefinido"), False, "dd/MM/yy")
                    txtObservaciones.Text = ModuloComun.ExtraeCampo(.Item("Observaciones"), "", "dd/MM/yy")
                    ' The stored Impreso text is turned into a zero-based combo index, e.g. "02"
                    ' gives index 1; a missing value falls back to "01", giving index 0.
                    cbImpreso.SelectedIndex = CInt(ModuloComun.ExtraeCampo(.Item("Impreso"), "01", "dd/MM/yy")) - 1
                End With

                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                ' Validate is offered only when the form was opened for picking.
                If Origen Then btnValidar.Enabled = True
            Else
                ' The selected code no longer exists in the table, so the fields are emptied and
                ' the record actions are disabled.
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If
    End Sub

    Private Sub Validar()
        ' Returns the values shown in the fields, which the selection handler loaded from the
        ' selected row.
        If Tabla.SelectedItems.Count > 0 And Origen Then
            Me.NRetencion = txtCodigo.Text
            Me.Nombre = txtNombre.Text
            Me.Ok = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a row picks it, subject to the same rules as Validar.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then Validar()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub


    Private Sub txtValor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValor.TextChanged
        ModuloComun.FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtCuenta_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCuenta.KeyDown
        ' Enter replaces the typed text with the result of CodigoContable.
        If e.KeyCode = Keys.Enter Then txtCuenta.Text = ModuloComun.CodigoContable(txtCuenta.Text)
    End Sub

    Private Sub txtCuenta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCuenta.TextChanged
        ModuloComun.FormatoTextBox(sender, 57)
    End Sub
End Class
