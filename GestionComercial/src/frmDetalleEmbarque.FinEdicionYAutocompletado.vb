' Provides the line-item grid's editing behaviour for the shipment detail form: per-column
' autocomplete lists while a cell is edited, and an item lookup once the edit ends.
' EditingControlShowing stores the grid's editing text box in EditingControlTexto, fills its
' suggestion list and subscribes a TextChanged handler. CellEndEdit removes that subscription,
' then resolves the typed value to an item and fills the row. Rows whose Origen cell reads "Mat.
' Prima" are looked up in the MateriasPrimas table by SQL; all other rows go through
' clsDatosArticulo. Every finished edit ends by validating the row and recalculating the amount
' and the total.
Imports TextBoxConFormatoVB
Imports System.Data.SqlClient

Partial Public Class frmDetalleEmbarque
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per committed cell edit. The edited column decides the lookup. Name columns and
    ''' internal-reference columns match by prefix. Barcode, customer-reference and
    ''' supplier-reference columns need an exact, case-insensitive match. Size, colour and measure
    ''' resolve against the item number already stored in the row's Tag. Any other column only
    ''' recalculates that row's amount.
    ''' </summary>
    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' The helper receives a delegate to this same handler. When it returns True, nothing below
        ' runs for this event: no handler removal, no lookup and no recalculation.
        If RepetirFinEdicionFilaNueva(sender, dgConceptos, e, AddressOf dgConceptos_CellEndEdit) Then Exit Sub
        ' Every branch of EditingControlShowing that sets EditingControlTexto adds a TextChanged
        ' handler, and the grid can hand back the same text box for the next cell. Both handlers
        ' are removed here, because the field does not record which one was attached. Removing a
        ' handler that is not subscribed does nothing, so without this step subscriptions would
        ' pile up and each keystroke would run several handlers.
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If

        Dim objCW As New clsDatosArticulo
        ' Si es Materia Prima
        If dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value = "Mat. Prima" Then
            Select Case dgConceptos.Columns(e.ColumnIndex).Name
                Case cReferencia.Name
                    ' Nothing <> "" is False in VB, so an untouched null cell goes to the Else
                    ' branch just like a cleared one.
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        Dim _tActual As New DataTable
                        ' Doubling each apostrophe keeps a typed quote inside the SQL string
                        ' literal. LIKE 'x%' matches by prefix, so typing "AB" returns "AB10" and
                        ' "ABC" alike. ISNULL treats a null Descatalogado as '0', so only rows
                        ' whose flag is not '0' are excluded. The whole ordered table is handed to
                        ' the assigner, not a single row.
                        ConsultaSQL("SELECT * FROM MateriasPrimas WHERE NMateriaPrima LIKE '" & Replace(CStr(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "%' AND isnull(Descatalogado,'0')='0' ORDER BY NMateriaPrima", _tActual)
                        If _tActual.Rows.Count > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, _tActual, "", cReferencia.Name)
                        End If
                    Else
                        ' Clearing the reference also clears the row Tag. The size, colour and
                        ' measure lookups and their suggestion lists read the item number from the
                        ' Tag, so they no longer use the previous item. Clearing the name column
                        ' leaves the Tag untouched.
                        dgConceptos.Rows(e.RowIndex).Tag = ""
                    End If
                Case cArticulo.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        Dim _tActual As New DataTable
                        ConsultaSQL("SELECT * FROM MateriasPrimas WHERE Nombre LIKE '" & Replace(CStr(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "%' AND isnull(Descatalogado,'0')='0' ORDER BY Nombre", _tActual)
                        If _tActual.Rows.Count > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, _tActual, "", cArticulo.Name)
                        End If
                    End If
                ' Quantity, price and other non-lookup columns only need the row amount refreshed.
                Case Else
                    CalcularImporteFila(e.RowIndex)
            End Select
            
        Else
            Select Case dgConceptos.Columns(e.ColumnIndex).Name
                Case cReferencia.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' The supplier number typed on the form is passed with every item lookup.
                        ' A NArticulo of 0 or less is taken as "not found", so the row is left as
                        ' the user typed it.
                        objCW.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, , , , , , txtNProveedor.Text)
                        If objCW.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, objCW, , cReferencia.Name)
                    Else
                        dgConceptos.Rows(e.RowIndex).Tag = ""
                    End If
                Case cArticulo.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        objCW.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.EmpiezaPor, , , , , , txtNProveedor.Text)
                        If objCW.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, objCW, , cArticulo.Name)
                    End If
                Case cCodBarras.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' Unlike reference and name, barcodes are matched as the whole code,
                        ' ignoring case, not as a prefix.
                        objCW.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, , , , , , txtNProveedor.Text)
                        If objCW.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, objCW, , cCodBarras.Name)
                    End If
                Case cCodBarras2.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        objCW.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, , , , , , txtNProveedor.Text)
                        If objCW.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, objCW, , cCodBarras2.Name)
                    End If
                Case cReferenciaCliente.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        objCW.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, , , , , , txtNProveedor.Text)
                        If objCW.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, objCW, , cReferenciaCliente.Name)
                    End If
                Case cCodBarrasCliente.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        objCW.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, , , , , , txtNProveedor.Text)
                        If objCW.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, objCW, , cCodBarrasCliente.Name)
                    End If
                Case cReferenciaProveedor.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        objCW.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, , , , , , txtNProveedor.Text)
                        If objCW.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, objCW, , cReferenciaProveedor.Name)
                    End If
                Case cCodBarrasProveedor.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        objCW.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, , , , , , txtNProveedor.Text)
                        If objCW.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, objCW, , cCodBarrasProveedor.Name)
                    End If
                Case cTalla.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' Here the search key is the item number held in the row Tag, not the
                        ' typed text. The size comes from the edited cell and the colour from the
                        ' row's colour column. If the Tag is empty, no item is expected to be
                        ' found and the row is not reassigned.
                        objCW.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, dgConceptos.Item(cColor.Name, e.RowIndex).Value, , , , txtNProveedor.Text)
                        If objCW.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, objCW, , cTalla.Name)
                    End If
                Case cColor.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' Mirror of the size branch: the size is read from its column and the
                        ' colour from the edited cell.
                        objCW.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(cTalla.Name, e.RowIndex).Value, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, , , , txtNProveedor.Text)
                        If objCW.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, objCW, , cColor.Name)
                    End If
                Case CMedida.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' A measure lookup needs all three values: the size and colour from their
                        ' columns and the measure from the edited cell.
                        objCW.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(cTalla.Name, e.RowIndex).Value, dgConceptos.Item(cColor.Name, e.RowIndex).Value, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, , , txtNProveedor.Text)
                        If objCW.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, objCW, , CMedida.Name)
                    End If
                Case Else
                    CalcularImporteFila(e.RowIndex)
            End Select
        End If


        ' These steps run after every edit, whatever the column or origin, and also when the value
        ' was empty or no item was found. The row is validated before the form-level amount and
        ' total are recomputed.
        ValidarDatosFila(e.RowIndex)

        CalcularImporte()
        CalcularTotal()

    End Sub

    ''' <summary>
    ''' Chooses the autocomplete list and TextChanged handler for the cell about to be edited. The
    ''' row and column come from the current cell.
    ''' </summary>
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        ' The row and column are read from CurrentCell rather than from the event arguments.
        ' Without a selected cell there is no current row to inspect, so nothing is configured.
        If dgConceptos.SelectedCells.Count > 0 Then
            Dim n As Integer = dgConceptos.CurrentCell.RowIndex
            Select Case dgConceptos.Columns(dgConceptos.CurrentCell.ColumnIndex).Name
                Case cReferencia.Name
                    ' The editing control is kept in a form field so that CellEndEdit can later
                    ' unsubscribe the TextChanged handler added at the end of this branch.
                    EditingControlTexto = e.Control
                    If dgConceptos.Rows(n).Cells(cOrigen.Name).Value = "Mat. Prima" Then
                        ' For raw-material rows the reference suggestions come from the
                        ' raw-material table instead of the item catalogue. The same applies to
                        ' the name column further down.
                        Dim _tActual As DataTable = CargarTablaReferenciasMateriasPrimas(False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, _tActual)
                    Else
                        Dim _tActual As DataTable = clsDatosArticulo.CargarTablaReferenciasArticulos(False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, _tActual)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cCodBarras.Name
                    EditingControlTexto = e.Control
                    If dgConceptos.Rows(n).Cells(cOrigen.Name).Value = "Mat. Prima" Then
                        ' Raw-material rows have no list for this column. Autocomplete is switched
                        ' off explicitly because the reused text box may still carry the
                        ' suggestions from the previous cell.
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        Dim _tActual As DataTable = clsDatosArticulo.CargarTablaCodBarrasArticulos(False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, _tActual)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cCodBarras2.Name
                    EditingControlTexto = e.Control
                    If dgConceptos.Rows(n).Cells(cOrigen.Name).Value = "Mat. Prima" Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        Dim _tActual As DataTable = clsDatosArticulo.CargarTablaCodBarras2Articulos(False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, _tActual)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cReferenciaCliente.Name
                    EditingControlTexto = e.Control
                    If dgConceptos.Rows(n).Cells(cOrigen.Name).Value = "Mat. Prima" Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        Dim _tActual As DataTable = clsDatosArticulo.CargarTablaReferenciasClienteArticulos("", False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, _tActual)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cCodBarrasCliente.Name
                    EditingControlTexto = e.Control
                    If dgConceptos.Rows(n).Cells(cOrigen.Name).Value = "Mat. Prima" Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        Dim _tActual As DataTable = clsDatosArticulo.CargarTablaCodBarrasClienteArticulos("", False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, _tActual)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cReferenciaProveedor.Name
                    EditingControlTexto = e.Control
                    If dgConceptos.Rows(n).Cells(cOrigen.Name).Value = "Mat. Prima" Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        ' The supplier-specific lists are filtered by the supplier number
                        ' currently typed on the form. Changing that number affects the
                        ' suggestions offered on the next edit.
                        Dim _tActual As DataTable = clsDatosArticulo.CargarTablaReferenciasProveedorArticulos(txtNProveedor.Text, False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, _tActual)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cCodBarrasProveedor.Name
                    EditingControlTexto = e.Control
                    If dgConceptos.Rows(n).Cells(cOrigen.Name).Value = "Mat. Prima" Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        Dim _tActual As DataTable = clsDatosArticulo.CargarTablaCodBarrasProveedorArticulos(txtNProveedor.Text, False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, _tActual)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cArticulo.Name
                    EditingControlTexto = e.Control
                    If dgConceptos.Rows(n).Cells(cOrigen.Name).Value = "Mat. Prima" Then
                        Dim _tActual As DataTable = CargarTablaNombresMateriasPrimas(False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, _tActual)
                    Else
                        Dim _tActual As DataTable = clsDatosArticulo.CargarTablaNombresArticulos(False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, _tActual)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cTalla.Name
                    EditingControlTexto = e.Control
                    If dgConceptos.Rows(n).Cells(cOrigen.Name).Value = "Mat. Prima" Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        ' Sizes are listed for the item whose number sits in the row Tag. CStr
                        ' turns an empty Tag into "", so a row with no item gets whatever list
                        ' that empty key yields.
                        Dim _tActual As DataTable = clsDatosArticulo.CargarTablaTallas(CStr(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag))
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, _tActual)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cColor.Name
                    EditingControlTexto = e.Control
                    If dgConceptos.Rows(n).Cells(cOrigen.Name).Value = "Mat. Prima" Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        Dim _tActual As DataTable = clsDatosArticulo.CargarTablaColores(CStr(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag))
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, _tActual)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case CMedida.Name
                    EditingControlTexto = e.Control
                    If dgConceptos.Rows(n).Cells(cOrigen.Name).Value = "Mat. Prima" Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        ' Measures depend on the item, the size and the colour. Those two cells
                        ' should be filled before this one for the list to be narrowed.
                        Dim _tActual As DataTable = clsDatosArticulo.CargarTablaMedidas(CStr(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag), CStr(dgConceptos.Item(cTalla.Name, dgConceptos.CurrentCell.RowIndex).Value), CStr(dgConceptos.Item(cColor.Name, dgConceptos.CurrentCell.RowIndex).Value))
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, _tActual)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                ' The tax-type and origin columns get no suggestion list and no TextChanged
                ' handler. EditingControlTexto keeps pointing at the last text box, which
                ' CellEndEdit then unsubscribes again.
                Case cTipoIva.Name
                    'no hacer nada
                Case cOrigen.Name
                    'no hacer nada
                Case Else
                    ' Every other column is treated as numeric: suggestions are turned off and the
                    ' numeric TextChanged handler is attached instead of the text one.
                    EditingControlTexto = e.Control
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Re-checks the row whenever the grid validates it before focus leaves. e.Cancel is never set,
    ''' so the user can always move away from the row whatever the validation finds.
    ''' </summary>
    Private Sub dgConceptos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgConceptos.RowValidating
        ValidarDatosFila(e.RowIndex)
    End Sub

End Class
