' Fills the autocomplete suggestions of the text box that dgConceptos shows while one of its cells
' is being edited, and validates each row as the grid leaves it. When the grid raises
' EditingControlShowing, the handler reads the column's name and the row's origin. It then loads a
' DataTable from clsDatosArticulo for articles or from clsMateriasPrimas for raw material, and
' passes it to GenerarAutoCompleteSourceTextBox. The editing text box is kept in the shared field
' EditingControlTexto and gets a TextChanged handler: editingControlCar_TextChanged for the listed
' text columns, editingControlNum_TextChanged for the rest. Tables are reloaded on every edit, so
' suggestions follow the current data and the current provider box.
Imports GestionComercial.ModuloComun
Imports GestionComercial.BaseDatos


Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form


    'Controles para el autocompletado

    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing

        ' The row and the column are taken from the cell being edited. With
        ' no selection, no source is set and no handler is attached.
        If dgConceptos.SelectedCells.Count > 0 Then
            ' nFila is the row of the current cell; later branches read
            ' dgConceptos.CurrentCell.RowIndex again, which is the same row during this event.
            Dim nFila As Integer = dgConceptos.CurrentCell.RowIndex
            ' Columns are matched by their Name, so renaming a designer column changes which
            ' branch runs for it and can drop it into Case Else.
            Select Case dgConceptos.Columns(dgConceptos.CurrentCell.ColumnIndex).Name


                Case cReferencia.Name 'Referencia Fam
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    ' Each branch tests the origin the same way: ExtraeCampo receives the row's
                    ' origin cell value, the default-origin combo text and a date pattern, and
                    ' only an exact result of "Mat. Prima" picks the raw-material path. For
                    ' example, a row whose origin reads "Mat. Prima" gets raw-material references
                    ' here; any other result, including another spelling or case, gets article
                    ' references.
                    If (ExtraeCampo(dgConceptos.Rows(nFila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima") Then
                        Dim dt As DataTable = clsMateriasPrimas.CargarTablaReferenciasMateriaPrima(False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dt)
                    Else
                        Dim dt As DataTable = clsDatosArticulo.CargarTablaReferenciasArticulos(False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dt)
                    End If
                    ' The text handler is attached after the source is set, so by the time typing
                    ' raises TextChanged this column's suggestions are already in place.
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cCodBarras.Name 'Cod Barras
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)


                    ' Raw material has no barcode list here, so the mode is set to None instead of
                    ' loading a table; since the grid can hand the same editing text box to
                    ' several cells, this keeps suggestions from a column edited earlier from
                    ' showing.
                    If (ExtraeCampo(dgConceptos.Rows(nFila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima") Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        Dim dt As DataTable = clsDatosArticulo.CargarTablaCodBarrasArticulos(False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dt)
                    End If

                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged


                Case cCodBarras2.Name 'Cod Barras2
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)

                    If (ExtraeCampo(dgConceptos.Rows(nFila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima") Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        Dim dt As DataTable = clsDatosArticulo.CargarTablaCodBarras2Articulos(False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dt)
                    End If

                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged


                Case cReferenciaCliente.Name 'Referencia de Cliente 1
                    ' Customer references and customer barcodes are offered only for articles;
                    ' raw-material rows get no suggestions in either column.
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    If (ExtraeCampo(dgConceptos.Rows(nFila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima") Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        Dim dt As DataTable = clsDatosArticulo.CargarTablaReferenciasClienteArticulos("", False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dt)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cCodBarrasCliente.Name 'Cod Barras Cliente
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)

                    If (ExtraeCampo(dgConceptos.Rows(nFila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima") Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        Dim dt As DataTable = clsDatosArticulo.CargarTablaCodBarrasClienteArticulos("", False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dt)
                    End If

                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cReferenciaProveedor.Name 'Referencia de Proveedor 1
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    If (ExtraeCampo(dgConceptos.Rows(nFila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima") Then
                        ' Provider references and barcodes are filtered by the provider number in
                        ' txtNProveedor, read when editing starts, so changing that box takes
                        ' effect the next time a cell enters edit mode.
                        Dim dt As DataTable = clsMateriasPrimas.CargarTablaReferenciasProveedorMateriaPrima(txtNProveedor.Text, False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dt)
                    Else
                        Dim dt As DataTable = clsDatosArticulo.CargarTablaReferenciasProveedorArticulos(txtNProveedor.Text, False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dt)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged


                Case cCodBarrasProveedor.Name 'Cod Barras Proveedor
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    If (ExtraeCampo(dgConceptos.Rows(nFila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima") Then
                        Dim dt As DataTable = clsMateriasPrimas.CargarTablaCodBarrasProveedorMateriaPrima(txtNProveedor.Text, False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dt)
                    Else
                        Dim dt As DataTable = clsDatosArticulo.CargarTablaCodBarrasProveedorArticulos(txtNProveedor.Text, False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dt)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged


                ' Descriptions offer a list for both origins, each taken from the name table of
                ' its own class.
                Case cArticulo.Name 'Descripcion de articulo
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    If (ExtraeCampo(dgConceptos.Rows(nFila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima") Then
                        Dim dt As DataTable = clsMateriasPrimas.CargarTablaNombresMateriaPrima(False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dt)
                    Else
                        Dim dt As DataTable = clsDatosArticulo.CargarTablaNombresArticulos(False)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dt)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cTalla.Name 'Talla
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    If (ExtraeCampo(dgConceptos.Rows(nFila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima") Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        ' Sizes are scoped by the row's Tag converted to text, so the list depends
                        ' on what the row's Tag holds when editing starts; raw-material rows get
                        ' no sizes.
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto,
                                                         clsDatosArticulo.CargarTablaTallas(CStr(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)))

                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                ' Color is the only Tag-scoped column that offers a list for both origins, each
                ' from its own class.
                Case cColor.Name  'Color
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    If (ExtraeCampo(dgConceptos.Rows(nFila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima") Then
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto,
                                                         clsMateriasPrimas.CargarTablaColores(CStr(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)))
                    Else
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto,
                                                         clsDatosArticulo.CargarTablaColores(CStr(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)))
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case CMedida.Name  'Medidas
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    If (ExtraeCampo(dgConceptos.Rows(nFila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima") Then
                        EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    Else
                        ' Measures narrow by the Tag and then by the Talla and Color cells of the
                        ' same row, so the suggestions depend on what those two cells hold when
                        ' this cell enters edit mode; raw-material rows get none.
                        Dim dtTable As DataTable = clsDatosArticulo.CargarTablaMedidas(CStr(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag),
                                                                                       CStr(dgConceptos.Item(cTalla.Name, dgConceptos.CurrentCell.RowIndex).Value),
                                                                                       CStr(dgConceptos.Item(cColor.Name, dgConceptos.CurrentCell.RowIndex).Value))
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dtTable)
                    End If
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cNLote.Name  'Lote
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    If (ExtraeCampo(dgConceptos.Rows(nFila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima") Then
                        ' Raw-material lots use the Tag and the Color cell only, and the Talla
                        ' cell is not passed; the four trailing arguments are Nothing. For
                        ' example, a raw-material row with a color filled gets the lots for that
                        ' Tag and color whatever its size cell holds.
                        Dim vdtLotes As DataTable = clsMateriasPrimas.CargarTablaLotes(CStr(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag),
                                                                                       CStr(dgConceptos.Item(cColor.Name, dgConceptos.CurrentCell.RowIndex).Value),
                                                                                       Nothing, Nothing, Nothing, Nothing)
                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, vdtLotes)
                        ' The lot case attaches the handler inside each branch rather than after
                        ' the If; both branches attach the same text handler, so the outcome
                        ' matches the other cases.
                        AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                    Else

                        ' Article lots narrow by Tag, Talla and Color in that order, with the same
                        ' four trailing arguments passed as Nothing.
                        Dim dt As DataTable = clsDatosArticulo.CargarTablaLotes(
                                                                    CStr(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag),
                                                                                       CStr(dgConceptos.Item(cTalla.Name, dgConceptos.CurrentCell.RowIndex).Value),
                                                                                       CStr(dgConceptos.Item(cColor.Name, dgConceptos.CurrentCell.RowIndex).Value),
                                                                                       Nothing, Nothing, Nothing, Nothing)

                        GenerarAutoCompleteSourceTextBox(EditingControlTexto, dt)
                        AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                    End If

                ' Tax type, origin and stock location get no source and no handler, and their
                ' editor is never cast; naming them keeps them out of Case Else, whose CType would
                ' raise InvalidCastException if their editor were not a
                ' DataGridViewTextBoxEditingControl.
                Case cTipoIva.Name 'Tipo IVA
                Case cOrigen.Name 'Origen
                Case cUbicacionesStock.Name

                Case Else
                    ' Any column not named above is treated as numeric input: suggestions are
                    ' switched off and the numeric TextChanged handler is attached instead of the
                    ' text one.
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Runs as the grid is about to leave a row and passes that row's index to ValidarDatosFila;
    ''' this handler does not set e.Cancel itself, so it does not stop the row change.
    ''' </summary>
    Private Sub dgConceptos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgConceptos.RowValidating
        ValidarDatosFila(e.RowIndex)
    End Sub

End Class
