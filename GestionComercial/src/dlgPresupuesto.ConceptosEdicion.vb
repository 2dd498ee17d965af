' Handles editing of the budget's concept grid. When the editor appears, EditingControlShowing
' stores the cell's text box in the shared EditingControlTexto field, loads an autocomplete list
' for lookup columns and attaches one of two TextChanged handlers. When the edit ends, CellEndEdit
' detaches those handlers, looks up the article by whichever column was typed into, fills the row
' on a match, recalculates amount and commission, then validates the row and recomputes the total.
' The row Tag serves as the article-number key for size, color and measure lookups, and
' RowValidating repeats the row check when the user leaves a row.
Imports GestionComercial.ModuloComun

Partial Public Class dlgPresupuesto
    Inherits System.Windows.Forms.Form

    ' Manejador del evento que concluye la edicion de una celda de la cuadricula de conceptos
    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' This same handler is passed to the helper by address. When the helper returns True,
        ' nothing below runs for this call, so neither the lookups nor the totals are touched.
        If RepetirFinEdicionFilaNueva(sender, dgConceptos, e, AddressOf dgConceptos_CellEndEdit) Then Exit Sub

        Dim objArticulo As clsDatosArticulo
        Dim columnName As String

        ' EditingControlShowing attaches only one of these two handlers, depending on the column,
        ' so both are removed to cover either case. Removing a delegate that is not attached does
        ' nothing. The grid can reuse one editing control for later cells, so handlers left
        ' attached would stack up on every edit.
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If

        ' A fresh article object is created on every edit end. A lookup that finds nothing leaves
        ' NArticulo at zero or below, and that value is the signal that no row is filled.
        objArticulo = New clsDatosArticulo()

        columnName = dgConceptos.Columns(e.ColumnIndex).Name
        ' The dispatch compares the edited column's name with the designer column names. Lookup
        ' columns only fill the row on a match, and the remaining columns recalculate figures.
        Select Case columnName
            Case Me.cReferencia.Name
                ' Under VB comparison rules a cell holding Nothing also counts as equal to "", so
                ' an untouched cell skips the lookup.
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Reference uses a starts-with search together with the client number. Exactly
                    ' one of the two tariff arguments gets the selected tariff: with tariff groups
                    ' off, a selected tariff of 3 goes in the earlier position and the later one
                    ' gets "", and with groups on the two are swapped.
                    objArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", txtNCliente.Text, "", IIf(Aplicacion.FuncionamientoGruposTarifas = False, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas = True, cbTarifas.SelectedValue, ""), "")
                    ' With no match, the typed text stays in the cell and the rest of the row is
                    ' left as it was. The column name passed along tells the fill routine which
                    ' column triggered it.
                    If objArticulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, objArticulo, "", cReferencia.Name)
                    End If
                Else
                    ' Clearing the reference empties the row Tag, so later size, color or measure
                    ' lookups on this row have no article number to search by.
                    Me.dgConceptos.Rows(e.RowIndex).Tag = ""
                End If
            Case Me.cArticulo.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' The article name also uses a starts-with search, like reference, so a
                    ' partial name can match.
                    objArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", txtNCliente.Text, "", IIf(Aplicacion.FuncionamientoGruposTarifas = False, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas = True, cbTarifas.SelectedValue, ""), "")
                    If objArticulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, objArticulo, "", cArticulo.Name)
                    End If
                End If
            Case Me.cCodBarras.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Barcodes use an exact match that ignores letter case, unlike the starts-with
                    ' search used for reference and name.
                    objArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", IIf(Aplicacion.FuncionamientoGruposTarifas = False, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas = True, cbTarifas.SelectedValue, ""), "")
                    If objArticulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, objArticulo, "", cCodBarras.Name)
                    End If
                End If
            Case Me.cCodBarras2.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    objArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", IIf(Aplicacion.FuncionamientoGruposTarifas = False, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas = True, cbTarifas.SelectedValue, ""), "")
                    If objArticulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, objArticulo, "", cCodBarras2.Name)
                    End If
                End If
            Case Me.cReferenciaCliente.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Client reference and client barcode searches also use an exact,
                    ' case-insensitive match, and they pass the same client number as every other
                    ' lookup.
                    objArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", IIf(Aplicacion.FuncionamientoGruposTarifas = False, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas = True, cbTarifas.SelectedValue, ""), "")
                    If objArticulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, objArticulo, "", cReferenciaCliente.Name)
                    End If
                End If
            Case Me.cCodBarrasCliente.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    objArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", IIf(Aplicacion.FuncionamientoGruposTarifas = False, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas = True, cbTarifas.SelectedValue, ""), "")
                    If objArticulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, objArticulo, "", cCodBarrasCliente.Name)
                    End If
                End If
            Case Me.cReferenciaProveedor.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    objArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", IIf(Aplicacion.FuncionamientoGruposTarifas = False, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas = True, cbTarifas.SelectedValue, ""), "")
                    If objArticulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, objArticulo, "", cReferenciaProveedor.Name)
                    End If
                End If
            Case Me.cCodBarrasProveedor.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    objArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", IIf(Aplicacion.FuncionamientoGruposTarifas = False, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas = True, cbTarifas.SelectedValue, ""), "")
                    If objArticulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, objArticulo, "", cCodBarrasProveedor.Name)
                    End If
                End If
            Case Me.cTalla.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Variant lookups search by exact article number, taken from the row Tag,
                    ' instead of by the typed text. Editing size sends the new size plus the row's
                    ' current color and no measure. For example, on a row whose Tag holds article
                    ' 120 with color Red, typing size M looks up article 120 in size M and color
                    ' Red.
                    objArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, dgConceptos.Item(cColor.Name, e.RowIndex).Value, "", "", txtNCliente.Text, "", IIf(Aplicacion.FuncionamientoGruposTarifas = False, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas = True, cbTarifas.SelectedValue, ""), "")
                    If objArticulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, objArticulo, "", cTalla.Name)
                    End If
                End If

            Case Me.cColor.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' The same lookup as for size, but here the new color is paired with the size
                    ' already in the row.
                    objArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(cTalla.Name, e.RowIndex).Value, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, "", "", txtNCliente.Text, "", IIf(Aplicacion.FuncionamientoGruposTarifas = False, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas = True, cbTarifas.SelectedValue, ""), "")
                    If objArticulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, objArticulo, "", cColor.Name)
                    End If
                End If
            Case Me.CMedida.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Measure is looked up together with both the size and the color currently in
                    ' the row, so all three variant values narrow the match.
                    objArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(cTalla.Name, e.RowIndex).Value, dgConceptos.Item(cColor.Name, e.RowIndex).Value, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, "", txtNCliente.Text, "", IIf(Aplicacion.FuncionamientoGruposTarifas = False, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas = True, cbTarifas.SelectedValue, ""), "")
                    If objArticulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, objArticulo, "", CMedida.Name)
                    End If
                End If
            Case Me.cValCom.Name
                ' An edited commission value makes the commission percentage of the row be
                ' recomputed from it.
                CalcularPorcentajeComisionFila(e.RowIndex)
            Case Me.cTipoIva.Name
                ' The IVA type text is turned into its number and stored in the cNTipoIva cell. An
                ' empty cell falls back to the column's NullValue, so the number matches the
                ' default shown to the user.
                Me.dgConceptos.Rows(e.RowIndex).Cells(cNTipoIva.Name).Value = clsAlbaranSalida.NumeroTipoIva(IIf(dgConceptos.Item(cTipoIva.Name, e.RowIndex).Value Is Nothing, cTipoIva.DefaultCellStyle.NullValue, dgConceptos.Item(cTipoIva.Name, e.RowIndex).Value))
            ' Discount and price edits recalculate the amount first and then refresh the row
            ' commission. Quantity edits below recalculate only the amount.
            Case Me.cDto.Name, Me.cDto2.Name
                CalcularImporteFila(e.RowIndex, Presupuesto.VisualizarDivisaEmpresa)
                ActualizarComisionFila(e.RowIndex)
            Case Me.cPrecio.Name, Me.cPrecioDivisa.Name
                CalcularImporteFila(e.RowIndex, Presupuesto.VisualizarDivisaEmpresa)
                ActualizarComisionFila(e.RowIndex)
            Case Me.cCantidad.Name
                CalcularImporteFila(e.RowIndex, Presupuesto.VisualizarDivisaEmpresa)
            ' Columns not listed above also recalculate the row amount in the budget's current
            ' currency display mode.
            Case Else
                CalcularImporteFila(e.RowIndex, Presupuesto.VisualizarDivisaEmpresa)
        End Select

        ' Every edit, including a lookup that found nothing, ends with a row check and a total
        ' recalculation, in that order.
        ValidarDatosFila(e.RowIndex)

        CalcularTotal()

    End Sub
    ' Manejador del evento que activa el control de cada celda en funcion del tipo de dato al que corresponde
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        Dim columnName As String

        ' The current cell gives the row being edited. The count check avoids
        ' indexing an empty selection.
        If dgConceptos.SelectedCells.Count > 0 Then

            ' The event args carry no column index, so the column comes from the grid's current
            ' cell.
            columnName = dgConceptos.Columns(dgConceptos.CurrentCell.ColumnIndex).Name

            Select Case columnName
                Case Me.cReferencia.Name
                    ' The field keeps this editor so CellEndEdit can later detach the handler
                    ' attached here.
                    EditingControlTexto = e.Control
                    Dim source As DataTable
                    ' The autocomplete list is read again each time the editor is shown, so it
                    ' reflects current article data at every edit.
                    source = clsDatosArticulo.CargarTablaReferenciasArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, source)
                    ' Text lookup columns get the text handler, while the Case Else branch
                    ' attaches the numeric one. CellEndEdit removes both.
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case Me.cCodBarras.Name
                    EditingControlTexto = e.Control
                    Dim source As DataTable
                    source = clsDatosArticulo.CargarTablaCodBarrasArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, source)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case Me.cCodBarras2.Name
                    EditingControlTexto = e.Control
                    Dim source As DataTable
                    source = clsDatosArticulo.CargarTablaCodBarras2Articulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, source)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case Me.cReferenciaCliente.Name
                    EditingControlTexto = e.Control
                    Dim source As DataTable
                    ' Client reference and client barcode lists are filtered by the client number
                    ' in txtNCliente.
                    source = clsDatosArticulo.CargarTablaReferenciasClienteArticulos(txtNCliente.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, source)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case Me.cCodBarrasCliente.Name
                    EditingControlTexto = e.Control
                    Dim source As DataTable
                    source = clsDatosArticulo.CargarTablaCodBarrasClienteArticulos(txtNCliente.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, source)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case Me.cReferenciaProveedor.Name
                    EditingControlTexto = e.Control
                    Dim source As DataTable
                    ' Supplier lists are loaded with an empty supplier argument, unlike the client
                    ' lists, which pass the client number.
                    source = clsDatosArticulo.CargarTablaReferenciasProveedorArticulos("", False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, source)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case Me.cCodBarrasProveedor.Name
                    EditingControlTexto = e.Control
                    Dim source As DataTable
                    source = clsDatosArticulo.CargarTablaCodBarrasProveedorArticulos("", False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, source)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case Me.cArticulo.Name
                    EditingControlTexto = e.Control
                    Dim source As DataTable
                    source = clsDatosArticulo.CargarTablaNombresArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, source)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case Me.cTalla.Name
                    EditingControlTexto = e.Control
                    Dim source As DataTable
                    ' Size and color lists depend on the article number held in the row Tag, so a
                    ' row with no identified article has nothing specific to offer.
                    source = clsDatosArticulo.CargarTablaTallas(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, source)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case Me.cColor.Name
                    EditingControlTexto = e.Control
                    Dim source As DataTable
                    source = clsDatosArticulo.CargarTablaColores(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, source)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case Me.CMedida.Name
                    EditingControlTexto = e.Control
                    Dim source As DataTable
                    ' The measure list is narrowed by the article, size and color already in the
                    ' row, matching the lookup CellEndEdit performs for measure.
                    source = clsDatosArticulo.CargarTablaMedidas(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag, dgConceptos.Item(cTalla.Name, dgConceptos.CurrentCell.RowIndex).Value, dgConceptos.Item(cColor.Name, dgConceptos.CurrentCell.RowIndex).Value)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, source)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                ' The IVA type column is left alone: no handler is attached and
                ' EditingControlTexto keeps the control it held before.
                Case Me.cTipoIva.Name
                Case Else
                    ' The grid can hand back a text box that was set up for a lookup column, so
                    ' autocomplete is switched off here before the numeric handler is attached.
                    EditingControlTexto = e.Control
                    EditingControlTexto.AutoCompleteMode = Windows.Forms.AutoCompleteMode.None
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged

            End Select
        End If

    End Sub
    ' Se ejecuta antes de abandonar la fila
    Private Sub dgConceptos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgConceptos.RowValidating

        ' Row checks also run when the row is left, so a row the user moves away from without
        ' ending a cell edit still goes through ValidarDatosFila.
        ValidarDatosFila(e.RowIndex)

    End Sub
End Class
