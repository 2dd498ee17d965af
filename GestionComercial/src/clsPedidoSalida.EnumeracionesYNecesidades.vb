' Extends the outgoing-order class with enums and structures for stock, payment and availability
' figures, plus two routines. The shared needs routine builds one SQL query over the article, size
' and colour combinations found in a set of orders. For each combination it nets the quantity
' pending to serve against pending receipts, pending production and current stock. It then loads
' each article's data through clsDatosArticulo to choose the purchase or production measure and
' the last supplier's open incoming order. The instance routine reads the order detail table kept
' by the rest of the class, so it is only meaningful once that detail is loaded.
Imports GestionComercial.ModuloComun
Imports System.Data.sqlclient
Imports GestionComercial.clsRemesas
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Runtime.InteropServices
Imports System.Data.Odbc
Imports GestionComercial.BDDatos
Imports GestionComercial.clsArticulos


Partial Public Class clsPedidoSalida

  ''' <summary>
  ''' Picks how GenerarTablaNecesidadesStockArticulosPedidos counts pending quantities and which
  ''' rows it keeps.
  ''' </summary>
  Public Enum TiposCalculosNecesidadesStock
    ''' <summary>
    ''' Pending to serve is summed over every non-archived order, and only rows whose net need is
    ''' above zero are returned.
    ''' </summary>
    CantidadPendienteServirPedidosGlobal = 0
    ''' <summary>
    ''' Only the given orders count toward pending to serve, every matching row is returned, and the
    ''' need is taken from pending to serve alone, ignoring receipts, production and stock.
    ''' </summary>
    CantidadPendienteServirPedidosSeleccionados = 1
  End Enum

  ''' <summary>
  ''' The numeric values are set explicitly, so reordering members does not change the numbers
  ''' stored or compared.
  ''' </summary>
  Public Enum ClasesVencimientos
    Talon = 0
    Pagare = 1
    Remesa = 2
    Contado = 3
    Transferencia = 4
    RemesaExportacion = 5
  End Enum

   Public Enum TiposFormasPago
    Contado = 0
    FormaPago = 1
  End Enum

  Public Structure DisponibilidadPedido
    Dim CantidadTotal As Decimal
    Dim CantidadPendienteServir As Decimal
    Dim CantidadDisponible As Decimal
    Dim ImporteTotal As Decimal
    Dim ImportePendienteServir As Decimal
    Dim ImporteDisponible As Decimal
    Dim Disponible As String
  End Structure

  Public Structure StockArticulo
    Dim CantidadPendienteServir As Decimal

    Dim StockActual As Decimal
    Dim StockReservado As Decimal
    Dim StockPreparar As Decimal
    Dim StockDisponible As Decimal
    Dim StockDisponiblePotencial As Decimal
  End Structure ' StockArticulo

  Public Structure DisponibilidadArticulo
    Dim CantidadPendienteServir As Decimal
    Dim CantidadDisponible As Decimal
    Dim CantidadDisponiblePotencialEntrega As Decimal
    Dim CantidadDisponiblePotencialTotal As Decimal
  End Structure

  ''' <summary>
  ''' Returns one needs row per article, size and colour that appears in dtPedidos and is not
  ''' discontinued. Each row carries the quantity to buy or produce, its measure, whether it is a
  ''' purchase ("Pedido") or a production order ("Orden"), and the last supplier's pending incoming
  ''' order if one exists.
  ''' </summary>
  Public Shared Function GenerarTablaNecesidadesStockArticulosPedidos(ByVal dtPedidos As dsAplicacion.PedidosDataTable, ByVal TipoCalculo As TiposCalculosNecesidadesStock) As dsAplicacion.ArticulosNecesidadesDataTable
    Dim dtArticulosNecesidades As New dsAplicacion.ArticulosNecesidadesDataTable
    Dim dtResultados, dtDatosProveedor As DataTable
    Dim DatosArticulo As clsDatosArticulo
    Dim SQLFiltroPedidos, SQLCamposDisponibilidad As String
    Dim Pedido As dsAplicacion.PedidosRow
    Dim PedidoEntrada As String
    Dim CantidadNecesaria, CantidadMedida As Decimal
    Dim NMedida As String
    Dim Fila As DataRow
    Dim SQLFiltroPedidosSeleccionados As String

    ' Builds a quoted, comma-separated order list for the SQL IN clauses, doubling single quotes
    ' so an order number containing one stays a literal.
    Dim ListaPedidos As String = ""
    For Each Pedido In dtPedidos
      If ListaPedidos = "" Then
        ListaPedidos = "'" & Replace(Pedido.NPedido, "'", "''") & "'"
      Else
        ListaPedidos = ListaPedidos & ", " & "'" & Replace(Pedido.NPedido, "'", "''") & "'"
      End If
    Next

    SQLFiltroPedidosSeleccionados = ""
    ' Only in selected mode is the pending-to-serve subquery narrowed to the given orders. The AP
    ' join below always narrows the rows to their articles.
    If TipoCalculo = TiposCalculosNecesidadesStock.CantidadPendienteServirPedidosSeleccionados Then SQLFiltroPedidosSeleccionados = " AND ArticulosPedidos.NPedido IN (" & ListaPedidos & ") "

    ' Cálculo de existencias y disponibilidad de artículos
    SQLCamposDisponibilidad = "CASE WHEN ISNULL(VistaStockArticulosSinBloqueo.CantidadStock,0) > 0 THEN ISNULL(VistaStockArticulosSinBloqueo.CantidadStock,0) ELSE 0 END"
    ' Net need is pending to serve minus pending to receive minus pending to produce minus stock,
    ' with negative or null stock counted as 0. For example, 10 to serve, 3 to receive, 2 in
    ' production and 4 in stock gives 1. With stock at -5 the same figures give 5.
    SQLFiltroPedidos = "(ISNULL(DetPedArticulo.CantidadPendienteServir,0) - ISNULL(DetPedEntArticulo.CantidadPendienteRecibir, 0) - ISNULL(DetProdArticulo.CantidadPendienteProducir, 0) - " & SQLCamposDisponibilidad & ")"
    dtResultados = New DataTable
    ' Pending receipts and pending serves are multiplied by CantidadMedida to give base units,
    ' while production is not. A line counts only while its remaining quantity has the same sign
    ' as its ordered quantity, and archived documents are skipped. StockMinimo sums StockMin over
    ' the stock rows of each combination. The net-need filter applies only in global mode.
    ConsultaSQL("SELECT CAST('0' AS bit) as Seleccionado, Articulos.NArticulo,Articulos.Referencia,Articulos.Nombre as NombreArticulo, T1.Talla, T1.Color, T1.StockMinimo, " & _
                                   "DetPedArticulo.CantidadPendienteServir, DetPedEntArticulo.CantidadPendienteRecibir, DetProdArticulo.CantidadPendienteProducir, " & _
                                    SQLCamposDisponibilidad & " as StockActual" & ", " & SQLFiltroPedidos & " AS CantidadNecesaria " & _
                     "FROM Articulos " & _
                     "INNER JOIN (SELECT NArticulo,Talla,Color,SUM(ISNULL(StockMin,0)) as StockMinimo FROM StockArticulos GROUP BY NArticulo,Talla,Color) as T1 ON Articulos.NArticulo = T1.NArticulo " & _
                     "INNER JOIN (SELECT NArticulo,Talla,Color FROM ArticulosPedidos WHERE NPedido IN (" & ListaPedidos & ") GROUP BY NArticulo,Talla,Color) as AP ON T1.NArticulo=AP.NArticulo AND T1.Talla=AP.Talla AND T1.Color=AP.Color " & _
                     "LEFT OUTER JOIN (SELECT DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color," & _
                                      " SUM((CASE WHEN (DetallePedidoEntrada.Cantidad > ISNULL(DetallePedidoEntrada.CantidadServida,0) AND DetallePedidoEntrada.Cantidad > 0) OR (DetallePedidoEntrada.Cantidad < ISNULL(DetallePedidoEntrada.CantidadServida,0) AND DetallePedidoEntrada.Cantidad < 0) THEN DetallePedidoEntrada.Cantidad - ISNULL(DetallePedidoEntrada.CantidadServida,0) ELSE 0 END) * DetallePedidoEntrada.CantidadMedida) as CantidadPendienteRecibir " & _
                                      " FROM DetallePedidoEntrada " & _
                                      " INNER JOIN PedidosEntrada ON DetallePedidoEntrada.NPedido=PedidosEntrada.NPedido " & _
                                      " WHERE ISNULL(PedidosEntrada.Archivado,'0')='0' " & _
                                      " GROUP BY DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color) as DetPedEntArticulo ON T1.NArticulo = DetPedEntArticulo.NArticulo AND T1.Talla = DetPedEntArticulo.Talla AND T1.Color = DetPedEntArticulo.Color " & _
                     "LEFT OUTER JOIN (SELECT ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color," & _
                                      " SUM((CASE WHEN (ArticulosPedidos.Cantidad > ISNULL(ArticulosPedidos.CantidadServida,0) AND ArticulosPedidos.Cantidad > 0) OR (ArticulosPedidos.Cantidad < ISNULL(ArticulosPedidos.CantidadServida,0) AND ArticulosPedidos.Cantidad < 0) THEN ArticulosPedidos.Cantidad - ISNULL(ArticulosPedidos.CantidadServida,0) ELSE 0 END) * ArticulosPedidos.CantidadMedida) as CantidadPendienteServir " & _
                                      " FROM ArticulosPedidos " & _
                                      " INNER JOIN Pedidos ON ArticulosPedidos.NPedido=Pedidos.NPedido " & _
                                      " WHERE ISNULL(Pedidos.Archivado,'0')='0' " & SQLFiltroPedidosSeleccionados & _
                                      " GROUP BY ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color) as DetPedArticulo ON T1.NArticulo = DetPedArticulo.NArticulo AND T1.Talla = DetPedArticulo.Talla AND T1.Color = DetPedArticulo.Color " & _
                     "LEFT OUTER JOIN (SELECT DetalleArticulosOrden.NArticulo,DetalleArticulosOrden.Talla,DetalleArticulosOrden.Color," & _
                                      " SUM(CASE WHEN (DetalleArticulosOrden.CantidadProducir > ISNULL(DetalleArticulosOrden.CantidadProducida,0) AND DetalleArticulosOrden.CantidadProducir > 0) OR (DetalleArticulosOrden.CantidadProducir < ISNULL(DetalleArticulosOrden.CantidadProducida,0) AND DetalleArticulosOrden.CantidadProducir < 0) THEN DetalleArticulosOrden.CantidadProducir - ISNULL(DetalleArticulosOrden.CantidadProducida,0) ELSE 0 END) as CantidadPendienteProducir " & _
                                      " FROM DetalleArticulosOrden " & _
                                      " INNER JOIN Ordenes ON DetalleArticulosOrden.NOrden=Ordenes.NOrden " & _
                                      " WHERE ISNULL(Ordenes.Archivado,'0')='0' " & _
                                      " GROUP BY DetalleArticulosOrden.NArticulo,DetalleArticulosOrden.Talla,DetalleArticulosOrden.Color) as DetProdArticulo ON T1.NArticulo = DetProdArticulo.NArticulo AND T1.Talla = DetProdArticulo.Talla AND T1.Color = DetProdArticulo.Color " & _
                     "LEFT OUTER JOIN VistaStockArticulosSinBloqueo ON T1.NArticulo = VistaStockArticulosSinBloqueo.NArticulo AND T1.Talla = VistaStockArticulosSinBloqueo.Talla AND T1.Color = VistaStockArticulosSinBloqueo.Color " & _
                     "WHERE ISNULL(Articulos.Descatalogado,'0')='0' " & IIf(TipoCalculo = TiposCalculosNecesidadesStock.CantidadPendienteServirPedidosSeleccionados, "", " AND " & SQLFiltroPedidos & " > 0 ") & _
                     "ORDER BY Articulos.Referencia", dtResultados, -1)

    ' With no result rows the returned table is empty but typed.
    If dtResultados.Rows.Count > 0 Then

      ' Se recorre cada linea de la tabla de resultados y se procede cara una de ellas
      For Each Fila In dtResultados.Rows

        ' A fresh article object and supplier table per row keep one row's data from leaking into
        ' the next.
        DatosArticulo = New clsDatosArticulo
        dtDatosProveedor = New DataTable
        ' Reset per row, and filled only in the purchase branch, so production rows always end
        ' with no incoming order and the label "N. Orden". Purchase rows get "N. Pedido" when no
        ' pending order is found, or "Ped. " followed by the order number.
        PedidoEntrada = ""

        ' Loads the article by exact NArticulo match for this row's size and colour. Its
        ' Compraventa flag and production template decide the branch below.
        DatosArticulo.CargarDatosDesdeColumna(ExtraeCampo(Fila("NArticulo"), 0, "dd/MM/yy"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, ExtraeCampo(Fila("Talla"), "", "dd/MM/yy"), ExtraeCampo(Fila("Color"), "", "dd/MM/yy"), "", "", "", "", "", False, "", "")

        ' Calculo de la cantidad de compra en medida de compra
        If DatosArticulo.Compraventa Or DatosArticulo.NPlantillaProduccion <= 0 Then
          ' Articles marked for buying and selling, or with no production template, are treated as
          ' purchases. When a default purchase pack size exists, the need is converted to packs.
          If DatosArticulo.CantidadMedidaCompraDefecto > 0 Then
            NMedida = DatosArticulo.NMedidaCompraDefecto
            CantidadMedida = DatosArticulo.CantidadMedidaCompraDefecto
            If TipoCalculo = TiposCalculosNecesidadesStock.CantidadPendienteServirPedidosSeleccionados Then
              CantidadNecesaria = ExtraeCampo(Fila("CantidadPendienteServir"), 0, "dd/MM/yy") / CantidadMedida
            Else
              CantidadNecesaria = ExtraeCampo(Fila("CantidadNecesaria"), 0, "dd/MM/yy") / CantidadMedida
            End If
            ' Rounds a fractional positive count up. For example, 25 units over packs of 12 gives
            ' 2.083, then 2 + 1 = 3 packs. A negative value such as -2.5 rounds toward zero, to
            ' -2.
            CantidadNecesaria = Fix(CantidadNecesaria) + IIf(CantidadNecesaria > Fix(CantidadNecesaria), 1, 0)

          Else
            ' With no purchase pack size, the quantity stays in base units. The purchase measure
            ' name is still used, paired with the article's default measure quantity.
            NMedida = DatosArticulo.NMedidaCompraDefecto
            CantidadMedida = DatosArticulo.CantidadMedidaArticuloDefecto
            If TipoCalculo = TiposCalculosNecesidadesStock.CantidadPendienteServirPedidosSeleccionados Then
              CantidadNecesaria = ExtraeCampo(Fila("CantidadPendienteServir"), 0, "dd/MM/yy")
            Else
              CantidadNecesaria = ExtraeCampo(Fila("CantidadNecesaria"), 0, "dd/MM/yy")
            End If
          End If
          ' Finds the last supplier's pending, non-archived incoming orders. The query has no
          ' ORDER BY, so which order is taken when there are several is not fixed.
          ConsultaSQL("Select NPedido from PedidosEntrada where nProveedor='" & Replace(DatosArticulo.NProveedorUltimo, "'", "''") & "'and Estado='PENDIENTE' and archivado=0", dtDatosProveedor, -1)
          If dtDatosProveedor.Rows.Count > 0 Then PedidoEntrada = dtDatosProveedor.Rows(0).Item("NPedido")

        Else ' En este caso se trata de un articulo de fabricacion
          ' Production articles with a default production measure round the need up but do not
          ' divide it by that measure. For example, 7.2 becomes 8.
          If DatosArticulo.CantidadMedidaProduccionDefecto > 0 Then
            NMedida = DatosArticulo.NMedidaProduccionDefecto
            CantidadMedida = DatosArticulo.CantidadMedidaProduccionDefecto
            If TipoCalculo = TiposCalculosNecesidadesStock.CantidadPendienteServirPedidosSeleccionados Then
              CantidadNecesaria = ExtraeCampo(Fila("CantidadPendienteServir"), 0, "dd/MM/yy")
            Else
              CantidadNecesaria = ExtraeCampo(Fila("CantidadNecesaria"), 0, "dd/MM/yy")
            End If

            CantidadNecesaria = Fix(CantidadNecesaria) + IIf(CantidadNecesaria > Fix(CantidadNecesaria), 1, 0)
          Else
            ' This fallback matches the purchase one: purchase measure name, article default
            ' measure quantity, and the need left unrounded.
            NMedida = DatosArticulo.NMedidaCompraDefecto
            CantidadMedida = DatosArticulo.CantidadMedidaArticuloDefecto
            If TipoCalculo = TiposCalculosNecesidadesStock.CantidadPendienteServirPedidosSeleccionados Then
              CantidadNecesaria = ExtraeCampo(Fila("CantidadPendienteServir"), 0, "dd/MM/yy")
            Else
              CantidadNecesaria = ExtraeCampo(Fila("CantidadNecesaria"), 0, "dd/MM/yy")
            End If
          End If
        End If

        'Se añade el articulo a la tabla de artículos con información de necesidades
        dtArticulosNecesidades.AddArticulosNecesidadesRow(ExtraeCampo(Fila("NArticulo"), 0, "dd/MM/yy"), _
                                                          ExtraeCampo(Fila("Referencia"), "", "dd/MM/yy"), _
                                                          ExtraeCampo(Fila("NombreArticulo"), "", "dd/MM/yy"), ExtraeCampo(Fila("Talla"), "", "dd/MM/yy"), _
                                                          ExtraeCampo(Fila("Color"), "", "dd/MM/yy"), DatosArticulo.NProveedorUltimo, DatosArticulo.NombreProveedorUltimo, _
                                                          CantidadNecesaria, NMedida, CantidadMedida, _
                                                          IIf(DatosArticulo.Compraventa Or DatosArticulo.NPlantillaProduccion <= 0, "Pedido", "Orden"), _
                                                          PedidoEntrada, IIf(PedidoEntrada = "", IIf(DatosArticulo.Compraventa Or DatosArticulo.NPlantillaProduccion <= 0, "N. Pedido", "N. Orden"), "Ped. " & PedidoEntrada), _
                                                          0, DatosArticulo.CodBarrasProveedor, DatosArticulo.ReferenciaProveedor, DatosArticulo.CodBarrasCliente, DatosArticulo.ReferenciaCliente, DatosArticulo.CodBarras2, DatosArticulo.CodBarras, _
                                                          DatosArticulo.TipoIVA, DatosArticulo.NIVA, DatosArticulo.PrecioCoste, DatosArticulo.NPlantillaProduccion, 0, "", DatosArticulo.ControlLotes)
      Next

    End If

    ' Rows are added in the query's order, by article reference.
    Return dtArticulosNecesidades

  End Function

  ''' <summary>
  ''' Sends every line of this order's detail to the label print buffer, with the line's quantity as
  ''' the label count.
  ''' </summary>
  Public Sub AnadirArticulosColaImpresion()
    Dim Fila As DataRow

    ' Each detail row is added on its own, so an article repeated on several lines is queued once
    ' per line.
    For Each Fila In dtDetallePedido ' En el detalle del pedido estan todos los articulos
      clsDiseñosEtiquetas.AñadirArticuloAlBufer(Fila("NArticulo"), Fila("Talla"), Fila("Color"), Fila("Cantidad"), "", -1, "", 1)
    Next

  End Sub

End Class
