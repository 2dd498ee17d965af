' Builds a single crosstab report, sizes across and order lines down, for a list of order numbers,
' then previews, prints or exports it. For each order it reads header, size and line data with SQL
' and adds rows to one shared DataSetImp. The Factura, Tallas and DetallePedido tables therefore
' hold all orders together. Only after every order has been loaded is the dataset bound to a
' PedidoTablaCruzada report. The optional flags then choose exactly one output path.
Imports System.Data.SqlClient

Partial Public Class clsPedidoSalida

#Region "Tablas cruzadas"

    Public Shared Sub ImprimirTablaCruzada(ByVal ArrayPedidos As ArrayList, ByVal TotalPedido As Boolean, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As System.Drawing.Printing.PrinterSettings = Nothing, Optional ByVal Exportar As Boolean = False, Optional ByVal TipoExportacion As CrystalDecisions.[Shared].ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, Optional ByVal Resumen As Boolean = False, Optional ByVal SinValorar As Boolean = False, Optional ByVal CarpetaExportacion As String = "")

        ' An empty folder means the file goes to the system temp path, which already ends in a
        ' separator. Any other folder gets a backslash appended so the file name can be
        ' concatenated directly.
        If CarpetaExportacion = "" Then
            CarpetaExportacion = IO.Path.GetTempPath
        Else
            CarpetaExportacion = CarpetaExportacion & "\"
        End If

        Dim PedidoReport As CrystalDecisions.CrystalReports.Engine.ReportClass
        Dim objDataSet As New DataSetImp
        Dim DatosCabecera As New DataSet
        Dim DatosTallas As New DataSet
        Dim rowPedidos As DataRow
        Dim rowLineas As DataRow
        Dim rowTallas As DataRow
        Dim NumeroConcepto As String
        Dim ImporteLinea As Double
        Dim tcCantidad As String
        Dim oPedido As clsPedidoSalida
        Dim Color As String
        Dim TallaLinea As String
        Dim RecPedidos As Double
        Dim ColumnasTallas As Integer = 20
        Dim oRepresentante As clsRepresentante

        Dim Pedido As String

        ' Called once before the loop, so company data is loaded a single time no matter how many
        ' orders are printed.
        CargarDatosEmpresa(objDataSet, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)
        ' Each element of ArrayPedidos is used as an order number string. All orders accumulate in
        ' the same dataset and end up in one report.
        For Each Pedido In ArrayPedidos
            ' Single quotes in the order number are doubled before being embedded in the SQL. The
            ' lookups use outer joins, and AddFacturaRow reads Rows(0) of this result, so the
            ' order itself must exist in Pedidos or that read fails.
            ConsultaSQL("SELECT Clientes.web,Clientes.Telefono,Clientes.CodContable, TiposRetencion.Valor AS ValorRetenc , TiposIVA.Valor as ValorI, TiposIVA.ValorRecargo AS ValorRec  FROM Pedidos LEFT OUTER JOIN Clientes ON Pedidos.NCliente=Clientes.NCliente LEFT OUTER JOIN  TiposRetencion ON Pedidos.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN  TiposIVA ON TiposIVA.NIVA = Pedidos.TipoIva  WHERE Pedidos.NPedido='" & Replace(Pedido, "'", "''") & "'", DatosCabecera)
            oPedido = New clsPedidoSalida(Pedido)
            ' The representative object supplies only its Web value to the header row.
            oRepresentante = New clsRepresentante(oPedido.NRepresentante)
            'Asignamos los datos de la cabecera
            objDataSet.Factura.AddFacturaRow(Pedido, oPedido.NCliente, oPedido.DatosImpresionCliente, oPedido.NIF, oPedido.DireccionEntrega, oPedido.CPostal, oPedido.Poblacion, oPedido.Provincia, oPedido.Pais, oPedido.FechaPedido, oPedido.BaseImponible, CDbl(ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("ValorI"), 0, "dd/MM/yy")), oPedido.ImporteIva, oPedido.Total, oPedido.TipoFormaPago, oPedido.NFormaPago, IIf(oPedido.TipoFormaPago = clsPedidoSalida.TiposFormasPago.FormaPago, oPedido.NombreFormaPago, "Contado"), "", "", "", "", IIf(oPedido.ImprimirObservaciones, oPedido.Observaciones, ""), oPedido.DescuentoProntoPago, oPedido.ImporteDescuentoProntoPagoDivisa, "", "", ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("ValorRetenc"), 0, "dd/MM/yy"), oPedido.ImporteRetencion, CDbl(ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("ValorRec"), 0, "dd/MM/yy")), oPedido.ImporteRecargo.ToString("0.00"), ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("CodContable"), "", "dd/MM/yy"), "PEDIDO", oPedido.NombreRepresentante, "", "", "€", oPedido.FechaEntrega, oRepresentante.Web, ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("Telefono"), "", "dd/MM/yy"), oPedido.FechaEntrega, oPedido.NPedidoCliente, oPedido.NombreTransportista, "", "", "", "", oPedido.Telefono, oPedido.Fax, ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("web"), "", "dd/MM/yy"))

            ' DatosCabecera is reused for every query in this loop, and Tables(0) is read right
            ' after each ConsultaSQL call. Because of the outer join, an article with no master
            ' record produces a null size group.
            ConsultaSQL("Select  DISTINCT  Articulos.NGrupoTallas from ArticulosPedidos left outer JOIN  Articulos ON ArticulosPedidos.NArticulo = Articulos.NArticulo Where NPedido='" & Replace(Pedido, "'", "''") & "' order by Articulos.Ngrupotallas", DatosCabecera)
            For Each rowPedidos In DatosCabecera.Tables(0).Rows
                'Obtenemos las tallas el grupo de tallas y las agregamos
                ConsultaSQL("Select * from Tallas Where NGrupoTallas" & IIf(ExtraeCampo(rowPedidos("NGrupoTallas"), "", "dd/MM/yy") = "", " is null", "='" & Replace(ExtraeCampo(rowPedidos("NGrupoTallas"), "", "dd/MM/yy"), "'", "''") & "'") & " order by Orden", DatosTallas)
                If DatosTallas.Tables(0).Rows.Count > 0 Then
                    For Each rowTallas In DatosTallas.Tables(0).Rows
                        ' The size "NINGUNA" becomes an empty label, so articles without sizes
                        ' show a blank column header.
                        TallaLinea = IIf(ExtraeCampo(rowTallas("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(rowTallas("Talla"), "", "dd/MM/yy"))
                        objDataSet.Tallas.AddTallasRow(TallaLinea, ExtraeCampo(rowPedidos("NGrupoTallas"), "", "dd/MM/yy"), ExtraeCampo(rowTallas("Orden"), "", "dd/MM/yy"), NumeroConcepto)
                    Next rowTallas
                Else
                    'Si no hay tallas agregamos linea vacías para visualizar la tabla
                    objDataSet.Tallas.AddTallasRow("", "", 0, Nothing)
                End If
            Next rowPedidos


            ' Lines are sorted by size group, article and concept. The Articulo column falls back
            ' to the line's Concepto when the article has no master name.
            ConsultaSQL("SELECT ArticulosPedidos.*, Articulos.NGrupoTallas AS NGrupoT,isnull(Articulos.Nombre,Concepto) AS Articulo FROM  ArticulosPedidos left outer JOIN  Articulos ON ArticulosPedidos.NArticulo = Articulos.NArticulo Where  NPedido='" & Replace(Pedido, "'", "''") & "' Order By Articulos.NGrupoTallas,ArticulosPedidos.NArticulo,ArticulosPedidos.NConcepto", DatosCabecera)
            For Each rowLineas In DatosCabecera.Tables(0).Rows
                ' Lines with "NINGUNA" as size or "NINGUNO" as colour get empty values, matching
                ' the empty size labels added above so they land in the same column.
                TallaLinea = IIf(ExtraeCampo(rowLineas("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(rowLineas("Talla"), "", "dd/MM/yy"))
                Color = IIf(ExtraeCampo(rowLineas("Color"), "", "dd/MM/yy") = "NINGUNO", "", ExtraeCampo(rowLineas("Color"), "", "dd/MM/yy"))
                ' True prints the full ordered quantity. False prints only the quantity still
                ' pending. Net unit price is computed identically in both branches.
                If TotalPedido = True Then
                    ' Both discounts are added, not compounded. With Precio 20, Dto 10 and Dto2 5
                    ' the result is 20 - 20*15/100 = 17.
                    ImporteLinea = ExtraeCampo(rowLineas("Precio"), 0, "dd/MM/yy") - ((ExtraeCampo(rowLineas("Precio"), 0, "dd/MM/yy") * (ExtraeCampo(rowLineas("Dto"), 0, "dd/MM/yy") + ExtraeCampo(rowLineas("Dto2"), 0, "dd/MM/yy"))) / 100)
                    objDataSet.DetallePedido.AddDetallePedidoRow(ExtraeCampo(rowLineas("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(rowLineas("Referencia"), "", "dd/MM/yy"), ExtraeCampo(rowLineas("Articulo"), "", "dd/MM/yy"), Color, TallaLinea, ExtraeCampo(rowLineas("Cantidad"), 0, "dd/MM/yy"), ExtraeCampo(rowLineas("Precio"), 0, "dd/MM/yy"), ExtraeCampo(rowLineas("Importe"), 0, "dd/MM/yy"), ExtraeCampo(rowLineas("NGrupoT"), "", "dd/MM/yy"), ImporteLinea, Pedido)
                Else
                    ' The pending quantity is ordered minus served. With Cantidad 10 and
                    ' CantidadServida 4 it is "6". If more was served than ordered, the value is
                    ' negative, for example 3 - 5 gives "-2".
                    If ExtraeCampo(rowLineas("Cantidad"), 0, "dd/MM/yy") - ExtraeCampo(rowLineas("CantidadServida"), 0, "dd/MM/yy") = 0 Then
                        tcCantidad = "0"
                    Else
                        tcCantidad = ExtraeCampo(rowLineas("Cantidad"), 0, "dd/MM/yy") - ExtraeCampo(rowLineas("CantidadServida"), 0, "dd/MM/yy")
                    End If
                    ImporteLinea = ExtraeCampo(rowLineas("Precio"), 0, "dd/MM/yy") - ((ExtraeCampo(rowLineas("Precio"), 0, "dd/MM/yy") * (ExtraeCampo(rowLineas("Dto"), 0, "dd/MM/yy") + ExtraeCampo(rowLineas("Dto2"), 0, "dd/MM/yy"))) / 100)
                    objDataSet.DetallePedido.AddDetallePedidoRow(ExtraeCampo(rowLineas("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(rowLineas("Referencia"), "", "dd/MM/yy"), ExtraeCampo(rowLineas("Articulo"), "", "dd/MM/yy"), Color, TallaLinea, tcCantidad, ExtraeCampo(rowLineas("Precio"), 0, "dd/MM/yy"), ExtraeCampo(rowLineas("Importe"), 0, "dd/MM/yy"), ExtraeCampo(rowLineas("NGrupoT"), "", "dd/MM/yy"), ImporteLinea, Pedido)
                End If
            Next rowLineas
            If Resumen Then
                ' DatosCabecera still holds this order's lines here, so the count covers the
                ' distinct sizes actually used on the lines, not every size in the groups.
                Dim view As New DataView(DatosCabecera.Tables(0))
                Dim distinctValues As DataTable = view.ToTable(True, "Talla")
                RecPedidos = distinctValues.Rows.Count
                ' Filler columns are added until there are ColumnasTallas of them. With 6 real sizes, 14
                ' fillers are added with n from 6 to 19. PadRight(n) makes each filler key
                ' distinct, and Orden 1000+n sorts the fillers after the real sizes.
                While RecPedidos < ColumnasTallas
                    ' Each filler size row has a matching detail row with the same padded size and
                    ' group keys and zero quantities. This gives the crosstab an empty column for
                    ' each filler. If there are already 20 or more distinct sizes, no filler is
                    ' added.
                    objDataSet.Tallas.AddTallasRow("".PadRight(RecPedidos), "---".PadRight(RecPedidos), 1000 + RecPedidos, Nothing)
                    objDataSet.DetallePedido.AddDetallePedidoRow("", "", "", "", "".PadRight(RecPedidos), 0, 0, 0, "---".PadRight(RecPedidos), 0, Pedido)
                    RecPedidos = RecPedidos + 1
                End While
            End If

        Next Pedido

        PedidoReport = New CrystalDecisions.CrystalReports.Engine.ReportClass
        PedidoReport = New PedidoTablaCruzada
        ' The dataset is bound only after all orders have been loaded, so every output path below
        ' sees the complete data.
        PedidoReport.SetDataSource(objDataSet)

        ' Export takes priority over preview, and preview over the printer dialog. Direct printing
        ' is used only when all three are off.
        If Exportar = False Then
            If Previsualizar = True Then
                Dim vistaPrevia As New dlgImprimir

                vistaPrevia.Impresora.ReportSource = PedidoReport
                vistaPrevia.Impresora.Refresh()
                vistaPrevia.ShowDialog()
            ElseIf SolicitarImpresora = True Then
                Dim objDialogoImpresion As New PrintDialog

                ' The dialog starts from fresh settings, so it ignores ParametrosImpresion. If the
                ' user cancels, nothing is printed.
                objDialogoImpresion.PrinterSettings = New System.Drawing.Printing.PrinterSettings

                If objDialogoImpresion.ShowDialog = DialogResult.OK Then
                    PedidoReport.PrintOptions.PrinterName = objDialogoImpresion.PrinterSettings.PrinterName
                    PedidoReport.PrintToPrinter(objDialogoImpresion.PrinterSettings.Copies, objDialogoImpresion.PrinterSettings.Collate, objDialogoImpresion.PrinterSettings.FromPage, objDialogoImpresion.PrinterSettings.ToPage)
                End If
            Else
                PedidoReport.SetDataSource(objDataSet)
                ' Without supplied settings, the report prints one uncollated copy, pages 0 to 0,
                ' to the printer already set in the report.
                If Not (ParametrosImpresion Is Nothing) Then
                    PedidoReport.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                    PedidoReport.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)
                Else
                    PedidoReport.PrintToPrinter(1, False, 0, 0)
                End If

            End If
        Else
            'Exportar
            Dim MiFormato As String = FormatoExportacion(TipoExportacion)
            ' The file name is always "Pedidos varios" plus the extension returned for the chosen
            ' format, whatever orders were included.
            PedidoReport.ExportToDisk(TipoExportacion, CarpetaExportacion & "Pedidos varios" & MiFormato)
        End If
    End Sub

#End Region

#Region "Metodos"

#End Region

End Class
