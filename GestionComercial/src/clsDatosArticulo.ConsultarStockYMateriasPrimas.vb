' Works out how much of one article size and color an order line can be served from current and
' incoming stock, rebuilds an article's raw-material composition from a production order's
' consumption, and links a set of articles to each other. ConsultarStockArticulo gathers stock,
' reservation and pending-receipt figures in one query and feeds them three times through
' CantidadDisponibleServirArticulo. Each pass uses a different stock basis.
' InsertarMateriasPrimasArticuloDesdeOrden loads the article first, then deletes and reinserts
' ComposicionArticulos rows. RelacionarArticulosWeb replaces the ArticulosRelacionados rows of
' each article in a table. All database work goes through ConsultaSQL and EjecutaSQL with SQL text
' built by concatenation.
Imports System.Data.SqlClient
Partial Public Class clsDatosArticulo
    ''' <summary>
    ''' Returns availability for one order line of an article combination, given that line's total,
    ''' served, being-prepared and reserved quantities and the delivery date that limits which
    ''' incoming purchase orders count.
    ''' </summary>
    Public Shared Function ConsultarStockArticulo(ByVal nArticulo As String, ByVal Talla As String, ByVal Color As String, ByVal FechaEntrega As Date, ByVal CantidadTotalArticulo As Decimal, ByVal CantidadServidaArticulo As Decimal, ByVal CantidadPrepararArticulo As Decimal, ByVal CantidadReservadaArticulo As Decimal) As DisponibilidadArticulo
        Dim dtStock As New DataTable, StockDisponibleTotal As Decimal, StockDisponibleSinReservas As Decimal
        Dim StockPotencialTotal As Decimal, StockPotencialSinReservas As Decimal
        Dim DtDetalleStockCombinacion As strDetalleStockCombinacionArticulo, datosDisponibilidad As New DisponibilidadArticulo()
        ' A line still has something pending when a positive total exceeds served plus preparing,
        ' or a negative total falls below it. Example: total 10, served 3, preparing 2 gives
        ' pending 5. Total -4, served -1, preparing 0 gives pending -3. Anything else falls to the
        ' all-zero branch.
        If (CantidadTotalArticulo > CantidadServidaArticulo + CantidadPrepararArticulo And CantidadTotalArticulo >= 0) _
          Or (CantidadTotalArticulo < CantidadServidaArticulo + CantidadPrepararArticulo And CantidadTotalArticulo < 0) Then
            datosDisponibilidad.CantidadPendienteServir = CantidadTotalArticulo - (CantidadServidaArticulo + CantidadPrepararArticulo)
            ' Keeps only the part of the reservation not already served or being prepared.
            ' Reserved 6, served 3, preparing 2 leaves 1; reserved 4 with the same figures leaves
            ' 0.
            If CantidadReservadaArticulo > CantidadServidaArticulo + CantidadPrepararArticulo Then
                CantidadReservadaArticulo = CantidadReservadaArticulo - (CantidadServidaArticulo + CantidadPrepararArticulo)
            Else
                CantidadReservadaArticulo = 0
            End If
            ' Builds one row per article, size and color found in StockArticulos and filters it to
            ' the requested combination. ArticulosPedidoAnalizado sums outstanding reservations
            ' over all orders. DetPedEntArticulo sums unreceived quantity from purchase orders
            ' that are not archived, not served, and due before FechaEntrega. DetPedArticulo sums
            ' reservations and pending quantity from open sales orders. Every sum is scaled by
            ' CantidadMedida, which counts as 1 when null.
            ConsultaSQL("SELECT CombinacionesArticulos.NArticulo, CombinacionesArticulos.Color, CombinacionesArticulos.Talla," & _
                         "ArticulosPedidoAnalizado.CantidadReservada as CantidadReservadaAnterior, DetPedEntArticulo.CantidadPendienteRecibir, " & _
                         "ISNULL(VistaStockArticulosSinBloqueo.StockDisponible,0) as StockDisponibleTotal, " & _
                         "ISNULL(VistaStockArticulosSinBloqueo.CantidadReservada,0) as CantidadReservadaTotal, " & _
                         "(ISNULL(VistaStockArticulosSinBloqueo.CantidadStock,0) - ISNULL(VistaStockArticulosSinBloqueo.CantidadPreparar,0)) as StockDisponibleSinReservas, " & _
                         "(ISNULL(VistaStockArticulosSinBloqueo.CantidadStock,0) + ISNULL(DetPedEntArticulo.CantidadPendienteRecibir,0) - ISNULL(VistaStockArticulosSinBloqueo.CantidadPreparar,0)) as StockPotencialSinReservas, " & _
                         "ISNULL(VistaStockArticulosSinBloqueo.StockDisponible,0) + isNull(DetPedArticulo.CantidadReservada,0) - isNull(DetPedArticulo.CantidadPendienteServir,0) as StockDisponiblePrioridad, " & _
                         "ISNULL(VistaStockArticulosSinBloqueo.StockDisponible,0) + ISNULL(DetPedEntArticulo.CantidadPendienteRecibir,0) + isNull(DetPedArticulo.CantidadReservada,0) - isNull(DetPedArticulo.CantidadPendienteServir,0) as StockPotencialPrioridad " & _
                         "FROM (SELECT StockArticulos.NArticulo, StockArticulos.Talla, StockArticulos.Color " & _
                         "FROM StockArticulos GROUP BY StockArticulos.NArticulo, StockArticulos.Talla, StockArticulos.Color) AS CombinacionesArticulos " & _
                         "LEFT OUTER JOIN (SELECT ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color, " & _
                         "SUM((CASE WHEN ISNULL(ArticulosPedidos.CantidadReservada, 0) > ISNULL(ArticulosPedidos.CantidadServida, 0) + " & _
                         "ISNULL(ArticulosPedidos.CantidadPreparar, 0) THEN ISNULL(ArticulosPedidos.CantidadReservada, 0) - " & _
                         "(ISNULL(ArticulosPedidos.CantidadServida, 0) + ISNULL(ArticulosPedidos.CantidadPreparar, 0)) ELSE 0 " & _
                         "END) * ISNULL(ArticulosPedidos.CantidadMedida,1)) AS CantidadReservada FROM ArticulosPedidos INNER JOIN Pedidos AS Pedidos2 " & _
                         "ON ArticulosPedidos.NPedido=Pedidos2.NPedido GROUP BY ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color) AS ArticulosPedidoAnalizado " & _
                         "ON CombinacionesArticulos.NArticulo = ArticulosPedidoAnalizado.NArticulo AND CombinacionesArticulos.Talla = ArticulosPedidoAnalizado.Talla AND CombinacionesArticulos.Color = ArticulosPedidoAnalizado.Color " &
                         "LEFT OUTER JOIN (SELECT DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color," & _
                                        "SUM((CASE WHEN DetallePedidoEntrada.Cantidad > ISNULL(DetallePedidoEntrada.CantidadServida, 0) AND DetallePedidoEntrada.Cantidad > 0 " & _
                                        "THEN DetallePedidoEntrada.Cantidad - ISNULL(DetallePedidoEntrada.CantidadServida, 0) ELSE 0 END) * ISNULL(DetallePedidoEntrada.CantidadMedida,1)) as CantidadPendienteRecibir " & _
                                        "FROM DetallePedidoEntrada INNER JOIN PedidosEntrada ON DetallePedidoEntrada.NPedido=PedidosEntrada.NPedido " & _
                                        "WHERE ISNULL(PedidosEntrada.Archivado,'0')='0' AND ISNULL(PedidosEntrada.Estado,'PENDIENTE')<>'SERVIDO' AND PedidosEntrada.FechaEntrega < '" & SqlFecha(FechaEntrega, False) & "' " & _
                                        "GROUP BY DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color) as DetPedEntArticulo " & _
                         "ON CombinacionesArticulos.NArticulo = DetPedEntArticulo.NArticulo AND CombinacionesArticulos.Talla = DetPedEntArticulo.Talla AND CombinacionesArticulos.Color = DetPedEntArticulo.Color " & _
                         "LEFT OUTER JOIN (SELECT ArticulosPedidosReservados.NArticulo,ArticulosPedidosReservados.Talla,ArticulosPedidosReservados.Color," & _
                         "SUM((CASE WHEN ISNULL(ArticulosPedidosReservados.CantidadReservada, 0) > ISNULL(ArticulosPedidosReservados.CantidadServida, 0) + " & _
                         "ISNULL(ArticulosPedidosReservados.CantidadPreparar, 0) THEN ISNULL(ArticulosPedidosReservados.CantidadReservada, 0) - " & _
                         "(ISNULL(ArticulosPedidosReservados.CantidadServida, 0) + ISNULL(ArticulosPedidosReservados.CantidadPreparar, 0)) ELSE 0 " & _
                         "END) * ISNULL(ArticulosPedidosReservados.CantidadMedida,1)) AS CantidadReservada, " & _
                         "SUM((CASE WHEN (ISNULL(ArticulosPedidosReservados.Cantidad,0) > (ISNULL(ArticulosPedidosReservados.CantidadServida,0) + ISNULL(ArticulosPedidosReservados.CantidadPreparar,0)) AND " & _
                         "ISNULL(ArticulosPedidosReservados.Cantidad,0) >= 0) OR (ISNULL(ArticulosPedidosReservados.Cantidad,0) < (ISNULL(ArticulosPedidosReservados.CantidadServida,0) + ISNULL(ArticulosPedidosReservados.CantidadPreparar,0)) " & _
                         "AND ISNULL(ArticulosPedidosReservados.Cantidad,0) < 0) THEN ISNULL(ArticulosPedidosReservados.Cantidad,0) - (ISNULL(ArticulosPedidosReservados.CantidadServida,0) + ISNULL(ArticulosPedidosReservados.CantidadPreparar,0)) " & _
                         "ELSE 0 END) * ISNULL(ArticulosPedidosReservados.CantidadMedida,1)) as CantidadPendienteServir FROM ArticulosPedidos AS ArticulosPedidosReservados INNER JOIN Pedidos ON ArticulosPedidosReservados.NPedido=Pedidos.NPedido " & _
                         "WHERE ISNULL(Pedidos.Archivado,'0')='0' AND  ISNULL(Pedidos.Estado,'PENDIENTE')<>'SERVIDO' " & _
                         "GROUP BY ArticulosPedidosReservados.NArticulo,ArticulosPedidosReservados.Talla,ArticulosPedidosReservados.Color) as DetPedArticulo " & _
                         "ON CombinacionesArticulos.NArticulo = DetPedArticulo.NArticulo AND CombinacionesArticulos.Talla = DetPedArticulo.Talla AND CombinacionesArticulos.Color = DetPedArticulo.Color " & _
                         "LEFT OUTER JOIN VistaStockArticulosSinBloqueo ON CombinacionesArticulos.NArticulo = VistaStockArticulosSinBloqueo.NArticulo AND CombinacionesArticulos.Talla = VistaStockArticulosSinBloqueo.Talla AND CombinacionesArticulos.Color = VistaStockArticulosSinBloqueo.Color " & _
                         "WHERE  CombinacionesArticulos.NArticulo='" & SqlStr(nArticulo.ToString) & "' AND CombinacionesArticulos.Color='" & SqlStr(Color) & "' AND  CombinacionesArticulos.Talla='" & SqlStr(Talla) & "'", dtStock, -1)
            ' With no row the combination has never appeared in StockArticulos, so nothing is
            ' available.
            If dtStock.Rows.Count > 0 Then
                StockDisponibleTotal = ExtraeCampo(dtStock.Rows(0).Item("StockDisponiblePrioridad"), 0, "dd/MM/yy") + ExtraeCampo(dtStock.Rows(0).Item("CantidadReservadaAnterior"), 0, "dd/MM/yy") - CantidadReservadaArticulo
                ' Physical stock minus what is being prepared, ignoring reservations. It is used
                ' to check whether a reservation is actually on hand.
                StockDisponibleSinReservas = ExtraeCampo(dtStock.Rows(0).Item("StockDisponibleSinReservas"), 0, "dd/MM/yy")
                ' Same as the total figure but including receipts due before the delivery date.
                StockPotencialTotal = ExtraeCampo(dtStock.Rows(0).Item("StockPotencialPrioridad"), 0, "dd/MM/yy") + ExtraeCampo(dtStock.Rows(0).Item("CantidadReservadaAnterior"), 0, "dd/MM/yy") - CantidadReservadaArticulo
                StockPotencialSinReservas = ExtraeCampo(dtStock.Rows(0).Item("StockPotencialSinReservas"), 0, "dd/MM/yy")
                'ADEMAS DE LO PENDIENTE DE SERVIR Y RESERVADO
                DtDetalleStockCombinacion = StockDetalladoCombinacionArticulo(nArticulo, Talla, Color)
                ' The three calls differ only in stock basis. The first uses current stock. The
                ' second adds receipts due before the delivery date. The third adds the
                ' pending-receipt quantity from StockDetalladoCombinacionArticulo to current
                ' stock.
                datosDisponibilidad.CantidadDisponible = CantidadDisponibleServirArticulo(CantidadTotalArticulo, datosDisponibilidad.CantidadPendienteServir, CantidadReservadaArticulo, StockDisponibleTotal, StockDisponibleSinReservas)
                datosDisponibilidad.CantidadDisponiblePotencialEntrega = CantidadDisponibleServirArticulo(CantidadTotalArticulo, datosDisponibilidad.CantidadPendienteServir, CantidadReservadaArticulo, StockPotencialTotal, StockPotencialSinReservas)
                datosDisponibilidad.CantidadDisponiblePotencialTotal = CantidadDisponibleServirArticulo(CantidadTotalArticulo, datosDisponibilidad.CantidadPendienteServir, CantidadReservadaArticulo, (DtDetalleStockCombinacion.CantidadPendienteRecibir + StockDisponibleTotal), (DtDetalleStockCombinacion.CantidadPendienteRecibir + StockDisponibleSinReservas))
            Else
                ' CantidadPendienteServir keeps the value computed above; only the available
                ' quantities are zeroed.
                datosDisponibilidad.CantidadDisponible = 0
                datosDisponibilidad.CantidadDisponiblePotencialEntrega = 0
            End If
        Else
            ' A fully served or over-served line has nothing pending and nothing to serve.
            datosDisponibilidad.CantidadDisponible = 0
            datosDisponibilidad.CantidadDisponiblePotencialEntrega = 0
            datosDisponibilidad.CantidadPendienteServir = 0
        End If
        Return datosDisponibilidad
    End Function
    ''' <summary>
    ''' Picks the servable quantity from the first rule that matches. The whole pending quantity is
    ''' returned if it fits in stock plus the line's reservation on a positive line, if the line is
    ''' negative, or if an on-hand reservation covers it. Otherwise the on-hand reservation is
    ''' returned, then the reservation-free stock when it is below the reservation, then stock plus
    ''' reservation when positive, and finally 0.
    ''' </summary>
    Friend Shared Function CantidadDisponibleServirArticulo(ByVal CantidadTotal As Decimal, ByVal CantidadPendienteServir As Decimal, ByVal CantidadReservada As Decimal, ByVal StockDisponible As Decimal, ByVal StockDisponibleSinReservas As Decimal) As Decimal
        If (CantidadPendienteServir <= StockDisponible + CantidadReservada And CantidadTotal >= 0) _
          Or (CantidadTotal < 0) Or (CantidadReservada > 0 And CantidadReservada <= StockDisponibleSinReservas And CantidadPendienteServir <= CantidadReservada) Then
            ' Example: pending 5, reserved 0, stock 8 gives 5 <= 8, so the full 5 is returned.
            Return CantidadPendienteServir
        ElseIf CantidadReservada > 0 And CantidadReservada <= StockDisponibleSinReservas And CantidadPendienteServir > CantidadReservada Then
            ' Example: pending 10, reserved 4, reservation-free stock 8, stock 3. Then 10 > 3 + 4,
            ' and 4 is on hand but below 10, so 4 is returned.
            Return CantidadReservada
        ElseIf CantidadReservada > 0 And CantidadReservada > StockDisponibleSinReservas And StockDisponibleSinReservas > 0 Then
            ' Reserved 6 with only 2 free in stock returns 2, the part of the reservation that
            ' physically exists.
            Return StockDisponibleSinReservas
        ElseIf CantidadPendienteServir > StockDisponible + CantidadReservada And StockDisponible + CantidadReservada > 0 Then
            ' Pending 10, no reservation, stock 6 returns 6.
            Return StockDisponible + CantidadReservada
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Uses this instance's NArticulo. It returns the components listed in CompArticulo with size,
    ''' color, quantity and measure, plus each component's name and reference from Articulos.
    ''' </summary>
    Public Function CargarTablaArticulosBaseCompuesto() As DataTable
        Dim dtComp As New DataTable
        ConsultaSQL("SELECT CompArticulo.NArticuloC, CompArticulo.Color, CompArticulo.Cantidad, CompArticulo.Talla, CompArticulo.NMedida, Articulos.Nombre AS Articulo, " & _
                    "Articulos.Referencia FROM CompArticulo INNER JOIN Articulos ON CompArticulo.NArticuloC = Articulos.NArticulo " & _
                    "WHERE CompArticulo.NArticulo='" & NArticulo & "'", dtComp, -1)
        Return dtComp
    End Function
    ''' <summary>
    ''' dtMP must carry CantidadConsumida, Medida, NMateriaPrima and Color columns.
    ''' CantidadProducida is the quantity the consumption applies to.
    ''' </summary>
    Public Shared Function InsertarMateriasPrimasArticuloDesdeOrden(ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal dtMP As DataTable, ByVal CantidadProducida As Decimal)
        'Esta función asocia las materias primas definidas por composiciones de artículo a un artículo lanzado en producción,
        'insertando un registro en composición de artículo por cada talla y color existente para el artículo.
        Dim da As New clsDatosArticulo
        ' Loads the article by exact number into a new instance. An NArticulo above 0 afterwards
        ' is taken as the article existing.
        da.CargarDatosDesdeColumna(NArticulo, ColumnasDatos.NArticulo, TiposBusquedas.Identica, Talla, Color, "", "", "", "", "", False, "", "")
        If da.NArticulo > 0 Then
            Dim KgsProducidos As Decimal, KgsTotales As Decimal
            Dim dtValorBase As DataTable, CodigoColor As String
            Dim dtColoresArticulo As DataTable, CodigoTalla As String
            ' Total consumption of rows measured in Kg. When it is 0, every insert below is
            ' skipped.
            KgsTotales = ExtraeCampo(dtMP.Compute("SUM(CantidadConsumida)", "Medida='Kg'"), "", "dd/MM/yy")
            ' KgsProducidos is kilograms per unit produced. Example: 50 kg consumed for 25 units
            ' gives 2. With no production it is taken from the ValorBase of the first stored
            ' composition row, or stays 1 when there is none.
            KgsProducidos = 1
            If CantidadProducida > 0 Then
                KgsProducidos = KgsTotales / CantidadProducida
            Else
                dtValorBase = CargarTablaMateriasPrimas(NArticulo, Talla, Color)
                If dtValorBase.Rows.Count > 0 Then KgsProducidos = ExtraeCampo(dtValorBase.Rows(0).Item("ValorBase"), 0, "dd/MM/yy")
            End If
            ' When the article uses one composition for all variants, every existing row is
            ' removed and the same materials are inserted for each size and color combination.
            If da.MateriasPrimasUnicas Then
                dtColoresArticulo = CargarTablaCombinaciones(NArticulo)
                EjecutaSQL("Delete ComposicionArticulos Where NArticulo='" & NArticulo & "'", True, Nothing, Nothing)
                For Each drFila As DataRow In dtColoresArticulo.Rows
                    CodigoTalla = ExtraeCampo(drFila.Item("Talla"), "", "dd/MM/yy")
                    CodigoColor = ExtraeCampo(drFila.Item("Color"), "", "dd/MM/yy")
                    For Each drMP As DataRow In dtMP.Rows
                        Dim CantidadMP As Decimal
                        CantidadMP = ExtraeCampo(drMP.Item("CantidadConsumida"), 0, "dd/MM/yy")
                        ' Materials with no consumption are skipped.
                        If CantidadMP > 0 And KgsTotales > 0 Then
                            Dim Cantidad As Decimal
                            ' Kg materials, and every material when nothing was produced, get
                            ' their share of KgsProducidos. With KgsProducidos 2 and a row of 30
                            ' of 50 kg, the result is 1.2. Other measures are per unit produced:
                            ' 100 units over 25 gives 4.
                            If ExtraeCampo(drMP.Item("Medida"), "Kg", "dd/MM/yy") = "Kg" Or CantidadProducida <= 0 Then
                                Cantidad = Math.Round(KgsProducidos * CantidadMP / KgsTotales, 6, MidpointRounding.AwayFromZero)
                            Else
                                Cantidad = Math.Round(CantidadMP / CantidadProducida, 6, MidpointRounding.AwayFromZero)
                            End If
                            ' ValorBase stores KgsProducidos, and an empty size or color is stored
                            ' as null. Str always writes a period as decimal separator, whatever
                            ' the regional settings.
                            EjecutaSQL("Insert into ComposicionArticulos (NArticulo,Color,Talla,NMateriaPrima,Cantidad,ValorBase,Medida,ColorMP) values ('" & NArticulo & "'," & _
                                                                             IIf(CodigoColor = "", "null", "'" & SqlStr(CodigoColor) & "'") & "," & _
                                                                             IIf(CodigoTalla = "", "null", "'" & SqlStr(CodigoTalla) & "'") & ",'" & ExtraeCampo(drMP.Item("NMateriaPrima"), 0, "dd/MM/yy") & "','" & _
                                                                             Str(Cantidad) & "', '" & Str(KgsProducidos) & "', '" & ExtraeCampo(drMP.Item("Medida"), "Kg", "dd/MM/yy") & "'," & _
                                                                             "'" & SqlStr(ExtraeCampo(drMP.Item("Color"), "", "dd/MM/yy")) & "')", True, Nothing, Nothing)
                        End If
                    Next
                Next
            Else
                ' Otherwise only the given size and color are replaced.
                EjecutaSQL("Delete ComposicionArticulos Where NArticulo='" & NArticulo & "' and Talla='" & SqlStr(Talla) & "' and Color='" & SqlStr(Color) & "'", True, Nothing, Nothing)
                For Each drMP As DataRow In dtMP.Rows
                    Dim CantidadMP As Decimal
                    CantidadMP = ExtraeCampo(drMP.Item("CantidadConsumida"), 0, "dd/MM/yy")
                    If CantidadMP > 0 And KgsTotales > 0 Then
                        Dim Cantidad As Decimal
                        If ExtraeCampo(drMP.Item("Medida"), "Kg", "dd/MM/yy") = "Kg" Or CantidadProducida <= 0 Then
                            Cantidad = Math.Round(KgsProducidos * CantidadMP / KgsTotales, 6, MidpointRounding.AwayFromZero)
                        Else
                            Cantidad = Math.Round(CantidadMP / CantidadProducida, 6, MidpointRounding.AwayFromZero)
                        End If
                        ' Same insert as the shared branch, but using the size and color passed in
                        ' rather than each combination.
                        EjecutaSQL("Insert into ComposicionArticulos (NArticulo,Color,Talla,NMateriaPrima,Cantidad,ValorBase,Medida,ColorMP) values ('" & NArticulo & "'," & _
                                                                                                             IIf(Color = "", "null", "'" & SqlStr(Color) & "'") & "," & _
                                                                                                             IIf(Talla = "", "null", "'" & SqlStr(Talla) & "'") & ",'" & ExtraeCampo(drMP.Item("NMateriaPrima"), 0, "dd/MM/yy") & "','" & _
                                                                                                             Str(Cantidad) & "', '" & Str(KgsProducidos) & "', '" & ExtraeCampo(drMP.Item("Medida"), "Kg", "dd/MM/yy") & "'," & _
                                                                                                             "'" & SqlStr(ExtraeCampo(drMP.Item("Color"), "", "dd/MM/yy")) & "')", True, Nothing, Nothing)
                    End If
                Next
            End If
        End If
    End Function
    ''' <summary>
    ''' Makes every article in the table related to every other one. For n distinct articles this
    ''' writes n*(n-1) rows; three articles give six inserts.
    ''' </summary>
    Public Shared Sub RelacionarArticulosWeb(ByVal dt As dsAplicacion.ArticulosDataTable)
        For Each drPrincipal As dsAplicacion.ArticulosRow In dt
            ' Clearing first keeps reruns from duplicating relations and drops relations to
            ' articles no longer in the set.
            EjecutaSQL("Delete ArticulosRelacionados Where NArticulo='" & drPrincipal.NArticulo & "'", True, Nothing, Nothing)
            For Each drRelacionada As dsAplicacion.ArticulosRow In dt
                ' Prevents an article from being related to itself, including rows repeated with
                ' the same number.
                If Not drPrincipal.NArticulo = drRelacionada.NArticulo Then
                    EjecutaSQL("Insert into ArticulosRelacionados (NArticulo,NArticuloR) values ('" & drPrincipal.NArticulo & "','" & drRelacionada.NArticulo & "')", True, Nothing, Nothing)
                End If
            Next
        Next
    End Sub
End Class
