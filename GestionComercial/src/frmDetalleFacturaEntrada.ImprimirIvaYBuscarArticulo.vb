' Part of the supplier-invoice entry form. A shared routine loads one invoice header and its lines
' into a report dataset, then previews or prints it. Handlers keep per-line VAT, the VAT summary
' grid and the totals in step. An item search adds rows to the concepts grid. The VAT handlers
' raise modificandoIva while they recalculate each row, then call CalcularImporte followed by
' CalcularTotal. The search inserts rows through NuevaFilaConceptos, fills and validates each row,
' and recalculates totals in the same order.
Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so it can print any invoice without an open form; the invoice number is the only key
    ''' used for both queries.
    ''' </summary>
    Public Shared Sub Imprimir(NFacturaImprimir As String, Optional Previsualizar As Boolean = False, Optional SolicitarImpresora As Boolean = False)
        Dim DatosImp As New DataSetImp
        Dim RowCabecera As DataRow
        Dim dsCabecera As New DataSet
        ' Apostrophes are doubled so the number stays inside the SQL string literal; the unescaped
        ' value is what goes into the report row.
        Dim NFacturaSQL As String = Replace(NFacturaImprimir, "'", "''")

        CargarDatosEmpresa(DatosImp, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)

        ' Suppliers are inner joined, so an invoice without a matching supplier returns no row and
        ' ends in the not-found message. Retention, VAT type and payment method are outer joins,
        ' so they arrive as nulls and are defaulted below. TotalDto is Total times Descuento2 over
        ' 100, with a null discount counted as 0: Total 200 and Descuento2 5 give 10.
        ConsultaSQL("SELECT FacturasEntrada.*,(FacturasEntrada.Total*isNull(FacturasEntrada.Descuento2,0)/100) As TotalDto,TiposRetencion.Valor AS ValorRetenc, TiposIVA.Valor as ValorI, TiposIVA.ValorRecargo AS ValorRec, Proveedores.Nombre As Proveedor,Proveedores.CIF,Proveedores.Direccion,Proveedores.CPostal,Proveedores.Poblacion,Proveedores.Provincia,Proveedores.Pais,FormasPago.Descripcion As FormaPago,Proveedores.Telefono,Proveedores.Fax,Proveedores.web " _
                + "FROM  Proveedores INNER JOIN  FacturasEntrada ON Proveedores.NProveedor = FacturasEntrada.NProveedor LEFT OUTER JOIN  TiposRetencion ON FacturasEntrada.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN  TiposIVA ON FacturasEntrada.TipoIva = TiposIVA.NIVA LEFT OUTER JOIN  FormasPago ON FacturasEntrada.CPago = FormasPago.CPago " _
                + " WHERE FacturasEntrada.NFactura='" & NFacturaSQL & "'", dsCabecera)

        ' Only the first returned row is used as the header.
        If dsCabecera.Tables(0).Rows.Count > 0 Then
            RowCabecera = dsCabecera.Tables(0).Rows(0)

            Dim Poblacion, Provincia, Pais, CPostal, DatosPro As String

            Poblacion = ExtraeCampo(RowCabecera("Poblacion"), "", "dd/MM/yy")
            Provincia = ExtraeCampo(RowCabecera("Provincia"), "", "dd/MM/yy")
            Pais = ExtraeCampo(RowCabecera("Pais"), "", "dd/MM/yy")
            CPostal = ExtraeCampo(RowCabecera("CPostal"), "", "dd/MM/yy")
            ' Builds the multi-line supplier block: name, address, "CPostal - Poblacion", province
            ' and country, one per line.
            DatosPro = ExtraeCampo(RowCabecera("Proveedor"), "", "dd/MM/yy") & vbNewLine & _
            ExtraeCampo(RowCabecera("Direccion"), "", "dd/MM/yy") & vbNewLine & _
            CPostal & " - " & Poblacion & vbNewLine & _
            Provincia & vbNewLine & _
            Pais

            ' Arguments are positional and must follow the column order of the Factura table; the
            ' empty strings and Now values fill columns this report does not use. A null date
            ' becomes the current date, a null payment method becomes "Contado", and VAT,
            ' retention and surcharge figures are formatted to two decimals.
            DatosImp.Factura.AddFacturaRow(NFacturaImprimir, ExtraeCampo(RowCabecera("NProveedor"), "", "dd/MM/yy"), DatosPro, ExtraeCampo(RowCabecera("CIF"), "", "dd/MM/yy"), ExtraeCampo(RowCabecera("Direccion"), "", "dd/MM/yy"), "", ExtraeCampo(RowCabecera("CPostal"), "", "dd/MM/yy") + "  " + ExtraeCampo(RowCabecera("Poblacion"), "", "dd/MM/yy"), ExtraeCampo(RowCabecera("Provincia"), "", "dd/MM/yy"), ExtraeCampo(RowCabecera("Pais"), "", "dd/MM/yy"), CDate(ExtraeCampo(RowCabecera("Fecha"), Now(), "dd/MM/yy")), CDbl(ExtraeCampo(RowCabecera("BaseImponible"), 0, "dd/MM/yy")), Format(CDbl(ExtraeCampo(RowCabecera("ValorI"), 0, "dd/MM/yy")), "0.00"), CDbl(ExtraeCampo(RowCabecera("ImporteIva"), 0, "dd/MM/yy")), CDbl(ExtraeCampo(RowCabecera("Total"), 0, "dd/MM/yy")), ExtraeCampo(RowCabecera("FormaPago"), "Contado", "dd/MM/yy"), "", "", "", "", "", "", ExtraeCampo(RowCabecera("Observaciones"), "", "dd/MM/yy"), ExtraeCampo(RowCabecera("Descuento2"), 0, "dd/MM/yy"), CDbl(Format(ExtraeCampo(RowCabecera("TotalDto"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimVenta)), "", "", CDbl(Format(CDbl(ExtraeCampo(RowCabecera("ValorRetenc"), 0, "dd/MM/yy")), "0.00")), CDbl(Format(CDbl(ExtraeCampo(RowCabecera("ImporteRetencion"), 0, "dd/MM/yy")), "0.00")), Format(CDbl(ExtraeCampo(RowCabecera("ImporteRecargo"), 0, "dd/MM/yy")), "0.00"), Format(CDbl(ExtraeCampo(RowCabecera("ValorRec"), 0, "dd/MM/yy")), "0.00"), ExtraeCampo(RowCabecera("FacturaProveedor"), "", "dd/MM/yy"), "FACTURA DE PROVEEDOR", "", "", "", "€", Now, "", "", Now, "", "", "", "", "", "", ExtraeCampo(RowCabecera("Telefono"), "", "dd/MM/yy"), ExtraeCampo(RowCabecera("Fax"), "", "dd/MM/yy"), ExtraeCampo(RowCabecera("web"), "", "dd/MM/yy"))

            Dim objeto As Object
            ' Consecutive line number, starting at 0, stored as the first column of each detail
            ' row.
            Dim i As Int64 = 0
            Dim Talla As String
            'Carga en la tabla de detalle del informe
            Dim dsDetalles As New DataSet
            Dim RowDetalles As DataRow
            Dim Color As String
            ' Ordered by NConcepto so the printed lines follow the entry order.
            ConsultaSQL("SELECT * FROM DetalleFacturaEntrada WHERE NFactura='" & NFacturaSQL & "' Order By NConcepto", dsDetalles)
            For Each RowDetalles In dsDetalles.Tables(0).Rows
                ' The placeholder values "NINGUNA" and "NINGUNO" are blanked so the report shows
                ' no size or colour for those lines.
                Talla = IIf(ExtraeCampo(RowDetalles("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(RowDetalles("Talla"), "", "dd/MM/yy"))
                Color = IIf(ExtraeCampo(RowDetalles("Color"), "", "dd/MM/yy") = "NINGUNO", "", ExtraeCampo(RowDetalles("Color"), "", "dd/MM/yy"))

                ' A null price or amount prints as an empty cell rather than 0; values present are
                ' formatted with the purchase decimals pattern.
                DatosImp.DetalleAlbEntrada.AddDetalleAlbEntradaRow(i, ExtraeCampo(RowDetalles("Cantidad"), "", "dd/MM/yy"), ExtraeCampo(RowDetalles("Concepto"), "", "dd/MM/yy"), "", Color, Talla, IIf(IsDBNull(RowDetalles("Precio")), "", Format(ExtraeCampo(RowDetalles("Precio"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)), ExtraeCampo(RowDetalles("Dto"), "", "dd/MM/yy"), IIf(IsDBNull(RowDetalles("Importe")), "", Format(ExtraeCampo(RowDetalles("Importe"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)), "", ExtraeCampo(RowDetalles("Referencia"), "", "dd/MM/yy"), "", "", ExtraeCampo(RowDetalles("NMedida"), "", "dd/MM/yy"), "", "", "", "", "", "", "")
                i = i + 1

            Next
            ' objeto is typed Object, so SetDataSource, PrintOptions, PrintToPrinter, Close and
            ' Dispose are resolved at run time on whichever report class is chosen here.
            If moduloSinTallaColor Then
                objeto = New FacturaEntradaSinTallaColor
            Else
                objeto = New FacturaEntrada
            End If
            objeto.SetDataSource(DatosImp)

            ' There are three outputs: a preview dialog, a printer picked by the user, or one
            ' uncollated copy on the report's current printer.
            If Previsualizar = True Then
                Dim dlgImp As New dlgImprimir
                dlgImp.Impresora.ReportSource = objeto
                dlgImp.Impresora.Refresh()
                dlgImp.ShowDialog()
                dlgImp.Dispose()
            Else
                If SolicitarImpresora = True Then
                    Dim Dialogo As New PrintDialog
                    ' A fresh PrinterSettings starts the dialog from the default printer; if the
                    ' user cancels, nothing is printed but the report is still closed below.
                    Dialogo.PrinterSettings = New System.Drawing.Printing.PrinterSettings
                    If Dialogo.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        objeto.PrintOptions.PrinterName = Dialogo.PrinterSettings.PrinterName
                        objeto.PrintToPrinter(Dialogo.PrinterSettings.Copies, Dialogo.PrinterSettings.Collate, Dialogo.PrinterSettings.FromPage, Dialogo.PrinterSettings.ToPage)
                    End If
                Else
                    objeto.PrintToPrinter(1, False, 0, 0)
                End If
            End If
            ' Reached after every output mode, so the report is released even when printing was
            ' cancelled.
            objeto.Close()
            objeto.Dispose()
        Else
            MsgBox("NO EXISTE LA FACTURA A IMPRIMIR", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' When checked, the header VAT panel is hidden and the per-line VAT column is shown. When
    ''' cleared, every row is reset to the header VAT type and recomputed, because the header panel
    ''' becomes the source again.
    ''' </summary>
    Private Sub chIvaXLinea_CheckedChanged(sender As Object, e As EventArgs) Handles chIvaXLinea.CheckedChanged
        If chIvaXLinea.Checked Then
            pIva.Visible = False
            ivaxlineaCompras = True
            cTipoIva.Visible = True
        Else
            cTipoIva.Visible = False
            pIva.Visible = True
            ivaxlineaCompras = False
            'El Iva en las lineas no esta marcado y como mostramos el panel del iva por defecto hay que recalcular los importes de todas las filas
            modificandoIva = True
            Dim fila As DataGridViewRow
            For Each fila In dgConceptos.Rows
                fila.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                CalcularImporteFila(fila.Index)
            Next
            modificandoIva = False
        End If
        ' Totals are recomputed in both branches, line amounts first and the grand total second.
        CalcularImporte()
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Cancelling suppresses the grid's default data-error dialog. The method has no Handles
    ''' clause, so it runs only where it is attached with AddHandler.
    ''' </summary>
    Private Sub TablaM_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' A change of header VAT type is pushed into every row and recomputed, so all lines share the
    ''' new type.
    ''' </summary>
    Private Sub cbTipoIVA_SelectedIndexChanged_2(sender As Object, e As EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        Dim fila As DataGridViewRow
        modificandoIva = True
        'Es el unico que no tiene el tag asignado
        dgConceptos.Columns(cTipoIva.Name).Tag = cbTipoIVA.Text
        For Each fila In dgConceptos.Rows
            fila.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
            CalcularImporteFila(fila.Index)
        Next
        modificandoIva = False
        CalcularImporte()
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Detaches the text-change handler from the editing control once editing ends.
    ''' </summary>
    Private Sub lstIva_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles lstIva.CellEndEdit
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
        End If

        ' Only an edited VAT amount cell triggers recalculation of the VAT total and the grand
        ' total.
        If e.ColumnIndex = lstIva.Columns(cCuotaIva2.Name).Index Then
            CalculaIva()
            CalcularTotal()
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the VAT summary grid from its own cells and writes the total VAT into lbImporteIVA.
    ''' </summary>
    Private Sub CalculaIva()
        Dim TotalIVA, PorDto As Decimal
        Dim Fila As DataGridViewRow

        PorDto = CDec(TextoNumerico(txtDtoPPago.Text, "0", -1, False))
        For Each Fila In lstIva.Rows
            ' Columns are read by position, so the column order of lstIva must not change. The row
            ' total is column 1 plus columns 3 and 4: 100 + 21 + 5.20 gives "126.20".
            Fila.Cells(5).Value = Format(CDec(Fila.Cells(1).Value) + CDec(Fila.Cells(3).Value) + CDec(Fila.Cells(4).Value), "0.00")
            ' Each VAT amount is rounded half away from zero before summing, so 10.125 counts as
            ' 10.13.
            TotalIVA = TotalIVA + Math.Round(CDec(Fila.Cells(3).Value), 2, MidpointRounding.AwayFromZero)
        Next Fila
        lbImporteIVA.Text = TotalIVA.ToString("0.00")
    End Sub

    ''' <summary>
    ''' Origin index 1 opens the raw-material search, filtered by supplier, with multi-selection and
    ''' quantities. Any other origin opens the article search.
    ''' </summary>
    Private Sub btnBuscarArticulo_Click(sender As Object, e As EventArgs) Handles btnBuscarArticulo.Click
        If cbOrigenDefecto.SelectedIndex = 1 Then
            Dim dgM As New dlgBuscadorMateriasPrimas
            dgM.NProveedorFiltrar = txtNProveedor.Text
            dgM.NombreProveedorFiltrar = lblNombre.Text
            dgM.SeleccionMultiple = True
            dgM.EspecificarCantidad = True
            dgM.Owner = Me
            If dgM.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim NFila As Integer
                Dim dato As clsDatosMateriaPrima
                For Each Fila As dsAplicacion.MateriasPrimasRow In dgM.dtSeleccion
                    dato = New clsDatosMateriaPrima
                    dato.CargarDatosDesdeColumna(CStr(Fila.NMateriaPrima), clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, Fila.Color, "", txtNProveedor.Text, False, "")
                    ' A zero number means the lookup loaded nothing, and that selection is
                    ' skipped.
                    If dato.NMateriaPrima > 0 Then
                        ' Raw materials take the purchase unit defaults, whereas articles below
                        ' take the sale unit defaults.
                        dato.NMedida = dato.NMedidaCompraDefecto 'asignamos la unidad
                        dato.CantidadMedida = dato.CantidadMedidaCompraDefecto  'Y la cantidad de la linea
                        NFila = NuevaFilaConceptos()
                        AsignarDatosFilaConceptosMateriasPrimas(NFila, dato, CStr(Fila.Cantidad), "", "")
                        ValidarDatosFila(NFila)
                    End If
                Next
                CalcularImporte()
                CalcularTotal()
            End If
        Else
            ' Commits any pending cell edit before new rows are inserted around it.
            dgConceptos.EndEdit()
            Dim dgBuscadorArticulos As New dlgBuscadorArticulos
            Dim rwCombinaciones As DataRow
            Dim NFila As Integer
            Dim datos As clsDatosArticulo

            dgBuscadorArticulos.Owner = Me
            dgBuscadorArticulos.ShowDialog()
            ' An empty code means the search closed without a choice, and nothing is added.
            If dgBuscadorArticulos.Codigo <> "" Then
                datos = New clsDatosArticulo
                datos.CargarDatosDesdeColumna(dgBuscadorArticulos.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                If datos.NArticulo > 0 Then
                    ' Articles with sizes and colours add one row per combination. The same datos
                    ' object is reloaded with each combination's size and colour, so every row is
                    ' filled before the next reload overwrites it.
                    If datos.UsarTallasColores Then
                        Dim DtArticulos As New dsAplicacion.CombinacionesArticuloDataTable
                        DtArticulos = datos.AñadirCombinaciones(CStr(datos.NArticulo))
                        For Each rwCombinaciones In DtArticulos.Rows
                            datos.CargarDatosDesdeColumna(dgBuscadorArticulos.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, CStr(rwCombinaciones("Talla")), CStr(rwCombinaciones("Color")), "", "", "", txtNProveedor.Text, "", False, "", "")
                            datos.NMedida = datos.NMedidaVentaDefecto
                            datos.CantidadMedida = datos.CantidadMedidaVentaDefecto
                            NFila = NuevaFilaConceptos()
                            AsignarDatosFilaConceptos(NFila, datos, CStr(rwCombinaciones("Cantidad")), "")
                            ValidarDatosFila(NFila)
                        Next
                    Else
                        datos.NMedida = datos.NMedidaVentaDefecto 'asignamos la unidad
                        datos.CantidadMedida = datos.CantidadMedidaVentaDefecto  'Y la cantidad de la linea
                        NFila = NuevaFilaConceptos()
                        ' With no quantity given, the row relies on the unit defaults set just
                        ' above.
                        AsignarDatosFilaConceptos(NFila, datos, "", "")
                        ValidarDatosFila(NFila)
                    End If
                    ' Totals are recomputed only when an article was actually loaded.
                    CalcularImporte()
                    CalcularTotal()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Añade una fila vacía (delante de la fila seleccionada si hay una) y devuelve su índice
    ''' </summary>
    Private Function NuevaFilaConceptos() As Integer
        ' The row is added first. With one selected row, a copy of it is inserted at the selection
        ' and the original is removed. Example: rows 0 to 4 with row 2 selected. Add gives 5;
        ' InsertCopy puts the copy at 2 and pushes the selected row to 3 and the original to 6,
        ' which is removed. 3 - 1 returns 2.
        Dim NFila As Integer = dgConceptos.Rows.Add

        If dgConceptos.SelectedRows.Count = 1 Then
            'CopyFila
            dgConceptos.Rows.InsertCopy(NFila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(NFila + 1)
            NFila = dgConceptos.SelectedRows(0).Index - 1
        End If
        Return NFila
    End Function


End Class
