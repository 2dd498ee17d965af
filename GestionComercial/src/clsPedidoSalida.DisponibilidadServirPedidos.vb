' Works out, for open sales orders, how much of each article, size and colour can be served from
' stock when older open orders are served first.
' CargarTablaStockDisponibleArticulosPedidoPorPrioridad builds the per-article figures.
' DisponibilidadServirPedido sums them into totals and a Parcial/No/Sí verdict.
' AnalizarDisponibilidadServirPedido stores each article's available quantity in
' DetallePedidoDisponibilidadStock. AnalizarDisponibilidadServirPedidos empties that table, stamps
' UltimoAnalisisDisponibilidadStockPedidos and reruns the per-order analysis for every open order,
' and FechaUltimoAnalisisDisponibilidad reads that stamp back.
Partial Public Class clsPedidoSalida

    ''' <summary>
    ''' Returns one row per article, size and colour in the given order. Each row combines the
    ''' order's own quantities with shared stock, with stock claimed by open orders that rank ahead
    ''' of it, and with open purchase orders due strictly before FechaEntrega. Earlier orders rank
    ''' by FechaPedido, and ties are broken by comparing NPedido as text, so on the same date order
    ''' "10" ranks ahead of "9".
    ''' </summary>
    Public Shared Function CargarTablaStockDisponibleArticulosPedidoPorPrioridad(ByVal NPedido As String, ByVal FechaPedido As Date, ByVal FechaEntrega As Date) As DataTable
        ' Besides the order's own figures, the rows carry StockDisponiblePrioridad, which is
        ' StockDisponibleTotal plus what earlier orders still have reserved minus what they still
        ' have pending. With stock 10, 3 reserved and 8 pending, it comes to 10 + 3 - 8 = 5.
        ' StockPotencialPrioridad adds pending purchase receipts on top of that; with 4 due, it is
        ' 9.
        Dim Tabla As New DataTable

        ' Every quantity is multiplied by CantidadMedida, taken as 1 when null, so a line of 10
        ' with CantidadMedida 2 counts as 20. Pending to serve is Cantidad minus (CantidadServida
        ' + CantidadPreparar), kept only while it has the same sign as Cantidad. A line of 10 with
        ' 4 served and 2 preparing gives 4, a line of -5 with -2 served gives -3, and an
        ' over-served line gives 0. ImporteTotal applies the header's DtoPPago, so an amount of
        ' 100 with a discount of 5 becomes 95.
        ConsultaSQL("SELECT Articulos.NArticulo, Articulos.Referencia, " & _
             "Articulos.Nombre as NombreArticulo, ArticulosPedidoAnalizado.Color, " & _
             "ArticulosPedidoAnalizado.Talla, " & _
             "ArticulosPedidoAnalizado.Cantidad, " & _
             "ArticulosPedidoAnalizado.ImporteTotal, " & _
             "ArticulosPedidoAnalizado.CantidadPendienteServir as CantidadPendienteServir,ArticulosPedidoAnalizado.CantidadReservada, DetPedEntArticulo.CantidadPendienteRecibir, " & _
             "ArticulosPedidoAnalizado.StockDisponibleTotal, " & _
             "ArticulosPedidoAnalizado.CantidadReservadaTotal, " & _
             "ArticulosPedidoAnalizado.StockDisponibleSinReservas, " & _
             "ArticulosPedidoAnalizado.StockDisponibleTotal + isNull(DetPedArticulo.CantidadReservada,0) - ISNULL(DetPedArticulo.CantidadPendienteServir,0) as StockDisponiblePrioridad, " & _
             "ArticulosPedidoAnalizado.StockDisponibleTotal + ISNULL(DetPedEntArticulo.CantidadPendienteRecibir,0) + isNull(DetPedArticulo.CantidadReservada,0) - isNull(DetPedArticulo.CantidadPendienteServir,0) as StockPotencialPrioridad " & _
             "FROM Articulos INNER JOIN " & _
             "(SELECT ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color, " & _
             "ISNULL(VistaStockArticulosSinBloqueo.StockDisponible,0) as StockDisponibleTotal, " & _
             "ISNULL(VistaStockArticulosSinBloqueo.CantidadReservada,0) as CantidadReservadaTotal, " & _
             "(ISNULL(VistaStockArticulosSinBloqueo.CantidadStock,0) - ISNULL(VistaStockArticulosSinBloqueo.CantidadPreparar,0)) as StockDisponibleSinReservas, " & _
             "SUM(ArticulosPedidos.Cantidad * ISNULL(ArticulosPedidos.CantidadMedida,1)) as Cantidad, " & _
             "SUM(ArticulosPedidos.Importe * (1 - (ISNULL(Pedidos2.DtoPPago,0)/100))) as ImporteTotal, " & _
             "SUM((CASE WHEN (ISNULL(ArticulosPedidos.Cantidad,0) > " & _
               "(ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) AND " & _
               "ISNULL(ArticulosPedidos.Cantidad,0) >= 0) OR " & _
             "(ISNULL(ArticulosPedidos.Cantidad,0) < " & _
               "(ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) AND " & _
                "ISNULL(ArticulosPedidos.Cantidad,0) < 0) " & _
              "THEN ISNULL(ArticulosPedidos.Cantidad,0) - " & _
              "(ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) " & _
              "ELSE 0 END) * ISNULL(ArticulosPedidos.CantidadMedida,1)) " & _
              "as CantidadPendienteServir, " & _
              "SUM((CASE WHEN ISNULL(ArticulosPedidos.CantidadReservada, 0) > ISNULL(ArticulosPedidos.CantidadServida, 0) + " & _
                "ISNULL(ArticulosPedidos.CantidadPreparar, 0) AND ISNULL(ArticulosPedidos.CantidadServida,0) >= 0 " & _
              "THEN ISNULL(ArticulosPedidos.CantidadReservada, 0) - " & _
              "(ISNULL(ArticulosPedidos.CantidadServida, 0) + " & _
                "ISNULL(ArticulosPedidos.CantidadPreparar, 0)) " & _
              "ELSE 0 END) * ISNULL(ArticulosPedidos.CantidadMedida,1)) " & _
              "AS CantidadReservada " & _
             "FROM ArticulosPedidos INNER JOIN Pedidos AS Pedidos2 ON ArticulosPedidos.NPedido=Pedidos2.NPedido " & _
             "LEFT OUTER JOIN VistaStockArticulosSinBloqueo ON ArticulosPedidos.NArticulo = VistaStockArticulosSinBloqueo.NArticulo AND ArticulosPedidos.Talla = VistaStockArticulosSinBloqueo.Talla AND ArticulosPedidos.Color = VistaStockArticulosSinBloqueo.Color " & _
             " WHERE " & _
             " ArticulosPedidos.NPedido='" & SqlStr(NPedido) & "' " & _
             "GROUP BY ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color,ISNULL(VistaStockArticulosSinBloqueo.StockDisponible,0), ISNULL(VistaStockArticulosSinBloqueo.CantidadReservada,0), ISNULL(VistaStockArticulosSinBloqueo.CantidadStock,0), ISNULL(VistaStockArticulosSinBloqueo.CantidadPreparar,0)) AS ArticulosPedidoAnalizado ON Articulos.NArticulo = ArticulosPedidoAnalizado.NArticulo " & _
             "LEFT OUTER JOIN (SELECT DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color,SUM((CASE WHEN DetallePedidoEntrada.Cantidad > ISNULL(DetallePedidoEntrada.CantidadServida, 0) AND DetallePedidoEntrada.Cantidad > 0 THEN DetallePedidoEntrada.Cantidad - ISNULL(DetallePedidoEntrada.CantidadServida, 0) ELSE 0 END) * ISNULL(DetallePedidoEntrada.CantidadMedida,1)) as CantidadPendienteRecibir FROM DetallePedidoEntrada INNER JOIN PedidosEntrada ON DetallePedidoEntrada.NPedido=PedidosEntrada.NPedido WHERE ISNULL(PedidosEntrada.Archivado,'0')='0' AND ISNULL(PedidosEntrada.Estado,'PENDIENTE')<>'SERVIDO' AND PedidosEntrada.FechaEntrega < '" & SqlFecha(FechaEntrega, False) & "' GROUP BY DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color) as DetPedEntArticulo ON ArticulosPedidoAnalizado.NArticulo = DetPedEntArticulo.NArticulo AND ArticulosPedidoAnalizado.Talla = DetPedEntArticulo.Talla AND ArticulosPedidoAnalizado.Color = DetPedEntArticulo.Color " & _
             "LEFT OUTER JOIN " & _
             "(SELECT ArticulosPedidosReservados.NArticulo,ArticulosPedidosReservados.Talla,ArticulosPedidosReservados.Color,SUM((CASE WHEN ISNULL(ArticulosPedidosReservados.CantidadReservada, 0) > ISNULL(ArticulosPedidosReservados.CantidadServida, 0) + " & _
             "ISNULL(ArticulosPedidosReservados.CantidadPreparar, 0) AND ISNULL(ArticulosPedidosReservados.CantidadServida,0) >= 0 " & _
             "THEN ISNULL(ArticulosPedidosReservados.CantidadReservada, 0) - " & _
             "(ISNULL(ArticulosPedidosReservados.CantidadServida, 0) + " & _
             "ISNULL(ArticulosPedidosReservados.CantidadPreparar, 0)) " & _
             "ELSE 0 END) * ISNULL(ArticulosPedidosReservados.CantidadMedida,1)) AS CantidadReservada, " & _
             "SUM((CASE WHEN (ISNULL(ArticulosPedidosReservados.Cantidad,0) > (ISNULL(ArticulosPedidosReservados.CantidadServida,0) + ISNULL(ArticulosPedidosReservados.CantidadPreparar,0)) AND " & _
              "ISNULL(ArticulosPedidosReservados.Cantidad,0) >= 0) OR (ISNULL(ArticulosPedidosReservados.Cantidad,0) < (ISNULL(ArticulosPedidosReservados.CantidadServida,0) + " & _
              "ISNULL(ArticulosPedidosReservados.CantidadPreparar,0)) AND " & _
              "ISNULL(ArticulosPedidosReservados.Cantidad,0) < 0) THEN ISNULL(ArticulosPedidosReservados.Cantidad,0) - " & _
              "(ISNULL(ArticulosPedidosReservados.CantidadServida,0) + " & _
              "ISNULL(ArticulosPedidosReservados.CantidadPreparar,0)) " & _
              "ELSE 0 END) * ISNULL(ArticulosPedidosReservados.CantidadMedida,1)) " & _
              "as CantidadPendienteServir " & _
             "FROM ArticulosPedidos AS ArticulosPedidosReservados INNER JOIN Pedidos ON ArticulosPedidosReservados.NPedido=Pedidos.NPedido " & _
             "WHERE ISNULL(Pedidos.Archivado,'0')='0' AND  " & _
             "ISNULL(Pedidos.Estado,'PENDIENTE')<>'SERVIDO' AND " & _
             "( Pedidos.FechaPedido < '" & SqlFecha(FechaPedido, False) & "' OR ( Pedidos.FechaPedido='" & SqlFecha(FechaPedido, False) & "' AND Pedidos.NPedido < '" & SqlStr(NPedido) & "' ) ) " & _
             "GROUP BY ArticulosPedidosReservados.NArticulo,ArticulosPedidosReservados.Talla,ArticulosPedidosReservados.Color) as DetPedArticulo ON ArticulosPedidoAnalizado.NArticulo = DetPedArticulo.NArticulo AND ArticulosPedidoAnalizado.Talla = DetPedArticulo.Talla AND ArticulosPedidoAnalizado.Color = DetPedArticulo.Color " & _
              "ORDER BY Articulos.Referencia,ArticulosPedidoAnalizado.Color,ArticulosPedidoAnalizado.Talla ", Tabla, -1)
        ' Order lines whose article is missing from Articulos are dropped by the inner join. Rows
        ' come sorted by Referencia, Color, Talla.
        Return Tabla
    End Function

    ''' <summary>
    ''' Computes totals for one order without writing anything to the database. The per-row
    ''' available quantity comes from clsDatosArticulo.CantidadDisponibleServirArticulo, fed with
    ''' the priority-adjusted and reservation-free stock figures.
    ''' </summary>
    Public Shared Function DisponibilidadServirPedido(ByVal NPedido As String, ByVal FechaPedido As Date, ByVal FechaEntrega As Date) As DisponibilidadPedido
        Dim Resultado As New DisponibilidadPedido
        Dim Tabla As DataTable = CargarTablaStockDisponibleArticulosPedidoPorPrioridad(NPedido, FechaPedido, FechaEntrega)
        Dim CantidadTotalArticulo As Decimal
        Dim CantidadPendienteServirArticulo As Decimal
        Dim CantidadReservada As Decimal
        Dim CantidadDisponibleArticulo As Decimal
        Dim ImporteTotal As Decimal
        Dim ImportePendienteServir As Decimal
        Dim ImporteDisponible As Decimal
        Dim StockDisponible As Decimal
        Dim StockDisponiblePrioridad As Decimal

        ' Starting at zero means an order with no rows returns zero totals and, by the rule below,
        ' Disponible "No".
        Resultado.CantidadTotal = 0
        Resultado.CantidadPendienteServir = 0
        Resultado.CantidadDisponible = 0
        Resultado.ImporteTotal = 0
        Resultado.ImportePendienteServir = 0
        Resultado.ImporteDisponible = 0

        For Each Fila As DataRow In Tabla.Rows
            CantidadTotalArticulo = ExtraeCampo(Fila("Cantidad"), 0, "dd/MM/yy")
            CantidadPendienteServirArticulo = ExtraeCampo(Fila("CantidadPendienteServir"), 0, "dd/MM/yy")
            CantidadReservada = ExtraeCampo(Fila("CantidadReservada"), 0, "dd/MM/yy")
            ImporteTotal = ExtraeCampo(Fila("ImporteTotal"), 0, "dd/MM/yy")
            StockDisponible = ExtraeCampo(Fila("StockDisponibleSinReservas"), 0, "dd/MM/yy")
            StockDisponiblePrioridad = ExtraeCampo(Fila("StockDisponiblePrioridad"), 0, "dd/MM/yy")
            CantidadDisponibleArticulo = clsDatosArticulo.CantidadDisponibleServirArticulo(CantidadTotalArticulo, CantidadPendienteServirArticulo, CantidadReservada, StockDisponiblePrioridad, StockDisponible)
            ' Amounts are valued at the row's average net unit price. For example, 100 over 20
            ' units is 5 per unit, so 8 available units are worth 40. A zero total quantity would
            ' make the Decimal division throw, so both amounts fall back to 0.
            If CantidadTotalArticulo <> 0 Then
                ImporteDisponible = (ImporteTotal / CantidadTotalArticulo) * CantidadDisponibleArticulo
                ImportePendienteServir = (ImporteTotal / CantidadTotalArticulo) * CantidadPendienteServirArticulo
            Else
                ImporteDisponible = 0
                ImportePendienteServir = 0
            End If

            ' Totals add quantities across every article, size and colour of the order as plain
            ' numbers.
            Resultado.CantidadTotal = Resultado.CantidadTotal + CantidadTotalArticulo
            Resultado.CantidadPendienteServir = Resultado.CantidadPendienteServir + CantidadPendienteServirArticulo
            Resultado.CantidadDisponible = Resultado.CantidadDisponible + CantidadDisponibleArticulo
            Resultado.ImporteTotal = Resultado.ImporteTotal + ImporteTotal
            Resultado.ImportePendienteServir = Resultado.ImportePendienteServir + ImportePendienteServir
            Resultado.ImporteDisponible = Resultado.ImporteDisponible + ImporteDisponible
        Next

        ' "Parcial" means some of the pending quantity, but not all, is available. With 10 pending
        ' and 4 available it applies. Rounding to 10 decimals keeps leftover fractions from the
        ' additions from counting as available stock.
        If Resultado.CantidadPendienteServir > Resultado.CantidadDisponible And Math.Round(Resultado.CantidadDisponible, 10) > 0 Then
            Resultado.Disponible = "Parcial"
        Else
            ' With 10 pending and 0 available, or with nothing pending at all, the result is "No".
            ' With 5 pending and 5 or 7 available, neither test matches and the result is "Sí".
            If (Resultado.CantidadPendienteServir >= Resultado.CantidadDisponible And Math.Round(Resultado.CantidadDisponible, 10) <= 0 And Resultado.CantidadPendienteServir > 0) Or Resultado.CantidadPendienteServir = 0 Then
                Resultado.Disponible = "No"
            Else
                Resultado.Disponible = "Sí"
            End If
        End If

        Return Resultado
    End Function

    ''' <summary>
    ''' Rebuilds the stored availability of every open order. Both tables are emptied before the
    ''' loop, so while it runs, or after an abort, only orders already processed have rows.
    ''' </summary>
    Public Shared Sub AnalizarDisponibilidadServirPedidos(ByRef Abortar As Boolean, Optional ByRef BarraProgreso As ToolStripProgressBar = Nothing)
        ' Yielding to the message loop every 20 orders keeps the window responsive without paying
        ' for DoEvents on each order.
        Const UmbralProgreso As Integer = 20

        EjecutaSQL("DELETE FROM DetallePedidoDisponibilidadStock", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM UltimoAnalisisDisponibilidadStockPedidos", True, Nothing, Nothing)
        ' Stamps the start time and the current operator. FechaUltimoAnalisisDisponibilidad later
        ' returns this time.
        EjecutaSQL("INSERT INTO UltimoAnalisisDisponibilidadStockPedidos(Fecha,NOperario) VALUES('" & SqlFecha(Now, True) & "','" & SqlStr(NOperarioActual) & "')", True, Nothing, Nothing)

        ' Uses the same open-order filter as the priority subquery: not archived and not SERVIDO.
        Dim Pedidos As DataTable = CargarTablaPedidos(" AND ISNULL(Archivado,'0')='0' AND ISNULL(Pedidos.Estado,'PENDIENTE')<>'SERVIDO' ", True, "", -1, True)

        If BarraProgreso IsNot Nothing Then
            BarraProgreso.Value = 0
            BarraProgreso.Maximum = Pedidos.Rows.Count
        End If
        ' Lets the reset progress bar repaint before the first, possibly slow, order runs.
        System.Windows.Forms.Application.DoEvents()

        For Each Pedido As DataRow In Pedidos.Rows
            ' Abortar is ByRef, so a change to the caller's variable, for example by a handler run
            ' during DoEvents, stops the loop before the next order.
            If Abortar Then Exit For

            Dim NumeroPedido As String = ExtraeCampo(Pedido("NPedido"), "", "dd/MM/yy")
            Dim FechaPedido As Date = ExtraeCampo(Pedido("FechaPedido"), Now.ToString("dd/MM/yyyy"), "dd/MM/yy")
            Dim FechaEntrega As Date = ExtraeCampo(Pedido("FechaEntrega"), Now.ToString("dd/MM/yyyy"), "dd/MM/yy")

            ' Each analysis reads order, stock and purchase tables that this loop never writes.
            ' Results therefore do not depend on the order in which orders are processed.
            AnalizarDisponibilidadServirPedido(NumeroPedido, FechaPedido, FechaEntrega)

            If BarraProgreso IsNot Nothing Then
                BarraProgreso.Value += 1
                If BarraProgreso.Value Mod UmbralProgreso = 0 Then System.Windows.Forms.Application.DoEvents()
            End If

        Next
    End Sub


    ''' <summary>
    ''' When no analysis has been recorded, the string "01/01/2000" is converted implicitly to 1
    ''' January 2000. That date reads the same under day-first or month-first formats and serves as
    ''' the "never analysed" value.
    ''' </summary>
    Public Shared Function FechaUltimoAnalisisDisponibilidad() As Date
        Dim Tabla As New DataTable
        ConsultaSQL("SELECT Fecha FROM UltimoAnalisisDisponibilidadStockPedidos", Tabla, -1)
        If Tabla.Rows.Count <> 0 Then
            Return CDate(Tabla.Rows(0).Item("Fecha"))
        Else
            Return "01/01/2000"
        End If
    End Function


    ''' <summary>
    ''' Repeats the per-row calculation of DisponibilidadServirPedido, but instead of summing it
    ''' stores each row's available quantity in DetallePedidoDisponibilidadStock.
    ''' </summary>
    Public Shared Function AnalizarDisponibilidadServirPedido(ByVal NPedido As String, ByVal FechaPedido As Date, ByVal FechaEntrega As Date) As DisponibilidadPedido
        Dim Resultado As New DisponibilidadPedido
        Dim Tabla As DataTable = CargarTablaStockDisponibleArticulosPedidoPorPrioridad(NPedido, FechaPedido, FechaEntrega)
        Dim CantidadTotalArticulo As Decimal
        Dim CantidadPendienteServirArticulo As Decimal
        Dim CantidadReservada As Decimal
        Dim CantidadDisponibleArticulo As Decimal
        Dim StockDisponible As Decimal
        Dim StockDisponiblePrioridad As Decimal

        ' The connection is opened once around the delete and all inserts. These EjecutaSQL calls
        ' pass False, whereas the batch statements in AnalizarDisponibilidadServirPedidos pass
        ' True.
        Conexion.Open()
        ' Removing this order's rows first means a rerun for one order replaces its rows instead
        ' of duplicating them.
        EjecutaSQL("DELETE FROM DetallePedidoDisponibilidadStock WHERE NPedido='" & SqlStr(NPedido) & "'", False, Nothing, Nothing)
        For Each Fila As DataRow In Tabla.Rows
            CantidadTotalArticulo = ExtraeCampo(Fila("Cantidad"), 0, "dd/MM/yy")
            CantidadPendienteServirArticulo = ExtraeCampo(Fila("CantidadPendienteServir"), 0, "dd/MM/yy")
            CantidadReservada = ExtraeCampo(Fila("CantidadReservada"), 0, "dd/MM/yy")
            StockDisponible = ExtraeCampo(Fila("StockDisponibleSinReservas"), 0, "dd/MM/yy")
            StockDisponiblePrioridad = ExtraeCampo(Fila("StockDisponiblePrioridad"), 0, "dd/MM/yy")
            CantidadDisponibleArticulo = clsDatosArticulo.CantidadDisponibleServirArticulo(CantidadTotalArticulo, CantidadPendienteServirArticulo, CantidadReservada, StockDisponiblePrioridad, StockDisponible)

            ' Str always writes a period as the decimal separator whatever the culture, so 2.5
            ' stays 2.5 in the SQL literal. NArticulo is inserted through CStr without SqlStr,
            ' unlike the text columns.
            EjecutaSQL("INSERT INTO DetallePedidoDisponibilidadStock (NPedido,NArticulo,Talla,Color,CantidadDisponible) VALUES('" & SqlStr(NPedido) & "','" & CStr(ExtraeCampo(Fila("NArticulo"), 0, "dd/MM/yy")) & "','" & SqlStr(ExtraeCampo(Fila("Talla"), "", "dd/MM/yy")) & "','" & SqlStr(ExtraeCampo(Fila("Color"), "", "dd/MM/yy")) & "','" & Str(CantidadDisponibleArticulo) & "')", False, Nothing, Nothing)
        Next
        Conexion.Close()

        Return Resultado
    End Function
End Class
