' Shared helpers around the Pedidos table: they build the next NPedido for a representative and
' year, list the SeriesPedidos series, check whether an NPedido exists, delete an NPedido with its
' dependent rows, and load the order grid. Reads go through ConsultaSQL into a DataTable and
' writes through EjecutaSQL, with string values quoted by doubling apostrophes. CargarTablaPedidos
' picks one of three per-order totals subqueries from the Aplicacion settings and left-joins it to
' Pedidos. It then rewrites Estado and fills colour columns row by row in memory. Eliminar must
' run its deletes before resetting the linked presupuestos row, which it finds by that same
' NPedido.
Imports System.Data.SqlClient

Partial Public Class clsPedidoSalida


#Region "Variables"

#End Region

#Region "Funciones Públicas"

    ''' <summary>
    ''' The result is Representante, then the two-digit year of Fecha, then a four-digit sequence.
    ''' For Representante "R5" and a Fecha that formats as "25", an empty match gives "R5250001". If
    ''' the stored maximum is "R5250017", Mid starts at Len("R5")+3 = 5 and reads "0017", so the
    ''' result is "R5250018". MAX compares text, so this works only while every sequence keeps the
    ''' same zero-padded width.
    ''' </summary>
    Public Shared Function AsignarCodigoRepresentante(ByVal Representante As String, ByVal Fecha As Date) As String

        Dim NPedido As String
        Dim Tabla As New DataTable

        ' An aggregate with no WHERE matches still returns one row holding NULL, so Rows(0) exists
        ' even when the prefix has never been used.
        ConsultaSQL("SELECT MAX(NPedido) as Maximo FROM Pedidos WHERE NPedido LIKE '" + Replace(Representante, "'", "''") + Fecha.ToString("yy") + "%'", Tabla)

        ' ExtraeCampo turns the NULL maximum into an empty string, and that starts the sequence at
        ' 0001.
        If ExtraeCampo(Tabla.Rows(0)(0)) = "" Then
            NPedido = Representante + Fecha.ToString("yy") + "0001"
        Else
            ' The sequence is read from the four characters that follow Representante and the
            ' two-digit year. After 9999 the Format result is five
            ' digits long.
            NPedido = Representante + Fecha.ToString("yy") + Format(CDbl(Mid(CStr((ExtraeCampo(Tabla.Rows(0)(0)))), Len(Representante) + 3, 4)) + 1, "0000")
        End If
        Return NPedido
    End Function


    ''' <summary>
    ''' Returns the Serie values in alphabetical order. If nothing qualifies, it returns a single
    ''' in-memory row "A", which is never written to SeriesPedidos.
    ''' </summary>
    Public Shared Function CargarTablaSeries() As DataTable

        Dim Tabla As New DataTable
        Dim Fila As DataRow

        Dim Filtro As String

        ' When hidden series are allowed, Filtro stays unassigned, and VB concatenates Nothing as
        ' an empty string, so no extra condition is added. A NULL OcultarSerie counts as visible.
        If Not Aplicacion.MostrarSeriesOcultas Then
            Filtro = " AND isnull(SeriesPedidos.OcultarSerie,0)=0"
        End If

        ConsultaSQL("SELECT Serie FROM SeriesPedidos WHERE 1=1 " & Filtro & " ORDER BY Serie", Tabla)

        ' The fallback row keeps callers from getting an empty series list.
        If Tabla.Rows.Count <= 0 Then

            Fila = Tabla.NewRow()
            Fila("Serie") = "A"
            Tabla.Rows.Add(Fila)

        End If

        Return Tabla

    End Function

    ''' <summary>
    ''' The match is exact on NPedido. One or more returned rows means true.
    ''' </summary>
    Public Shared Function ExistePedido(ByVal NPedido As String) As Boolean
        Dim Tabla As New DataTable
        ConsultaSQL("SELECT NPedido FROM Pedidos WHERE NPedido='" & Replace(NPedido, "'", "''") & "'", Tabla)
        If Tabla.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Removes the Pedidos header and every dependent table keyed by NPedido, each through its own
    ''' EjecutaSQL call. Afterwards it releases any presupuestos row that pointed at this order.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NPedido As String)
        ' The escaped value is built once for all six deletes. The raw NPedido goes to
        ' ActualizarEstadoPendientePresupuestos, which escapes it again itself, so passing
        ' NPedidoSQL there would double the apostrophes.
        Dim NPedidoSQL As String = Replace(NPedido, "'", "''")
        EjecutaSQL("DELETE FROM Pedidos WHERE NPedido='" & NPedidoSQL & "'")
        EjecutaSQL("DELETE FROM ArticulosPedidos WHERE NPedido='" & NPedidoSQL & "'")
        EjecutaSQL("DELETE FROM VencimientosPedidos WHERE NPedido='" & NPedidoSQL & "'")
        EjecutaSQL("DELETE FROM IvaPedido WHERE NPedido='" & NPedidoSQL & "'")
        EjecutaSQL("DELETE FROM HistorialEnvioPedidos WHERE NPedido='" & NPedidoSQL & "'")
        EjecutaSQL("DELETE FROM TasasPedido WHERE NPedido='" & NPedidoSQL & "'")
        ActualizarEstadoPendientePresupuestos(NPedido)
    End Sub

    ''' <summary>
    ''' Resets the linked presupuestos row to PENDIENTE and clears its NPedido. This happens only
    ''' when exactly one row references the order; with zero or several matches nothing is changed.
    ''' </summary>
    Private Shared Sub ActualizarEstadoPendientePresupuestos(ByVal NPedido As String)
        Dim tabla As New DataTable
        Dim NPedidoSQL As String = Replace(NPedido, "'", "''")
        ConsultaSQL("Select * from presupuestos where nPedido='" & NPedidoSQL & "'", tabla)

        If tabla.Rows.Count = 1 Then
            EjecutaSQL("Update presupuestos set Npedido=NULL,Estado='PENDIENTE' where nPedido='" & NPedidoSQL & "'")
        End If
    End Sub

#End Region


#Region "Cargar Tablas"

    ''' <summary>
    ''' Filtro is appended after "Where 1=1", so it must start with AND or be empty. TablaBasica
    ''' skips every total and colour and returns plain Pedidos rows. FiltroArticulo filters the
    ''' lines inside the totals subquery only. TiempoEspera goes straight to ConsultaSQL. Because of
    ''' the outer LEFT JOIN, Pedidos with no lines still appear, with NULL totals.
    ''' </summary>
    Public Shared Function CargarTablaPedidos(ByVal Filtro As String, Optional ByVal TablaBasica As Boolean = False, Optional ByVal FiltroArticulo As String = "", Optional TiempoEspera As Integer = -1, Optional OcultarDisponibilidad As Boolean = True) As DataTable


        Dim Tabla As New DataTable
        Dim TablaCantidad As String

        If TablaBasica Then
            ConsultaSQL("SELECT * FROM Pedidos Where 1=1 " & Filtro & " ORDER BY NPedido", Tabla)
            Return Tabla
        End If

        ' The Articulos join is added only with an article filter, so that FiltroArticulo can
        ' reference Articulos columns. Being an INNER JOIN, it also drops lines whose NArticulo
        ' has no Articulos row.
        Dim Join As String = ""
        If FiltroArticulo <> "" Then
            Join = "INNER JOIN Articulos ON ArticulosPedidos.NArticulo=Articulos.NArticulo "
        End If

        ' In this variant CantidadDisponible comes precomputed from
        ' DetallePedidoDisponibilidadStock per order, article, size and colour. ImporteDisponible
        ' is the available quantity times the unit amount ImporteTotal/CantidadTotal. For example,
        ' total 10, amount 50 and available 4 give 4 × 5 = 20; a zero total yields 0.
        ' CantidadPendiente per line is Cantidad − (Servida + Preparar), kept only when it has the
        ' same sign as Cantidad, times CantidadMedida. So 10 − (3 + 2) gives 5, and 10 − 12 gives
        ' 0. ImporteServido applies Dto and Dto2 only when Descuento/Descuento2 are '1', then
        ' DtoPPago. For example, 2 × 10 × 0.9 × 0.95 = 17.1.
        If Aplicacion.CargarStockDisponibleAlbaranarPedidos And Aplicacion.ControlarPrioridadPedidos Then
            TablaCantidad = "SELECT TArtPedidos.NPedido, SUM(TArtPedidos.CantidadTotal) as CantidadTotal, " _
                & "SUM(TArtPedidos.CantidadPendiente) AS CantidadPendiente, " _
                & "SUM(TArtPedidos.CantidadDisponible) AS CantidadDisponible, SUM((TArtPedidos.CantidadDisponible) * (CASE WHEN TArtPedidos.CantidadTotal <> 0 THEN TArtPedidos.ImporteTotal / TArtPedidos.CantidadTotal ELSE 0 END) ) AS ImporteDisponible, " _
                & "SUM(TArtPedidos.ImporteServido) as ImporteServido, SUM(TArtPedidos.ImporteTotal) as ImporteTotal, " _
                & "SUM(CASE WHEN (TArtPedidos.ImporteServido < TArtPedidos.ImporteTotal AND TArtPedidos.ImporteTotal >= 0) OR (TArtPedidos.ImporteServido > TArtPedidos.ImporteTotal AND TArtPedidos.ImporteTotal < 0) THEN " _
                & "TArtPedidos.ImporteTotal - TArtPedidos.ImporteServido ELSE 0 END) as ImportePendiente FROM   " _
                & "(SELECT     ArticulosPedidos.NPedido, ArticulosPedidos.NArticulo, ArticulosPedidos.Talla, ArticulosPedidos.Color, " _
                & "SUM(ISNULL(ArticulosPedidos.Cantidad,0) * ISNULL(ArticulosPedidos.CantidadMedida,1)) AS CantidadTotal, " _
                & "SUM((CASE WHEN (ISNULL(ArticulosPedidos.Cantidad,0) > (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) AND ISNULL(ArticulosPedidos.Cantidad,0) >= 0) OR (ISNULL(ArticulosPedidos.Cantidad,0) < (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) AND ISNULL(ArticulosPedidos.Cantidad,0) < 0) THEN ISNULL(ArticulosPedidos.Cantidad,0) - (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) ELSE 0 END) * ISNULL(ArticulosPedidos.CantidadMedida,1)) AS CantidadPendiente, " _
                & "ISNULL(DetallePedidoDisponibilidadStock.CantidadDisponible,0) as CantidadDisponible, " _
                & "SUM(ISNULL(ArticulosPedidos.CantidadServida,0) * ISNULL(ArticulosPedidos.Precio,1) * (1 - ( (CASE ISNULL(Pedidos.Descuento,'0') WHEN '1' THEN ISNULL(ArticulosPedidos.Dto,0) ELSE 0 END) + (CASE ISNULL(Pedidos.Descuento2,'0') WHEN '1' THEN ISNULL(ArticulosPedidos.Dto2,0) ELSE 0 END) )/100) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) ) AS ImporteServido, " _
                & "SUM( ArticulosPedidos.Importe * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) ) as ImporteTotal " _
                & "FROM ArticulosPedidos " & Join _
                & "LEFT OUTER JOIN Pedidos ON Pedidos.NPedido=ArticulosPedidos.NPedido " _
                & "LEFT OUTER JOIN DetallePedidoDisponibilidadStock ON ArticulosPedidos.NPedido=DetallePedidoDisponibilidadStock.NPedido AND ArticulosPedidos.NArticulo = DetallePedidoDisponibilidadStock.NArticulo AND ArticulosPedidos.Talla = DetallePedidoDisponibilidadStock.Talla AND ArticulosPedidos.Color = DetallePedidoDisponibilidadStock.Color " _
                & IIf(FiltroArticulo <> "", "WHERE 1=1 " & FiltroArticulo & " ", "") _
                & "GROUP BY ArticulosPedidos.NPedido, ArticulosPedidos.NArticulo, ArticulosPedidos.Talla, ArticulosPedidos.Color,ISNULL(DetallePedidoDisponibilidadStock.CantidadDisponible,0) ) AS TArtPedidos " _
                & "GROUP BY TArtPedidos.NPedido"
        ElseIf OcultarDisponibilidad Then
            ' Availability is returned as constant zeros and no stock source is joined. The zero
            ' columns keep the same names as in the other variants, so the outer query can read
            ' CantidadDisponible and ImporteDisponible unchanged.
            TablaCantidad = "SELECT TArtPedidos.NPedido, SUM(TArtPedidos.CantidadTotal) as CantidadTotal, " _
                & "SUM(TArtPedidos.CantidadPendiente) AS CantidadPendiente, " _
                & "0 AS CantidadDisponible, 0 AS ImporteDisponible, " _
                & "SUM(TArtPedidos.ImporteServido) as ImporteServido, SUM(TArtPedidos.ImporteTotal) as ImporteTotal, " _
                & "SUM(CASE WHEN (TArtPedidos.ImporteServido < TArtPedidos.ImporteTotal AND TArtPedidos.ImporteTotal >= 0) OR (TArtPedidos.ImporteServido > TArtPedidos.ImporteTotal AND TArtPedidos.ImporteTotal < 0) THEN " _
                & "TArtPedidos.ImporteTotal - TArtPedidos.ImporteServido ELSE 0 END) as ImportePendiente FROM   " _
                & "(SELECT     ArticulosPedidos.NPedido, ArticulosPedidos.NArticulo, ArticulosPedidos.Talla, ArticulosPedidos.Color," _
                & "0 as StockDispSinReservas,0 AS StockDisponible, " _
                & "SUM(ISNULL(ArticulosPedidos.Cantidad,0) * ISNULL(ArticulosPedidos.CantidadMedida,1)) AS CantidadTotal, " _
                & "SUM((CASE WHEN (ISNULL(ArticulosPedidos.Cantidad,0) > (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) AND ISNULL(ArticulosPedidos.Cantidad,0) >= 0) OR (ISNULL(ArticulosPedidos.Cantidad,0) < (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) AND ISNULL(ArticulosPedidos.Cantidad,0) < 0) THEN ISNULL(ArticulosPedidos.Cantidad,0) - (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) ELSE 0 END) * ISNULL(ArticulosPedidos.CantidadMedida,1)) AS CantidadPendiente, " _
                & "0 AS CantidadReservada, " _
                & "SUM(ISNULL(ArticulosPedidos.CantidadServida,0) * ISNULL(ArticulosPedidos.Precio,1) * (1 - ( (CASE ISNULL(Pedidos.Descuento,'0') WHEN '1' THEN ISNULL(ArticulosPedidos.Dto,0) ELSE 0 END) + (CASE ISNULL(Pedidos.Descuento2,'0') WHEN '1' THEN ISNULL(ArticulosPedidos.Dto2,0) ELSE 0 END) )/100) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) ) AS ImporteServido, " _
                & "SUM( ArticulosPedidos.Importe * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) ) as ImporteTotal " _
                & "FROM ArticulosPedidos " & Join _
                & "LEFT OUTER JOIN Pedidos ON Pedidos.NPedido=ArticulosPedidos.NPedido " _
                & IIf(FiltroArticulo <> "", "WHERE 1=1 " & FiltroArticulo & " ", "") _
                & "GROUP BY ArticulosPedidos.NPedido, ArticulosPedidos.NArticulo, ArticulosPedidos.Talla, ArticulosPedidos.Color) AS TArtPedidos " _
                & "GROUP BY TArtPedidos.NPedido"
        Else
            ' Stock comes from VistaStockArticulosSinBloqueo per article, size and colour, shared
            ' across orders. Line reservation is Reservada − (Servida + Preparar) when positive.
            ' The availability CASE is repeated inside ImporteDisponible, and both copies must
            ' stay identical. Example: pending 8, StockDisponible 3, reserved 2,
            ' StockDispSinReservas 10. The first branch fails (8 > 5), and the third branch
            ' returns 2. When the stock join finds no row, the comparisons with NULL fall through
            ' to 0 unless CantidadTotal is negative.
            TablaCantidad = "SELECT TArtPedidos.NPedido, SUM(TArtPedidos.CantidadTotal) as CantidadTotal, " _
                & "SUM(TArtPedidos.CantidadPendiente) AS CantidadPendiente, " _
                & "SUM(CASE WHEN (TArtPedidos.CantidadPendiente <= (TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada) AND TArtPedidos.CantidadTotal >= 0) OR (TArtPedidos.CantidadTotal < 0) THEN " _
                & "TArtPedidos.CantidadPendiente WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente <= TArtPedidos.CantidadReservada THEN " _
                & "TArtPedidos.CantidadPendiente WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente > TArtPedidos.CantidadReservada THEN " _
                & "TArtPedidos.CantidadReservada WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada > TArtPedidos.StockDispSinReservas AND TArtPedidos.StockDispSinReservas > 0 THEN " _
                & "TArtPedidos.StockDispSinReservas WHEN TArtPedidos.CantidadPendiente > (TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada) AND TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada > 0 THEN " _
                & "TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada ELSE 0 END) AS CantidadDisponible, " _
                & "SUM((CASE WHEN (TArtPedidos.CantidadPendiente <= (TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada) AND TArtPedidos.CantidadTotal >= 0) OR (TArtPedidos.CantidadTotal < 0) THEN " _
                & "TArtPedidos.CantidadPendiente WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente <= TArtPedidos.CantidadReservada THEN " _
                & "TArtPedidos.CantidadPendiente WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente > TArtPedidos.CantidadReservada THEN " _
                & "TArtPedidos.CantidadReservada WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada > TArtPedidos.StockDispSinReservas AND TArtPedidos.StockDispSinReservas > 0 THEN " _
                & "TArtPedidos.StockDispSinReservas WHEN TArtPedidos.CantidadPendiente > (TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada) AND TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada > 0 THEN " _
                & "TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada ELSE 0 END) * (CASE WHEN TArtPedidos.CantidadTotal <> 0 THEN TArtPedidos.ImporteTotal / TArtPedidos.CantidadTotal ELSE 0 END) ) AS ImporteDisponible, " _
                & "SUM(TArtPedidos.ImporteServido) as ImporteServido, SUM(TArtPedidos.ImporteTotal) as ImporteTotal, " _
                & "SUM(CASE WHEN (TArtPedidos.ImporteServido < TArtPedidos.ImporteTotal AND TArtPedidos.ImporteTotal >= 0) OR (TArtPedidos.ImporteServido > TArtPedidos.ImporteTotal AND TArtPedidos.ImporteTotal < 0) THEN " _
                & "TArtPedidos.ImporteTotal - TArtPedidos.ImporteServido ELSE 0 END) as ImportePendiente FROM   " _
                & "(SELECT     ArticulosPedidos.NPedido, ArticulosPedidos.NArticulo, ArticulosPedidos.Talla, ArticulosPedidos.Color," _
                & "(VistaStockArticulosSinBloqueo.CantidadStock - VistaStockArticulosSinBloqueo.CantidadPreparar) as StockDispSinReservas,VistaStockArticulosSinBloqueo.StockDisponible, " _
                & "SUM(ISNULL(ArticulosPedidos.Cantidad,0) * ISNULL(ArticulosPedidos.CantidadMedida,1)) AS CantidadTotal, " _
                & "SUM((CASE WHEN (ISNULL(ArticulosPedidos.Cantidad,0) > (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) AND ISNULL(ArticulosPedidos.Cantidad,0) >= 0) OR (ISNULL(ArticulosPedidos.Cantidad,0) < (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) AND ISNULL(ArticulosPedidos.Cantidad,0) < 0) THEN ISNULL(ArticulosPedidos.Cantidad,0) - (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) ELSE 0 END) * ISNULL(ArticulosPedidos.CantidadMedida,1)) AS CantidadPendiente, " _
                & "SUM((CASE WHEN ISNULL(ArticulosPedidos.CantidadReservada, 0) > ISNULL(ArticulosPedidos.CantidadServida, 0) + ISNULL(ArticulosPedidos.CantidadPreparar, 0) " _
                & "AND ISNULL(ArticulosPedidos.CantidadServida,0) >= 0 THEN ISNULL(ArticulosPedidos.CantidadReservada, 0) - (ISNULL(ArticulosPedidos.CantidadServida, 0) + ISNULL(ArticulosPedidos.CantidadPreparar, 0)) ELSE 0 END) " _
                & "* ISNULL(ArticulosPedidos.CantidadMedida,1)) AS CantidadReservada, " _
                & "SUM(ISNULL(ArticulosPedidos.CantidadServida,0) * ISNULL(ArticulosPedidos.Precio,1) * (1 - ( (CASE ISNULL(Pedidos.Descuento,'0') WHEN '1' THEN ISNULL(ArticulosPedidos.Dto,0) ELSE 0 END) + (CASE ISNULL(Pedidos.Descuento2,'0') WHEN '1' THEN ISNULL(ArticulosPedidos.Dto2,0) ELSE 0 END) )/100) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) ) AS ImporteServido, " _
                & "SUM( ArticulosPedidos.Importe * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) ) as ImporteTotal " _
                & "FROM ArticulosPedidos " & Join _
                & "LEFT OUTER JOIN Pedidos ON Pedidos.NPedido=ArticulosPedidos.NPedido " _
                & "LEFT OUTER JOIN VistaStockArticulosSinBloqueo ON ArticulosPedidos.NArticulo = VistaStockArticulosSinBloqueo.NArticulo AND ArticulosPedidos.Talla = VistaStockArticulosSinBloqueo.Talla AND ArticulosPedidos.Color = VistaStockArticulosSinBloqueo.Color " _
                & IIf(FiltroArticulo <> "", "WHERE 1=1 " & FiltroArticulo & " ", "") _
                & "GROUP BY ArticulosPedidos.NPedido, ArticulosPedidos.NArticulo, ArticulosPedidos.Talla, ArticulosPedidos.Color,VistaStockArticulosSinBloqueo.StockDisponible,VistaStockArticulosSinBloqueo.CantidadStock,VistaStockArticulosSinBloqueo.CantidadPreparar) AS TArtPedidos " _
                & "GROUP BY TArtPedidos.NPedido"
        End If

        ' Operarios is read from the database named by BasePrincipal. SeriesPedidos joins on the
        ' first character of NPedido, so Filtro can test series columns. The three null colour
        ' columns are placeholders filled in the loop below. EstadoDisponibilidad is 'Parcial'
        ' when pending exceeds a positive available quantity, for example 5 pending with 2
        ' available. It is 'No' when nothing is available, or when nothing is pending, and 'Sí'
        ' otherwise. An order with no lines has NULL totals and reaches 'Sí'. ImportePendiente is
        ' forced to 0 when Estado is SERVIDO.
        ConsultaSQL("SELECT Pedidos.NPedido, Pedidos.NPedidoCliente, Pedidos.NCliente, Pedidos.NOperario, Pedidos.FechaPedido, " & _
                    "Pedidos.FechaEntrega, Pedidos.Estado, Pedidos.EstadoPreparacion, Pedidos.Archivado, " & _
                    "CAST(Pedidos.BaseImponible AS DECIMAL(12, 2)) as ImporteTotal, Pedidos.NRepresentante, Pedidos.Cliente, " & _
               BasePrincipal & "..Operarios.Nombre AS Operario," & _
                    "ISNULL(Representantes.Nombre,'') As Representante, null as ColorFila ,null as ColorEstadoDisponibilidad,null as ColorEstadoPreparacion, " & _
                    "TCantPedidos.CantidadTotal, TCantPedidos.CantidadPendiente, " & _
                    "ROUND(TCantPedidos.CantidadDisponible,8) AS CantidadDisponible, TCantPedidos.ImporteTotal as ImporteTotalArticulos, TCantPedidos.ImporteServido, " & _
                    "CAST(CASE WHEN Pedidos.Estado='SERVIDO' THEN 0 ELSE TCantPedidos.ImportePendiente END AS DECIMAL(12, 2)) as ImportePendiente, " & _
                    "Cast(TCantPedidos.ImporteDisponible As DECIMAL(12, 2)) AS ImporteDisponible, " & _
                    "CASE WHEN TCantPedidos.CantidadPendiente > ROUND(TCantPedidos.CantidadDisponible,10) AND ROUND(TCantPedidos.CantidadDisponible,10) > 0 THEN " & _
                    "'Parcial' WHEN (TCantPedidos.CantidadPendiente >= ROUND(TCantPedidos.CantidadDisponible,10) AND ROUND(TCantPedidos.CantidadDisponible,10)<=0 AND TCantPedidos.CantidadPendiente > 0) OR TCantPedidos.CantidadPendiente = 0 THEN " & _
                    "'No' ELSE 'Sí' END as EstadoDisponibilidad " & _
                    "FROM Pedidos LEFT OUTER JOIN " _
                    & "(" & TablaCantidad & ") as TCantPedidos " _
                    & "ON Pedidos.NPedido = TCantPedidos.NPedido " & _
               "LEFT OUTER JOIN Representantes ON Pedidos.NRepresentante = Representantes.NRepresentante " & _
               "LEFT OUTER JOIN SeriesPedidos ON substring(Pedidos.NPedido,1,1) = SeriesPedidos.Serie " & _
                    "LEFT OUTER JOIN  " & _
                BasePrincipal & "..Operarios ON Pedidos.NOperario = " & _
                BasePrincipal & "..Operarios.NOperario " & _
               "Where 1=1 " & Filtro & " ORDER BY Pedidos.NPedido", Tabla, TiempoEspera)


        ' The same Object holds first the Estado text and then the EstadoDisponibilidad text for
        ' each row.
        Dim ColorValor As Object

        For Each Fila As DataRow In Tabla.Rows
            ' Archivado takes precedence over whatever Estado is stored. The change affects only
            ' the returned DataTable. Colours are stored as ARGB integers so the grid can read
            ' them from plain columns.
            If ExtraeCampo(Fila("Archivado"), False) Then
                Fila("ColorFila") = System.Drawing.Color.FromArgb(148, 184, 250).ToArgb ' Color de la fila
                Fila("Estado") = "ARCHIVADO"
            Else
                ColorValor = ExtraeCampo(Fila("Estado"), "")
                If ColorValor = "SERVIDO PARC" Then
                    Fila("ColorFila") = System.Drawing.Color.FromArgb(252, 250, 148).ToArgb
                    Fila("Estado") = "SERVIDO PARC"
                ElseIf ColorValor = "SERVIDO" Then
                    Fila("ColorFila") = System.Drawing.Color.FromArgb(176, 255, 184).ToArgb
                    Fila("Estado") = "SERVIDO"
                ElseIf ColorValor = "ENVIADO" Then
                    Fila("ColorFila") = System.Drawing.Color.FromArgb(176, 255, 184).ToArgb
                    Fila("Estado") = "ENVIADO"
                ElseIf ColorValor = "IMPORTADO" Then
                    Fila("ColorFila") = System.Drawing.Color.Thistle.ToArgb
                    Fila("Estado") = "IMPORTADO"
                Else
                    ' Any Estado outside the four listed values, including empty or NULL, is shown
                    ' as PENDIENTE in red.
                    Fila("ColorFila") = System.Drawing.Color.FromArgb(247, 137, 134).ToArgb
                    Fila("Estado") = "PENDIENTE"
                End If
            End If

            ' Only 'Parcial' and 'Sí' get their own colours. 'No' and any other value share the
            ' red used for pending rows.
            ColorValor = ExtraeCampo(Fila("EstadoDisponibilidad"), "")
            If ColorValor = "Parcial" Then
                Fila("ColorEstadoDisponibilidad") = System.Drawing.Color.FromArgb(252, 250, 148).ToArgb
            ElseIf ColorValor = "Sí" Then
                Fila("ColorEstadoDisponibilidad") = System.Drawing.Color.FromArgb(176, 255, 184).ToArgb
            Else
                Fila("ColorEstadoDisponibilidad") = System.Drawing.Color.FromArgb(247, 137, 134).ToArgb
            End If

        Next
        ' All the Estado and colour changes above live only in this table; nothing is written back
        ' to Pedidos.
        Return Tabla

    End Function


#End Region

End Class
