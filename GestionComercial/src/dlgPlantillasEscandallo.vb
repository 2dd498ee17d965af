''' <summary>
''' Keeps the cost-breakdown group records in the GruposEscandallos table, filtered by TipoProducto,
''' and lets a caller pick one of them. The form moves between two states. Bloquear shows the
''' read-only list with the fields locked. DesBloquear unlocks the fields for an insert (Nuevo) or
''' an edit (Modificar), and Guardar or Cancelar closes that edit. Picking a row in Tabla loads its
''' fields and turns on the row buttons. When Origen is set, Validar hands the chosen code and name
''' back through the public fields NPlantilla, Nombre and Ok, then closes the form. Toolbar clicks
''' and function keys both call the same routines.
''' </summary>
Public Class dlgPlantillasEscandallo
    ' Para ser utilizada tanto en Escandallos como en productos
    ' en función del valor de TipoProducto

    Public NPlantilla, Nombre As String
    ''' <summary>
    ''' Set to True only by Validar after a row is picked. Both close paths set it to False, so the
    ''' caller can tell a real choice from a plain close.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Picks Guardar's branch: False means insert a new code (set by Nuevo), True means update the
    ''' current code (set by Modificar).
    ''' </summary>
    Dim Modificado As Boolean
    ''' <summary>
    ''' When True, the form acts as a picker: selecting a row enables btnValidar, and Validar, a
    ''' double-click or Enter on the list returns the choice.
    ''' </summary>
    Public Origen As Boolean
    ''' <summary>
    ''' Declared as String but set from the number 1, so it holds "1". It is written into inserts
    ''' and filters the list, the update and the delete.
    ''' </summary>
    Public TipoProducto As String = 1

    ''' <summary>
    ''' Cases are the button's toolbar index minus one. The button at index 1 gives case 0 (close),
    ''' the one at index 3 gives case 2 (Nuevo), and so on. Reordering the toolbar buttons changes
    ''' which action each one runs.
    ''' </summary>
    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button) - 1
            Case 0 ' Cerrar Ventana
                Ok = False
                Me.Close()

            Case 2 ' Nuevo
                Nuevo()

            Case 3 ' Modificar
                Modificar()

            Case 4 ' Guardar cambios
                Guardar()

            Case 5 ' Deshacer cambios
                Cancelar(sender, e)
            Case 6 ' Eliminar
                Eliminar()

            Case 8 ' Validar
                Validar()

        End Select
    End Sub

    ''' <summary>
    ''' Starts in list mode and fills Tabla, so no field can be edited until Nuevo or Modificar is
    ''' chosen.
    ''' </summary>
    Private Sub dlgPlantillasEscandallo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub Nuevo()
        '-----------------------------------------------------------------------------
        ' Pone a punto el formulario para que se puedan introducir los datos de
        ' un nuevo escandallo
        '-----------------------------------------------------------------------------

        Modificado = False
        ' DesBloquear enables btnEliminar, so it is turned off again right after: deleting makes
        ' no sense for an unsaved record.
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtNombre.Focus()
        ' Limpiar runs before the code is assigned, because it blanks txtCodigo and would
        ' otherwise wipe the new code.
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Proposes the next code as the largest existing code plus one, across every TipoProducto. For
    ''' example, a maximum of 14 gives "15". An empty table makes MAX return NULL, which gives "1".
    ''' The value goes through ExtraeCampo with "1" as fallback, and the "0" format turns the sum
    ''' into a whole-number string.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim Data As DataSet = New DataSet
        Dim x As DataRow
        Dim mcodigo As String
        Call ConsultaSQL("SELECT MAX(Codigo)+1 FROM GruposEscandallos ", Data)
        For Each x In Data.Tables(0).Rows
            If IsDBNull(x(0)) Then
                mcodigo = "1"
            Else
                mcodigo = Format(ExtraeCampo(x(0), "1", "dd/MM/yy"), "0")
            End If
        Next
        Return mcodigo
    End Function

    ''' <summary>
    ''' Leaves txtCodigo disabled, because the code is the key Guardar uses to find the row to
    ''' update.
    ''' </summary>
    Private Sub Modificar()
        '-----------------------------------------------------------------------------
        ' Pone a punto el formulario para que se puedan editar los datos de un 
        ' escandallo
        '-----------------------------------------------------------------------------

        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)

    End Sub

    Private Sub Guardar()
        '-----------------------------------------------------------------------------
        ' Guarda el escandallo en la tabla
        '-----------------------------------------------------------------------------
        Dim Data As DataSet = New DataSet
        Dim NombreSQL As String

        ' Rejects a non-numeric code before any SQL runs, since the code is built straight into
        ' the queries and is also used for numbering.
        If Not IsNumeric(txtCodigo.Text) Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del escandallo", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        ' Doubles single quotes so a name such as O'Neil stays inside the SQL string literal. The
        ' code field needs no such step because it has already passed IsNumeric.
        NombreSQL = Replace(txtNombre.Text, "'", "''")

        ' A name may not repeat on any other code, whatever its TipoProducto. The record's own
        ' code is excluded, so an edit that keeps the same name still passes.
        ConsultaSQL("SELECT Nombre FROM GruposEscandallos WHERE Nombre='" & NombreSQL & "' AND Codigo<>'" & txtCodigo.Text & "'", Data)
        If Data.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un escandallo con este nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        If Not Modificado Then
            ' Esta insertando
            ConsultaSQL("SELECT Codigo FROM GruposEscandallos WHERE  Codigo='" & txtCodigo.Text & "'", Data)
            If Data.Tables(0).Rows.Count <= 0 Then
                ' rbPrecioCompra.Checked is joined as the text "True" or "False" for
                ' CostePrecioCompra. Tabla_SelectedIndexChanged reads that value back to choose a
                ' radio button.
                EjecutaSQL("INSERT INTO GruposEscandallos (Codigo,Nombre,TipoProducto,CostePrecioCompra) VALUES ('" & txtCodigo.Text & "','" & NombreSQL & "','" & TipoProducto & "','" & rbPrecioCompra.Checked & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de escandallo", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ' Esta modificando
            ConsultaSQL("SELECT Codigo FROM GruposEscandallos WHERE Codigo='" & txtCodigo.Text & "'", Data)
            If Data.Tables(0).Rows.Count > 0 Then
                ' The update matches both code and TipoProducto, while the existence check just
                ' above matches the code only.
                EjecutaSQL("UPDATE GruposEscandallos SET  Nombre='" & NombreSQL & "',costepreciocompra='" & rbPrecioCompra.Checked & "'  WHERE Codigo='" & txtCodigo.Text & "' and tipoProducto='" & TipoProducto & "'", True, Nothing, Nothing)
            Else 'NO EXISTE
                MsgBox("No existe el escandallo a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If
        ' Runs only after a successful write. Every failed check exits earlier and leaves the form
        ' in edit mode with the user's input kept.
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Bloquear must come first: it disables Modificar and Eliminar. Reloading the selected row
    ''' then restores the saved values and turns those buttons back on. With no row selected the
    ''' reload does nothing, and whatever was typed stays on screen, locked.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        '-----------------------------------------------------------------------------
        ' Sale del modo de edicion     
        '-----------------------------------------------------------------------------

        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)

    End Sub

    Private Sub Eliminar()
        '-----------------------------------------------------------------------------
        ' Elimina el registro de la tabla
        '-----------------------------------------------------------------------------
        Dim respuesta As Object
        Dim Data As DataSet = New DataSet

        respuesta = MsgBox("¿Desea eliminar el escandallo '" & txtCodigo.Text & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If respuesta = MsgBoxResult.Yes Then

            ' A group still referenced by Articulos.nEscandallo is never deleted. The user gets a
            ' message and nothing changes.
            ConsultaSQL("SELECT * FROM Articulos WHERE nEscandallo='" & txtCodigo.Text & "'", Data)
            If Data.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar porque existen articulos que pertenecen a este escandallo", MsgBoxStyle.Exclamation)
                Return
            End If

            ' Deletes the group row for this TipoProducto. The next statement removes its
            ' EscandallosGrupos rows that point to it through nGrupo.
            EjecutaSQL("DELETE GruposEscandallos WHERE Codigo='" & txtCodigo.Text & "' and tipoproducto='" & TipoProducto & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE EscandallosGrupos WHERE nGrupo='" & txtCodigo.Text & "'", True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If

    End Sub

    ''' <summary>
    ''' List mode. Modificar, Eliminar and Validar start disabled, and Tabla_SelectedIndexChanged
    ''' enables them once a row is loaded.
    ''' </summary>
    Private Sub Bloquear()
        '-----------------------------------------------------------------------------
        ' Bloquea la ficha y activa los botones de cabecera
        '-----------------------------------------------------------------------------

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
    ''' Edit mode. Disabling Tabla and Cerrar stops the user from changing rows or closing with
    ''' unsaved input. Callers then adjust btnEliminar to suit the case.
    ''' </summary>
    Private Sub DesBloquear()
        '-----------------------------------------------------------------------------
        ' Desbloquea la ficha y desactiva los botones de cabecera
        '-----------------------------------------------------------------------------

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
        '-----------------------------------------------------------------------------
        ' Vacia los datos de la ficha     
        '-----------------------------------------------------------------------------

        txtCodigo.Text = ""
        txtNombre.Text = ""
        ' Resets the cost option to purchase price, the same default used for a new record.
        rbPrecioCompra.Checked = True
    End Sub

    Private Sub GeneraTabla()
        '-----------------------------------------------------------------------------
        ' Pone a punto la tabla de busqueda     
        '-----------------------------------------------------------------------------
        Dim Data As DataSet = New DataSet

        ' Shows only the groups of the current TipoProducto, in code order, so the same form can
        ' serve different product types.
        ConsultaSQL("SELECT Codigo,Nombre FROM GruposEscandallos WHERE tipoproducto='" & TipoProducto & "' ORDER BY Codigo", Data)
        ListaData(Data, Tabla, 0, False)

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

    ''' <summary>
    ''' Each shortcut acts only if its toolbar button is enabled and visible. This keeps the
    ''' keyboard under the same rules Bloquear and DesBloquear set for the mouse. Holding Shift
    ''' turns every shortcut off.
    ''' </summary>
    Private Sub dlgPlantillasEscandallo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Boton As ToolBarButton = Nothing

        ' NOTA: Es preciso poner KeyPreview=True en el formulario
        ' para que se ejecute

        If e.Shift = False Then
            ' Activamos las teclas de función sólo si no se ha pulsado la tecla Shift
            Select Case e.KeyCode
                Case Keys.F2
                    Boton = btnNuevo
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Nuevo()
                    End If

                Case Keys.F3 ' Modificar
                    Boton = btnModificar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Modificar()
                    End If

                ' Escape has two roles: it undoes the current edit while Deshacer is available,
                ' and otherwise closes the form with Ok set to False.
                Case Keys.Escape ' Deshacer / Cerrar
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
                                Me.Close()
                            End If
                        End If
                    End If
                Case Keys.F4 ' Guardar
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
                ' Enter moves focus to the next control through SendEnter. The exception is the
                ' control named txtObservaciones, where Enter is left alone.
                Case Keys.Enter
                    ' Pasar de un control a otro   
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    ''' <summary>
    ''' Selects all the text on entry, so typing replaces the current name.
    ''' </summary>
    Private Sub txtNombre_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtCargo_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtEmail_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtTelefono_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtObservaciones_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Data As DataSet = New DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ' Looks the row up by its code alone. The list already holds only the current
            ' TipoProducto, and codes come from one sequence shared by all types.
            ConsultaSQL("SELECT * FROM GruposEscandallos WHERE Codigo='" & Tabla.SelectedItems.Item(0).Text & "' ", Data)
            If Data.Tables(0).Rows.Count > 0 Then

                txtCodigo.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy")
                txtNombre.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                ' A NULL CostePrecioCompra falls back to True and shows as purchase price. Any
                ' other value selects rbMateriasPrimas.
                If ExtraeCampo(Data.Tables(0).Rows(0).Item("CostePrecioCompra"), True, "dd/MM/yy") = True Then
                    rbPrecioCompra.Checked = True
                Else
                    rbMateriasPrimas.Checked = True
                End If
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                ' Validar is offered only when the form was opened as a picker.
                If Origen Then btnValidar.Enabled = True

            Else
                ' The selected code no longer exists in the table, so the fields are cleared and
                ' the row buttons turned off.
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If

    End Sub

    Private Sub Validar()
        ' Both conditions are needed. Without a selection the text boxes could hold blank or stale
        ' values, and without Origen the form is only for maintenance.
        If Tabla.SelectedItems.Count > 0 And Origen Then
            NPlantilla = txtCodigo.Text
            Nombre = txtNombre.Text
            Ok = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' A double-click on a row confirms the choice. Validar ignores it unless Origen is set.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        ' Enter on the list confirms the selected row, in the same way as a double-click.
        If e.KeyCode = Keys.Enter Then
            Validar()
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)

    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub


End Class
