Imports System.Data.SqlClient
Imports GestionComercial.clsOpciones.TiposOpcion
Imports TextBoxConFormatoVB.modFormato
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.IO
Imports GestionComercial.Moneda
Imports iTextSharp.text
Partial Public Class clsPedidoSalida

    ''' <summary>
    ''' Builds one size-by-colour grid report for a single order, then exports, previews or prints
    ''' it. Resumen switches to the summary layout, which pads the size columns and adds the tax and
    ''' due-date tables.
    ''' </summary>
    Shared Sub ImprimirTablaCruzada(ByVal NPedido As String, ByVal TotalPedido As Boolean, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As System.Drawing.Printing.PrinterSettings = Nothing, Optional ByVal Exportar As Boolean = False, Optional ByVal TipoExportacion As ExportFormatType = ExportFormatType.PortableDocFormat, Optional ByVal Resumen As Boolean = False)
        'Si se pasa a falso TotalPedido sólamente imprime las unidades pendientes de servir
        Dim Pedido As New clsPedidoSalida(NPedido)
        ' The ReportClass is replaced further down by the concrete report that Resumen chooses.
        Dim Report As CrystalDecisions.CrystalReports.Engine.ReportClass
        Dim objetoimpresion As DataSetImp = New DataSetImp()
        Dim dt As DataSet = New DataSet
        Dim dtTallas As DataSet = New DataSet
        ' This is the least number of size columns the summary layout is padded to.
        Dim numLineas As Integer = 20
        'Cabecera: Empresa
        CargarDatosEmpresa(objetoimpresion, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)
        ' The header fields are read from Rows(0), so NPedido must match an existing order.
        ' Because dt is reused by the next queries, these fields are read into the Factura row
        ' before those queries run.
        ConsultaSQL("SELECT Clientes.web,Clientes.Telefono,Clientes.CodContable, TiposRetencion.Valor AS ValorRetenc , TiposIVA.Valor as ValorI, TiposIVA.ValorRecargo AS ValorRec " & _
                    " FROM Pedidos LEFT OUTER JOIN Clientes ON Pedidos.NCliente=Clientes.NCliente LEFT OUTER JOIN " & _
                    " TiposRetencion ON Pedidos.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN " & _
                    " TiposIVA ON TiposIVA.NIVA = Pedidos.TipoIva " & _
                    " WHERE Pedidos.NPedido='" & Replace(NPedido, "'", "''") & "'", dt)

        'Cabecera: Cliente
        objetoimpresion.Factura.AddFacturaRow(NPedido, Pedido.NCliente, Pedido.DatosImpresionCliente, Pedido.NIF, Pedido.DireccionEntrega, Pedido.CPostal, Pedido.Poblacion, Pedido.Provincia, Pedido.Pais, Pedido.FechaPedido, Pedido.BaseImponible, CDbl(ExtraeCampo(dt.Tables(0).Rows(0)("ValorI"), 0, "dd/MM/yy")), Pedido.ImporteIva, Pedido.Total, Pedido.TipoFormaPago, Pedido.NFormaPago, IIf(Pedido.TipoFormaPago = TiposFormasPago.FormaPago, Pedido.NombreFormaPago, "Contado"), "", "", "", "", IIf(Pedido.ImprimirObservaciones, Pedido.Observaciones, ""), Pedido.DescuentoProntoPago, Pedido.ImporteDescuentoProntoPagoDivisa, "", "", ExtraeCampo(dt.Tables(0).Rows(0)("ValorRetenc"), 0, "dd/MM/yy"), Pedido.ImporteRetencion, CDbl(ExtraeCampo(dt.Tables(0).Rows(0)("ValorRec"), 0, "dd/MM/yy")), Pedido.ImporteRecargo.ToString("0.00"), ExtraeCampo(dt.Tables(0).Rows(0)("CodContable"), "", "dd/MM/yy"), "PEDIDO", Pedido.NombreRepresentante, "", "", "€", Pedido.FechaEntrega, New clsRepresentante(Pedido.NRepresentante).Web, ExtraeCampo(dt.Tables(0).Rows(0)("Telefono"), "", "dd/MM/yy"), Pedido.FechaEntrega, Pedido.NPedidoCliente, Pedido.NombreTransportista, "", "", "", "", Pedido.Telefono, Pedido.Fax, ExtraeCampo(dt.Tables(0).Rows(0)("web"), "", "dd/MM/yy"))

        ' dt now holds one row per distinct size group among the order's lines. A line whose
        ' article has no match in Articulos gives a null group.
        ConsultaSQL("Select  DISTINCT  Articulos.NGrupoTallas from ArticulosPedidos left outer JOIN  Articulos ON ArticulosPedidos.NArticulo = Articulos.NArticulo Where NPedido='" & Replace(NPedido, "'", "''") & "' order by Articulos.Ngrupotallas", dt)
        'Cargar todos los grupos de tallas que requiere el pedido en cuestión.
        For Each r1 As DataRow In dt.Tables(0).Rows
            ' An empty size group is matched with "is null" rather than "=''", and the sizes come
            ' back sorted by Orden.
            ConsultaSQL("Select * from Tallas Where NGrupoTallas" & IIf(ExtraeCampo(r1("NGrupoTallas"), "", "dd/MM/yy") = "", " is null", "='" & ExtraeCampo(r1("NGrupoTallas"), "", "dd/MM/yy") & "'") & " order by Orden", dtTallas)
            ' A group with no sizes still gets one blank size row with order 0, so its lines keep
            ' a column.
            If dtTallas.Tables(0).Rows.Count > 0 Then
                For Each r2 As DataRow In dtTallas.Tables(0).Rows
                    Dim nombreTalla As String
                    ' The size "NINGUNA" is shown as a blank column heading.
                    nombreTalla = IIf(ExtraeCampo(r2("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(r2("Talla"), "", "dd/MM/yy"))
                    objetoimpresion.Tallas.AddTallasRow(nombreTalla, ExtraeCampo(r1("NGrupoTallas"), "", "dd/MM/yy"), ExtraeCampo(r2("Orden"), "", "dd/MM/yy"), NPedido)
                Next
            Else
                ' This placeholder size row has an empty group and order 0.
                objetoimpresion.Tallas.AddTallasRow("", "", 0, NPedido)
            End If
        Next

        ' Rows are sorted by size group, article and concept, so the detail follows the same group
        ' order as the Tallas rows.
        ConsultaSQL("SELECT ArticulosPedidos.*, Articulos.NGrupoTallas AS NGrupoT,isnull(Articulos.Nombre,Concepto) AS Articulo" & _
                " FROM  ArticulosPedidos left outer JOIN  Articulos ON ArticulosPedidos.NArticulo = Articulos.NArticulo" & _
                " Where NPedido='" & Replace(NPedido, "'", "''") & "' Order By Articulos.NGrupoTallas,ArticulosPedidos.NArticulo,ArticulosPedidos.NConcepto", dt)
        Dim desTalla As String
        Dim desColor As String
        Dim tPrecio As Double
        Dim tCantidad As String
        For Each r As DataRow In dt.Tables(0).Rows
            ' The values "NINGUNA" and "NINGUNO" are printed as blanks, so the cell has no label.
            desTalla = IIf(ExtraeCampo(r("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(r("Talla"), "", "dd/MM/yy"))
            desColor = IIf(ExtraeCampo(r("Color"), "", "dd/MM/yy") = "NINGUNO", "", ExtraeCampo(r("Color"), "", "dd/MM/yy"))
            If TotalPedido Then
                ' Both discounts are added, not compounded. For example, Precio 80 with Dto 10 and
                ' Dto2 5 gives 80 - 80*15/100 = 68.
                tPrecio = ExtraeCampo(r("Precio"), 0, "dd/MM/yy") - (ExtraeCampo(r("Precio"), 0, "dd/MM/yy") * (ExtraeCampo(r("Dto"), 0, "dd/MM/yy") + ExtraeCampo(r("Dto2"), 0, "dd/MM/yy")) / 100)
                objetoimpresion.DetallePedido.AddDetallePedidoRow(ExtraeCampo(r("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(r("Referencia"), "", "dd/MM/yy"), ExtraeCampo(r("Articulo"), "", "dd/MM/yy"), desColor, desTalla, ExtraeCampo(r("Cantidad"), 0, "dd/MM/yy"), ExtraeCampo(r("Precio"), 0, "dd/MM/yy"), ExtraeCampo(r("Importe"), 0, "dd/MM/yy"), ExtraeCampo(r("NGrupoT"), "", "dd/MM/yy"), tPrecio, NPedido)
            Else
                ' When nothing is pending, tCantidad is set to "0" but no row is added, so fully
                ' served lines drop out of this report. Nothing here stops the pending quantity
                ' from going below zero.
                If ExtraeCampo(r("Cantidad"), 0, "dd/MM/yy") - ExtraeCampo(r("CantidadServida"), 0, "dd/MM/yy") = 0 Then
                    tCantidad = "0"
                Else
                    ' Pending is Cantidad minus CantidadServida, kept as text. For example, 12
                    ' ordered and 5 served gives "7".
                    tCantidad = ExtraeCampo(r("Cantidad"), 0, "dd/MM/yy") - ExtraeCampo(r("CantidadServida"), 0, "dd/MM/yy")
                    tPrecio = ExtraeCampo(r("Precio"), 0, "dd/MM/yy") - (ExtraeCampo(r("Precio"), 0, "dd/MM/yy") * (ExtraeCampo(r("Dto"), 0, "dd/MM/yy") + ExtraeCampo(r("Dto2"), 0, "dd/MM/yy")) / 100)
                    objetoimpresion.DetallePedido.AddDetallePedidoRow(ExtraeCampo(r("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(r("Referencia"), "", "dd/MM/yy"), ExtraeCampo(r("Articulo"), "", "dd/MM/yy"), desColor, desTalla, tCantidad, ExtraeCampo(r("Precio"), 0, "dd/MM/yy"), ExtraeCampo(r("Importe"), 0, "dd/MM/yy"), ExtraeCampo(r("NGrupoT"), "", "dd/MM/yy"), tPrecio, NPedido)
                End If
            End If
        Next
        If Resumen Then
            Dim da As DataView = New DataView(dt.Tables(0))
            ' dt now holds the order's lines, so MAX counts the distinct sizes actually ordered,
            ' across all size groups.
            Dim MAX As Double = da.ToTable(True, "Talla").Rows.Count
            While MAX < numLineas
                ' Each filler is padded to a different width, so it stays a separate column. Orden
                ' 1000+MAX sorts fillers after the real sizes. For example, 17 sizes add fillers
                ' of width 17 to 19 with orders 1017 to 1019.
                objetoimpresion.Tallas.AddTallasRow("".PadRight(MAX), "---".PadRight(MAX), 1000 + MAX, NPedido)
                ' A zero-quantity detail line for each filler size makes its column appear in the
                ' grid.
                objetoimpresion.DetallePedido.AddDetallePedidoRow("", "", "", "", "".PadRight(MAX), 0.0, 0, 0.0, "---".PadRight(MAX), 0.0, NPedido)
                MAX += 1
            End While
        End If
        If Resumen Then
            ' The VAT summary is filled only when NDivisa is 0, but due dates are always listed in
            ' summary mode.
            If Pedido.NDivisa = 0 Then
                For Each r As dsAplicacion.IvaRow In Pedido.dtIva.Rows
                    objetoimpresion.ResumenIVA.AddResumenIVARow(r.BaseImponible, r.NombreTipoIva, r.CuotaIva, r.CuotaRecargo, r.Total)
                Next
            End If
            For Each r As dsAplicacion.VencimientosRow In Pedido.dtVencimientos.Rows
                objetoimpresion.Vencimientos.AddVencimientosRow(r.Numero, r.Fecha, r.TotalDivisa, r.NombreClase)
            Next
        End If
        'Asociar informe correspondiente
        Report = New CrystalDecisions.CrystalReports.Engine.ReportClass
        ' Resumen picks the summary layout, which uses the ResumenIVA and Vencimientos tables
        ' filled above. Otherwise the plain grid is used.
        If Resumen Then
            Report = New PedidoTablaCruzadaResumen
            Report.SetDataSource(objetoimpresion)
        Else
            Report = New PedidoTablaCruzada
            Report.SetDataSource(objetoimpresion)
        End If

        ' Export takes priority over printing. After that, preview is chosen before the printer
        ' dialog, and the printer dialog before silent printing.
        If Not Exportar Then
            If Previsualizar Then
                Dim fImp As New dlgImprimir
                fImp.Impresora.ReportSource = Report
                fImp.Impresora.Refresh()
                fImp.ShowDialog()
            ElseIf SolicitarImpresora Then
                Dim PrintD As New PrintDialog
                ' Fresh settings make the dialog open on the system default printer each time.
                PrintD.PrinterSettings = New System.Drawing.Printing.PrinterSettings
                If PrintD.ShowDialog() = DialogResult.OK Then
                    ' The chosen printer, copies, collation and page range are passed straight to
                    ' the report. Cancelling the dialog prints nothing.
                    Report.PrintOptions.PrinterName = PrintD.PrinterSettings.PrinterName
                    Report.PrintToPrinter(PrintD.PrinterSettings.Copies, PrintD.PrinterSettings.Collate, PrintD.PrinterSettings.FromPage, PrintD.PrinterSettings.ToPage)
                End If
            Else
                Report.SetDataSource(objetoimpresion)
                If Not ParametrosImpresion Is Nothing Then
                    ' With given settings, the report goes to that printer with its copies and
                    ' page range, and no dialog is shown.
                    Report.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                    Report.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)
                Else
                    ' With no settings given, one uncollated copy goes to the report's own
                    ' printer, and page range 0 to 0 prints every page.
                    Report.PrintToPrinter(1, False, 0, 0)

                End If
            End If
        Else
            ' FormatoExportacion gives the suffix for the chosen format, which is appended to the
            ' file name.
            Dim Formato As String = FormatoExportacion(TipoExportacion)
            ' The file goes to the temp folder and is named after the order number, so exporting
            ' the same order again writes the same file.
            Report.ExportToDisk(TipoExportacion, IO.Path.GetTempPath & "Pedido" & NPedido & Formato)
        End If
    End Sub

End Class
