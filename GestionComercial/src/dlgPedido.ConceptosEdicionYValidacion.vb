' Manages the order lines grid dgConceptos while the user edits and leaves its rows. When a cell
' enters edit mode, its column decides which autocomplete list the editor gets and whether it gets
' the text handler or the numeric one. When the user leaves a row, ValidarDatosFila looks the
' article up by the number kept in the row Tag. It writes any problem to the row ErrorText, and it
' fills the cell tooltips only when the line passes every check. AsignarDatosFilaTabla does the
' reverse, copying a stored order detail into a grid row and setting the Tag that validation and
' the size, colour and measure lists depend on.
Imports System.Drawing.Drawing2D

Imports GestionComercial.ModuloTablas
Imports GestionComercial.ModuloComun
Imports GestionComercial.AccesoDatos
Imports GestionComercial.AccesoDatos.clsConsultas

Partial Public Class dlgPedido
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Holds the value a price or currency price cell showed when its editor opened, parsed with
    ''' TextoNumerico. It is overwritten every time one of those two columns starts editing, so it
    ''' only reflects the latest such edit.
    ''' </summary>
    Private PrecioVentaAnt As Decimal

#Region "Tabla Pedido"


    ''' <summary>
    ''' Picks the autocomplete source and the TextChanged handler from the column of the cell
    ''' being edited.
    ''' </summary>
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing


        ' The selection guard keeps CurrentCell from being read when the grid has nothing
        ' selected.
        If dgConceptos.SelectedCells.Count > 0 Then

            ' The column of the current cell picks both the autocomplete list and the TextChanged
            ' handler the editor receives.
            Select Case dgConceptos.Columns(dgConceptos.CurrentCell.ColumnIndex).Name

                Case cReferencia.Name
                    EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    ' Every code column follows the same steps: cast the editor, load the list of
                    ' values for that column and attach it as the autocomplete source. The list is
                    ' reloaded on each edit, so it reflects the data at that moment.
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaReferenciasArticulos(False)
                    ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cCodBarras.Name
                    EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaCodBarrasArticulos(False)
                    ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cCodBarras2.Name
                    EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaCodBarras2Articulos(False)
                    ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cReferenciaCliente.Name
                    EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    ' Customer references and barcodes are filtered by the customer number in
                    ' txtNCliente, so the suggestions follow the customer currently on the order.
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaReferenciasClienteArticulos(txtNCliente.Text, False)
                    ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cCodBarrasCliente.Name
                    EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaCodBarrasClienteArticulos(txtNCliente.Text, False)
                    ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cReferenciaProveedor.Name
                    EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    ' Supplier references and barcodes are loaded with an empty supplier argument
                    ' rather than a value taken from the form.
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaReferenciasProveedorArticulos("", False)
                    ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cCodBarrasProveedor.Name
                    EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaCodBarrasProveedorArticulos("", False)
                    ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cArticulo.Name
                    EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaNombresArticulos(False)
                    ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cTalla.Name
                    EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    ' Sizes and colours are loaded for the article number held in the row Tag, so
                    ' they only fit the line once it has an article.
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaTallas(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)
                    ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case cColor.Name
                    EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaColores(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)
                    ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                Case CMedida.Name
                    EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    ' Measures depend on the size and colour already in the same row. Those two
                    ' cells need values before the measure cell is edited for the suggestions to
                    ' match.
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaMedidas(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag, _
                    dgConceptos.Item(cTalla.Name, dgConceptos.CurrentCell.RowIndex).Value, dgConceptos.Item(cColor.Name, dgConceptos.CurrentCell.RowIndex).Value)
                    ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

                ' VAT type and return reason cells get neither an autocomplete list nor a handler
                ' here.
                Case cTipoIva.Name, cMotivoDevolucion.Name

                Case cPrecio.Name, cPrecioDivisa.Name
                    PrecioVentaAnt = TextoNumerico(e.Control.Text, "0", -1, False)
                    EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    ' Autocomplete is switched off because the grid can reuse one text editor
                    ' across columns, and it could still carry a list set for a text column.
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged

                Case Else
                    ' Every remaining column is edited as a number.
                    EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged

            End Select

        End If

    End Sub


    ''' <summary>
    ''' Validation only marks the row through ErrorText and never sets e.Cancel, so the user can
    ''' still leave a row that shows an error.
    ''' </summary>
    Private Sub dgConceptos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgConceptos.RowValidating
        ValidarDatosFila(e.RowIndex)
    End Sub


#End Region


#Region "Funciones y procedimientos para rellenar los datos en el Grid."

    ''' <summary>
    ''' Decides which single error, if any, a line gets. It looks the article up with its full
    ''' variant, then without it, then checks for a duplicate line and the sign of a return
    ''' quantity. Tooltips are filled only when the article and its variant are valid and the line
    ''' is not repeated.
    ''' </summary>
    Private Sub ValidarDatosFila(ByVal Fila As Integer)
        ' The placeholder new row is skipped because it holds no line yet.
        If Not dgConceptos.Rows(Fila).IsNewRow Then
            Dim Datos As New clsDatosArticulo
            ' The old message is cleared first so a corrected row loses it.
            dgConceptos.Rows(Fila).ErrorText = ""
            ' The first lookup uses the Tag article number together with size, colour, measure and
            ' customer. A positive NArticulo means the whole combination was found.
            Datos.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, _
                dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value, dgConceptos.Item(CMedida.Name, Fila).Value, "", txtNCliente.Text, "", "", False, "", "")
            If Datos.NArticulo <= 0 Then
                ' The second lookup drops size, colour and measure, which separates a wrong
                ' variant from an article that does not exist.
                Datos.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                If Datos.NArticulo > 0 Then
                    ' Here the article exists, so the fault lies in the size and colour pair or,
                    ' when that pair exists, in the measure.
                    If Not clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value) Then
                        dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                    Else
                        dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                    End If
                ElseIf dgConceptos.Item(cReferencia.Name, Fila).Value <> "" Then
                    dgConceptos.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                End If
            ElseIf clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value) = False Then
                dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
            ElseIf clsDatosArticulo.ExisteMedida(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value, dgConceptos.Item(CMedida.Name, Fila).Value) = False Then
                dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
            Else
                ' Looks for another row with the same article, size, colour and measure, stopping
                ' at the first match.
                Dim ConceptoRepetido As Boolean = False
                For Each FilaRecorrida As DataGridViewRow In dgConceptos.Rows
                    ' The IsNumeric test on this row's Tag keeps manual concepts, which carry no
                    ' article number, from matching each other. Example: two rows with Tag 57,
                    ' size M, red and the same measure mark the row being validated. Size L in
                    ' either row would not.
                    If Fila <> FilaRecorrida.Index And IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Tag, "", "dd/MM/yy")) _
                    And CStr(ExtraeCampo(dgConceptos.Rows(Fila).Tag, "", "dd/MM/yy")) = CStr(ExtraeCampo(FilaRecorrida.Tag, "", "dd/MM/yy")) _
                    And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, "", "dd/MM/yy") = ExtraeCampo(FilaRecorrida.Cells(cTalla.Name).Value, "", "dd/MM/yy") _
                    And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "", "dd/MM/yy") = ExtraeCampo(FilaRecorrida.Cells(cColor.Name).Value, "", "dd/MM/yy") _
                    And ExtraeCampo(dgConceptos.Rows(Fila).Cells(CMedida.Name).Value, "", "dd/MM/yy") = ExtraeCampo(FilaRecorrida.Cells(CMedida.Name).Value, "", "dd/MM/yy") Then
                        ConceptoRepetido = True
                        Exit For

                    End If
                Next
                If ConceptoRepetido Then
                    dgConceptos.Rows(Fila).ErrorText = "Ya se ha introducido este artículo con la misma medida en el pedido. " & _
                        "Elimine este concepto y añada la cantidad indicada al concepto existente."
                Else
                    ' In a return, a positive quantity is an error, while 0 or -2 passes. This
                    ' message is set, but the tooltips below are still filled.
                    If ckDevolucion.Checked And CDec(TextoNumerico(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value, "", "dd/MM/yy"), "0", -1, False)) > 0 Then _
                        dgConceptos.Rows(Fila).ErrorText = "La cantidad indicada ha de ser negativa en una devolución."

                    ' Mostramos el tooltip del producto seleccionado.
                    dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = Datos.InformacionArticulo
                    ' The article information goes on both the reference and the name cells. Size,
                    ' colour and measure cells each get their own list.
                    dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = Datos.InformacionArticulo
                    dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = Datos.InformacionTallas
                    dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = Datos.InformacionColores
                    dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = Datos.InformacionMedidas

                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Deleting lines changes the order amounts, so the total is recalculated after every removal.
    ''' </summary>
    Private Sub dgConceptos_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgConceptos.RowsRemoved
        CalcularTotal()
    End Sub


    ''' <summary>
    ''' Copies one stored order detail into a grid row. The Tag receives the article number as text,
    ''' and validation and the size, colour and measure lists read it later.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.DetallePedidoSalidaRow, ByRef FilaGrid As DataGridViewRow)

        FilaGrid.Tag = CStr(Row.NArticulo)
        FilaGrid.Cells(cReferencia.Name).Value = Row.Referencia
        FilaGrid.Cells(cCodBarras.Name).Value = Row.CodBarras
        FilaGrid.Cells(cCodBarras2.Name).Value = Row.CodBarras2
        FilaGrid.Cells(cReferenciaCliente.Name).Value = Row.ReferenciaCliente
        FilaGrid.Cells(cCodBarrasCliente.Name).Value = Row.CodBarrasCliente
        FilaGrid.Cells(cReferenciaProveedor.Name).Value = Row.ReferenciaProveedor
        FilaGrid.Cells(cCodBarrasProveedor.Name).Value = Row.CodBarrasProveedor
        FilaGrid.Cells(cArticulo.Name).Value = Row.Concepto
        FilaGrid.Cells(cColor.Name).Value = Row.Color
        FilaGrid.Cells(cTalla.Name).Value = Row.Talla
        ' Zero quantities and amounts appear as empty cells instead of 0. CantidadMedida, cost and
        ' tariff prices are written even when they are zero.
        FilaGrid.Cells(cCantidad.Name).Value = CStr(IIf(Row.Cantidad = 0, "", Row.Cantidad))
        FilaGrid.Cells(cCantidadPreparar.Name).Value = CStr(IIf(Row.CantidadPreparar = 0, "", Row.CantidadPreparar))
        FilaGrid.Cells(cCantidadReservada.Name).Value = CStr(IIf(Row.CantidadReservada = 0, "", Row.CantidadReservada))
        FilaGrid.Cells(cCantidadServida.Name).Value = CStr(IIf(Row.CantidadServida = 0, "", Row.CantidadServida))
        FilaGrid.Cells(CMedida.Name).Value = Row.NMedida
        FilaGrid.Cells(cCantidadMedida.Name).Value = CStr(Row.CantidadMedida)
        ' Money values use the sales decimal format string from Aplicacion.Decimales.DecimVenta.
        FilaGrid.Cells(cPrecio.Name).Value = IIf(Row.Precio = 0, "", Row.Precio.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cImporte.Name).Value = IIf(Row.Importe = 0, "", Row.Importe.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cImporteConDto1.Name).Value = IIf(Row.ImporteConDto1 = 0, "", Row.ImporteConDto1.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cPrecioDivisa.Name).Value = IIf(Row.PrecioDivisa = 0, "", Row.PrecioDivisa.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cImporteDivisa.Name).Value = IIf(Row.ImporteDivisa = 0, "", Row.ImporteDivisa.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cImporteConDto1Divisa.Name).Value = IIf(Row.ImporteConDto1Divisa = 0, "", Row.ImporteConDto1Divisa.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cDto.Name).Value = IIf(Row.Dto = 0, "", Row.Dto.ToString())
        FilaGrid.Cells(cDto2.Name).Value = IIf(Row.Dto2 = 0, "", Row.Dto2.ToString())
        FilaGrid.Cells(cTipoIva.Name).Value = Row.NombreTipoIva
        FilaGrid.Cells(cNTipoIva.Name).Value = Row.NTipoIva
        FilaGrid.Cells(cPorcCom.Name).Value = IIf(Row.PorcentajeComision = 0, "", Row.PorcentajeComision.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cValCom.Name).Value = IIf(Row.ValorComision = 0, "", Row.ValorComision.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cNMotivoDevolucion.Name).Value = Row.NMotivoDevolucion
        FilaGrid.Cells(cMotivoDevolucion.Name).Value = Row.NombreMotivoDevolucion
        FilaGrid.Cells(cCoste.Name).Value = Row.Coste
        FilaGrid.Cells(cPrecioTarifa.Name).Value = Row.PrecioTarifa.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cPrecioOfertaTarifa.Name).Value = Row.PrecioOfertaTarifa.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cOfertaActivaTarifa.Name).Value = Row.OfertaActivaTarifa
        ' Both tax totals start at 0 so the loop below can add to them.
        FilaGrid.Cells(cTotalTasas.Name).Value = 0
        FilaGrid.Cells(cTotalTasasDivisa.Name).Value = 0
        ' Tax lines stored as a table in the cTasas cell Tag are summed, once as is and once
        ' multiplied by the order conversion factor. Example: taxes of 1.50 and 2.00 with a factor
        ' of 1.1 give 3.50 and 3.85.
        If Not FilaGrid.Cells(cTasas.Index).Tag Is Nothing Then
            Dim Tabla As dsAplicacion.TasasDocumentosDataTable = FilaGrid.Cells(cTasas.Index).Tag
            For Each fila As dsAplicacion.TasasDocumentosRow In Tabla.Rows
                With FilaGrid.Cells(cTotalTasas.Name)
                    .Value += TextoNumerico(fila.Precio, "0", -1, False)
                End With
                With FilaGrid.Cells(cTotalTasasDivisa.Name)
                    .Value += TextoNumerico(CDec(fila.Precio) * Pedido.FactorConversionDivisa, "0", -1, False)
                End With
            Next
        Else
            ' Without a tax table, both totals are shown blank rather than 0.
            FilaGrid.Cells(cTotalTasas.Name).Value = ""
            FilaGrid.Cells(cTotalTasasDivisa.Name).Value = ""
        End If

        ' The price cells turn coral when the currency price equals the tariff offer price and the
        ' offer is active. Example: PrecioDivisa 9.95 against an active 9.95 offer is highlighted,
        ' but 10.50 is not.
        If Row.PrecioDivisa = Row.PrecioOfertaTarifa And Row.OfertaActivaTarifa Then
            FilaGrid.Cells(cPrecio.Name).Style.BackColor = Color.Coral
            FilaGrid.Cells(cPrecioDivisa.Name).Style.BackColor = Color.Coral
            FilaGrid.Cells(cPrecio.Name).ToolTipText = "Oferta Activa"
            FilaGrid.Cells(cPrecioDivisa.Name).ToolTipText = "Oferta Activa"
        Else
            ' An unset Color is Color.Empty, so the cells fall back to the grid's normal
            ' background, clearing an earlier highlight.
            Dim ColorDefecto As Color
            FilaGrid.Cells(cPrecio.Name).Style.BackColor = ColorDefecto
            FilaGrid.Cells(cPrecioDivisa.Name).Style.BackColor = ColorDefecto
            FilaGrid.Cells(cPrecio.Name).ToolTipText = Nothing
            FilaGrid.Cells(cPrecioDivisa.Name).ToolTipText = Nothing
        End If
        ' Any error stored on the detail row is carried into the grid row.
        FilaGrid.ErrorText = Row.ErrorTextDataGrid

    End Sub


#End Region

End Class
