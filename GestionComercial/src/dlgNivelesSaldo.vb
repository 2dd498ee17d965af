' Maintains the rows of the NivelesSaldo table (Codigo and Nombre) through a list and an edit
' panel, and can also act as a picker that returns a chosen row to whoever opened it. Bloquear
' sets a browse mode where the list is usable and the data panel is locked; Nuevo and Modificar
' call DesBloquear to enter an edit mode. Guardar and Eliminar write with SQL strings built from
' the text boxes, then return to browse mode and reload the list through GeneraTabla. Selecting a
' list row reads that row back from the database into the boxes. When the caller sets Origen to
' True, Validar hands back the selection through NNivel, Nombre and Ok.
Imports System.Data.SqlClient

Public Class dlgNivelesSaldo

    ''' <summary>
    ''' NNivel, Nombre and Ok are read by the caller after the form closes; Ok is True only when
    ''' Validar closed it.
    ''' </summary>
    Public NNivel As String
    Public Nombre As String
    Public Ok As Boolean
    ''' <summary>
    ''' Chooses the branch in Guardar: False inserts a new row, True updates the existing one.
    ''' </summary>
    Private Modificado As Boolean
    ''' <summary>
    ''' Set by the caller before showing the form; only when True can a selected row be validated
    ''' and returned.
    ''' </summary>
    Public Origen As Boolean

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick

        ' Subtracting one shifts the toolbar index, so the button at index 1 is case 0 and the one
        ' at index 3 is case 2. Indices that map to 1, 7 or anything above 8 fall to Case Else and
        ' do nothing.
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1

            Case 0 ' Cerrar
                Ok = False
                Close()
            Case 2 ' Nuevo
                Nuevo()
            Case 3 ' Modificar
                Modificar()
            Case 4 ' Guardar
                Guardar()
            Case 5 ' Deshace
                Cancelar(sender, e)
            Case 6 ' Eliminar
                Eliminar()
            Case 8 ' Validar
                Validar()
            Case Else

        End Select
    End Sub

    Private Sub dlgNivelesSaldo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts in browse mode with Modificar and Eliminar disabled until a list row is selected.
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        ' DesBloquear enables Eliminar, so it is switched off again here because there is nothing
        ' to delete while creating.
        btnEliminar.Enabled = False
        txtNombre.Focus()
        Limpiar()
        ' Proposes the next code only after Limpiar has cleared the boxes, otherwise it would be
        ' wiped.
        txtCodigo.Text = AsignarCodigo()
    End Sub

    Private Function AsignarCodigo() As String
        Dim RsAux As New DataSet

        ' An aggregate with no GROUP BY returns one row. If the table is empty, MAX is NULL and
        ' the code becomes "1". If the highest code is 7, the row holds 8, which the "0" format
        ' renders as "8".
        ConsultaSQL("SELECT MAX(Codigo)+1 FROM NivelesSaldo ", RsAux)

        For Each myRow As DataRow In RsAux.Tables(0).Rows
            If IsDBNull(myRow.Item(0)) Then
                AsignarCodigo = "1"
            Else
                AsignarCodigo = Format(ExtraeCampo(myRow.Item(0), "1", "dd/MM/yy"), "0")
            End If
        Next
    End Function

    Private Sub Modificar()
        ' The code box stays disabled, so the UPDATE in Guardar always targets the row that was
        ' loaded.
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    Private Sub Guardar()
        Dim RsAux As New DataSet
        Dim RsAux2 As New DataSet


        ' Checks run in order: numeric code, non-empty name, name unique, then code existence.
        ' Each failure returns early and keeps edit mode so the user can correct the data.
        If Not IsNumeric(txtCodigo.Text) Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del nivel de saldo", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
        Else
            ' Excludes the row's own code so that saving an unchanged name during a modification
            ' is not reported as a duplicate.
            ConsultaSQL("SELECT Nombre FROM NivelesSaldo WHERE Nombre='" + Replace(txtNombre.Text, "'", "''") + "' AND Codigo<>'" + Replace(txtCodigo.Text, "'", "''") + "'", RsAux)
            If RsAux.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe un nivel con este nombre", MsgBoxStyle.Information)
                SetFocus2(txtNombre)
            Else

                If Not Modificado Then
                    ' Guards against a code typed by hand, or one proposed by AsignarCodigo, that
                    ' already exists.
                    ConsultaSQL("SELECT Codigo FROM NivelesSaldo WHERE  Codigo='" + Replace(txtCodigo.Text, "'", "''") + "'", RsAux)
                    If RsAux.Tables(0).Rows.Count <= 0 Then
                        EjecutaSQL("INSERT INTO NivelesSaldo (Codigo,Nombre) VALUES ('" + Replace(txtCodigo.Text, "'", "''") + "','" + Replace(txtNombre.Text, "'", "''") + "')", True, Nothing, Nothing)
                    Else
                        MsgBox("Ya existe este código de nivel de saldo", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Else
                    ' Estamos Modificando
                    ConsultaSQL("SELECT Codigo FROM NivelesSaldo WHERE Codigo='" + Replace(txtCodigo.Text, "'", "''") + "'", RsAux)
                    If RsAux.Tables(0).Rows.Count > 0 Then
                        EjecutaSQL("UPDATE NivelesSaldo SET Nombre='" + Replace(txtNombre.Text, "'", "''") + "'WHERE Codigo='" + Replace(txtCodigo.Text, "'", "''") + "'", True, Nothing, Nothing)
                    Else
                        MsgBox("No existe el nivel de saldo a modificar en la base de datos", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
                ' Reached only after a successful insert or update; the list is rebuilt so the new
                ' or changed row appears.
                Bloquear()
                Limpiar()
                GeneraTabla()
            End If
        End If
    End Sub
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        ' Reloads the selected row from the database to discard any edits. If no row is selected,
        ' the boxes keep their typed text but are locked.
        Tabla_SelectedIndexChanged(sender, e)
    End Sub
    Private Sub Eliminar()
        Dim RsAux As New DataSet
        Dim Opcion

        ' Answering No leaves the form in its current mode with nothing changed.
        Opcion = MsgBox("¿Desea eliminar el nivel de saldo '" + txtCodigo.Text + "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

        If Opcion = MsgBoxResult.Yes Then
            EjecutaSQL("DELETE NivelesSaldo WHERE Codigo='" + Replace(txtCodigo.Text, "'", "''") + "'", True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    Private Sub Bloquear()
        ' Browse mode: the data panel is locked and Cerrar and Nuevo are the only active actions
        ' until a row selection enables more.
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

    Private Sub DesBloquear()
        ' Edit mode: the list and Cerrar are disabled, so the user must save or undo before
        ' leaving.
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
        Dim RsAux As New DataSet

        ' Ordering by Codigo keeps the list stable after each reload.
        ConsultaSQL("SELECT Codigo,Nombre FROM NivelesSaldo ORDER BY Codigo", RsAux)
        ListaData(RsAux, Tabla, 0, False)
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

    Private Sub dlgNivelesSaldo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim Boton As System.Windows.Forms.ToolBarButton

        Boton = Nothing

        ' Shortcuts are ignored while Shift is held. Each shortcut runs only when its toolbar
        ' button is enabled and visible, so the keyboard follows the same mode rules as the
        ' toolbar.
        If Not e.Shift Then ' Si no está pulsada la tecla Mayúsculas
            Select Case e.KeyCode

                Case Keys.F2
                    Boton = btnNuevo
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Nuevo()
                    End If

                Case Keys.F3
                    Boton = btnModificar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Modificar()
                    End If

                ' Escape undoes while editing; in browse mode it closes the form with Ok left
                ' False.
                Case Keys.Escape
                    If btnDeshacer.Enabled Then
                        Boton = btnDeshacer
                        If Not Boton Is Nothing Then
                            If Boton.Enabled And Boton.Visible Then Cancelar(sender, e)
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
                Case Keys.F4
                    Boton = btnGuardar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Guardar()
                    End If

                Case Keys.F5
                    Boton = btnEliminar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Eliminar()
                    End If

                Case Keys.F7
                    Boton = btnValidar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Validar()
                    End If
                Case Keys.Enter 'si se pulsa enter
                    ' Enter is not forwarded while the active control is txtObservaciones.
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    End If
                    SendEnter(Me)
                Case Else


            End Select
        End If
    End Sub

    '-----------------------------------Gotfocus---------------------------------------
    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        ' Selects the whole text on focus, so typing replaces the current name.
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

        Dim RsAux As New DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ' Reads the row fresh by its code instead of trusting the list text, so later edits
            ' made elsewhere show up.
            ConsultaSQL("SELECT * FROM NivelesSaldo WHERE Codigo='" + Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") + "' ", RsAux)
            If RsAux.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = CStr(ExtraeCampo(RsAux.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy"))
                txtNombre.Text = CStr(ExtraeCampo(RsAux.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy"))
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                ' Validar is enabled only in picker mode; otherwise it stays off.
                If Origen = True Then
                    btnValidar.Enabled = True
                End If
            Else
                ' The selected code no longer exists in the table, so the panel is cleared and the
                ' row actions are disabled.
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If
    End Sub

    Private Sub Validar()

        ' Does nothing without a selection or outside picker mode, so double-clicking or pressing
        ' Enter on the list then has no effect.
        If Tabla.SelectedItems.Count > 0 And Origen = True Then
            NNivel = txtCodigo.Text
            Nombre = txtNombre.Text
            ' Ok is set before closing so the caller can tell a chosen level from a plain close.
            Ok = True
            Me.Close()
        End If
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        ' Enter on the list picks the row the same way a double-click does.
        If e.KeyCode = Keys.Enter Then Validar()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub
End Class
