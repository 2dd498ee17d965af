' Turns a set of selected orders into preparation rows. It reads the lines of those orders from
' the database and appends rows to dtDetallePreparacion: a client header, an order header, one row
' for each line still to prepare, and a closing row for each order. All rows are numbered in
' sequence through NConcepto, continuing after the highest number already in the table. When the
' application settings ask for it, each line's quantity is capped by the stock left for its
' article, size and colour, after subtracting what earlier lines in the same call already claimed.
' Lines kept with a non-zero quantity also get their stock locations written to
' dtDetalleUbicacionesPreparar under the same NConcepto.
Partial Public Class clsPreparacionPedidos

    ''' <summary>
    ''' Expects dtPedidos to have an NPedido column; rows whose NPedido comes back empty are ignored
    ''' when building the order list.
    ''' </summary>
    Public Sub AñadirPedidosPreparacion(ByVal dtPedidos As DataTable)
        ' strPedidos collects the order numbers as a quoted, comma-separated list for the SQL IN
        ' clause; bPrimeraFila keeps the comma off the first item, so orders A1 and B2 give
        ' 'A1','B2'.
        Dim strPedidos As String = ""
        Dim bPrimeraFila As Boolean = True
        Dim dtLineasPedidos As New DataTable
        Dim dtStockDisponible As DataTable
        Dim dvStockDisponible As DataView
        For Each drPedido As DataRow In dtPedidos.Rows
            If ExtraeCampo(drPedido("NPedido"), "", "dd/MM/yy") <> "" Then
                If bPrimeraFila Then
                    bPrimeraFila = False
                    ' Single quotes inside an order number are doubled so the value stays one SQL
                    ' string literal.
                    strPedidos &= "'" & Replace(CStr(ExtraeCampo(drPedido("NPedido"), "", "dd/MM/yy")), "'", "''") & "'"
                Else
                    strPedidos &= ",'" & Replace(CStr(ExtraeCampo(drPedido("NPedido"), "", "dd/MM/yy")), "'", "''") & "'"
                End If
            End If
        Next
        ' dtArticulosPedido records each quantity handed out in this call, by article, size and
        ' colour, in base units (and by order under priority control), so later lines for the same
        ' item see that stock as already taken.
        Dim dtArticulosPedido As New dsAplicacion.ArticulosDetalleAlbaranDataTable
        Dim dvArticulosPedido As New DataView(dtArticulosPedido)
        ' Continues numbering after the highest NConcepto already in dtDetallePreparacion, passing
        ' 0 for use when MAX yields no value; every row added below takes the next number.
        Dim nConcepto As Integer = ExtraeCampo(dtDetallePreparacion.Compute("MAX(NConcepto)", ""), 0, "dd/MM/yy")
        ' These hold the order, client and client order reference of the previous line; they are
        ' used to detect order and client changes and to fill each order's closing row.
        Dim nPedidoAnterior As String = ""
        Dim nClienteAnterior As String = ""
        Dim nPedidoClienteAnterior As String = ""
        ' CantidadPendiente is the ordered quantity minus what is served and already in
        ' preparation, with nulls as 0; for example, 10 - (3 + 2) = 5. CantidadReservadaLinea is
        ' the reservation not yet consumed by those two, floored at 0 and multiplied by
        ' CantidadMedida (null as 1); reserved 6, served 3, preparing 2 and measure 2 give (6 - 5)
        ' * 2 = 2. The sort keeps each order's lines together, which the change detection below
        ' relies on.
        ConsultaSQL("SELECT ArticulosPedidos.*,Pedidos.FechaPedido,Pedidos.TipoIva as NTipoIvaPedido,Pedidos.NPedidoCliente,TiposIva.Nombre as NombreTipoIva,(ISNULL(ArticulosPedidos.Cantidad,0) - (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0))) as CantidadPendiente " & _
                    ",(CASE WHEN ISNULL(ArticulosPedidos.CantidadReservada, 0) > ISNULL(ArticulosPedidos.CantidadServida, 0) + ISNULL(ArticulosPedidos.CantidadPreparar, 0) THEN ISNULL(ArticulosPedidos.CantidadReservada, 0) - (ISNULL(ArticulosPedidos.CantidadServida, 0) + ISNULL(ArticulosPedidos.CantidadPreparar, 0)) ELSE 0 END) * ISNULL(ArticulosPedidos.CantidadMedida,1) AS CantidadReservadaLinea " & _
                    ",Pedidos.NCliente,Clientes.Nombre as NombreCliente,Pedidos.FechaPedido,Pedidos.NPedidoCliente,Pedidos.FechaEntrega as FechaEntregaPedido,Pedidos.Observaciones as ObservacionesPedido, ISNULL(ArticulosPedidos.NMotivoDevolucion,0) as NMotivoDevolucion,ISNULL(MotivosDevolucion.Referencia,'') as ReferenciaMotivoDevolucion,ISNULL(MotivosDevolucion.Nombre,'') as NombreMotivoDevolucion, Articulos.ControlLotes " & _
                    "FROM ArticulosPedidos LEFT OUTER JOIN TiposIVA ON ArticulosPedidos.TipoIva = TiposIVA.NIVA " & _
                    "INNER JOIN Pedidos ON ArticulosPedidos.NPedido = Pedidos.NPedido " & _
                    "LEFT OUTER JOIN Articulos ON ArticulosPedidos.NArticulo = Articulos.NArticulo " & _
                    "LEFT OUTER JOIN Clientes ON Pedidos.NCliente = Clientes.NCliente " & _
                    "LEFT OUTER JOIN MotivosDevolucion ON ArticulosPedidos.NMotivoDevolucion = MotivosDevolucion.NMotivo " & _
                    "WHERE ArticulosPedidos.NPedido IN (" & strPedidos & ") ORDER BY Clientes.Nombre,Pedidos.FechaPedido,ArticulosPedidos.NPedido,ArticulosPedidos.NConcepto", dtLineasPedidos, -1)
        For Each drPedido As DataRow In dtLineasPedidos.Rows
            ' A change of order starts a new block: the previous order is closed, then headers are
            ' written for the new one.
            If drPedido("NPedido") <> nPedidoAnterior Then
                ' No closing row is written before the first order, since nPedidoAnterior is still
                ' empty then.
                If nPedidoAnterior <> "" Then
                    nConcepto += 1
                    ' The closing row carries only its number, the previous order and client, and
                    ' that order's client reference; every other column is left empty.
                    dtDetallePreparacion.AddDetallePreparacionPedidosRow(nConcepto, 0,
                        Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                        Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                        Nothing, Nothing, Nothing,
                        nPedidoAnterior, nClienteAnterior, Nothing, Nothing, Nothing, Nothing, 0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                        nPedidoClienteAnterior)
                End If
                nPedidoAnterior = drPedido("NPedido")
                nPedidoClienteAnterior = ExtraeCampo(drPedido("NPedidoCliente"), "", "dd/MM/yy")
                ' The client is only compared when the order changes, so consecutive orders of the
                ' same client share one client header.
                If drPedido("NCliente") <> nClienteAnterior Then
                    nClienteAnterior = drPedido("NCliente")
                    nConcepto += 1
                    dtDetallePreparacion.AddDetallePreparacionPedidosRow(nConcepto, 0, Nothing, "CLIENTE: " + drPedido("NombreCliente"), Nothing, Nothing,
                        Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                        Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                        ExtraeCampo(drPedido("NPedido"), "", "dd/MM/yy"), ExtraeCampo(drPedido("NCliente"), "", "dd/MM/yy"), ExtraeCampo(drPedido("NombreCliente"), "", "dd/MM/yy"), ExtraeCampo(drPedido("FechaPedido"), "", "dd/MM/yy"), ExtraeCampo(drPedido("FechaEntregaPedido"), "", "dd/MM/yy"), ExtraeCampo(drPedido("ObservacionesPedido"), "", "dd/MM/yy"),
                        0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                        ExtraeCampo(drPedido("NPedidoCliente"), "", "dd/MM/yy"))
                End If
                ' The order header text shows the order number and date, plus the client's own
                ' order number only when one is present.
                nConcepto += 1
                dtDetallePreparacion.AddDetallePreparacionPedidosRow(nConcepto, 0, Nothing, "PEDIDO Nº " & drPedido("NPedido") & " ** Fecha: " + drPedido("FechaPedido") & IIf(ExtraeCampo(drPedido("NPedidoCliente"), "", "dd/MM/yy") <> "", " Nº PED. CLI.: " & drPedido("NPedidoCliente"), ""), Nothing, Nothing,
                    Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                    Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                    ExtraeCampo(drPedido("NPedido"), "", "dd/MM/yy"), ExtraeCampo(drPedido("NCliente"), "", "dd/MM/yy"), ExtraeCampo(drPedido("NombreCliente"), "", "dd/MM/yy"), ExtraeCampo(drPedido("FechaPedido"), "", "dd/MM/yy"), ExtraeCampo(drPedido("FechaEntregaPedido"), "", "dd/MM/yy"), ExtraeCampo(drPedido("ObservacionesPedido"), "", "dd/MM/yy"),
                    0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                    ExtraeCampo(drPedido("NPedidoCliente"), "", "dd/MM/yy"))

                ' With priority control, the stock table is loaded once per order from its order
                ' and delivery dates and reused through dvStockDisponible for every line of that
                ' order. The same setting gates its use below, so the view is set before any line
                ' reads it.
                If Aplicacion.ControlarPrioridadPedidos Then
                    dtStockDisponible = clsPedidoSalida.CargarTablaStockDisponibleArticulosPedidoPorPrioridad(nPedidoAnterior, drPedido("FechaPedido"), drPedido("FechaEntregaPedido"))
                    dvStockDisponible = New DataView(dtStockDisponible)
                End If
            End If
            ' Keeps ordinary lines with something still pending, and return lines where both
            ' quantities are negative. A line with Cantidad -4 and pending -4 passes; one with
            ' Cantidad 5 and pending 0 gets no row and no number.
            If (ExtraeCampo(drPedido("CantidadPendiente"), 0, "dd/MM/yy") > 0 And ExtraeCampo(drPedido("Cantidad"), 0, "dd/MM/yy") >= 0) Or (ExtraeCampo(drPedido("CantidadPendiente"), 0, "dd/MM/yy") < 0 And ExtraeCampo(drPedido("Cantidad"), 0, "dd/MM/yy") < 0) Then
                nConcepto += 1
                Dim drDetallePedido As dsAplicacion.DetallePreparacionPedidosRow = dtDetallePreparacion.NewDetallePreparacionPedidosRow
                ' The proposed quantity starts as the whole pending amount in order units; the
                ' stock check below may lower it.
                drDetallePedido.CantidadPreparar = ExtraeCampo(drPedido("CantidadPendiente"), Nothing, "dd/MM/yy")
                drDetallePedido.CantidadPreparada = 0
                drDetallePedido.NConcepto = nConcepto
                drDetallePedido.NArticulo = ExtraeCampo(drPedido("NArticulo"), Nothing, "dd/MM/yy")
                drDetallePedido.Referencia = ExtraeCampo(drPedido("Referencia"), "", "dd/MM/yy")
                drDetallePedido.Concepto = ExtraeCampo(drPedido("Concepto"), "", "dd/MM/yy")
                drDetallePedido.Talla = ExtraeCampo(drPedido("Talla"), "", "dd/MM/yy")
                drDetallePedido.Color = ExtraeCampo(drPedido("Color"), "", "dd/MM/yy")
                drDetallePedido.Precio = ExtraeCampo(drPedido("Precio"), Nothing, "dd/MM/yy")
                drDetallePedido.Importe = ExtraeCampo(drPedido("Importe"), Nothing, "dd/MM/yy")
                drDetallePedido.Importe = ExtraeCampo(drPedido("ImporteConDto1"), Nothing, "dd/MM/yy")
                drDetallePedido.Dto = ExtraeCampo(drPedido("Dto"), Nothing, "dd/MM/yy")
                drDetallePedido.Dto2 = ExtraeCampo(drPedido("Dto2"), Nothing, "dd/MM/yy")
                ' The line's VAT type falls back to the order's VAT type when the line has none.
                drDetallePedido.NTipoIva = ExtraeCampo(drPedido("TipoIva"), ExtraeCampo(drPedido("NTipoIvaPedido"), "", "dd/MM/yy"), "dd/MM/yy")
                drDetallePedido.CodBarras = ExtraeCampo(drPedido("CodBarras"), "", "dd/MM/yy")
                drDetallePedido.CodBarras2 = ExtraeCampo(drPedido("CodBarras2"), "", "dd/MM/yy")
                drDetallePedido.ReferenciaCliente = ExtraeCampo(drPedido("ReferenciaCliente"), "", "dd/MM/yy")
                drDetallePedido.CodBarrasCliente = ExtraeCampo(drPedido("CodBarrasCliente"), "", "dd/MM/yy")
                drDetallePedido.ReferenciaProveedor = ExtraeCampo(drPedido("ReferenciaProveedor"), "", "dd/MM/yy")
                drDetallePedido.CodBarrasProveedor = ExtraeCampo(drPedido("CodBarrasProveedor"), "", "dd/MM/yy")
                drDetallePedido.NMedida = ExtraeCampo(drPedido("NMedida"), "", "dd/MM/yy")
                ' CantidadMedida defaults to 1; quantity times measure gives base units, so 3
                ' boxes of 12 make 36.
                drDetallePedido.CantidadMedida = ExtraeCampo(drPedido("CantidadMedida"), 1, "dd/MM/yy")
                drDetallePedido.NPedido = ExtraeCampo(drPedido("NPedido"), "", "dd/MM/yy")
                drDetallePedido.NCliente = ExtraeCampo(drPedido("NCliente"), "", "dd/MM/yy")
                drDetallePedido.NombreCliente = ExtraeCampo(drPedido("NombreCliente"), "", "dd/MM/yy")
                ' Missing order or delivery dates fall back to the current time.
                drDetallePedido.FechaPedido = ExtraeCampo(drPedido("FechaPedido"), Now, "dd/MM/yy")
                drDetallePedido.FechaEntregaPedido = ExtraeCampo(drPedido("FechaEntregaPedido"), Now, "dd/MM/yy")
                drDetallePedido.ObservacionesPedido = ExtraeCampo(drPedido("ObservacionesPedido"), "", "dd/MM/yy")
                drDetallePedido.PorcentajeComision = ExtraeCampo(drPedido("PorcComision"), Nothing, "dd/MM/yy")
                drDetallePedido.ValorComision = ExtraeCampo(drPedido("ValorComision"), Nothing, "dd/MM/yy")
                drDetallePedido.NMotivoDevolucion = ExtraeCampo(drPedido("NMotivoDevolucion"), Nothing, "dd/MM/yy")
                drDetallePedido.ReferenciaMotivoDevolucion = ExtraeCampo(drPedido("ReferenciaMotivoDevolucion"), Nothing, "dd/MM/yy")
                drDetallePedido.NombreMotivoDevolucion = ExtraeCampo(drPedido("NombreMotivoDevolucion"), "", "dd/MM/yy")
                drDetallePedido.Coste = ExtraeCampo(drPedido("Coste"), Nothing, "dd/MM/yy")
                drDetallePedido.PrecioTarifa = ExtraeCampo(drPedido("PrecioTarifa"), 0, "dd/MM/yy")
                drDetallePedido.PrecioOfertaTarifa = ExtraeCampo(drPedido("PrecioOfertaTarifa"), 0, "dd/MM/yy")
                drDetallePedido.OfertaActivaTarifa = ExtraeCampo(drPedido("OfertaActivaTarifa"), False, "dd/MM/yy")

                ' Only positive quantities are checked against stock. Returns, and every line when
                ' this setting is off, keep the full pending amount.
                If Aplicacion.CargarStockDisponibleAlbaranarPedidos And drDetallePedido.CantidadPreparar > 0 Then
                    Dim dtStockDeCompraDeLaTalla As New DataTable
                    Dim stockDisponibleSinReservas As Decimal = 0
                    Dim stockDisponibleConReservas As Decimal = 0
                    Dim cantidadReservadaArticulo As Decimal = 0

                    ' The three figures stay 0 when no stock row matches the article, size and
                    ' colour, which sends the line to quantity 0 below.
                    If Aplicacion.ControlarPrioridadPedidos Then
                        'con control de prioridad en pedidos
                        dvStockDisponible.RowFilter = "NArticulo='" & drDetallePedido.NArticulo & "' AND Talla='" & Replace(drDetallePedido.Talla, "'", "''") & "' AND Color='" & Replace(drDetallePedido.Color, "'", "''") & "'"
                        dtStockDeCompraDeLaTalla = dvStockDisponible.ToTable

                        If dtStockDeCompraDeLaTalla.Rows.Count > 0 Then
                            stockDisponibleSinReservas = ExtraeCampo(dtStockDeCompraDeLaTalla.Rows(0)("StockDisponibleSinReservas"), 0, "dd/MM/yy")
                            stockDisponibleConReservas = ExtraeCampo(dtStockDeCompraDeLaTalla.Rows(0)("StockDisponiblePrioridad"), 0, "dd/MM/yy")
                            cantidadReservadaArticulo = ExtraeCampo(dtStockDeCompraDeLaTalla.Rows(0)("CantidadReservadaTotal"), 0, "dd/MM/yy")
                        End If
                    Else
                        'sin control de prioridad en pedidos
                        ConsultaSQL("SELECT * FROM VistaStockArticulosSinBloqueo WHERE NArticulo='" & drDetallePedido.NArticulo & "' AND Talla='" & Replace(drDetallePedido.Talla, "'", "''") & "' AND Color='" & Replace(drDetallePedido.Color, "'", "''") & "'", dtStockDeCompraDeLaTalla, -1)

                        If dtStockDeCompraDeLaTalla.Rows.Count > 0 Then
                            ' Without priority, the unreserved figure is stock minus the quantity
                            ' already in preparation, so 20 in stock with 5 being prepared gives
                            ' 15.
                            stockDisponibleSinReservas = ExtraeCampo(dtStockDeCompraDeLaTalla.Rows(0)("CantidadStock"), 0, "dd/MM/yy") - ExtraeCampo(dtStockDeCompraDeLaTalla.Rows(0)("CantidadPreparar"), 0, "dd/MM/yy")
                            stockDisponibleConReservas = ExtraeCampo(dtStockDeCompraDeLaTalla.Rows(0)("StockDisponible"), 0, "dd/MM/yy")
                            cantidadReservadaArticulo = ExtraeCampo(dtStockDeCompraDeLaTalla.Rows(0)("CantidadReservada"), 0, "dd/MM/yy")
                        Else
                            'sin stock
                        End If
                    End If

                    ' Sums what earlier lines in this call already claimed for the same article,
                    ' size and colour, limited to the same order under priority because priority
                    ' stock is loaded per order. The sum comes off both stock figures, so 15
                    ' available with 6 already claimed leaves 9.
                    dvArticulosPedido.RowFilter = "NArticulo='" & drDetallePedido.NArticulo & "' AND Talla='" & Replace(drDetallePedido.Talla, "'", "''") & "' AND Color='" & Replace(drDetallePedido.Color, "'", "''") & "'" &
                                                    IIf(Aplicacion.ControlarPrioridadPedidos, " AND NPedido='" & drDetallePedido.NPedido & "'", "")

                    If dvArticulosPedido.Count > 0 Then
                        Dim cantidadPedidos As Decimal = 0
                        For Each drPedidos As DataRowView In dvArticulosPedido
                            cantidadPedidos += ExtraeCampo(drPedidos("Cantidad"), 0, "dd/MM/yy")
                        Next

                        stockDisponibleSinReservas -= cantidadPedidos
                        stockDisponibleConReservas -= cantidadPedidos
                    End If

                    'Comprobamos stock de la talla/color sin reservas
                    If stockDisponibleSinReservas > 0 Then
                        'Hay stock disponible
                        If drDetallePedido.CantidadMedida <> 0 Then
                            ' The full quantity is kept when its base units fit in the stock with
                            ' reservations plus this line's own unconsumed reservation; for
                            ' example, 4 units of 2 = 8 against 5 + 3 = 8 is kept.
                            If drDetallePedido.CantidadPreparar * drDetallePedido.CantidadMedida <= stockDisponibleConReservas + ExtraeCampo(drPedido("CantidadReservadaLinea"), 0, "dd/MM/yy") Then
                                'Hay stock suficiente para la cantidad del pedido. Se deja igual.
                                drDetallePedido.CantidadPreparar = drDetallePedido.CantidadPreparar
                            Else
                                ' Otherwise the quantity is cut back, and each result is divided
                                ' by CantidadMedida back into order units, so it may be
                                ' fractional. Take a need of 10 with measure 1, stock with
                                ' reservations 4, reservation 3 and unreserved stock 8. The
                                ' reservation of 3 is below 8 and below 4 + 3, so the line gets 7.
                                ' With unreserved stock of 2 instead, the reservation of 3 is at
                                ' least 2, so the line gets 2.
                                If ExtraeCampo(drPedido("CantidadReservadaLinea"), 0, "dd/MM/yy") > 0 Then
                                    'Hay reservas
                                    If ExtraeCampo(drPedido("CantidadReservadaLinea"), 0, "dd/MM/yy") >= stockDisponibleSinReservas Then
                                        'Si la cantidad reservada es mayor que el stock sin reservas, cogemos como cantidad a reservar, todo el stock sin reservas
                                        drDetallePedido.CantidadPreparar = stockDisponibleSinReservas / drDetallePedido.CantidadMedida
                                    Else
                                        ' This holds exactly when the stock with reservations is 0
                                        ' or less; the line then gets only its own reservation.
                                        If ExtraeCampo(drPedido("CantidadReservadaLinea"), 0, "dd/MM/yy") >= stockDisponibleConReservas + ExtraeCampo(drPedido("CantidadReservadaLinea"), 0, "dd/MM/yy") Then
                                            'Si la cantidad a reservar es mayor que el stock con reservas, cogemos como cantidad a reservar, todo el stock disponible
                                            drDetallePedido.CantidadPreparar = ExtraeCampo(drPedido("CantidadReservadaLinea"), 0, "dd/MM/yy") / drDetallePedido.CantidadMedida
                                        Else
                                            'Si la cantidad a reservar es menor que el stock con reservas, cogemos como cantidad a reservar, el stock disponible con reservas + la cantidad reservada
                                            drDetallePedido.CantidadPreparar = (stockDisponibleConReservas + ExtraeCampo(drPedido("CantidadReservadaLinea"), 0, "dd/MM/yy")) / drDetallePedido.CantidadMedida
                                        End If
                                    End If
                                Else
                                    'No hay reservas
                                    If stockDisponibleConReservas + ExtraeCampo(drPedido("CantidadReservadaLinea"), 0, "dd/MM/yy") > 0 Then
                                        'Habrá menos stock que lo que es en el pedido
                                        drDetallePedido.CantidadPreparar = (stockDisponibleConReservas + ExtraeCampo(drPedido("CantidadReservadaLinea"), 0, "dd/MM/yy")) / drDetallePedido.CantidadMedida
                                    Else
                                        'No hay stock disponible
                                        drDetallePedido.CantidadPreparar = 0
                                    End If
                                End If
                            End If
                        Else
                            'No hay stock de la talla
                            drDetallePedido.CantidadPreparar = 0
                        End If
                    Else
                        'No hay stock de la talla
                        drDetallePedido.CantidadPreparar = 0
                    End If

                    ' Non-zero results are recorded in base units so the next line for the same
                    ' item sees them subtracted; under priority the order number is stored, so
                    ' only lines of that order see them.
                    If drDetallePedido.CantidadPreparar <> 0 Then dtArticulosPedido.AddArticulosDetalleAlbaranRow(CStr(drDetallePedido.NArticulo), drDetallePedido.Talla, drDetallePedido.Color, drDetallePedido.CantidadPreparar * drDetallePedido.CantidadMedida, IIf(Aplicacion.ControlarPrioridadPedidos, drDetallePedido.NPedido, ""))
                End If

                ' Lines left at 0 are dropped even though their NConcepto was already used,
                ' leaving a gap in the numbering. Non-zero lines ask
                ' ComprobarUbicacionesFilaDetallePreparacion for the locations that supply the
                ' Preparar quantity, using the array it leaves in UbicacionArray.
                If drDetallePedido.CantidadPreparar <> 0 Then
                    Dim UbicacionArray() As clsAlbaranSalida.strUbicacionStock
                    ComprobarUbicacionesFilaDetallePreparacion(drDetallePedido, UbicacionArray, TiposCantidad.Preparar)
                    If Not UbicacionArray Is Nothing Then
                        For indice As Integer = 0 To UbicacionArray.GetLength(0) - 1
                            ' Each location row is keyed by the line's NConcepto and its index in
                            ' the array, which links it to the detail row added just after.
                            dtDetalleUbicacionesPreparar.AddDetalleUbicacionesRow(drDetallePedido.NConcepto, indice, UbicacionArray(indice).NAlmacen, UbicacionArray(indice).NomAlmacen, _
                                                    UbicacionArray(indice).Pasillo, UbicacionArray(indice).Hilera, _
                                                    UbicacionArray(indice).Altura, UbicacionArray(indice).Cantidad, UbicacionArray(indice).Bloqueo)
                        Next
                    End If
                    dtDetallePreparacion.AddDetallePreparacionPedidosRow(drDetallePedido)
                End If
            End If
        Next
        ' The last order still needs its closing row here, because closing rows are otherwise only
        ' written when the next order starts.
        If dtLineasPedidos.Rows.Count > 0 And nPedidoAnterior <> "" Then
            nConcepto += 1
            dtDetallePreparacion.AddDetallePreparacionPedidosRow(nConcepto, 0,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                Nothing, Nothing, Nothing,
                nPedidoAnterior, nClienteAnterior, Nothing, Nothing, Nothing, Nothing, 0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                "")
        End If
    End Sub

End Class
