Imports System.Data.SqlClient
Imports System.Math
Imports System.Web

Public Class clsFacturaEntrada
    Public Const OrigenDefecto As Integer = 1
    ''' <summary>
    ''' One character, put in front of the number by AsignarCodigo; taken from the first character
    ''' of the stored number on load, or of the first delivery note's number when invoicing delivery
    ''' notes.
    ''' </summary>
    Public SerieFactura As String
    Public NFactura As String
    ''' <summary>
    ''' Number the rows are currently stored under. Guardar deletes everything under this key before
    ''' inserting under NFactura, then sets it to NFactura. An empty value therefore marks an
    ''' invoice not yet saved, and a renumbered invoice replaces its old rows.
    ''' </summary>
    Public NFacturaModificando As String
    Public NFacturaProveedor As String
    Public NProveedor As String
    Public NombreProveedor As String
    Public NDivisa As String
    Public NombreDivisa As String
    Public CambioDivisa As Decimal
    Public Fecha As Date
    Public Observaciones As String
    Public NOperario As String
    ''' <summary>
    ''' When False, Guardar writes zero amounts and null payment fields, and CalcularImporteFila
    ''' ignores the line discount.
    ''' </summary>
    Public Valorado As Boolean
    Public IvaXLinea As Boolean
    ''' <summary>
    ''' Enables the per-line discount percentage, but only together with Valorado.
    ''' </summary>
    Public Descuento As Boolean
    Public NTipoIva As String
    Public NombreTipoIva As String
    Public NTipoRetencion As String
    Public NombreTipoRetencion As String
    Public Importe As Decimal
    ''' <summary>
    ''' Prompt-payment discount as a percentage, applied in CalcularTotales to each IVA group base
    ''' and to the header base.
    ''' </summary>
    Public DescuentoProntoPago As Decimal
    Public ImporteDescuentoProntoPago As Decimal
    Public BaseImponible As Decimal
    Public ImporteIva As Decimal
    Public Total As Decimal
    Public TotalDivisa As Decimal
    Public NFormaPago As String
    Public NombreFormaPago As String
    ''' <summary>
    ''' Contado makes GenerarVencimientos emit a single due on the invoice date; FormaPago requires
    ''' NFormaPago when the invoice is valued.
    ''' </summary>
    Public TipoFormaPago As TiposFormasPago
    Public ImporteRetencion As Decimal
    Public ImporteRecargo As Decimal
    Public Archivado As Boolean
    ''' <summary>
    ''' Detail lines; CalcularImportes recomputes Importe on each one and Guardar writes them in
    ''' table order.
    ''' </summary>
    Public dtDetalleFactura As dsAplicacion.DetalleFacturaEntradaDataTable
    Public dtVencimientos As dsAplicacion.VencimientosDataTable
    ''' <summary>
    ''' Sum of the dtVencimientos totals; Guardar regenerates the dues when this no longer equals
    ''' Total.
    ''' </summary>
    Public TotalVencimientos As Decimal
    ''' <summary>
    ''' One row per IVA type, rebuilt from scratch on every CalcularTotales call.
    ''' </summary>
    Public dtIva As dsAplicacion.IvaDataTable
    Public NGasto As String
    Public NTipoOperacion As Integer
    Public AlbaranMaterial As Boolean
    Public ImprimirObservaciones As Boolean
    Public NCuenta As String
    Public GastoXLinea As Boolean

    ''' <summary>
    ''' Stored in the FPago column; these integer values are what Guardar writes.
    ''' </summary>
    Enum TiposFormasPago
        Contado = 0
        FormaPago = 1
    End Enum
    ''' <summary>
    ''' Blank invoice with a fresh number, the first series and the default IVA and retention types.
    ''' </summary>
    Sub New()
        InicializarVariables()
    End Sub

    ''' <summary>
    ''' Loads a stored invoice by number. If no header row matches, the object keeps the blank
    ''' defaults, including a newly assigned number. The provider join is an inner join, so a
    ''' missing provider also counts as no match.
    ''' </summary>
    Sub New(ByVal CodigoFactura As String)
        InicializarVariables()

        Dim tb As New DataTable

        ConsultaSQL("SELECT Proveedores.Nombre AS Proveedor, TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion , " &
                    "FacturasEntrada.* FROM FacturasEntrada INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor  " &
                    "LEFT OUTER JOIN  TiposRetencion ON FacturasEntrada.TipoRetencion = TiposRetencion.NRetencion " &
                    "LEFT OUTER JOIN FormasPago ON FacturasEntrada.CPago = FormasPago.CPago " &
                    "LEFT OUTER JOIN TiposIVA ON FacturasEntrada.TipoIVA = TiposIVA.NIVA  " &
                    "WHERE FacturasEntrada.NFactura='" & CodigoFactura & "'", tb)

        If tb.Rows.Count > 0 Then
            With tb.Rows(0)

                ' The series is the first character of the stored number, matching the layout
                ' AsignarCodigo builds.
                SerieFactura = Mid(ExtraeCampo(.Item("NFactura"), "", "dd/MM/yy"), 1, 1)
                NFactura = ExtraeCampo(.Item("NFactura"), "", "dd/MM/yy")
                ' Setting this to the loaded number makes a later Guardar replace these rows
                ' rather than add another invoice.
                NFacturaModificando = ExtraeCampo(.Item("NFactura"), "", "dd/MM/yy")
                NFacturaProveedor = ExtraeCampo(.Item("FacturaProveedor"), "", "dd/MM/yy")

                NProveedor = ExtraeCampo(.Item("NProveedor"), "", "dd/MM/yy")
                NombreProveedor = ExtraeCampo(.Item("Proveedor"), "", "dd/MM/yy")
                Fecha = ExtraeCampo(.Item("Fecha"), Now.Date, "dd/MM/yy")
                Observaciones = ExtraeCampo(.Item("Observaciones"), "", "dd/MM/yy")
                NFactura = ExtraeCampo(.Item("NFactura"), "", "dd/MM/yy")
                Valorado = ExtraeCampo(.Item("Valorado"), True, "dd/MM/yy")
                IvaXLinea = ExtraeCampo(.Item("IvaXLinea"), False, "dd/MM/yy")
                ' A null Archivado reads as False.
                Archivado = IIf(ExtraeCampo(.Item("Archivado"), False, "dd/MM/yy") = True, True, False)
                Descuento = ExtraeCampo(.Item("Descuento"), False, "dd/MM/yy")
                NTipoIva = ExtraeCampo(.Item("TipoIva"), "", "dd/MM/yy")
                NombreTipoIva = ExtraeCampo(.Item("NombreIVA"), "<NINGUNO>", "dd/MM/yy")
                NTipoRetencion = ExtraeCampo(.Item("TipoRetencion"), "", "dd/MM/yy")
                NombreTipoRetencion = ExtraeCampo(.Item("NombreRetencion"), "<NINGUNO>", "dd/MM/yy")
                Importe = ExtraeCampo(.Item("Importe"), 0, "dd/MM/yy")
                DescuentoProntoPago = ExtraeCampo(.Item("Descuento2"), 0, "dd/MM/yy")
                BaseImponible = ExtraeCampo(.Item("BaseImponible"), 0, "dd/MM/yy")
                ImporteIva = ExtraeCampo(.Item("ImporteIVA"), 0, "dd/MM/yy")
                Total = ExtraeCampo(.Item("Total"), 0, "dd/MM/yy")
                NFormaPago = ExtraeCampo(.Item("CPago"), "", "dd/MM/yy")
                NombreFormaPago = ExtraeCampo(.Item("FormaPago"), "", "dd/MM/yy")
                ' FPago holds a TiposFormasPago value; a null reads as "0", which is Contado.
                TipoFormaPago = TextoNumerico(ExtraeCampo(.Item("FPago"), "0", "dd/MM/yy"), "0", -1, False)
                ImporteRetencion = ExtraeCampo(.Item("ImporteRetencion"), 0, "dd/MM/yy")
                ImporteRecargo = ExtraeCampo(.Item("ImporteRecargo"), 0, "dd/MM/yy")
                NOperario = ExtraeCampo(.Item("NOperario"), "", "dd/MM/yy")
                ' The CASE maps Clase codes to the same names NombreClaseVencimiento returns, so
                ' loaded dues and generated dues show identical class text.
                ConsultaSQL("SELECT Numero,Fecha,Total,Clase as NClase,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' " &
                             "WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase FROM VencimientosFacturasEntrada " &
                             "WHERE NFactura='" & CodigoFactura & "' ORDER BY Numero", dtVencimientos)
                ' Compute over an empty table gives no value, and the 0 default covers an invoice
                ' with no dues.
                TotalVencimientos = ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0, "dd/MM/yy")


                ' This IVA breakdown is replaced by the CalcularImportes call below, because
                ' CalcularTotales builds a new dtIva from the lines.
                ConsultaSQL("SELECT IvaFacturasEntrada.TipoIva as NTipoIva,TiposIva.Nombre as NombreTipoIva," &
                             "IvaFacturasEntrada.BaseImponible,IvaFacturasEntrada.CuotaIva,IvaFacturasEntrada.CuotaRecargo,IvaFacturasEntrada.Total " &
                             "FROM IvaFacturasEntrada " &
                             "LEFT OUTER JOIN TiposIva ON IvaFacturasEntrada.TipoIva=TiposIva.NIva " &
                             "WHERE IvaFacturasEntrada.NFactura='" & CodigoFactura & "'", dtIva)

                ' ISNULL turns the nulls that Guardar stores for zero or empty Color, Talla,
                ' Cantidad, Precio, Dto and Importe back into values the typed columns accept.
                ConsultaSQL("SELECT DetalleFacturaEntrada.NConcepto,DetalleFacturaEntrada.Origen,DetalleFacturaEntrada.NArticulo,DetalleFacturaEntrada.Referencia," &
                             "DetalleFacturaEntrada.CodBarras,DetalleFacturaEntrada.CodBarras2,DetalleFacturaEntrada.ReferenciaCliente,DetalleFacturaEntrada.CodBarrasCliente," &
                             "DetalleFacturaEntrada.ReferenciaProveedor,DetalleFacturaEntrada.CodBarrasProveedor,DetalleFacturaEntrada.Concepto,ISNULL(DetalleFacturaEntrada.Color,'') as Color," &
                             "ISNULL(DetalleFacturaEntrada.Talla,'') as Talla,ISNULL(DetalleFacturaEntrada.Cantidad,0) as Cantidad,DetalleFacturaEntrada.NMedida,DetalleFacturaEntrada.CantidadMedida," &
                             "ISNULL(DetalleFacturaEntrada.Precio,0) as Precio,ISNULL(DetalleFacturaEntrada.Dto,0) as Dto,ISNULL(DetalleFacturaEntrada.Importe,0) as Importe,DetalleFacturaEntrada.TipoIva as NTipoIva,TiposIva.Nombre as NombreTipoIva,DetalleFacturaEntrada.NAlbaran " &
                              "FROM DetalleFacturaEntrada  " &
                              "LEFT OUTER JOIN TiposIva ON DetalleFacturaEntrada.TipoIva=TiposIva.NIva " &
                             "WHERE NFactura='" & CodigoFactura & "' " &
                             "ORDER BY NConcepto", dtDetalleFactura)

                ' Recomputes line amounts and header totals from the loaded lines and the current
                ' tax rates. This overwrites the Importe, BaseImponible, ImporteIva,
                ' ImporteRetencion, ImporteRecargo and Total read from the header row.
                CalcularImportes()

            End With
        End If
    End Sub

    ''' <summary>
    ''' Builds a new invoice from selected delivery notes. The header comes from the delivery note
    ''' in the first input row. The lines come from all listed notes, each block framed by a title
    ''' line and a blank line.
    ''' </summary>
    Sub New(ByVal dtAlbaranes As DataTable)
        Dim tb As DataTable
        Dim rAlb As DataRow
        Dim rAlbDet As DataRowView
        Dim drDetalleFac As dsAplicacion.DetalleFacturaEntradaRow
        Dim PrimeraFila As Boolean = True
        Dim NConcepto As Integer
        Dim WhereIn As String = ""
        Dim vw As DataView

        InicializarVariables()
        If dtAlbaranes.Rows.Count > 0 Then
            ' Builds the quoted list for the SQL IN clause, skipping rows with an empty number;
            ' notes A1 and A2 give 'A1','A2'.
            For Each rAlb In dtAlbaranes.Rows
                If ExtraeCampo(rAlb.Item("NAlbaran"), "", "dd/MM/yy") <> "" Then
                    If PrimeraFila Then
                        PrimeraFila = False
                        WhereIn = WhereIn & "'" & ExtraeCampo(rAlb.Item("NAlbaran"), "", "dd/MM/yy") & "'"
                    Else
                        WhereIn = WhereIn & ",'" & ExtraeCampo(rAlb.Item("NAlbaran"), "", "dd/MM/yy") & "'"
                    End If
                End If
            Next

            tb = New DataTable
            ' Only the first row's delivery note supplies the provider, tax types, payment terms
            ' and flags; the other notes contribute lines only.
            ConsultaSQL("SELECT Proveedores.Nombre AS Proveedor, " & BasePrincipal & "..Operarios.Nombre As Operario, " &
                            "TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, FormasPago.CPago, " &
                            "TiposRetencion.Nombre AS NombreRetencion , AlbaranesEntrada.* FROM AlbaranesEntrada " &
                            "INNER JOIN Proveedores ON AlbaranesEntrada.NProveedor = Proveedores.NProveedor " &
                            "LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON AlbaranesEntrada.NOperario= " & BasePrincipal & "..Operarios.NOperario  " &
                            "LEFT OUTER JOIN TiposRetencion ON AlbaranesEntrada.TipoRetencion = TiposRetencion.NRetencion " &
                            "LEFT OUTER JOIN FormasPago ON AlbaranesEntrada.CPago = FormasPago.CPago " &
                            "LEFT OUTER JOIN TiposIVA ON AlbaranesEntrada.TipoIVA = TiposIVA.NIVA   WHERE NAlbaran=('" &
                                ExtraeCampo(dtAlbaranes.Rows(0).Item("NAlbaran"), "", "dd/MM/yy") & "') " &
                                "ORDER BY Fecha,NAlbaran" _
                       , tb)
            If tb.Rows.Count > 0 Then
                rAlb = tb.Rows(0)
                SerieFactura = Mid(ExtraeCampo(rAlb.Item("NAlbaran"), "", "dd/MM/yy"), 1, 1)
                ' The invoice is dated now, not on a delivery note's date, and numbered in the
                ' delivery note's series for the current year.
                Fecha = Now
                NFactura = AsignarCodigo(SerieFactura, Fecha)
                NFacturaModificando = ""
                NFacturaProveedor = ""
                NProveedor = ExtraeCampo(rAlb.Item("NProveedor"), "", "dd/MM/yy")
                NombreProveedor = ExtraeCampo(rAlb.Item("Proveedor"), "", "dd/MM/yy")
                Observaciones = ExtraeCampo(rAlb.Item("Observaciones"), "", "dd/MM/yy")
                Valorado = ExtraeCampo(rAlb.Item("Valorado"), True, "dd/MM/yy")
                IvaXLinea = ExtraeCampo(rAlb.Item("IvaXLinea"), False, "dd/MM/yy")
                Archivado = IIf(ExtraeCampo(rAlb.Item("Archivado"), False, "dd/MM/yy") = True, True, False)
                Descuento = ExtraeCampo(rAlb.Item("Descuento"), False, "dd/MM/yy")
                NTipoIva = ExtraeCampo(rAlb.Item("TipoIva"), "", "dd/MM/yy")
                NombreTipoIva = ExtraeCampo(rAlb.Item("NombreIVA"), "<NINGUNO>", "dd/MM/yy")
                NTipoRetencion = ExtraeCampo(rAlb.Item("TipoRetencion"), "", "dd/MM/yy")
                NombreTipoRetencion = ExtraeCampo(rAlb.Item("NombreRetencion"), "<NINGUNO>", "dd/MM/yy")
                Importe = ExtraeCampo(rAlb.Item("Importe"), 0, "dd/MM/yy")
                DescuentoProntoPago = ExtraeCampo(rAlb.Item("DtoPPago"), 0, "dd/MM/yy")
                BaseImponible = ExtraeCampo(rAlb.Item("BaseImponible"), 0, "dd/MM/yy")
                ImporteIva = ExtraeCampo(rAlb.Item("ImporteIVA"), 0, "dd/MM/yy")
                Total = ExtraeCampo(rAlb.Item("Total"), 0, "dd/MM/yy")
                NFormaPago = ExtraeCampo(rAlb.Item("CPago"), "", "dd/MM/yy")
                NombreFormaPago = ExtraeCampo(rAlb.Item("FormaPago"), "", "dd/MM/yy")
                TipoFormaPago = TextoNumerico(ExtraeCampo(rAlb.Item("FPago"), "0", "dd/MM/yy"), "0", -1, False)
                ImporteRetencion = ExtraeCampo(rAlb.Item("ImporteRetencion"), 0, "dd/MM/yy")
                ImporteRecargo = ExtraeCampo(rAlb.Item("ImporteRecargo"), 0, "dd/MM/yy")
                NOperario = ExtraeCampo(rAlb.Item("NOperario"), "", "dd/MM/yy")

                tb = New DataTable
                NConcepto = 0
                ' Sorting by provider, date, order and concept fixes the order in which rows come
                ' back; the view below filters and re-sorts them per delivery note.
                ConsultaSQL("SELECT DetalleAlbaranEntrada.*,AlbaranesEntrada.FechaPedido,TiposIva.Nombre as NombreTipoIva," &
                                "ISNULL(DetalleAlbaranEntrada.Cantidad,0) as Cantidad ,AlbaranesEntrada.NProveedor,Proveedores.Nombre as NombreProveedor," _
                                & "AlbaranesEntrada.NAlbaranProveedor,AlbaranesEntrada.Fecha FROM DetalleAlbaranEntrada " &
                             "LEFT OUTER JOIN TiposIva ON DetalleAlbaranEntrada.TipoIva=TiposIva.NIva " &
                             "INNER JOIN AlbaranesEntrada ON DetalleAlbaranEntrada.NAlbaran=AlbaranesEntrada.NAlbaran " &
                             "LEFT OUTER JOIN Proveedores ON AlbaranesEntrada.NProveedor=Proveedores.NProveedor " &
                             "WHERE DetalleAlbaranEntrada.NAlbaran IN (" & WhereIn & ") " &
                             "ORDER BY Proveedores.Nombre,AlbaranesEntrada.Fecha,DetalleAlbaranEntrada.NPedido,DetalleAlbaranEntrada.NConcepto", tb)
                vw = New DataView(tb)

                ' Walks the input rows in their given order, so the invoice groups lines by
                ' delivery note in that order. A delivery note listed twice gets its block twice,
                ' and one with no lines adds nothing.
                For Each rAlb In dtAlbaranes.Rows
                    vw.RowFilter = "NAlbaran='" & ExtraeCampo(rAlb.Item("NAlbaran") & "'", "", "dd/MM/yy")
                    vw.Sort = "Fecha,NAlbaran,NConcepto"
                    If vw.Count > 0 Then
                        rAlbDet = vw(0)
                        NConcepto = NConcepto + 1
                        ' Title line carrying only text and the delivery note number, with zero
                        ' quantity and price. CalcularImporteFila therefore gives it a zero
                        ' amount, and CalcularTotales leaves it out of the IVA breakdown.
                        dtDetalleFactura.AddDetalleFacturaEntradaRow(NConcepto, 0, Nothing, "ALBARÁN DE ENTRADA Nº " + rAlbDet.Item("NAlbaran") + " ** Fecha: " + rAlbDet.Item("Fecha"), Nothing, Nothing, 0, 0, 0, 0, False, Nothing, Nothing, TipoOrigen.Articulo, NombreOrigenArticulo(TipoOrigen.Articulo), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0, ExtraeCampo(rAlbDet.Item("NAlbaran"), "", "dd/MM/yy"), "")
                        For Each rAlbDet In vw
                            ' NConcepto runs on across blocks. Two notes with two lines and one
                            ' line give: 1 title, 2–3 lines, 4 blank, then 5 title, 6 line, 7
                            ' blank.
                            NConcepto = NConcepto + 1
                            drDetalleFac = dtDetalleFactura.NewDetalleFacturaEntradaRow
                            drDetalleFac.Cantidad = ExtraeCampo(rAlbDet.Item("Cantidad"), Nothing, "dd/MM/yy")
                            drDetalleFac.NConcepto = NConcepto

                            drDetalleFac.NArticulo = ExtraeCampo(rAlbDet.Item("NArticulo"), Nothing, "dd/MM/yy")
                            drDetalleFac.Origen = ExtraeCampo(rAlbDet.Item("Origen"), OrigenDefecto, "dd/MM/yy")
                            drDetalleFac.NombreOrigen = NombreOrigenArticulo(drDetalleFac.Origen)
                            drDetalleFac.Referencia = ExtraeCampo(rAlbDet.Item("Referencia"), "", "dd/MM/yy")
                            drDetalleFac.Concepto = ExtraeCampo(rAlbDet.Item("Concepto"), "", "dd/MM/yy")
                            drDetalleFac.Talla = ExtraeCampo(rAlbDet.Item("Talla"), "", "dd/MM/yy")
                            drDetalleFac.Color = ExtraeCampo(rAlbDet.Item("Color"), "", "dd/MM/yy")

                            drDetalleFac.Precio = ExtraeCampo(rAlbDet.Item("Precio"), Nothing, "dd/MM/yy")
                            drDetalleFac.Importe = ExtraeCampo(rAlbDet.Item("Importe"), Nothing, "dd/MM/yy")
                            drDetalleFac.Dto = ExtraeCampo(rAlbDet.Item("Dto"), Nothing, "dd/MM/yy")
                            ' A line with no IVA type takes the header type from the first
                            ' delivery note.
                            drDetalleFac.NTipoIva = ExtraeCampo(rAlbDet.Item("TipoIva"), NTipoIva, "dd/MM/yy")
                            drDetalleFac.NombreTipoIva = ExtraeCampo(rAlbDet.Item("NombreTipoIva"), NombreTipoIva, "dd/MM/yy")
                            drDetalleFac.CodBarras = ExtraeCampo(rAlbDet.Item("CodBarras"), "", "dd/MM/yy")
                            drDetalleFac.CodBarras2 = ExtraeCampo(rAlbDet.Item("CodBarras2"), "", "dd/MM/yy")
                            drDetalleFac.ReferenciaCliente = ExtraeCampo(rAlbDet.Item("ReferenciaCliente"), "", "dd/MM/yy")
                            drDetalleFac.CodBarrasCliente = ExtraeCampo(rAlbDet.Item("CodBarrasCliente"), "", "dd/MM/yy")
                            drDetalleFac.ReferenciaProveedor = ExtraeCampo(rAlbDet.Item("ReferenciaProveedor"), "", "dd/MM/yy")
                            drDetalleFac.CodBarrasProveedor = ExtraeCampo(rAlbDet.Item("CodBarrasProveedor"), "", "dd/MM/yy")
                            drDetalleFac.NMedida = ExtraeCampo(rAlbDet.Item("NMedida"), "", "dd/MM/yy")
                            drDetalleFac.CantidadMedida = ExtraeCampo(rAlbDet.Item("CantidadMedida"), 1, "dd/MM/yy")
                            drDetalleFac.NAlbaran = ExtraeCampo(rAlbDet.Item("NAlbaran"), "", "dd/MM/yy")

                            dtDetalleFactura.AddDetalleFacturaEntradaRow(drDetalleFac)
                        Next
                        ' Blank separator after each block. rAlbDet still holds the last row of
                        ' the loop, so the separator carries the same delivery note number.
                        NConcepto = NConcepto + 1
                        dtDetalleFactura.AddDetalleFacturaEntradaRow(NConcepto, 0, Nothing, Nothing, Nothing, Nothing, 0, 0, 0, 0, False, Nothing, Nothing, TipoOrigen.Articulo, NombreOrigenArticulo(TipoOrigen.Articulo), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0, ExtraeCampo(rAlbDet.Item("NAlbaran"), "", "dd/MM/yy"), "")
                    End If
                Next
                ' Totals come first, because GenerarVencimientos splits Total into dues.
                CalcularImportes()
                GenerarVencimientos()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds an invoice from an EDI header row and its lines. When the provider exists, its own
    ''' IVA, retention, payment and expense settings replace the defaults.
    ''' </summary>
    Sub New(ByVal dtFactura As dsAplicacion.FacturasEDIRow, ByVal dtDetalleFac As DataTable, ByVal dtDetalleIva As DataTable, Optional ByVal SerieFacturas As String = "A", Optional ByVal NoGenerarNuevo As Boolean = False)
        Dim rFac As DataRow
        Dim tb As DataTable
        InicializarVariables()
        rFac = dtFactura

        NFacturaProveedor = rFac.Item("NFacturaProveedor")
        ' With NoGenerarNuevo the EDI row's invoice number is kept; otherwise a number is assigned
        ' here and again below, once SerieFactura holds SerieFacturas.
        If NoGenerarNuevo Then
            NFactura = rFac.Item("NFactura")
        Else
            NFactura = AsignarCodigo(SerieFactura, rFac.Item("Fecha"))
        End If

        NFacturaProveedor = rFac.Item("NFacturaProveedor")
        Fecha = rFac.Item("Fecha")
        Observaciones = ""
        IvaXLinea = 0
        BaseImponible = rFac.Item("BaseImponible")
        NProveedor = rFac.Item("NProveedor")
        NombreProveedor = ExtraeCampo(rFac.Item("Proveedor"), "", "dd/MM/yy")
        Valorado = True
        Descuento = True
        NTipoIva = ""
        NTipoRetencion = ""
        DescuentoProntoPago = rFac.Item("Dto")
        ' The operator is the current one, not anything from the EDI row.
        NOperario = NOperarioActual
        SerieFactura = SerieFacturas
        ' This second assignment numbers the invoice in the requested series at the EDI date.
        If Not NoGenerarNuevo Then NFactura = AsignarCodigo(SerieFactura, Fecha)
        NFacturaModificando = ""
        NOperario = NOperarioActual
        Observaciones = ""

        tb = New DataTable
        ' Parameterised lookup of the provider's defaults; when the provider is missing, the
        ' values from InicializarVariables stay.
        tb = ConsultaSQLParametros("SELECT  Proveedores.NTipoOperacion,Proveedores.NGasto,Proveedores.Nombre AS Proveedor, TiposRetencion.Nombre AS TipoRetencion, " &
                   "TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago,Proveedores.FPago, FormasPago.CPago,Proveedores.NIva,Proveedores.NRetencion    " &
                   "FROM   Proveedores " &
                   "LEFT OUTER JOIN FormasPago ON Proveedores.CPago = FormasPago.CPago " &
                   "LEFT OUTER JOIN TiposIVA ON Proveedores.NIva = TiposIVA.NIVA  " &
                   "LEFT OUTER JOIN TiposRetencion ON Proveedores.NRetencion = TiposRetencion.NRetencion    " &
                   "WHERE NProveedor=(@NProveedor) " _
                   , New SqlParameter("@NProveedor", NProveedor))
        If tb.Rows.Count > 0 Then

            Valorado = True
            ' IvaXLinea becomes True only when the provider was found; otherwise it keeps the 0
            ' (False) set above.
            IvaXLinea = True
            Archivado = False
            NTipoIva = ExtraeCampo(tb.Rows(0).Item("NIva"), "", "dd/MM/yy")
            NombreTipoIva = ExtraeCampo(tb.Rows(0).Item("NombreIVA"), "<NINGUNO>", "dd/MM/yy")
            NTipoRetencion = ExtraeCampo(tb.Rows(0).Item("NRetencion"), "", "dd/MM/yy")
            NombreTipoRetencion = ExtraeCampo(tb.Rows(0).Item("TipoRetencion"), "<NINGUNO>", "dd/MM/yy")
            NGasto = ExtraeCampo(tb.Rows(0).Item("NGasto"), "", "dd/MM/yy")
            NTipoOperacion = ExtraeCampo(tb.Rows(0).Item("NTipoOperacion"), 0, "dd/MM/yy")
            NFormaPago = ExtraeCampo(tb.Rows(0).Item("CPago"), "", "dd/MM/yy")
            NombreFormaPago = ExtraeCampo(tb.Rows(0).Item("FormaPago"), "", "dd/MM/yy")
            TipoFormaPago = TextoNumerico(ExtraeCampo(tb.Rows(0).Item("FPago"), "0", "dd/MM/yy"), "0", -1, False)
            ImporteRetencion = 0
            ImporteRecargo = 0
            AlbaranMaterial = False
            ImprimirObservaciones = False
            NCuenta = ""
            GastoXLinea = False
        End If

        Dim drDetalleFac As dsAplicacion.DetalleFacturaEntradaRow
        Dim drDetalle As DataRow
        ' Lines are numbered 1, 2, 3… in the order of the dtDetalleFac rows.
        Dim NConcepto As Integer = 1
        For Each drDetalle In dtDetalleFac.Rows
            drDetalleFac = dtDetalleFactura.NewDetalleFacturaEntradaRow
            drDetalleFac.Cantidad = ExtraeCampo(drDetalle.Item("Cantidad"), Nothing, "dd/MM/yy")
            drDetalleFac.NConcepto = NConcepto

            drDetalleFac.NArticulo = ExtraeCampo(drDetalle.Item("NArticulo"), Nothing, "dd/MM/yy")
            drDetalleFac.Origen = ExtraeCampo(drDetalle.Item("Origen"), OrigenDefecto, "dd/MM/yy")
            drDetalleFac.NombreOrigen = NombreOrigenArticulo(drDetalleFac.Origen)
            drDetalleFac.Referencia = ExtraeCampo(drDetalle.Item("Referencia"), "", "dd/MM/yy")
            drDetalleFac.Concepto = ExtraeCampo(drDetalle.Item("Concepto"), "", "dd/MM/yy")
            drDetalleFac.Talla = ExtraeCampo(drDetalle.Item("Talla"), "", "dd/MM/yy")
            drDetalleFac.Color = ExtraeCampo(drDetalle.Item("Color"), "", "dd/MM/yy")

            drDetalleFac.Precio = ExtraeCampo(drDetalle.Item("Precio"), Nothing, "dd/MM/yy")
            drDetalleFac.Importe = ExtraeCampo(drDetalle.Item("Importe"), Nothing, "dd/MM/yy")
            drDetalleFac.Dto = ExtraeCampo(drDetalle.Item("Dto"), Nothing, "dd/MM/yy")
            ' A line without IVA type falls back to the provider's IVA type, or to the predefined
            ' one when the provider was not found.
            drDetalleFac.NTipoIva = ExtraeCampo(drDetalle.Item("NTipoIva"), NTipoIva, "dd/MM/yy")
            drDetalleFac.NombreTipoIva = ExtraeCampo(drDetalle.Item("NombreTipoIva"), NombreTipoIva, "dd/MM/yy")
            drDetalleFac.CodBarras = ExtraeCampo(drDetalle.Item("CodBarras"), "", "dd/MM/yy")
            drDetalleFac.CodBarras2 = ExtraeCampo(drDetalle.Item("CodBarras2"), "", "dd/MM/yy")
            drDetalleFac.ReferenciaCliente = ExtraeCampo(drDetalle.Item("ReferenciaCliente"), "", "dd/MM/yy")
            drDetalleFac.CodBarrasCliente = ExtraeCampo(drDetalle.Item("CodBarrasCliente"), "", "dd/MM/yy")
            drDetalleFac.ReferenciaProveedor = ExtraeCampo(drDetalle.Item("ReferenciaProveedor"), "", "dd/MM/yy")
            drDetalleFac.CodBarrasProveedor = ExtraeCampo(drDetalle.Item("CodBarrasProveedor"), "", "dd/MM/yy")
            drDetalleFac.NMedida = ExtraeCampo(drDetalle.Item("NMedida"), "", "dd/MM/yy")
            drDetalleFac.CantidadMedida = ExtraeCampo(drDetalle.Item("CantidadMedida"), 1, "dd/MM/yy")
            drDetalleFac.NAlbaran = ExtraeCampo(drDetalle.Item("NAlbaran"), "", "dd/MM/yy")

            dtDetalleFactura.AddDetalleFacturaEntradaRow(drDetalleFac)
            NConcepto = NConcepto + 1
        Next

        CalcularImportes()
        GenerarVencimientos()
    End Sub

    ''' <summary>
    ''' Validates, recalculates and writes the whole invoice in one transaction. It returns False
    ''' with MensajeError set when any check or statement fails.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim tb As DataTable, sSQL As String
        Dim TranAlbaranes As SqlTransaction
        Dim drVenc As dsAplicacion.VencimientosRow
        Dim drDet As dsAplicacion.DetalleFacturaEntradaRow
        Dim drIva As dsAplicacion.IvaRow

        tb = New DataTable
        ' The provider must exist before anything is written.
        tb = ConsultaSQLParametros("SELECT * FROM Proveedores WHERE NProveedor=@NProveedor", New SqlParameter("@NProveedor", NProveedor))
        If tb.Rows.Count <= 0 Then
            MensajeError = "Debe elegir un proveedor para esta factura"
            Return False
        End If

        ' For a new or renumbered invoice, a number already taken by another invoice is replaced
        ' with the next free number for the series and date.
        If NFacturaModificando <> NFactura Then
            tb = New DataTable
            ConsultaSQL("SELECT * FROM FacturasEntrada WHERE NFactura='" & NFactura & "'", tb)
            If tb.Rows.Count > 0 Then
                NFactura = AsignarCodigo(SerieFactura, Fecha)
            End If
        End If
        tb = New DataTable
        ' The operator recorded is always the current one, and it must exist in the Operarios
        ' table of the main database.
        ConsultaSQLPrincipal("Select * from  " & BasePrincipal & "..Operarios where NOperario='" & NOperarioActual & "'", tb)
        If tb.Rows.Count > 0 Then
            NOperario = NOperarioActual
        Else
            MensajeError = "Debe indicar un operario válido para poder guardar"
            Return False
        End If

        If Valorado Then
            ' Valued invoices paid through a payment method need that method chosen; cash invoices
            ' do not.
            If TipoFormaPago = TiposFormasPago.FormaPago And NFormaPago = "" Then
                MensajeError = "Debe introducir la forma de pago de la factura"
                Return False
            End If
        End If

        ' Amounts are always recomputed before saving. Dues are regenerated only when their sum no
        ' longer matches Total, so edited dues that still add up are kept.
        CalcularImportes()
        If Total <> TotalVencimientos Then
            GenerarVencimientos()
        End If

        Conexion.Open()
        sSQL = ""
        ' Every statement below runs only while sSQL is empty. A non-empty return is treated as
        ' the error text and skips the remaining statements.
        IniciaTransaccion(Conexion, TranAlbaranes)
        ' Old rows are deleted by NFacturaModificando, so an edited or renumbered invoice replaces
        ' them; for a new invoice this key is empty.
        sSQL = EjecutaSQLTransaccion("DELETE FROM FacturasEntrada WHERE NFactura='" & NFacturaModificando & "'", TranAlbaranes)
        If sSQL = "" Then sSQL = EjecutaSQLTransaccion("DELETE FROM DetalleFacturaEntrada WHERE NFactura='" & NFacturaModificando & "'", TranAlbaranes)
        If sSQL = "" Then sSQL = EjecutaSQLTransaccion("DELETE FROM VencimientosFacturasEntrada WHERE NFactura='" & NFacturaModificando & "'", TranAlbaranes)
        If sSQL = "" Then sSQL = EjecutaSQLTransaccion("DELETE FROM IvaFacturaEntrada WHERE NFactura='" & NFacturaModificando & "'", TranAlbaranes)

        ' Str always writes a period as decimal separator, so Str amounts need no culture
        ' handling. BaseImponible instead goes through implicit string conversion. In a culture
        ' writing 1.234,56, the Replace calls drop the thousands point and turn the comma into a
        ' point, giving 1234.56.
        If sSQL = "" Then _
            sSQL = EjecutaSQLTransaccion("INSERT INTO FacturasEntrada " &
                            "(NFactura,Fecha,NOperario,NProveedor,NGasto,NTipoOperacion,FacturaProveedor,AlbaranMaterial,Observaciones,ImprimirObservaciones,Importe," &
                            "Descuento,Descuento2,BaseImponible,IvaXLinea,TipoIVA,ImporteIVA," &
                            "TipoRetencion,ImporteRetencion,ImporteRecargo,Total,CPago,FPago,NCuenta,GastosPorLinea) " &
                            "VALUES ('" & SqlStr(NFactura) & "','" & SqlFecha(Fecha) & "','" & SqlStr(NOperario) & "','" & SqlStr(NProveedor) & "','" & SqlStr(NGasto) & "','" & NTipoOperacion & "','" & SqlStr(NFacturaProveedor) & "','" & IIf(AlbaranMaterial, "True", "False") & "'," & "'" & SqlStr(Observaciones) & "'," &
                            "'" & IIf(ImprimirObservaciones, 1, 0) & "','" & Replace(IIf(Valorado, Str(Importe), "0"), ",", ".") & "','" &
                            IIf(Descuento, 1, 0) & "','" & IIf(Valorado, Str(DescuentoProntoPago), "0") & "','" &
                            IIf(Valorado, Replace(Replace(BaseImponible, ".", ""), ",", "."), "0") & "','" &
                            IIf(IvaXLinea, "1", "0") & "'," & IIf(NTipoIva = "", "null", "'" & SqlStr(NTipoIva) & "'") & ",'" & IIf(Valorado, Str(ImporteIva), "0") & "'," &
                            IIf(NTipoRetencion = "", "null", "'" & SqlStr(NTipoRetencion) & "'") & ",'" & IIf(Valorado, Str(ImporteRetencion), "0") & "','" &
                            IIf(Valorado, Str(ImporteRecargo), "0") & "','" & IIf(Valorado, Str(Total), "0") & "'," &
                            "" & IIf(Valorado, "'" & SqlStr(NFormaPago) & "'", "null") & "," & IIf(Valorado, "'" & CStr(TipoFormaPago) & "'", "null") & ",'" & SqlStr(NCuenta) & "','" & SqlBooleano(GastoXLinea) & "')", TranAlbaranes)

        ' Dues are written as held in dtVencimientos, with the class stored as its code (NClase),
        ' not its name.
        For Each drVenc In dtVencimientos.Rows
            If sSQL = "" Then _
                sSQL = EjecutaSQLTransaccion("INSERT INTO VencimientosFacturasEntrada " &
                                            "(NFactura,Numero,Fecha,Clase,Total) " &
                                            "VALUES ('" & SqlStr(NFactura) & "'," &
                                            "'" & drVenc.Numero & "','" & SqlFecha(drVenc.Fecha) & "','" & drVenc.NClase & "','" & Str(drVenc.Total) & "')", TranAlbaranes)
            If sSQL <> "" Then Exit For
        Next


        ' Zero Cantidad, Precio, Dto and Importe, and empty Color and Talla, are stored as null.
        ' The loading constructor's ISNULL brings them back as 0 and empty strings.
        For Each drDet In dtDetalleFactura.Rows
            If sSQL = "" Then _
                sSQL = EjecutaSQLTransaccion("INSERT INTO DetalleFacturaEntrada " &
                                            "(NFactura,NConcepto,NAlbaran,Origen,Referencia,CodBarras,CodBarras2,ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor,NArticulo,Concepto,Color,Talla,Cantidad,NMedida,CantidadMedida,Precio,Dto,TipoIva,Importe,CompraVenta) " &
                                            "VALUES ('" & SqlStr(NFactura) & "','" & drDet.NConcepto & "','" & SqlStr(drDet.NAlbaran) & "','" & CStr(drDet.Origen) & "','" & SqlStr(drDet.Referencia) & "','" & SqlStr(drDet.CodBarras) & "','" & SqlStr(drDet.CodBarras2) & "','" & SqlStr(drDet.ReferenciaCliente) & "','" & SqlStr(drDet.CodBarrasCliente) & "','" & SqlStr(drDet.ReferenciaProveedor) & "','" & SqlStr(drDet.CodBarrasProveedor) & "','" & SqlStr(CStr(drDet.NArticulo)) & "','" & SqlStr(drDet.Concepto) & "'," &
                                            IIf(drDet.Color = "", "null", "'" & SqlStr(drDet.Color) & "'") & "," & IIf(drDet.Talla = "", "null", "'" & SqlStr(drDet.Talla) & "'") & "," & IIf(drDet.Cantidad = 0, "null", "'" & Str(drDet.Cantidad) & "'") & ",'" & SqlStr(drDet.NMedida) & "','" & Str(drDet.CantidadMedida) & "'," &
                                            IIf(drDet.Precio = 0, "null", "'" & Str(drDet.Precio) & "'") & "," & IIf(drDet.Dto = 0, "null", "'" & Str(drDet.Dto) & "'") & ",'" & SqlStr(drDet.NTipoIva) & "'," & IIf(drDet.Importe = 0, "null", "'" & Str(drDet.Importe) & "'") & ",'" & IIf(drDet.CompraVenta, "1", "0") & "')", TranAlbaranes)
            If sSQL <> "" Then Exit For
        Next

        ' The IVA breakdown written here is the dtIva table that CalcularTotales has just rebuilt.
        For Each drIva In dtIva.Rows
            If sSQL = "" Then _
                sSQL = EjecutaSQLTransaccion("INSERT INTO IvaFacturaEntrada " &
                                        "(NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " &
                                        "VALUES ('" & SqlStr(NFactura) & "'," &
                                        "'" & SqlStr(drIva.NTipoIva) & "'," &
                                        "'" & Str(drIva.BaseImponible) & "','" & Str(drIva.CuotaIva) & "','" & Str(drIva.CuotaRecargo) & "','" & Str(drIva.Total) & "')", TranAlbaranes)

        Next

        ' The transaction is committed only when every statement succeeded. Otherwise the
        ' connection is closed without a commit, and the message includes the error text.
        If sSQL = "" Then
            TranAlbaranes.Commit()
            Conexion.Close()
        Else
            Conexion.Close()
            MensajeError = "Error creando la factura. No se ha realizado ningún cambio en la base de datos" & vbCrLf & "Detalle del error: " & sSQL
            Return False
        End If

        ' After a successful save the stored key follows the current number, so the next save
        ' replaces these rows.
        If sSQL = "" Then
            NFacturaModificando = NFactura
            Return True
        Else
        End If
    End Function
    ''' <summary>
    ''' Recomputes every line amount with the invoice's Valorado and Descuento flags, then the
    ''' header totals. Call it after changing lines, discounts or tax types.
    ''' </summary>
    Public Sub CalcularImportes()
        Dim drDet As dsAplicacion.DetalleFacturaEntradaRow

        For Each drDet In dtDetalleFactura.Rows
            CalcularImporteFila(drDet, Valorado, Descuento)
        Next

        CalcularTotales()
    End Sub

    ''' <summary>
    ''' Amount is Precio × Cantidad less the line discount percentage, unrounded; the discount
    ''' counts only when Valorado and Descuento are both True. Precio 10, Cantidad 3 and Dto 10 give
    ''' 30 − 3 = 27, or 30 without the discount.
    ''' </summary>
    Public Shared Sub CalcularImporteFila(ByRef Row As dsAplicacion.DetalleFacturaEntradaRow, ByVal Valorado As Boolean, ByVal Descuento As Boolean)
        Dim DtoPLinea As Decimal = IIf(Valorado And Descuento, Row.Dto, 0)
        ' A missing quantity or price gives zero, which also keeps title and separator lines at
        ' zero.
        If Row.Cantidad = 0 Or Row.Precio = 0 Then
            Row.Importe = 0
        Else
            Row.Importe = (Row.Precio * Row.Cantidad) - ((Row.Precio * Row.Cantidad) * (DtoPLinea) / 100)
        End If
    End Sub
    ''' <summary>
    ''' Builds the IVA breakdown and header totals from the line amounts. It groups lines by IVA
    ''' type, applies the prompt-payment discount per group and looks up rates by type name. It then
    ''' derives base, IVA, surcharge, retention and total.
    ''' </summary>
    Private Sub CalcularTotales()
        Dim drDet As dsAplicacion.DetalleFacturaEntradaRow
        Dim drIva As dsAplicacion.IvaRow
        Dim vwIva As DataView
        Dim tb As DataTable
        Dim PIva, RIva As Decimal
        Dim TotalIva, TotalRecargo As Decimal


        Importe = 0
        ' A new table on each call, so groups never accumulate across calls.
        dtIva = New dsAplicacion.IvaDataTable
        vwIva = New DataView(dtIva)

        For Each drDet In dtDetalleFactura.Rows
            Importe = Importe + drDet.Importe
            ' Lines without IVA type inherit the header type and name, and this is written back
            ' into the line itself.
            If drDet.NTipoIva = "" Then
                drDet.NTipoIva = NTipoIva
                drDet.NombreTipoIva = NombreTipoIva
            End If

            ' Zero-amount lines add no IVA group, so a type used only on title lines does not
            ' appear in the breakdown.
            If drDet.Importe <> 0 Then
                ' Groups by type code: two lines of the same type with amounts 60 and 40 give one
                ' row with base 100.
                vwIva.RowFilter = "NTipoIva='" & drDet.NTipoIva & "'"
                If vwIva.Count > 0 Then
                    vwIva(0).Item("BaseImponible") = ExtraeCampo(vwIva(0).Item("BaseImponible"), 0, "dd/MM/yy") + drDet.Importe
                Else
                    dtIva.AddIvaRow(drDet.NTipoIva, drDet.NombreTipoIva, drDet.Importe, 0, 0, 0)
                End If
            End If
        Next

        tb = New DataTable

        TotalIva = 0
        TotalRecargo = 0
        For Each drIva In dtIva.Rows
            ' Prompt-payment discount per group: a base of 100 with 2 % becomes 98.00.
            drIva.BaseImponible = Round(drIva.BaseImponible - (drIva.BaseImponible * DescuentoProntoPago / 100), 2, MidpointRounding.AwayFromZero)

            ' Rates are found by type name. A group whose name matches no TiposIva row keeps zero
            ' quotas and adds nothing to ImporteIva or ImporteRecargo.
            ConsultaSQL("SELECT NIva,Valor,valorRecargo FROM TiposIva WHERE Nombre='" & drIva.NombreTipoIva & "'", tb)
            If tb.Rows.Count > 0 Then
                PIva = ExtraeCampo(tb.Rows(0).Item("Valor"), 0, "dd/MM/yy")
                RIva = ExtraeCampo(tb.Rows(0).Item("ValorRecargo"), 0, "dd/MM/yy")

                drIva.NTipoIva = ExtraeCampo(tb.Rows(0).Item("NIva"), "", "dd/MM/yy")

                ' At 21 % IVA, a 98.00 base gives a quota of 20.58; the surcharge uses the same
                ' base with its own rate.
                drIva.CuotaIva = Round(drIva.BaseImponible * (PIva / 100), 2, MidpointRounding.AwayFromZero)
                drIva.CuotaRecargo = Round(drIva.BaseImponible * (RIva / 100), 2, MidpointRounding.AwayFromZero)
                drIva.Total = Round(drIva.BaseImponible + drIva.CuotaIva + drIva.CuotaRecargo, 2, MidpointRounding.AwayFromZero)

                ' Header IVA and surcharge are sums over the groups, each quota rounded to two
                ' decimals, rather than one rate applied to the whole base.
                TotalIva = TotalIva + Round(drIva.BaseImponible * (PIva / 100), 2)

                TotalRecargo = TotalRecargo + Round(drIva.BaseImponible * (RIva / 100), 2)
            End If
        Next

        ImporteIva = TotalIva
        ImporteRecargo = TotalRecargo

        Importe = Round(Importe, 2, MidpointRounding.AwayFromZero)
        ' The header base comes from the rounded total of the line amounts. Importe 100 with 2 %
        ' gives a discount of 2.00 and a base of 98.00. This can differ by a cent from the sum of
        ' the rounded group bases.
        ImporteDescuentoProntoPago = Round((Importe) * DescuentoProntoPago / 100, 2, MidpointRounding.AwayFromZero)
        BaseImponible = Round(Importe - ((Importe) * DescuentoProntoPago / 100), 2, MidpointRounding.AwayFromZero)

        tb = New DataTable
        ' The retention rate is looked up by name; an unknown or empty name means no retention.
        ConsultaSQL("SELECT Valor FROM TiposRetencion WHERE Nombre='" & NombreTipoRetencion & "'", tb)
        If tb.Rows.Count > 0 Then
            RIva = ExtraeCampo(tb.Rows(0).Item("Valor"), 0, "dd/MM/yy")
        Else
            RIva = 0
        End If
        ' Retention applies to the header base: 15 % of 98.00 is 14.70.
        ImporteRetencion = Round((RIva) * BaseImponible / 100, 2, MidpointRounding.AwayFromZero)

        ' Continuing the example with 21 % IVA and no surcharge: 98.00 + 20.58 − 14.70 = 103.88.
        Total = Round(BaseImponible + ImporteIva + ImporteRecargo - ImporteRetencion, 2, MidpointRounding.AwayFromZero)
    End Sub
    ''' <summary>
    ''' Rebuilds due dates and amounts from the invoice date, Total, the payment method and the
    ''' provider's payment days and excluded month. Does nothing when the provider is not found.
    ''' </summary>
    Public Sub GenerarVencimientos()
        Dim DiaPago1, DiaPago2, DiaPago3, MesNoPago As Integer
        Dim DiasVenc, NombreClase As String
        Dim NClase As ClasesVencimientos
        Dim i As Integer
        Dim tb As New DataTable
        Dim FVencimiento, FBase As Date
        Dim dr As DataRow
        Dim Tipo As Integer

        Dim NVto As Integer, NCalculados As Integer, DiaCalculo As Integer
        Dim ImporteAcumulado As Decimal, ImporteAcumuladoDivisa As Decimal
        Dim dr2 As dsAplicacion.VencimientosRow
        Dim Fecha As Date

        ' A local Fecha is declared above, so the invoice date has to be read through Me.
        FBase = Me.Fecha

        tb = ConsultaSQLParametros("SELECT * FROM Proveedores WHERE NProveedor=@NProveedor", New SqlParameter("@NProveedor", NProveedor))
        If tb.Rows.Count > 0 Then
            ' Up to three fixed payment days of the month, where 0 means the day is unused.
            ' MesNoPago is a month number whose dues move to the following month; 0 matches no
            ' month.
            DiaPago1 = ExtraeCampo(tb.Rows(0).Item("DiaPago1"), 0, "dd/MM/yy")
            DiaPago2 = ExtraeCampo(tb.Rows(0).Item("DiaPago2"), 0, "dd/MM/yy")
            DiaPago3 = ExtraeCampo(tb.Rows(0).Item("DiaPago3"), 0, "dd/MM/yy")
            MesNoPago = ExtraeCampo(tb.Rows(0).Item("mesNoPago"), 0, "dd/MM/yy")
        Else
            Exit Sub
        End If

        ' Existing dues are discarded here. When the payment method is missing and the invoice is
        ' not cash, the table ends empty and TotalVencimientos is not recomputed.
        dtVencimientos = New dsAplicacion.VencimientosDataTable

        tb = New DataTable
        ConsultaSQL("SELECT Tipo, Dias,Clase as NClase FROM FormasPago WHERE CPago = '" & NFormaPago & "' ", tb)

        If tb.Rows.Count > 0 Or TipoFormaPago = TiposFormasPago.Contado Then
            ' If several FormasPago rows came back, the last one's values are used.
            For Each dr In tb.Rows
                Tipo = ExtraeCampo(dr.Item("Tipo"), 0, "dd/MM/yy")
                DiasVenc = ExtraeCampo(dr.Item("Dias"), "", "dd/MM/yy")
                ' A null class reads as Contado.
                NClase = ExtraeCampo(dr.Item("NClase"), ClasesVencimientos.Contado, "dd/MM/yy")
                NombreClase = NombreClaseVencimiento(NClase)
            Next

            If TipoFormaPago = TiposFormasPago.Contado Then
                ' Cash payment gives one due on the invoice date for the whole Total, whatever the
                ' payment method.
                dtVencimientos.AddVencimientosRow(1, FBase, Total, NombreClaseVencimiento(ClasesVencimientos.Contado), ClasesVencimientos.Contado, TotalDivisa, "")
            Else
                Select Case Tipo
                    ' Tipo 0: one due on the invoice date, moved forward a month when it falls in
                    ' the excluded month.
                    Case 0
                        If FBase.Month = MesNoPago Then
                            FBase = FBase.AddMonths(1)
                        End If
                        dtVencimientos.AddVencimientosRow(1, FBase.Date, Total, NombreClase, NClase, TotalDivisa, "")
                    Case 1
                        ' Tipo 1: one due after Dias days; without payment days, that date is used
                        ' as it is.
                        If DiaPago1 = 0 Then
                            FVencimiento = FBase.AddDays(CInt(TextoNumerico(DiasVenc, "0", -1, False)))
                            If FVencimiento.Month = MesNoPago Then
                                FVencimiento = FVencimiento.AddMonths(1)
                            End If
                            dtVencimientos.AddVencimientosRow(1, FVencimiento.Date, Total, NombreClase, NClase, TotalDivisa, "")
                        Else
                            ' With payment days, the date after Dias days moves forward to the
                            ' first payment day on or after it in that month, or else to DiaPago1
                            ' of the next month. With DiaPago1 5 and DiaPago2 20, a date on the
                            ' 9th becomes the 20th, and one on the 25th becomes the 5th of the
                            ' next month.
                            FBase = FBase.AddDays(CInt(TextoNumerico(DiasVenc, "0", -1, False)))
                            If FBase.Day <= CInt(TextoNumerico(DiaPago1, "0", -1, False)) Then
                                ' Skips months too short for the payment day; day 31 in a 30-day
                                ' month moves to the next month.
                                While DateTime.DaysInMonth(FBase.Year, FBase.Month) < DiaPago1
                                    FBase = FBase.AddMonths(1)
                                End While
                                ' The day/month/year text is converted implicitly to a Date.
                                FBase = DiaPago1 & "/" & FBase.Month & "/" & FBase.Year
                            ElseIf FBase.Day <= CInt(TextoNumerico(DiaPago2, "0", -1, False)) Then
                                While DateTime.DaysInMonth(FBase.Year, FBase.Month) < DiaPago2
                                    FBase = FBase.AddMonths(1)
                                End While
                                FBase = DiaPago2 & "/" & FBase.Month & "/" & FBase.Year
                            ElseIf FBase.Day <= CInt(TextoNumerico(DiaPago3, "0", -1, False)) Then
                                While DateTime.DaysInMonth(FBase.Year, FBase.Month) < DiaPago3
                                    FBase = FBase.AddMonths(1)
                                End While
                                FBase = DiaPago3 & "/" & FBase.Month & "/" & FBase.Year
                            Else
                                ' Past the last payment day, the due goes to DiaPago1 of the next
                                ' month. Unused later days are 0 and no day is ≤ 0, so those
                                ' branches fall through to here.
                                FBase = FBase.AddMonths(1)
                                While DateTime.DaysInMonth(FBase.Year, FBase.Month) < DiaPago1
                                    FBase = FBase.AddMonths(1)
                                End While
                                FBase = DiaPago1 & "/" & FBase.Month & "/" & FBase.Year
                            End If
                            If FBase.Month = MesNoPago Then
                                FBase = FBase.AddMonths(1)
                            End If
                            dtVencimientos.AddVencimientosRow(1, FBase.Date, Total, NombreClase, NClase, TotalDivisa, "")
                        End If

                    ' Tipo 2: several dues, with Dias a comma-separated list of day offsets such
                    ' as "30,60,90".
                    Case 2
                        If DiaPago1 = 0 Then
                            NVto = 1
                            NCalculados = 0
                            DiaCalculo = 0
                            ImporteAcumulado = 0
                            ImporteAcumuladoDivisa = 0

                            ' NVto is the number of dues, counted as commas plus one, so
                            ' "30,60,90" gives 3.
                            For i = 1 To Len(DiasVenc)
                                If Mid(DiasVenc, i, 1) = "," Then NVto = NVto + 1
                            Next

                            ' Digits are accumulated by concatenating onto DiaCalculo and
                            ' converting back to Integer, so "3" then "0" gives 30. A comma or the
                            ' last character closes one offset. An empty Dias produces no dues.
                            For i = 1 To Len(DiasVenc)
                                If Mid(DiasVenc, i, 1) = "," Or Len(DiasVenc) = i Then
                                    If Len(DiasVenc) = i Then DiaCalculo = DiaCalculo & CInt(Mid(DiasVenc, i, 1))
                                    FVencimiento = FBase.AddDays(DiaCalculo)

                                    ' The last due takes what remains of Total after the earlier
                                    ' ones, so Total 100 over three dues gives 33.33, 33.33 and
                                    ' 33.34.
                                    If NCalculados >= NVto - 1 Then
                                        ImporteAcumulado = Total
                                        ImporteAcumuladoDivisa = TotalDivisa
                                        For Each dr2 In dtVencimientos.Rows
                                            ImporteAcumulado = ImporteAcumulado - dr2.Total
                                            ImporteAcumuladoDivisa = ImporteAcumuladoDivisa - dr2.TotalDivisa
                                        Next
                                    End If

                                    ' The excluded-month shift happens after the amounts are
                                    ' chosen, so it moves dates only.
                                    If NCalculados < NVto - 1 Then
                                        If FVencimiento.Month = MesNoPago Then
                                            FVencimiento = FVencimiento.AddMonths(1)
                                        End If
                                        dtVencimientos.AddVencimientosRow(NCalculados + 1, FVencimiento.Date, Round(Total / NVto, 2), NombreClase, NClase, Round(TotalDivisa / NVto, 2), "")
                                    Else
                                        If FVencimiento.Month = MesNoPago Then
                                            FVencimiento = FVencimiento.AddMonths(1)
                                        End If
                                        dtVencimientos.AddVencimientosRow(NCalculados + 1, FVencimiento.Date, ImporteAcumulado, NombreClase, NClase, ImporteAcumuladoDivisa, "")
                                    End If

                                    DiaCalculo = 0
                                    NCalculados = NCalculados + 1
                                Else
                                    DiaCalculo = DiaCalculo & CInt(Mid(DiasVenc, i, 1))
                                End If
                            Next
                        Else
                            ' Same split with payment days: each offset date moves to the payment
                            ' days as in Tipo 1, then the excluded-month shift applies.
                            NVto = 1
                            NCalculados = 0
                            DiaCalculo = 0
                            ImporteAcumulado = 0
                            ImporteAcumuladoDivisa = 0

                            For i = 1 To Len(DiasVenc)
                                If Mid(DiasVenc, i, 1) = "," Then NVto = NVto + 1
                            Next

                            For i = 1 To Len(DiasVenc)
                                If Mid(DiasVenc, i, 1) = "," Or Len(DiasVenc) = i Then
                                    If Len(DiasVenc) = i Then DiaCalculo = DiaCalculo & CInt(Mid(DiasVenc, i, 1))
                                    Fecha = FBase.AddDays(DiaCalculo)

                                    If Fecha.Day <= DiaPago1 Then
                                        While DateTime.DaysInMonth(Fecha.Year, Fecha.Month) < DiaPago1
                                            Fecha = Fecha.AddMonths(1)
                                        End While
                                        Fecha = DiaPago1 & "/" & Fecha.Month & "/" & Fecha.Year
                                    ElseIf Fecha.Day <= DiaPago2 Then
                                        While DateTime.DaysInMonth(Fecha.Year, Fecha.Month) < DiaPago2
                                            Fecha = Fecha.AddMonths(1)
                                        End While
                                        Fecha = DiaPago2 & "/" & Fecha.Month & "/" & Fecha.Year
                                    ElseIf Fecha.Day <= DiaPago3 Then
                                        While DateTime.DaysInMonth(Fecha.Year, Fecha.Month) < DiaPago3
                                            Fecha = Fecha.AddMonths(1)
                                        End While
                                        Fecha = DiaPago3 & "/" & Fecha.Month & "/" & Fecha.Year
                                    Else
                                        Fecha = Fecha.AddMonths(1)
                                        While DateTime.DaysInMonth(Fecha.Year, Fecha.Month) < DiaPago1
                                            Fecha = Fecha.AddMonths(1)
                                        End While
                                        Fecha = DiaPago1 & "/" & Fecha.Month & "/" & Fecha.Year
                                    End If


                                    If NCalculados >= NVto - 1 Then
                                        ImporteAcumulado = Total
                                        ImporteAcumuladoDivisa = TotalDivisa
                                        For Each dr2 In dtVencimientos.Rows
                                            ImporteAcumulado = ImporteAcumulado - dr2.Total
                                            ImporteAcumuladoDivisa = ImporteAcumuladoDivisa - dr2.TotalDivisa
                                        Next
                                    End If

                                    If NCalculados < NVto - 1 Then
                                        If Fecha.Month = MesNoPago Then
                                            Fecha = Fecha.AddMonths(1)
                                        End If
                                        dtVencimientos.AddVencimientosRow(NCalculados + 1, Fecha.Date, Round(Total / NVto, 2), NombreClase, NClase, Round(TotalDivisa / NVto, 2), "")
                                    Else
                                        If Fecha.Month = MesNoPago Then
                                            Fecha = Fecha.AddMonths(1)
                                        End If
                                        dtVencimientos.AddVencimientosRow(NCalculados + 1, Fecha.Date, ImporteAcumulado, NombreClase, NClase, ImporteAcumuladoDivisa, "")
                                    End If

                                    DiaCalculo = 0
                                    NCalculados = NCalculados + 1
                                Else
                                    DiaCalculo = DiaCalculo & CInt(Mid(DiasVenc, i, 1))
                                End If
                            Next
                        End If
                End Select

            End If
            ' Only reached when a payment method row exists or the payment is cash.
            CalcularTotalVencimientos()
        End If
    End Sub
    ''' <summary>
    ''' Rounded sum of the due totals, or 0 when there are none.
    ''' </summary>
    Sub CalcularTotalVencimientos()
        If dtVencimientos.Rows.Count > 0 Then
            TotalVencimientos = Math.Round(ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)
        Else
            TotalVencimientos = 0
        End If
    End Sub
    ''' <summary>
    ''' Sets the defaults every constructor starts from: first series, a fresh number for that
    ''' series and the current year, the current operator, cash payment, zero amounts and empty
    ''' tables.
    ''' </summary>
    Private Sub InicializarVariables()
        Dim tb As DataTable
        tb = CargarTablaSeries()

        ' The series table is ordered, so the alphabetically first series is the default;
        ' CargarTablaSeries supplies "A" when none exist.
        SerieFactura = ExtraeCampo(tb.Rows(0).Item("Serie"), "A", "dd/MM/yy")
        NFactura = AsignarCodigo(SerieFactura, Now)
        NFacturaModificando = ""
        NFacturaProveedor = ""
        NProveedor = ""
        NombreProveedor = ""
        tb = New DataTable

        Fecha = Now
        Observaciones = ""
        NOperario = NOperarioActual
        Valorado = False
        IvaXLinea = False
        Descuento = False

        tb = New DataTable
        ' The IVA and retention types flagged Predefinido become the defaults. With none flagged
        ' they stay empty, and lines without a type then fall into an empty-type group.
        ConsultaSQL("SELECT NIVA as NTipoIva,Nombre as NombreTipoIva FROM TiposIva WHERE Predefinido='1'", tb)
        If tb.Rows.Count > 0 Then
            NTipoIva = ExtraeCampo(tb.Rows(0).Item("NTipoIva"), "", "dd/MM/yy")
            NombreTipoIva = ExtraeCampo(tb.Rows(0).Item("NombreTipoIva"), "", "dd/MM/yy")
        Else
            NTipoIva = ""
            NombreTipoIva = ""
        End If
        tb = New DataTable
        ConsultaSQL("SELECT NRetencion as NTipoRetencion,Nombre as NombreTipoRetencion FROM TiposRetencion WHERE Predefinido='1'", tb)
        If tb.Rows.Count > 0 Then
            NTipoRetencion = ExtraeCampo(tb.Rows(0).Item("NTipoRetencion"), "", "dd/MM/yy")
            NombreTipoRetencion = ExtraeCampo(tb.Rows(0).Item("NombreTipoRetencion"), "", "dd/MM/yy")
        Else
            NTipoRetencion = ""
            NombreTipoRetencion = ""
        End If
        NFormaPago = ""
        NombreFormaPago = ""
        TipoFormaPago = TiposFormasPago.Contado
        Importe = 0
        DescuentoProntoPago = 0
        ImporteDescuentoProntoPago = 0
        BaseImponible = 0
        ImporteIva = 0
        Total = 0
        ImporteRetencion = 0
        ImporteRecargo = 0
        Archivado = False
        dtDetalleFactura = New dsAplicacion.DetalleFacturaEntradaDataTable
        dtVencimientos = New dsAplicacion.VencimientosDataTable
        TotalVencimientos = 0
        dtIva = New dsAplicacion.IvaDataTable
    End Sub

    ''' <summary>
    ''' Next number for a series and year: the series, the two-digit year and a five-digit counter
    ''' one above the highest existing number with that prefix, or 00001 when none exists.
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal Fecha As Date) As String
        Dim tb As New DataTable
        ' MAX compares text, which orders correctly here because the counter is zero-padded to a
        ' fixed width.
        ConsultaSQL("SELECT MAX(NFactura) as Maximo FROM FacturasEntrada WHERE NFactura LIKE '" & Serie & Fecha.ToString("yy") & "%'", tb)
        If ExtraeCampo(tb.Rows(0).Item(0), "", "dd/MM/yy") = "" Then
            Return Serie & Fecha.ToString("yy") & "00001"
        Else
            ' Mid from position 4 skips the series and the two year digits, so this assumes a
            ' one-character series. With series A and a highest counter of 00037, the result ends
            ' in 00038.
            Return Serie & Fecha.ToString("yy") & Format(CDbl(Mid(ExtraeCampo(tb.Rows(0).Item(0), "", "dd/MM/yy"), 4, 5)) + 1, "00000")
        End If
    End Function
    ''' <summary>
    ''' Series ordered by name, with a single row "A" added when the table holds none, so callers
    ''' can always read row 0.
    ''' </summary>
    Public Shared Function CargarTablaSeries() As DataTable
        Dim tb As New DataTable
        Dim dr As DataRow

        ConsultaSQL("SELECT Serie FROM SeriesFacturasEntrada ORDER BY Serie", tb)
        If tb.Rows.Count <= 0 Then
            dr = tb.NewRow
            dr.Item("Serie") = "A"
            tb.Rows.Add(dr)
        End If
        Return tb
    End Function
    ''' <summary>
    ''' Reports whether an invoice with this number is stored in FacturasEntrada.
    ''' </summary>
    Public Shared Function ExisteAlbaran(ByVal NFactura As String) As Boolean
        Dim tb As New DataTable

        ConsultaSQL("SELECT NFactura FROM FacturasEntrada WHERE NFactura='" & NFactura & "'", tb)
        If tb.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Removes the invoice with its lines, dues, IVA rows and line locations, as separate
    ''' statements outside any transaction.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NFactura As String)
        EjecutaSQL("DELETE FROM FacturasEntrada WHERE NFactura='" & NFactura & "'")
        EjecutaSQL("DELETE FROM DetalleFacturaEntrada WHERE NFactura='" & NFactura & "'")
        EjecutaSQL("DELETE FROM VencimientosFacturasEntrada WHERE NFactura='" & NFactura & "'")
        EjecutaSQL("DELETE FROM IvaFacturaEntrada WHERE NFactura='" & NFactura & "'")
        EjecutaSQL("DELETE FROM DetalleFacturaEntradaUbicaciones WHERE NFactura='" & NFactura & "'")
    End Sub

    ''' <summary>
    ''' Stored in the Origen column of detail lines.
    ''' </summary>
    Enum TipoOrigen
        Articulo = 1
        MateriaPrima = 2
    End Enum


    ''' <summary>
    ''' Unknown codes map to "Artículo"; NumeroOrigenArticulo is the inverse on these two names.
    ''' </summary>
    Public Shared Function NombreOrigenArticulo(ByVal Origen As Integer)
        Select Case Origen
            Case TipoOrigen.MateriaPrima
                Return "Mat. Prima"
            Case Else
                Return "Artículo"
        End Select
    End Function
    Public Shared Function NumeroOrigenArticulo(ByVal NombreOrigen As String)
        Select Case NombreOrigen
            Case "Mat. Prima"
                Return TipoOrigen.MateriaPrima
            Case Else
                Return TipoOrigen.Articulo
        End Select
    End Function
    ''' <summary>
    ''' Looks up an IVA code by type name; returns "" when no type has that name.
    ''' </summary>
    Public Shared Function NumeroTipoIva(ByVal NombreTipoIva As String) As String
        Dim tb As New DataTable

        ConsultaSQL("SELECT NIVA FROM TiposIVA WHERE Nombre='" & NombreTipoIva & "'", tb)
        If tb.Rows.Count > 0 Then
            Return ExtraeCampo(tb.Rows(0).Item("NIVA"), "", "dd/MM/yy")
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Inverse lookup: the type name for a code, or "" when none matches.
    ''' </summary>
    Public Shared Function NomTipoIva(ByVal NTipoIva As String) As String
        Dim tb As New DataTable

        ConsultaSQL("SELECT Nombre FROM TiposIVA WHERE NIVA='" & NTipoIva & "'", tb)
        If tb.Rows.Count > 0 Then
            Return ExtraeCampo(tb.Rows(0).Item("Nombre"), "", "dd/MM/yy")
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Codes stored in the Clase column of dues; the loading query's CASE uses the same numbering.
    ''' </summary>
    Public Enum ClasesVencimientos
        Talon = 0
        Pagare = 1
        Remesa = 2
        Contado = 3
        Transferencia = 4
    End Enum

    ''' <summary>
    ''' Any unrecognised name maps to Contado, as NombreClaseVencimiento does for unknown codes.
    ''' </summary>
    Public Shared Function NumeroClaseVencimiento(ByVal NombreClase As String) As ClasesVencimientos
        Select Case NombreClase
            Case "Talón"
                Return ClasesVencimientos.Talon
            Case "Pagaré"
                Return ClasesVencimientos.Pagare
            Case "Remesa"
                Return ClasesVencimientos.Remesa
            Case "Contado"
                Return ClasesVencimientos.Contado
            Case "Transferencia"
                Return ClasesVencimientos.Transferencia
            Case Else
                Return ClasesVencimientos.Contado
        End Select
    End Function
    Public Shared Function NombreClaseVencimiento(ByVal NClase As ClasesVencimientos) As String
        Select Case NClase
            Case ClasesVencimientos.Talon
                Return "Talón"
            Case ClasesVencimientos.Pagare
                Return "Pagaré"
            Case ClasesVencimientos.Remesa
                Return "Remesa"
            Case ClasesVencimientos.Contado
                Return "Contado"
            Case ClasesVencimientos.Transferencia
                Return "Transferencia"
            Case Else
                Return "Contado"
        End Select
    End Function

End Class
