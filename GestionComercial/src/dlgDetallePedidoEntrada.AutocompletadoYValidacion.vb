' Gives the order-line grid of an incoming-order dialog its editing behaviour, checks each line
' against the article or raw-material catalogue, and keeps totals and the order code in step with
' edits. When a cell editor opens, the row's origin picks which catalogue fills the text box's
' autocomplete list, and a TextChanged handler is attached. When a row is left, ValidarDatosFila
' looks up the row's Tag, sets or clears the row ErrorText, and fills the cell tooltips. Removing
' rows, changing the retention amount or changing the date triggers a recalculation of the total
' or of the order code.
Partial Public Class dlgDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        ' Nothing is set up unless a cell is selected; the row comes from the first selected cell,
        ' while the column name comes from CurrentCell.
        If dgConceptos.SelectedCells.Count > 0 Then
            Dim Fila As Integer = dgConceptos.SelectedCells.Item(0).RowIndex
            Dim Columna As String = dgConceptos.Columns.Item(dgConceptos.CurrentCell.ColumnIndex).Name
            If Columna = cReferencia.Name Then
                'Autocomplete de la referencia.
                EditingControlTexto = e.Control
                ' The origin is read through ExtraeCampo with the default-origin combo's text as
                ' the alternative value. Only the exact text "Mat. Prima" selects the raw-material
                ' catalogue; any other origin uses the article catalogue.
                Dim Origen As Object = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
                If Origen = "Mat. Prima" Then
                    ' The reference column suggests raw-material references or article references,
                    ' depending on the origin.
                    Dim TablaArticulos As DataTable = clsMateriasPrimas.CargarTablaReferenciasMateriaPrima(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                Else
                    Dim TablaArticulos As DataTable = clsDatosArticulo.CargarTablaReferenciasArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

            ElseIf Columna = cCodBarras.Name Then
                EditingControlTexto = e.Control
                Dim Origen As Object = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
                If Origen = "Mat. Prima" Then
                    ' Raw-material rows get no barcode suggestions, so autocomplete is switched
                    ' off rather than left with a list from a previous cell.
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    Dim TablaArticulos As DataTable = clsDatosArticulo.CargarTablaCodBarrasArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged


            ElseIf Columna = cCodBarras2.Name Then
                EditingControlTexto = e.Control
                Dim Origen As Object = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
                If Origen = "Mat. Prima" Then
                    ' As with the first barcode column, raw-material rows get no suggestions for
                    ' the second barcode.
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    Dim TablaArticulos As DataTable = clsDatosArticulo.CargarTablaCodBarras2Articulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

            ElseIf Columna = cReferenciaCliente.Name Then
                'Autocomplete de la referencia.
                EditingControlTexto = e.Control
                Dim Origen As Object = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
                If Origen = "Mat. Prima" Then
                    ' Client references exist only on the article side, so raw-material rows have
                    ' autocomplete switched off.
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    ' Unlike the supplier branches further down, the client lookups receive an
                    ' empty string as their first argument, so the list is not narrowed to one
                    ' party.
                    Dim TablaArticulos As DataTable = clsDatosArticulo.CargarTablaReferenciasClienteArticulos("", False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

            ElseIf Columna = cCodBarrasCliente.Name Then
                EditingControlTexto = e.Control
                Dim Origen As Object = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
                If Origen = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    Dim TablaArticulos As DataTable = clsDatosArticulo.CargarTablaCodBarrasClienteArticulos("", False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged


            ElseIf Columna = cReferenciaProveedor.Name Then
                'Autocomplete de la referencia.
                EditingControlTexto = e.Control
                Dim Origen As Object = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
                If Origen = "Mat. Prima" Then
                    ' Supplier references are loaded for the supplier typed in txtNProveedor, for
                    ' both raw materials and articles. Changing the supplier therefore changes the
                    ' suggestions the next time the editor opens.
                    Dim TablaArticulos As DataTable = clsMateriasPrimas.CargarTablaReferenciasProveedorMateriaPrima(txtNProveedor.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                Else
                    Dim TablaArticulos As DataTable = clsDatosArticulo.CargarTablaReferenciasProveedorArticulos(txtNProveedor.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

            ElseIf Columna = cCodBarrasProveedor.Name Then
                EditingControlTexto = e.Control
                Dim Origen As Object = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
                If Origen = "Mat. Prima" Then
                    ' Supplier barcodes follow the same supplier scoping as supplier references.
                    Dim TablaArticulos As DataTable = clsMateriasPrimas.CargarTablaCodBarrasProveedorMateriaPrima(txtNProveedor.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                Else
                    Dim TablaArticulos As DataTable = clsDatosArticulo.CargarTablaCodBarrasProveedorArticulos(txtNProveedor.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged


            ElseIf Columna = cArticulo.Name Then
                'Autocomplete de nombre de artículo.
                EditingControlTexto = e.Control
                Dim Origen As Object = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
                If Origen = "Mat. Prima" Then
                    ' The description column suggests names from whichever catalogue matches the
                    ' row's origin.
                    Dim TablaArticulos As DataTable = clsMateriasPrimas.CargarTablaNombresMateriaPrima(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                Else
                    Dim TablaArticulos As DataTable = clsDatosArticulo.CargarTablaNombresArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

            ElseIf Columna = cTalla.Name Then
                EditingControlTexto = e.Control
                Dim Origen As Object = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
                If Origen = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    ' Size suggestions depend on the row's Tag, which identifies the chosen
                    ' article. A row with no article yet gets whatever CargarTablaTallas returns
                    ' for an empty Tag.
                    Dim TablaArticulos As DataTable = clsDatosArticulo.CargarTablaTallas(dgConceptos.Rows(dgConceptos.SelectedCells.Item(0).RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf Columna = cColor.Name Then
                'Autocomplete del color.
                EditingControlTexto = e.Control
                Dim Origen As Object = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
                If Origen = "Mat. Prima" Then
                    ' Colours are the only variant that raw materials also offer, so this branch
                    ' loads a raw-material colour list instead of turning autocomplete off.
                    Dim TablaArticulos As DataTable = clsMateriasPrimas.CargarTablaColores(dgConceptos.Rows(dgConceptos.SelectedCells.Item(0).RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                Else
                    Dim TablaArticulos As DataTable = clsDatosArticulo.CargarTablaColores(dgConceptos.Rows(dgConceptos.SelectedCells.Item(0).RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf Columna = CMedida.Name Then
                'Autocomplete de la medida.
                EditingControlTexto = e.Control
                Dim Origen As Object = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
                If Origen = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    ' Measure suggestions are narrowed by the article in the Tag and by the size
                    ' and colour already in the row. This means size and colour should be filled
                    ' in before the measure to get a useful list.
                    Dim TablaArticulos As DataTable = clsDatosArticulo.CargarTablaMedidas(dgConceptos.Rows(dgConceptos.SelectedCells.Item(0).RowIndex).Tag, dgConceptos(cTalla.Name, dgConceptos.SelectedCells(0).RowIndex).Value, dgConceptos(cColor.Name, dgConceptos.SelectedCells(0).RowIndex).Value)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, TablaArticulos)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf Columna = cTipoIva.Name Then
            ElseIf Columna = cOrigen.Name Then
            Else
                ' Any other column gets no suggestions and the numeric TextChanged handler instead
                ' of the text one. The tax-type and origin columns match the empty branches above,
                ' so they get neither.
                EditingControlTexto = e.Control
                EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub

    ''' <summary>
    ''' The result goes only into the row's ErrorText and e.Cancel is never set, so an invalid row
    ''' is flagged but the user can still leave it.
    ''' </summary>
    Private Sub dgConceptos_RowValidating(sender As System.Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgConceptos.RowValidating
        ValidarDatosFila(e.RowIndex)
    End Sub

    Private Sub ValidarDatosFila(Fila As Integer)
        ' The placeholder new row has no data to check, so it is skipped.
        If dgConceptos.Rows(Fila).IsNewRow Then Exit Sub
        Dim Origen As Object = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
        If Origen = "Mat. Prima" Then
            Dim Articulo As New clsDatosMateriaPrima

            ' The error is cleared first, so a row that now passes loses any message left from an
            ' earlier check.
            dgConceptos.Rows(Fila).ErrorText = ""

            '----------------------------------------------------------------------------
            ' La primera comprobación/carga debe incluir el color.
            '----------------------------------------------------------------------------
            Articulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, dgConceptos(cColor.Name, Fila).Value, "", txtNProveedor.Text, False, "")
            ' When the lookup fails, the code retries without the colour to tell a wrong colour
            ' apart from a missing material.
            If Articulo.NMateriaPrima <= 0 Then
                '----------------------------------------------------------------------------
                ' Comprobamos sin incluir el color.
                '----------------------------------------------------------------------------
                Articulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, "", "", txtNProveedor.Text, False, "")
                If Articulo.NMateriaPrima > 0 Then
                    ' The material exists without the colour, so only the colour is blamed.
                    dgConceptos.Rows(Fila).ErrorText = "El color especificado no existe para esta materia prima."
                Else
                    ' A row with no reference and no match is treated as a manual concept and gets
                    ' no error. A reference that points nowhere is reported.
                    If dgConceptos(cReferencia.Name, Fila).Value <> "" Then
                        dgConceptos.Rows(Fila).ErrorText = "No se ha especificado una materia prima o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                    End If
                End If
            Else
                Dim EncontradoOtraVezElMismoConcepto As Boolean = False
                For Each fi As DataGridViewRow In dgConceptos.Rows
                    ' A duplicate is another row with the same origin, the same numeric Tag and
                    ' the same colour. For example, two "Mat. Prima" rows with Tag 15 and colour
                    ' "Rojo" flag the row being validated. A non-numeric Tag never matches, so
                    ' manual concepts are never reported as duplicates.
                    If Fila <> fi.Index And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = ExtraeCampo(fi.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") And IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Tag, "", "dd/MM/yy")) And CStr(ExtraeCampo(dgConceptos.Rows(Fila).Tag, "", "dd/MM/yy")) = CStr(ExtraeCampo(fi.Tag, "", "dd/MM/yy")) And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "", "dd/MM/yy") = ExtraeCampo(fi.Cells(cColor.Name).Value, "", "dd/MM/yy") Then
                        EncontradoOtraVezElMismoConcepto = True
                        Exit For
                    End If
                Next
                If EncontradoOtraVezElMismoConcepto Then
                    dgConceptos.Rows(Fila).ErrorText = "Ya se ha introducido esta materia prima en el pedido. Elimine este concepto y añada la cantidad indicada al concepto existente."
                Else
                    ' The tooltips come from the material that was just loaded. Size has no
                    ' meaning for raw materials, so its tooltip is cleared.
                    dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = Articulo.InformacionMateriaPrima
                    dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = Articulo.InformacionMateriaPrima
                    dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = Nothing
                    dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = Articulo.InformacionColores
                    dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = Articulo.InformacionMedidas
                End If
            End If

        Else
            Dim Articulo As New clsDatosArticulo

            dgConceptos.Rows(Fila).ErrorText = ""

            '----------------------------------------------------------------------------
            ' La primera comprobación/carga debe incluir el color.
            '----------------------------------------------------------------------------
            Articulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(CMedida.Name, Fila).Value, "", "", txtNProveedor.Text, "", False, "", "")
            ' If that full lookup finds nothing, the retry drops size, colour and measure. This
            ' separates a missing article from a bad variant.
            If Articulo.NArticulo <= 0 Then
                '----------------------------------------------------------------------------
                ' Comprobamos sin incluir el color.
                '----------------------------------------------------------------------------
                Articulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                If Articulo.NArticulo > 0 Then
                    ' The article exists, so ExisteCombinacion decides the message: if size and
                    ' colour form a valid pair, the measure must be what failed; otherwise the
                    ' pair itself is invalid.
                    If clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value) Then
                        dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                    Else
                        dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                    End If
                Else
                    ' As with materials, an empty reference with no match is accepted as a manual
                    ' line.
                    If dgConceptos(cReferencia.Name, Fila).Value <> "" Then
                        dgConceptos.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                    End If
                End If
            Else
                'Buscamos si el articulo ya se ha pedido.
                'Comprobamos que sí se haya pedido en otra fila el mismo artículo y la misma combinación de color y talla. Cantidad, precio, dto., concepto, etc. no importa que sean distintos.
                If Not clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value) Then
                    dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                ElseIf Not clsDatosArticulo.ExisteMedida(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(CMedida.Name, Fila).Value) Then
                    dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                Else
                    Dim EncontradoOtraVezElMismoConcepto As Boolean = False
                    For Each fi As DataGridViewRow In dgConceptos.Rows
                        ' The duplicate test for articles also compares size and measure. For
                        ' example, rows with Tag 42, size "M" and colour "Azul" clash only if
                        ' their measures are also equal. Another row with a different measure is a
                        ' separate line, and quantity or price differences are ignored.
                        If Fila <> fi.Index And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = ExtraeCampo(fi.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") And IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Tag, "", "dd/MM/yy")) And CStr(ExtraeCampo(dgConceptos.Rows(Fila).Tag, "", "dd/MM/yy")) = CStr(ExtraeCampo(fi.Tag, "", "dd/MM/yy")) And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, "", "dd/MM/yy") = ExtraeCampo(fi.Cells(cTalla.Name).Value, "", "dd/MM/yy") And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "", "dd/MM/yy") = ExtraeCampo(fi.Cells(cColor.Name).Value, "", "dd/MM/yy") And ExtraeCampo(dgConceptos.Rows(Fila).Cells(CMedida.Name).Value, "", "dd/MM/yy") = ExtraeCampo(fi.Cells(CMedida.Name).Value, "", "dd/MM/yy") Then
                            EncontradoOtraVezElMismoConcepto = True
                            Exit For
                        End If
                    Next
                    If EncontradoOtraVezElMismoConcepto Then
                        dgConceptos.Rows(Fila).ErrorText = "Ya se ha introducido este artículo con la misma medida en el pedido. Elimine este concepto y añada la cantidad indicada al concepto existente."
                    Else
                        ' The tooltips are set only when the row has no error, so a flagged row
                        ' keeps whatever tooltips it had before.
                        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = Articulo.InformacionArticulo
                        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = Articulo.InformacionArticulo
                        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = Articulo.InformacionTallas
                        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = Articulo.InformacionColores
                        dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = Articulo.InformacionMedidas
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub dgConceptos_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgConceptos.RowsRemoved
        ' The total is recomputed after rows are deleted, because their amounts no longer count.
        CalcularTotal()
    End Sub

    Private Sub lbImporteRetencion_TextChanged(sender As Object, e As System.EventArgs) Handles lbImporteRetencion.TextChanged
        ' The retention amount label takes part in the total, so any change to its text triggers a
        ' recalculation.
        CalcularTotal()
    End Sub

    Private Sub dtFecha_ValueChanged(sender As Object, e As System.EventArgs) Handles dtFecha.ValueChanged
        ' The order code is rebuilt whenever the order date changes.
        ActualizarCodigoPedido()
    End Sub

End Class
