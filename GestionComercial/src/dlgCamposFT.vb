''' <summary>
''' Maintains the CaracteristicasEspeciales records (code, name, data type) for one product type and
''' lets the caller pick one of them. On load the edit panel is locked and the list Tabla is filled;
''' selecting a list row loads that record into the edit fields and, for list-type fields, its
''' values into TablaValores. Nuevo and Modificar unlock the panel and set Modificado, which Guardar
''' reads to choose between INSERT and UPDATE; after a save or delete, Bloquear, Limpiar and
''' GeneraTabla restore browse mode and reload the list. Validar copies the chosen record into the
''' public fields, sets Ok and closes the form, so the caller reads those fields after the dialog
''' closes. Toolbar buttons and function keys both route to the same methods.
''' </summary>
Public Class dlgCamposFT

    ''' <summary>
    ''' False after Nuevo and True after Modificar; Guardar uses it to decide whether the code must
    ''' be new (INSERT) or must already exist (UPDATE).
    ''' </summary>
    Private Modificado As Boolean

    Public NCaracteristica As String
    Public Nombre As String
    ''' <summary>
    ''' Set True only by Validar just before closing; the close button and Escape in browse mode set
    ''' it False, so the caller can tell a selection from a cancel.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Holds "1" by implicit conversion. It filters the listing, lookups and deletes by product
    ''' type.
    ''' </summary>
    Public TipoProducto As String = 1
    ''' <summary>
    ''' Receives the combo's display text, not its index, so it holds whatever label cbTipo shows
    ''' for the record.
    ''' </summary>
    Public TipoSeleccionado As String

    ''' <summary>
    ''' Actions are chosen by the button's position in the toolbar, so reordering buttons changes
    ''' which action runs; positions 0, 2 and 8 have no case and do nothing when clicked.
    ''' </summary>
    Private Sub BarraContactosCli_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        Select Case BarraContactosCli.Buttons.IndexOf(e.Button)
            Case 1
                Ok = False
                Close()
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

    Private Sub dlgCamposFT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()

        ' Selecting index 0 raises cbTipo_SelectedIndexChanged, which hides the values group
        ' because only index 3 shows it.
        cbTipo.SelectedIndex = 0
    End Sub

    Private Sub Nuevo()
        Modificado = False

        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False

        txtNombre.Focus()
        ' Clearing runs after the focus call, so txtNombre gets focus and then an empty text.
        ' cbTipo and TablaValores are not reset and keep what the last selected record showed.
        Limpiar()

        txtCodigo.Text = AsignarCodigo()

    End Sub

    ''' <summary>
    ''' Proposes the highest existing code plus one, counted over every product type. On an empty
    ''' table MAX returns NULL and the result is "1"; with a highest code of 41 the query yields 42
    ''' and the "0" format turns it into "42".
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim dsArticulo As New DataSet
        Dim drArticulo As DataRow

        Call ConsultaSQL("SELECT MAX(Codigo)+1 FROM CaracteristicasEspeciales ", dsArticulo)

        For Each drArticulo In dsArticulo.Tables(0).Rows
            If IsDBNull(drArticulo.Item(0)) Then
                AsignarCodigo = "1"
            Else
                AsignarCodigo = Format(ExtraeCampo(drArticulo.Item(0), "1"), "0")
            End If
        Next
    End Function

    ''' <summary>
    ''' The code box is locked because the UPDATE in Guardar finds the record by that code, so
    ''' changing it would miss the row being edited.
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
    ''' Checks run in order: numeric code, non-empty name, name not used by another code, then the
    ''' insert or update branch. Any failed check shows a message and exits with the panel still
    ''' unlocked, so the user can correct the data and save again.
    ''' </summary>
    Private Sub Guardar()

        Dim dsCaracteristicas As New DataSet
        Dim dsComprobar As New DataSet

        If Not IsNumeric(txtCodigo.Text) Then
            MsgBox("El formato de código introducido no es correcto", vbInformation)
            SetFocus2(txtCodigo)
            Exit Sub
        ElseIf txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del campo", vbInformation)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        'Comprobar que no se repite el nombre del campo
        Call ConsultaSQL("SELECT Nombre FROM CaracteristicasEspeciales WHERE Nombre='" & txtNombre.Text.Replace("'", "''") & "' AND Codigo<>'" & txtCodigo.Text & "'", dsCaracteristicas)
        ' The name check spans all product types, and Codigo<> excludes the record itself, so
        ' saving an edited record under its unchanged name passes.
        If dsCaracteristicas.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un campo con este nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        ' For a new record the first query rejects a code used by any product type; the second
        ' looks only within TipoProducto before the insert.
        If Not Modificado Then
            'Comprobar que no existe un campo con el mismo código
            Call ConsultaSQL("SELECT Nombre FROM CaracteristicasEspeciales WHERE Codigo='" & txtCodigo.Text & "'", dsCaracteristicas)
            If dsCaracteristicas.Tables(0).Rows.Count > 0 Then
                MsgBox("El codigo ya existe. Introduzca otro codigo")
                Exit Sub
            End If
            Call ConsultaSQL("SELECT Codigo FROM CaracteristicasEspeciales WHERE  Codigo='" & txtCodigo.Text & "' and tipoproducto='" & TipoProducto & "'", dsCaracteristicas)

            If dsCaracteristicas.Tables(0).Rows.Count <= 0 Then
                ' TipoDato stores the combo index (0 to 3), the same numbers the CASE in
                ' GeneraTabla turns back into labels.
                Call EjecutaSQL("INSERT INTO CaracteristicasEspeciales (Codigo,Nombre,TipoDato,tipoProducto) VALUES ('" & txtCodigo.Text & "','" & txtNombre.Text.Replace("'", "''") & "','" & cbTipo.SelectedIndex & "','" & TipoProducto & "')")
            Else
                MsgBox("Ya existe este código de campo", MsgBoxStyle.Exclamation)
                Exit Sub

            End If
        Else

            ' The update runs only if a row with this code and product type still exists;
            ' otherwise nothing is written and the panel stays open.
            Call ConsultaSQL("SELECT Codigo FROM CaracteristicasEspeciales WHERE Codigo='" & txtCodigo.Text & "' and tipoproducto='" & TipoProducto & "'", dsCaracteristicas)

            If dsCaracteristicas.Tables(0).Rows.Count > 0 Then
                Call EjecutaSQL("UPDATE CaracteristicasEspeciales SET Nombre='" & txtNombre.Text.Replace("'", "''") & "',TipoDato='" & cbTipo.SelectedIndex & "'WHERE Codigo='" & txtCodigo.Text & "' and tipoproducto='" & TipoProducto & "'")
            Else
                MsgBox("No existe el campo a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If
        ' Stored values for the code are deleted on every save, whatever its type, and reinserted
        ' only for type 3, so changing a field away from list type discards its values. Indice
        ' counts from 0 in grid order, skipping the new-row placeholder: two filled rows become
        ' indices 0 and 1.
        Call EjecutaSQL("Delete from ValoresCaracteristicasEspeciales where NCaracteristica='" & txtCodigo.Text & "'")
        If cbTipo.SelectedIndex = 3 Then
            Dim indice As Integer = 0
            For Each row As System.Windows.Forms.DataGridViewRow In TablaValores.Rows
                If Not row.IsNewRow Then
                    Call EjecutaSQL("Insert into ValoresCaracteristicasEspeciales (NCaracteristica,Indice,Valor)  values ('" & txtCodigo.Text & "','" & indice & "','" & SqlStr(row.Cells(cValor.Name).Value) & "') ")
                    indice = indice + 1
                End If
            Next
        End If
        ' Only after a successful save does the form return to browse mode and reload the list;
        ' the edit fields are left empty.
        Bloquear()
        Limpiar()
        GeneraTabla()


    End Sub

    ''' <summary>
    ''' Runs only for list-type fields, and only then clears the grid; for other types the grid
    ''' keeps old rows but stays hidden. Reading by indice restores the order Guardar saved.
    ''' </summary>
    Private Sub CargarListaDeValores()
        If cbTipo.SelectedIndex = 3 Then
            Dim dsValoresCaracteristicas As New DataSet
            TablaValores.Rows.Clear()

            Call ConsultaSQL("Select * from ValoresCaracteristicasEspeciales where ncaracteristica='" & txtCodigo.Text & "' order by indice", dsValoresCaracteristicas)
            For Each dataRow As DataRow In dsValoresCaracteristicas.Tables(0).Rows
                TablaValores.Rows.Add(dataRow("Valor"))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Edits are discarded by reloading the selected list row from the database. If no list row is
    ''' selected, that reload does nothing and the typed text stays in the locked fields.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)

        Bloquear()

        Call Tabla_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Deletion is refused while any row in CaracteristicasGrupos refers to this code; the delete
    ''' itself is limited to the current product type.
    ''' </summary>
    Private Sub Eliminar()

        Dim dsCaracteristicas As New DataSet
        Dim Respuesta

        Respuesta = MsgBox("¿Desea eliminar la plantilla '" & txtCodigo.Text & "'?", vbQuestion + vbCritical + vbYesNo)

        If Respuesta = vbYes Then
            ConsultaSQL("SELECT * FROM CaracteristicasGrupos WHERE NCaracteristica='" & txtCodigo.Text & "'", dsCaracteristicas)

            If dsCaracteristicas.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar porque existen plantillas que utilizan este campo", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Call EjecutaSQL("DELETE CaracteristicasEspeciales WHERE Codigo='" & txtCodigo.Text & "' and tipoProducto='" & TipoProducto & "'")

            Call Bloquear()
            Call Limpiar()
            Call GeneraTabla()

        End If

    End Sub

    ''' <summary>
    ''' Browse mode: the edit group is disabled and the list enabled. Modificar, Eliminar and
    ''' Validar stay disabled until Tabla_SelectedIndexChanged finds a record.
    ''' </summary>
    Private Sub Bloquear()

        Me.Datos.Enabled = False
        Me.Tabla1.Enabled = True

        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnDeshacer.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        btnValidar.Enabled = False

    End Sub

    ''' <summary>
    ''' Edit mode: the list is disabled so the selection cannot change during an edit, and Cerrar is
    ''' disabled so Escape cancels instead of closing.
    ''' </summary>
    Private Sub DesBloquear()

        Me.Datos.Enabled = True
        Me.Tabla1.Enabled = False

        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnDeshacer.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
        btnValidar.Enabled = False

    End Sub

    Private Sub Limpiar()

        Me.txtCodigo.Text = ""
        Me.txtNombre.Text = ""

    End Sub

    Private Sub GeneraTabla()

        Dim dsCaracteristicas As New DataSet

        ' The CASE turns the stored TipoDato index into a readable label for the list; only rows
        ' of the current product type are shown, ordered by code.
        Call ConsultaSQL("SELECT Codigo,Nombre,case tipodato when 0 then 'Alfanumérico' when 1 then 'Numérico' when 2 then 'Booleano (Sí/No)' when 3 then 'Lista de Valores' end as TipoDato  FROM CaracteristicasEspeciales WHERE tipoproducto='" & TipoProducto & "' and tipoproducto='" & TipoProducto & "' ORDER BY Codigo", dsCaracteristicas)
        Call ListaData(dsCaracteristicas, Tabla)

    End Sub

    Private Sub txtNContacto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call FormatoTextBox(sender, TiposTextBox.Cadena)

    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged

        Call FormatoTextBox(sender, TiposTextBox.DireccionEmail)

    End Sub

    Private Sub txtCargo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call FormatoTextBox(sender, TiposTextBox.DireccionEmail)

    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call FormatoTextBox(sender, TiposTextBox.DireccionEmail)

    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call FormatoTextBox(sender, TiposTextBox.Cadena)

    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call FormatoTextBox(sender, TiposTextBox.DireccionEmail)

    End Sub

    ''' <summary>
    ''' Function keys mirror the toolbar, and each acts only when its button is enabled and visible,
    ''' so the keys follow the same modes that Bloquear and DesBloquear set. Nothing happens while
    ''' Shift is held.
    ''' </summary>
    Private Sub dlgCamposFT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim Boton As System.Windows.Forms.ToolBarButton = Nothing

        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    Boton = btnNuevo
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Nuevo()
                        End If
                    End If
                Case Keys.F3
                    Boton = btnModificar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Modificar()
                        End If
                    End If
                ' Escape cancels the edit when Deshacer is enabled (edit mode) and otherwise
                ' closes the dialog without a selection.
                Case Keys.Escape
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
                Case Keys.F4
                    Boton = btnGuardar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Guardar()
                        End If
                    End If
                Case Keys.F5
                    Boton = btnEliminar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Eliminar()
                        End If
                    End If
                Case Keys.F7
                    Boton = btnValidar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Validar()
                        End If
                    End If
                ' Enter goes to SendEnter except when the active control is named
                ' txtObservaciones.
                Case Keys.Enter
                    If ActiveControl.Name = "txtObservaciones" Then Return
                    Call SendEnter(Me)
            End Select
        End If

    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)

    End Sub

    ''' <summary>
    ''' Selects the whole text on focus so typing replaces the name; sender is late-bound, so the
    ''' properties are resolved at run time.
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

    ''' <summary>
    ''' The list item's text is used as the code to reload the full record for the current product
    ''' type. cbTipo is set before CargarListaDeValores runs because that method checks the combo
    ''' index to decide whether to load values; setting it also shows or hides the values group.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

        Dim dsCaracteristicas As New DataSet

        If Tabla.SelectedItems.Count > 0 Then
            Call ConsultaSQL("SELECT * FROM CaracteristicasEspeciales WHERE Codigo='" & Tabla.SelectedItems(0).Text & "' and tipoProducto='" & TipoProducto & "'", dsCaracteristicas)

            ' If the record is no longer found, the fields are cleared and the actions that need a
            ' record are disabled.
            If dsCaracteristicas.Tables(0).Rows.Count > 0 Then

                txtCodigo.Text = ExtraeCampo(dsCaracteristicas.Tables(0).Rows(0).Item("Codigo"))
                txtNombre.Text = ExtraeCampo(dsCaracteristicas.Tables(0).Rows(0).Item("Nombre"))
                cbTipo.SelectedIndex = ExtraeCampo(dsCaracteristicas.Tables(0).Rows(0).Item("tipodato"))
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                btnValidar.Enabled = True
            Else
                Call Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
            CargarListaDeValores()
        End If

    End Sub

    ''' <summary>
    ''' Without a list selection nothing happens. The values come from the edit fields, which
    ''' Tabla_SelectedIndexChanged filled from the selected row.
    ''' </summary>
    Private Sub Validar()

        If Tabla.SelectedItems.Count > 0 Then
            NCaracteristica = txtCodigo.Text
            Nombre = txtNombre.Text
            TipoSeleccionado = cbTipo.Text
            Ok = True
            Close()
        End If

    End Sub

    ''' <summary>
    ''' A double-click on a list row confirms it as the selection, the same as the Validar button.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Call Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown

        If e.KeyCode = Keys.Enter Then
            Call Validar()
        End If

    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Call FormatoTextBox(sender, TiposTextBox.Cadena)
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, TiposTextBox.Boolean)
    End Sub

    ''' <summary>
    ''' The values group is shown only for index 3, the type the list labels as a list of values.
    ''' </summary>
    Private Sub cbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipo.SelectedIndexChanged
        If cbTipo.SelectedIndex = 3 Then
            gbTablaValores.Visible = True
        Else
            gbTablaValores.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Holds the editing control of the last edit in the value column.
    ''' </summary>
    Dim textoDgFichaTecnica As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' The column is taken from the first selected cell; only in the value column is autocompletion
    ''' turned off and the text-formatting handler attached to the editing control.
    ''' </summary>
    Private Sub TablaValores_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles TablaValores.EditingControlShowing
        Dim nombreColumna As String
        If TablaValores.SelectedCells.Count > 0 Then
            nombreColumna = TablaValores.Columns(TablaValores.SelectedCells.Item(0).ColumnIndex).Name
            If nombreColumna = cValor.Name Then
                textoDgFichaTecnica = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                textoDgFichaTecnica.AutoCompleteMode = AutoCompleteMode.None
                AddHandler textoDgFichaTecnica.TextChanged, AddressOf editingControlCar_TextChanged
            End If
        End If
    End Sub
    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, TiposTextBox.DireccionEmail)
    End Sub

End Class
