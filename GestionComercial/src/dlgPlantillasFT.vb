''' <summary>
''' A dialog for browsing and maintaining the GruposCaracteristicas rows of one TipoProducto; when
''' Origen is set, it can also return the row the user picks. On load it locks the edit fields and
''' fills the list. Selecting a list row copies that row into txtCodigo and txtNombre. Nuevo or
''' Modificar unlock the fields and set Modificado, which tells Guardar whether to INSERT or UPDATE.
''' A successful Guardar or Eliminar relocks, clears and reloads the list. Validar hands the chosen
''' code and name back through NPlantilla, Nombre and Ok, then closes the form.
''' </summary>
Public Class dlgPlantillasFT
    Public NPlantilla As String
    Public Nombre As String
    ''' <summary>
    ''' Set True only by Validar; both close paths through the close button and Escape set it False
    ''' first.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Nuevo sets this False and Modificar sets it True; Guardar reads it to choose between INSERT
    ''' and UPDATE.
    ''' </summary>
    Private Modificado As Boolean
    ''' <summary>
    ''' When False, btnValidar is never enabled and Validar does nothing, so the dialog only edits
    ''' and cannot return a selection.
    ''' </summary>
    Public Origen As Boolean
    ''' <summary>
    ''' Filters the list and is written into new rows. UPDATE and DELETE also match it, so rows of
    ''' other product types are not changed from here.
    ''' </summary>
    Public TipoProducto As String = "1"

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' The toolbar index is shifted down by one. The button at position 1 closes the form, and
        ' positions 3 to 7 and 9 map to the actions. Positions 0, 2 and 8 give -1, 1 and 7, which
        ' match no case and do nothing.
        Select Case Me.BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0
                Ok = False
                Me.Close()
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
    Private Sub dlgPlantillasFT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()
    End Sub
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        Me.txtNombre.Focus()
        ' Limpiar must run before the new code is assigned; otherwise it would blank the code that
        ' was just proposed.
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub
    Private Function AsignarCodigo() As String
        Dim dtsMax As New DataSet
        ' The maximum is taken over every product type, so a proposed code is unused in the whole
        ' table. For example, if the highest Codigo is 7, this returns 8. On an empty table MAX is
        ' NULL, and the branch below then gives "1".
        ConsultaSQL("SELECT MAX(Codigo)+1 FROM GruposCaracteristicas ", dtsMax)
        For Each mRow As DataRow In dtsMax.Tables(0).Rows
            If (IsDBNull(mRow(0))) Then
                AsignarCodigo = "1"
            Else
                ' The "0" format turns the computed number into a plain integer string with no
                ' decimals, such as "8".
                AsignarCodigo = Format(ExtraeCampo(mRow(0), "1", "dd/MM/yy"), "0")
            End If
        Next
    End Function
    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        Me.txtCodigo.Enabled = False
        Me.txtNombre.Focus()
        Me.txtNombre.SelectionStart = 0
        Me.txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub
    Private Sub Guardar()
        Dim dtsGuardar As New DataSet
        Dim dtsClientes As New DataSet
        ' Checks run in this order: the code must be numeric, the name must not be empty, and the
        ' name must be unused by any other code. Each failure shows a message, returns focus to
        ' the field and leaves the form in edit mode.
        If Not IsNumeric(txtCodigo.Text) Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            Call SetFocus2(txtCodigo)
        Else
            If Me.txtNombre.Text = "" Then
                MsgBox("Debe introducir el nombre de la plantilla", MsgBoxStyle.Information)
                Call SetFocus2(txtNombre)
            Else
                ' Apostrophes in the name are doubled so they stay inside the SQL literal. The
                ' name check covers all product types and skips the row's own code, so an update
                ' that keeps its name passes.
                ConsultaSQL("SELECT Nombre FROM GruposCaracteristicas WHERE Nombre='" + Replace(txtNombre.Text, "'", "''") + "' AND Codigo<>'" + txtCodigo.Text + "'", dtsGuardar)
                If dtsGuardar.Tables(0).Rows.Count > 0 Then
                    MsgBox("Ya existe una plantilla con este nombre", MsgBoxStyle.Information)
                    Call SetFocus2(txtNombre)
                Else
                    If Not Modificado Then
                        ConsultaSQL("SELECT Codigo FROM GruposCaracteristicas WHERE  Codigo='" + Me.txtCodigo.Text + "'", dtsGuardar)
                        ' If the code is already taken, for example because another row was saved
                        ' after the code was proposed, nothing is inserted and the user must
                        ' change the code.
                        If dtsGuardar.Tables(0).Rows.Count <= 0 Then
                            EjecutaSQL("INSERT INTO GruposCaracteristicas (Codigo,Nombre,TipoProducto) VALUES ('" + txtCodigo.Text + "','" + Replace(txtNombre.Text, "'", "''") + "','" + TipoProducto + "')", True, Nothing, Nothing)
                        Else
                            MsgBox("Ya existe este código de plantilla", MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    Else
                        ' This existence check matches on Codigo alone, while the UPDATE below
                        ' also requires the current tipoproducto.
                        ConsultaSQL("SELECT Codigo FROM GruposCaracteristicas WHERE Codigo='" + txtCodigo.Text + "'", dtsGuardar)
                        If dtsGuardar.Tables(0).Rows.Count > 0 Then
                            EjecutaSQL("UPDATE GruposCaracteristicas SET Nombre='" + Replace(txtNombre.Text, "'", "''") + "'WHERE Codigo='" + txtCodigo.Text + "' and tipoproducto='" + TipoProducto + "'", True, Nothing, Nothing)
                        Else
                            MsgBox("No existe la plantilla a modificar en la base de datos", MsgBoxStyle.Critical)
                            Exit Sub
                        End If
                    End If
                    ' Only a successful save reaches this point. The form returns to browse mode
                    ' with empty fields and a reloaded list, so buttons stay disabled until a row
                    ' is selected again.
                    Bloquear()
                    Limpiar()
                    GeneraTabla()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Relocks the form, then reruns the selection handler so the fields show the stored values of
    ''' the selected row. With no selection, the fields keep whatever was typed.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub
    Private Sub Eliminar()
        Dim dtsEliminar As New DataSet
        Dim Resp
        Resp = MsgBox("¿Desea eliminar la plantilla '" & txtCodigo.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If Resp = MsgBoxResult.Yes Then
            ' Deletion is refused while any Articulos row still references this code through
            ' nPlantilla.
            ConsultaSQL("SELECT * FROM Articulos WHERE nPlantilla='" + txtCodigo.Text + "'", dtsEliminar)
            If dtsEliminar.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar porque existen articulos que pertenecen a esta plantilla", MsgBoxStyle.Exclamation)
            Else
                EjecutaSQL("DELETE GruposCaracteristicas WHERE Codigo='" + txtCodigo.Text + "' and tipoproducto='" + TipoProducto + "'", True, Nothing, Nothing)
                ' After the group row is deleted, the CaracteristicasGrupos rows linked to it
                ' through nGrupo are deleted as well.
                EjecutaSQL("DELETE CaracteristicasGrupos WHERE nGrupo='" + txtCodigo.Text + "'", True, Nothing, Nothing)
                Bloquear()
                Limpiar()
                GeneraTabla()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Browse mode: the list is enabled and the data panel is not. Modificar, Eliminar and Validar
    ''' stay disabled until Tabla_SelectedIndexChanged finds a row.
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
    ''' Edit mode: the list and the close button are disabled so the selection cannot change
    ''' mid-edit. Nuevo and Modificar both disable btnEliminar again right after calling this.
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
    End Sub
    Private Sub GeneraTabla()
        Dim dtsDatos As New DataSet
        ' Loads only rows of the current TipoProducto, ordered by Codigo, and ListaData puts them
        ' into Tabla.
        ConsultaSQL("SELECT Codigo,Nombre FROM GruposCaracteristicas WHERE tipoproducto='" + TipoProducto + "' ORDER BY Codigo", dtsDatos)
        ListaData(dtsDatos, Tabla, 0, False)
    End Sub
    Private Sub txtNContacto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, TipoDecimalesTextBox.Entero)
    End Sub
    ''' <summary>
    ''' Applies the text formatting of FormatoTextBox to the name on every edit.
    ''' </summary>
    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, TipoDecimalesTextBox.Texto)
    End Sub
    Private Sub txtCargo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, TipoDecimalesTextBox.Texto)
    End Sub
    Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, TipoDecimalesTextBox.Texto)
    End Sub
    Private Sub txtTelefono_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, TipoDecimalesTextBox.Entero)
    End Sub
    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, TipoDecimalesTextBox.Texto)
    End Sub
    ''' <summary>
    ''' Function keys fire an action only if the matching toolbar button is enabled and visible, so
    ''' keyboard and toolbar always allow the same actions. Holding Shift suppresses every shortcut.
    ''' </summary>
    Private Sub dlgPlantillasFT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim mnuTool As ToolBarButton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    mnuTool = btnNuevo
                    If Not mnuTool Is Nothing Then If mnuTool.Enabled And mnuTool.Visible Then Nuevo()
                Case Keys.F3
                    mnuTool = btnModificar
                    If Not mnuTool Is Nothing Then If mnuTool.Enabled And mnuTool.Visible Then Modificar()
                Case Keys.Escape
                    ' Escape first cancels an edit in progress. Only in browse mode, where
                    ' btnDeshacer is disabled, does it close the dialog with Ok False.
                    If btnDeshacer.Enabled Then
                        mnuTool = btnDeshacer
                        If Not mnuTool Is Nothing Then If mnuTool.Enabled And mnuTool.Visible Then Cancelar(sender, e)
                    Else
                        mnuTool = btnCerrar
                        If Not mnuTool Is Nothing Then
                            If mnuTool.Enabled And mnuTool.Visible Then
                                Ok = False
                                Me.Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    mnuTool = btnGuardar
                    If Not mnuTool Is Nothing Then If mnuTool.Enabled And mnuTool.Visible Then Guardar()
                Case Keys.F5
                    mnuTool = btnEliminar
                    If Not mnuTool Is Nothing Then If mnuTool.Enabled And mnuTool.Visible Then Eliminar()
                Case Keys.F7
                    mnuTool = btnValidar
                    If Not mnuTool Is Nothing Then If mnuTool.Enabled And mnuTool.Visible Then Validar()
                Case Keys.Return
                    ' Return moves focus to the next control through SendEnter, except in a
                    ' control named txtObservaciones, where the key is left alone.
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    End If
                    ModuloComun.SendEnter(Me)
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
    ''' The record is looked up by the text of the selected list item; the query does not filter by
    ''' tipoproducto. If no item is selected, nothing changes.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim dtsControlValores As New DataSet
        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM GruposCaracteristicas WHERE Codigo='" & Tabla.SelectedItems(0).Text & "' ", dtsControlValores)
            If dtsControlValores.Tables(0).Rows.Count > 0 Then
                Me.txtCodigo.Text = ExtraeCampo(dtsControlValores.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy")
                Me.txtNombre.Text = ExtraeCampo(dtsControlValores.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                Me.btnEliminar.Enabled = True
                Me.btnModificar.Enabled = True
                If Origen Then Me.btnValidar.Enabled = True
            Else
                ' If the row no longer exists, the fields are cleared and the buttons that act on
                ' a row are disabled.
                Limpiar()
                Me.btnEliminar.Enabled = False
                Me.btnModificar.Enabled = False
                Me.btnValidar.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Requires both a selection and Origen. The code and name returned are read from the text
    ''' boxes, which the selection handler filled.
    ''' </summary>
    Private Sub Validar()
        If Tabla.SelectedItems.Count > 0 And Origen Then
            NPlantilla = Me.txtCodigo.Text
            Nombre = Me.txtNombre.Text
            Ok = True
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Double-clicking a list row picks it, the same as the Validar button.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub
    ''' <summary>
    ''' Pressing Enter in the list also picks the selected row.
    ''' </summary>
    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Validar()
        End If
    End Sub
    ''' <summary>
    ''' Applies integer formatting to the code, which Guardar also checks with IsNumeric.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, TipoDecimalesTextBox.Entero)
    End Sub
    Private Sub txtPrecio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, TipoDecimalesTextBox.Decimal2)
    End Sub
End Class
