' Loads one outgoing invoice, fills the report dataset DataSetImp with its data and sends it to a
' Crystal Reports report, which can be shown as a preview, printed or exported as a PDF. Customer,
' tax, delivery-note and series data come from SQL queries, and the line data comes from the
' clsFacturaSalida instance. The header row, the detail lines, the per-article label rows, the VAT
' summary and the due dates are written in that order. Detail lines can optionally be merged by
' reference. The report class is chosen from the design number, the discount flags, the language
' and the size/colour module flag. Nothing at all happens when the invoice-customer query returns
' no row.
Imports GestionComercial.ModuloComun
Imports System.IO
Imports GestionComercial.Module1
Imports GestionComercial.clsDiseñosImpresion
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared

Partial Public Class clsFacturaSalida
    ''' <summary>
    ''' NDiseño "0" means use the customer's own design, and an empty string means use a built-in
    ''' report class. IdiomaImpresion 1 selects English and any other value selects Spanish, but it
    ''' is overridden by the design's Ingles flag whenever that design is found. The output flags
    ''' are checked in this order: Previsualizar, then SolicitarImpresora, then Exportar, then
    ''' ParametrosImpresion, and finally the default printer. Only the first one that is set takes
    ''' effect.
    ''' </summary>
    Public Shared Sub Imprimir(ByVal NFactura As String, ByVal TipoImpresion As Integer, ByVal IdiomaImpresion As Integer, ByVal NDiseño As String, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As PrinterSettings = Nothing, Optional ByVal AgruparConceptos As Boolean = False, Optional ByVal Exportar As Boolean = False, Optional ByVal RutaExportacion As String = "")
        Dim objRsDisenios As System.Data.DataSet

        ' The invoice object supplies the header values and the tables dtDetalleFactura, dtIva,
        ' dtVencimientos and dtTasas that feed the report.
        Dim Factura As New clsFacturaSalida(NFactura, False)
        ' This is the typed dataset that the chosen report is bound to at the end. Every table
        ' written below belongs to it.
        Dim ds As New DataSetImp
        ' These four hold the key of the last grouped detail row and are used only by the
        ' AgruparConceptos loop. They start as Nothing, which compares equal to an empty string,
        ' so the first row with a non-empty reference always opens a new group.
        Dim Referencia As String
        Dim Precio As String
        Dim Dto As String
        Dim Dto2 As String

        'Llamado al sub que carga los datos la empresa
        CargarDatosEmpresa(ds)

        Dim dtRef As New DataTable
        ' The INNER JOIN with Clientes means an unknown invoice or customer yields no row, so the
        ' whole method prints nothing. The LEFT JOINs leave the retention and VAT values null when
        ' the types are missing, and ExtraeCampo then turns them into 0.
        ConsultaSQL("SELECT Clientes.web,Clientes.Telefono,Clientes.NDiseño, TiposRetencion.Valor AS ValorRetenc , TiposIVA.Valor as ValorI, TiposIVA.ValorRecargo AS ValorRec FROM Facturas INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN TiposRetencion ON Facturas.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN TiposIVA ON TiposIVA.NIVA = Facturas.TipoIva WHERE Facturas.NFactura='" & Replace(NFactura, "'", "''") & "'", dtRef)

        ' Everything else, including the output step, runs only inside this block.
        If dtRef.Rows.Count > 0 Then
            'consulta para obtener la direccion de envio y lugar de entrega del albaran asociado
            Dim dtEnvio As New DataTable
            ' Only the first delivery note linked to the invoice is used for the shipping text.
            ConsultaSQL("Select DireccionEnvio as DireccionEnvioAlbaran, DireccionEntrega as DireccionEntregaAlbaran From Albaranes Where NFactura='" & Replace(NFactura, "'", "''") & "'", dtEnvio)
            Dim strDireccionEnvio As String
            If dtEnvio.Rows.Count > 0 Then
                ' The shipping address is prefixed to the delivery place with a dash. Example:
                ' "Calle Mayor 3" and "Almacén 2" give "Calle Mayor 3 - Almacén 2", and an empty
                ' shipping address gives just "Almacén 2".
                strDireccionEnvio = IIf(ExtraeCampo(dtEnvio.Rows(0)("DireccionEnvioAlbaran"), "") = "", "", ExtraeCampo(dtEnvio.Rows(0)("DireccionEnvioAlbaran"), "") & " - ") & ExtraeCampo(dtEnvio.Rows(0)("DireccionEntregaAlbaran"), "")
            End If
            'FIN consulta de direccion de envio

            If NDiseño = "0" Then
                'Saca la informacion del disenio del cliente y comprueba si es ingles o no
                NDiseño = ExtraeCampo(dtRef.Rows(0)("NDiseño"), "")
                ' With NDiseño "0", the customer's design replaces it, and that design's Ingles
                ' flag decides the language. If no design row is found, the language passed in is
                ' kept.
                ConsultaSQL("SELECT NDiseño,Nombre,Ingles FROM DiseñosImpresiones Where NDiseño='" & Replace(NDiseño, "'", "''") & "'", objRsDisenios)
                If objRsDisenios.Tables(0).Rows.Count > 0 Then
                    If ExtraeCampo(objRsDisenios.Tables(0).Rows(0)("Ingles"), False) Then
                        IdiomaImpresion = 1
                    Else
                        IdiomaImpresion = 0
                    End If
                End If

            ElseIf NDiseño <> "" Then
                'Saca la informacion del disenio del cliente y comprueba si es ingles o no
                ConsultaSQL("SELECT NDiseño,Nombre,Ingles FROM DiseñosImpresiones Where NDiseño='" & Replace(NDiseño, "'", "''") & "'", objRsDisenios)
                ' The same language check runs for an explicitly passed design number.
                If objRsDisenios.Tables(0).Rows.Count > 0 Then
                    If ExtraeCampo(objRsDisenios.Tables(0).Rows(0)("Ingles"), False) Then
                        IdiomaImpresion = 1
                    Else
                        IdiomaImpresion = 0
                    End If
                End If
            End If

            Dim serieProforma As String = ""
            Dim serieDev As String = ""
            Dim dtSerieProforma As New DataTable
            ' Only the first series flagged as proforma is used.
            ConsultaSQL("Select Serie from SeriesFacturas Where Proforma='1'", dtSerieProforma)
            If dtSerieProforma.Rows.Count > 0 Then
                serieProforma = ExtraeCampo(dtSerieProforma.Rows(0)(0), "")
            End If
            dtSerieProforma = New DataTable
            ' The same table variable is reused for the general configuration. The credit-note
            ' series defaults to "D" when the setting is null.
            ConsultaSQL("Select * from ConfiguracionGeneral", dtSerieProforma)
            If dtRef.Rows.Count > 0 Then
                serieDev = ExtraeCampo(dtSerieProforma.Rows(0)("SerieDevolucionesVentas"), "D")
            End If

            ' The document title depends on the language. The Devolucion flag wins outright.
            ' Otherwise only the first character of the invoice number is compared with the series
            ' codes, and the credit-note series is tested before the proforma one. Example: with
            ' serieDev "D", number "D0007" prints "CREDIT MEMO" or "FACTURA DE ABONO".
            Dim TIPO_FACTURA As String
            If IdiomaImpresion = 1 Then
                If Factura.Devolucion Then
                    TIPO_FACTURA = "CREDIT MEMO"
                Else
                    Select Case Mid(NFactura, 1, 1)
                        Case serieDev
                            TIPO_FACTURA = "CREDIT MEMO"
                        Case serieProforma
                            TIPO_FACTURA = "PRO FORMA INVOICE"
                        Case Else
                            TIPO_FACTURA = "INVOICE"
                    End Select
                End If

            Else
                If Factura.Devolucion Then
                    TIPO_FACTURA = "FACTURA DE ABONO"
                Else
                    Select Case Mid(NFactura, 1, 1)
                        Case serieDev
                            TIPO_FACTURA = "FACTURA DE ABONO"
                        Case serieProforma
                            TIPO_FACTURA = "FACTURA PROFORMA"
                        Case Else
                            TIPO_FACTURA = "FACTURA"
                    End Select
                End If

            End If

            ' The representative object is needed only for its Web value in the header row.
            Dim cRepresentante As New clsRepresentante(Factura.NRepresentante)

            ' This is the single header row. The payment name becomes "Contado" unless the payment
            ' type is FormaPago. Observations and the representative name are blanked when their
            ' print flags are off. The VAT and surcharge rates come from the customer query and
            ' are converted with CDbl. The server date and the local Now are both stored.
            ds.Factura.AddFacturaRow(NFactura, Factura.NCliente, Factura.DatosImpresionCliente, Factura.NIF, Factura.DireccionEntrega, Factura.CPostal, Factura.Poblacion, Factura.Provincia, Factura.Pais, Factura.Fecha, Factura.BaseImponible, CDbl(ExtraeCampo(dtRef.Rows(0)("ValorI"), 0, "dd/MM/yy")), Factura.ImporteIva, Factura.Total, Factura.TipoFormaPago, Factura.NFormaPago, IIf(Factura.TipoFormaPago = clsFacturaSalida.TiposFormasPago.FormaPago, Factura.NombreFormaPago, "Contado"), Factura.NombreCuentaBancaria, Factura.NombreCuentaBancaria, Factura.GastosSuplidos.ToString("0.00"), Factura.EntidadCuentaBancaria & " " & Factura.OficinaCuentaBancaria & " " & Factura.DCCuentaBancaria & " " & Factura.CuentaCuentaBancaria, IIf(Factura.ImprimirObservaciones, Factura.Observaciones, ""), Factura.DescuentoProntoPago, Factura.ImporteDescuentoProntoPago, "", "", ExtraeCampo(dtRef.Rows(0)("ValorRetenc"), 0, "dd/MM/yy"), Factura.ImporteRetencion, CDbl(ExtraeCampo(dtRef.Rows(0)("ValorRec"), 0, "dd/MM/yy")), Factura.ImporteRecargo.ToString("0.00"), Factura.SubcuentaCliente, TIPO_FACTURA, IIf(Factura.ImprimirRepresentante, Factura.NombreRepresentante, ""), "", strDireccionEnvio, "€", ObtenerFechaServidor(), cRepresentante.Web, ExtraeCampo(dtRef.Rows(0)("Telefono"), "", "dd/MM/yy"), Now, "", "", "", "", "", "", Factura.Telefono, Factura.Fax, ExtraeCampo(dtRef.Rows(0)("web"), "", "dd/MM/yy"))

            ' This is the running position of each detail line. It is stored in the Indice column
            ' and carried over when lines are regrouped.
            Dim indice As Long = 0

            ' This dataset is reused by every English-description lookup in the loop.
            Dim objRsDetalleF As New DataSet
            For Each dtDetalleFactura As dsAplicacion.DetalleFacturaSalidaRow In Factura.dtDetalleFactura
                Dim Color As String
                Dim Talla As String

                ' "NINGUNA" and "NINGUNO" are the placeholders for "no size" and "no colour". They
                ' print as blanks and are also matched as blanks in the characteristics query.
                Talla = IIf(dtDetalleFactura.Talla = "NINGUNA", "", dtDetalleFactura.Talla)
                Color = IIf(dtDetalleFactura.Color = "NINGUNO", "", dtDetalleFactura.Color)
                ' English branch: each English name, colour or size falls back to the Spanish
                ' value when it is blank. Price and amount print blank when they are zero, and
                ' discounts are formatted with the sales decimals.
                If IdiomaImpresion = 1 Then
                    Dim NombreIngles, ColorIngles, TallaIngles As String
                    ' The English lookup runs only when the line has a size or a colour. Otherwise
                    ' the English name stays blank and the Spanish concept is printed.
                    If Talla <> "" Or Color <> "" Then

                        'consulta sql para sacar los datos con descripcion en ingles
                        ConsultaSQL("SELECT Articulos.NombreIngles, Colores.ColorIngles, Tallas.TallaIngles FROM Articulos LEFT OUTER JOIN " & _
                        " Tallas ON Articulos.NGrupoTallas = Tallas.NGrupoTallas LEFT OUTER JOIN " & _
                        " Colores ON Articulos.NGrupoColores = Colores.NGrupoColores WHERE (Articulos.NArticulo = '" & dtDetalleFactura.NArticulo.ToString & "')" & _
                        " and  ISNULL(Colores.Color,'')='" & Replace(dtDetalleFactura.Color, "'", "''") & "' and ISNULL(Tallas.Talla,'')='" & Replace(dtDetalleFactura.Talla, "'", "''") & "'", objRsDetalleF)

                        If objRsDetalleF.Tables(0).Rows.Count > 0 Then
                            NombreIngles = ExtraeCampo(objRsDetalleF.Tables(0).Rows(0)("NombreIngles"), "")
                            ' The raw placeholder values are tested again so that a "no size" line
                            ' never receives an English size from the join.
                            TallaIngles = IIf(dtDetalleFactura.Talla = "NINGUNA", "", ExtraeCampo(objRsDetalleF.Tables(0).Rows(0)("TallaIngles"), ""))
                            ColorIngles = IIf(dtDetalleFactura.Color = "NINGUNO", "", ExtraeCampo(objRsDetalleF.Tables(0).Rows(0)("ColorIngles"), ""))

                        Else
                            NombreIngles = ""
                            TallaIngles = ""
                            ColorIngles = ""
                        End If
                    Else
                        NombreIngles = ""
                        TallaIngles = ""
                        ColorIngles = ""
                    End If
                    'fin consulta

                    ds.DetalleFactura.AddDetalleFacturaRow(indice, dtDetalleFactura.Cantidad, 0, IIf(NombreIngles = "", dtDetalleFactura.Concepto, NombreIngles), dtDetalleFactura.CodBarras, "", IIf(ColorIngles = "", Color, ColorIngles), IIf(TallaIngles = "", Talla, TallaIngles), IIf(dtDetalleFactura.Precio = 0, "", Format(dtDetalleFactura.Precio, Aplicacion.Decimales.DecimVenta)), Format(dtDetalleFactura.Dto, Aplicacion.Decimales.DecimVenta), Format(dtDetalleFactura.Dto2, Aplicacion.Decimales.DecimVenta), IIf(dtDetalleFactura.Importe = 0, "", Format(dtDetalleFactura.Importe, Aplicacion.Decimales.DecimVenta)), "", dtDetalleFactura.Referencia, Factura.Importe, "", dtDetalleFactura.NMedida, dtDetalleFactura.CodBarras, dtDetalleFactura.CodBarras2, dtDetalleFactura.ReferenciaCliente, dtDetalleFactura.CodBarrasCliente, dtDetalleFactura.ReferenciaCliente, dtDetalleFactura.ReferenciaProveedor, dtDetalleFactura.CodBarrasProveedor, (CDbl(dtDetalleFactura.Precio) + ObtenerTasasLinea(Factura.dtTasas, dtDetalleFactura.NConcepto)) * CDbl(dtDetalleFactura.Cantidad), dtDetalleFactura.NArticulo, "", ObtenerTasasLinea(Factura.dtTasas, dtDetalleFactura.NConcepto), ObtenerNombreTasasLinea(Factura.dtTasas, dtDetalleFactura.NConcepto))

                Else
                    ' The Spanish row matches the English one, except that discounts are passed
                    ' unformatted. The amount column is (Precio + line fee) × Cantidad. Example:
                    ' price 10, fee 0.5 and quantity 4 give 42.
                    ds.DetalleFactura.AddDetalleFacturaRow(indice, dtDetalleFactura.Cantidad, 0, dtDetalleFactura.Concepto, dtDetalleFactura.CodBarras, "", Color, Talla, IIf(dtDetalleFactura.Precio = 0, "", Format(dtDetalleFactura.Precio, Aplicacion.Decimales.DecimVenta)), dtDetalleFactura.Dto, dtDetalleFactura.Dto2, IIf(dtDetalleFactura.Importe = 0, "", Format(dtDetalleFactura.Importe, Aplicacion.Decimales.DecimVenta)), "", dtDetalleFactura.Referencia, Factura.Importe, "", dtDetalleFactura.NMedida, dtDetalleFactura.CodBarras, dtDetalleFactura.CodBarras2, dtDetalleFactura.ReferenciaCliente, dtDetalleFactura.CodBarrasCliente, dtDetalleFactura.ReferenciaCliente, dtDetalleFactura.ReferenciaProveedor, dtDetalleFactura.CodBarrasProveedor, (CDbl(dtDetalleFactura.Precio) + ObtenerTasasLinea(Factura.dtTasas, dtDetalleFactura.NConcepto)) * CDbl(dtDetalleFactura.Cantidad), dtDetalleFactura.NArticulo, "", ObtenerTasasLinea(Factura.dtTasas, dtDetalleFactura.NConcepto), ObtenerNombreTasasLinea(Factura.dtTasas, dtDetalleFactura.NConcepto))
                End If
                ' dtRef is reused here because the header row has already been written. It now
                ' holds the article's characteristics for this size and colour, ordered by
                ' NumImpresion.
                ConsultaSQL("Select * from CaracteristicasArticulosCompraVenta where nArticulo='" & dtDetalleFactura.NArticulo.ToString & "' and talla='" & Replace(Talla, "'", "''") & "' and color='" & Replace(Color, "'", "''") & "' order by NumImpresion", dtRef)

                ' There are twenty print slots, reset for every line so that values from the
                ' previous article never carry over.
                Dim dato1, dato2, dato3, dato4, dato5, dato6, dato7, dato8, dato9, dato10, dato11, dato12, dato13, dato14, dato15, dato16, dato17, dato18, dato19, dato20 As String

                dato1 = ""
                dato2 = ""
                dato3 = ""
                dato4 = ""
                dato5 = ""
                dato6 = ""
                dato7 = ""
                dato8 = ""
                dato9 = ""
                dato10 = ""
                dato11 = ""
                dato12 = ""
                dato13 = ""
                dato14 = ""
                dato15 = ""
                dato16 = ""
                dato17 = ""
                dato18 = ""
                dato19 = ""
                dato20 = ""
                ' Each characteristic fills the slot given by its NumImpresion. Numbers outside 1
                ' to 20 are ignored. If a number repeats, the later row in NumImpresion order
                ' overwrites the earlier one.
                For Each dr As DataRow In dtRef.Rows
                    Select Case ExtraeCampo(dr("NumImpresion"), 0, "dd/MM/yy")
                        Case 1
                            dato1 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 2
                            dato2 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 3
                            dato3 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 4
                            dato4 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 5
                            dato5 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 6
                            dato6 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 7
                            dato7 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 8
                            dato8 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 9
                            dato9 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 10
                            dato10 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 11
                            dato11 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 12
                            dato12 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 13
                            dato13 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 14
                            dato14 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 15
                            dato15 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 16
                            dato16 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 17
                            dato17 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 18
                            dato18 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 19
                            dato19 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                        Case 20
                            dato20 = ExtraeCampo(dr("Valor"), "", "dd/MM/yy")
                    End Select
                Next
                ' A label row is added only for lines linked to an article. Lines with NArticulo 0
                ' get none.
                If dtDetalleFactura.NArticulo <> 0 Then
                    ds.FTArticulosEtiquetas.AddFTArticulosEtiquetasRow(dato1, dato2, dato3, dato4, dato5, dato6, dato7, dato8, dato9, dato10, dato11, dato12, dato13, dato14, dato15, dato16, dato17, dato18, dato19, dato20, dtDetalleFactura.NArticulo, Talla, Color)

                End If

                indice = indice + 1
            Next
            ' When grouping is requested, the detail table is copied, emptied and then rebuilt
            ' from a view sorted by Referencia.
            If AgruparConceptos Then
                Dim dsDetalleAgrupado As New DataSetImp.DetalleFacturaDataTable

                Dim objRsDetalleAgrupado As New DataTable
                dsDetalleAgrupado = ds.DetalleFactura.Copy

                ds.DetalleFactura.Rows.Clear()
                ' Sorting puts equal references next to each other. Only consecutive rows that
                ' match on reference, price and both discounts are merged. Example: A@10, A@12,
                ' A@10 in that order stays as three rows, because the third row is compared with
                ' the A@12 row.
                Dim view As New DataView(dsDetalleAgrupado, "", "Referencia", DataViewRowState.CurrentRows)

                objRsDetalleAgrupado = view.ToTable

                For Each rEmpty As DataRow In objRsDetalleAgrupado.Rows

                    ' A new group starts when the reference is non-empty and any part of the key
                    ' differs from the last group. New rows are written with empty fee name and
                    ' fee fields.
                    If rEmpty("Referencia") <> "" And (rEmpty("Referencia") <> Referencia Or rEmpty("Precio") <> Precio Or rEmpty("Descuento") <> Dto Or rEmpty("Descuento2") <> Dto2) Then
                        Referencia = rEmpty("Referencia")
                        Precio = rEmpty("Precio")
                        Dto = rEmpty("Descuento")
                        Dto2 = rEmpty("Descuento2")
                        ds.DetalleFactura.AddDetalleFacturaRow(rEmpty("Indice"), rEmpty("Cantidad"), rEmpty("CantidadServ"), rEmpty("Concepto"), rEmpty("CodigoBarras"), rEmpty("Tcode"), rEmpty("Color"), rEmpty("Talla"), rEmpty("Precio"), rEmpty("Descuento"), rEmpty("Descuento2"), rEmpty("Total"), rEmpty("Caja"), rEmpty("Referencia"), rEmpty("TotalFac"), rEmpty("Piezas"), rEmpty("NMedida"), rEmpty("CodBarras1"), rEmpty("Codbarras2"), rEmpty("RefCliente"), rEmpty("CodBarrasCli"), rEmpty("RefCli"), rEmpty("RefProv"), rEmpty("CodBarrasProv"), rEmpty("Importe"), rEmpty("NArticulo"), "", 0, "")
                    ElseIf rEmpty("Referencia") <> "" And IsNothing(Referencia) = False Then

                        ' Same key as the previous row: quantity, served quantity, total and
                        ' amount are summed into it. Two rows of ref A at the same price, with
                        ' quantities 2 and 3, become one row of quantity 5.
                        ds.DetalleFactura.Rows(ds.DetalleFactura.Rows.Count - 1)("Cantidad") = ds.DetalleFactura.Rows(ds.DetalleFactura.Rows.Count - 1)("Cantidad") + rEmpty("Cantidad")
                        ds.DetalleFactura.Rows(ds.DetalleFactura.Rows.Count - 1)("CantidadServ") = CDbl(ds.DetalleFactura.Rows(ds.DetalleFactura.Rows.Count - 1)("CantidadServ")) + CDbl(rEmpty("CantidadServ"))
                        ds.DetalleFactura.Rows(ds.DetalleFactura.Rows.Count - 1)("Total") = CDbl(ds.DetalleFactura.Rows(ds.DetalleFactura.Rows.Count - 1)("Total")) + CDbl(rEmpty("Total"))
                        ds.DetalleFactura.Rows(ds.DetalleFactura.Rows.Count - 1)("Importe") = CDbl(ds.DetalleFactura.Rows(ds.DetalleFactura.Rows.Count - 1)("Importe")) + CDbl(rEmpty("Importe"))
                        ' Different non-empty colours in one group show as "VARIOS", and different
                        ' sizes as "VARIAS". Example: Rojo followed by Azul becomes VARIOS. A
                        ' blank incoming value leaves the group's value unchanged.
                        If rEmpty("Color") <> "" And rEmpty("Color") <> ds.DetalleFactura.Rows(ds.DetalleFactura.Rows.Count - 1)("Color") Then ds.DetalleFactura.Rows(ds.DetalleFactura.Rows.Count - 1)("Color") = "VARIOS"
                        If rEmpty("Talla") <> "" And rEmpty("Talla") <> ds.DetalleFactura.Rows(ds.DetalleFactura.Rows.Count - 1)("Talla") Then ds.DetalleFactura.Rows(ds.DetalleFactura.Rows.Count - 1)("Talla") = "VARIAS"

                    Else
                        ' Lines with an empty reference are never merged. They are copied one by
                        ' one with colour and size blanked.
                        ds.DetalleFactura.AddDetalleFacturaRow(rEmpty("Indice"), rEmpty("Cantidad"), rEmpty("CantidadServ"), rEmpty("Concepto"), rEmpty("CodigoBarras"), rEmpty("Tcode"), "", "", rEmpty("Precio"), rEmpty("Descuento"), rEmpty("Descuento2"), rEmpty("Total"), rEmpty("Caja"), rEmpty("Referencia"), rEmpty("TotalFac"), rEmpty("Piezas"), rEmpty("NMedida"), rEmpty("CodBarras1"), rEmpty("Codbarras2"), rEmpty("RefCliente"), rEmpty("CodBarrascli"), rEmpty("RefCli"), rEmpty("RefProv"), rEmpty("CodBarrasProv"), rEmpty("Importe"), rEmpty("NArticulo"), "", 0, "")
                    End If
                Next

            End If
            ' The VAT breakdown is copied row by row into the report's summary table.
            For Each dtResumenIva As dsAplicacion.IvaRow In Factura.dtIva.Rows
                ds.ResumenIVA.AddResumenIVARow(dtResumenIva.BaseImponible, dtResumenIva.NombreTipoIva, dtResumenIva.CuotaIva, dtResumenIva.CuotaRecargo, dtResumenIva.Total)
            Next

            ' Due dates are copied with their number, date, amount and class name.
            For Each dtVto As dsAplicacion.VencimientosRow In Factura.dtVencimientos.Rows
                ds.Vencimientos.AddVencimientosRow(dtVto.Numero, dtVto.Fecha, dtVto.Total, dtVto.NombreClase)
            Next
            Dim objrs As New DataSet
            ' When the invoice's series has both ForzarDiseno and OcultarSerie set, its design
            ' replaces the current NDiseño.
            ConsultaSQL("Select * from SeriesFacturas Where Serie='" & Replace(Factura.SerieFactura, "'", "''") & "'", objrs)
            If objrs.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(objrs.Tables(0).Rows(0)("ForzarDiseno"), 0, "dd/MM/yy") = True And ExtraeCampo(objrs.Tables(0).Rows(0)("OcultarSerie"), 0, "dd/MM/yy") = True Then
                    NDiseño = ExtraeCampo(objrs.Tables(0).Rows(0)("NDiseño"), 0, "dd/MM/yy")
                End If
            End If

            ' The variable is declared as Object so that SetDataSource, PrintOptions and the print
            ' and export calls bind late, for both loaded designs and report classes.
            Dim crConf As Object
            ' A stored design is used only when TipoImpresion is 0 and a design number is set. The
            ' variant is picked by discount level, with Descuento2 checked before Descuento.
            If TipoImpresion = 0 And NDiseño <> "" Then
                If Factura.Descuento2 Then
                    crConf = CargarDiseñoImpresion(NDiseño, TiposImpresiones.Factura)
                ElseIf Factura.Descuento Then
                    crConf = CargarDiseñoImpresion(NDiseño, TiposImpresiones.Factura1Dto)
                Else
                    crConf = CargarDiseñoImpresion(NDiseño, TiposImpresiones.FacturaSinDto)
                End If
            ElseIf moduloSinTallaColor Then
                If Factura.Descuento2 Then
                    If IdiomaImpresion = 1 Then
                        crConf = New FacturaIngles
                    Else
                        crConf = New Factura
                    End If
                ElseIf Factura.Descuento Then
                    If IdiomaImpresion = 1 Then
                        crConf = New FacturaIngles
                    Else
                        crConf = New FacturaDto
                    End If
                Else
                    If IdiomaImpresion = 1 Then
                        crConf = New FacturaSinDtoIngles
                    Else
                        crConf = New FacturaSinDto
                    End If
                End If
            Else
                ' With size/colour, any discount selects the discount layout. Otherwise the layout
                ' without discounts is used.
                If Factura.Descuento Or Factura.Descuento2 Then
                    If IdiomaImpresion = 1 Then
                        crConf = New FacturaTallaColorIngles
                    Else
                        crConf = New FacturaTallaColor
                    End If
                Else
                    If IdiomaImpresion = 1 Then
                        crConf = New FacturaTallaColorSinDtoIngles
                    Else
                        crConf = New FacturaTallaColorSinDto
                    End If
                End If
            End If

            ' The report is bound to the dataset only after every table, including the regrouped
            ' detail table, is complete.
            crConf.SetDataSource(ds)
            If Previsualizar Then
                Dim frmImpresora As New dlgImprimir
                frmImpresora.Impresora.ReportSource = crConf
                frmImpresora.Impresora.Refresh()
                frmImpresora.ShowDialog()
            ElseIf SolicitarImpresora Then
                Dim dlgPrint As New Windows.Forms.PrintDialog
                ' The dialog starts from fresh default settings, so ParametrosImpresion plays no
                ' part in this branch. Cancelling prints nothing.
                dlgPrint.PrinterSettings = New PrinterSettings
                If dlgPrint.ShowDialog = Windows.Forms.DialogResult.OK Then
                    crConf.PrintOptions.PrinterName = dlgPrint.PrinterSettings.PrinterName
                    ' The copies, collation and page range are taken from the user's choices in
                    ' the dialog.
                    crConf.PrintToPrinter(dlgPrint.PrinterSettings.Copies, dlgPrint.PrinterSettings.Collate, dlgPrint.PrinterSettings.FromPage, dlgPrint.PrinterSettings.ToPage)
                End If
            ElseIf Exportar Then
                ' If the folder is missing, the user sees a warning and the method returns without
                ' writing a file.
                If Not Directory.Exists(RutaExportacion) Then
                    MsgBox("No existe la ruta indicada para exportar los documentos.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' The file is named from the invoice number. Example: "Factura A0012.pdf" inside
                ' RutaExportacion.
                crConf.ExportToDisk(ExportFormatType.PortableDocFormat, RutaExportacion & "\" & "Factura " & NFactura & ".pdf")
            ElseIf ParametrosImpresion IsNot Nothing Then
                ' The caller's printer, copy count, collation and page range are applied
                ' unchanged.
                crConf.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                crConf.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)
            Else
                ' This fallback prints one uncollated copy on the report's current printer, with
                ' page arguments 0 and 0.
                crConf.PrintToPrinter(1, False, 0, 0)
            End If
        End If

    End Sub

End Class
