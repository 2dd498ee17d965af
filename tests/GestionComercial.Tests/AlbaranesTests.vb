Imports GestionComercial

' Job 10 (delivery notes): a delivery note made from an order as frmControlPedidos / frmDetalleAlbaran make it
' (clsAlbaranSalida built from the orders' table, each article line's stock taken from the locations its constructor picks),
' saved, printed; the stock leaves the warehouse and the order is served.
Public Class AlbaranesTests

    Public Sub New()
        DatosVentasPruebas.Preparar()
        NuevoCliente("C100")
        NuevoArticulo(9101)
        NuevoArticulo(9102)
    End Sub

    ''' <summary>Puts Cantidad of the article at the default location (01-1-1-1).</summary>
    Public Shared Sub Existencias(ByVal NArticulo As Integer, ByVal Cantidad As Decimal)
        clsDatosArticulo.OperacionStock(NArticulo.ToString, "NINGUNA", "NINGUNO", "01", "1", "1", "1", Cantidad, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
    End Sub

    ''' <summary>The order's delivery note as frmControlPedidos makes it: the constructor picks for each article line the
    ''' locations its stock leaves from (dtDetalleUbicaciones); then saved.</summary>
    Public Shared Function AlbaranDesdePedido(ByVal NPedido As String) As clsAlbaranSalida
        Dim Pedidos As New dsAplicacion.PedidosDataTable
        Pedidos.AddPedidosRow(NPedido)
        Dim Albaran As New clsAlbaranSalida(Pedidos)
        Dim Mensaje As String = ""
        Assert.True(Albaran.Guardar(Mensaje), Mensaje)
        Return Albaran
    End Function

    <Fact>
    Public Sub UnPedidoPasaAAlbaranSacaElStockYSeImprime()
        Existencias(9101, 30)
        Existencias(9102, 30)
        Dim Pedido = PedidosTests.PedidoDesdePresupuesto("C100", 9101, 9102)
        Dim Albaran = AlbaranDesdePedido(Pedido.NPedido)

        Assert.Equal(20D, StockEnUbicacion(9101))
        Assert.Equal(26D, StockEnUbicacion(9102))
        Assert.Equal(10D, CDec(Valor("SELECT CantidadServida FROM ArticulosPedidos WHERE NPedido='" & Pedido.NPedido & "' AND NArticulo='9101'")))

        Dim Leido As New clsAlbaranSalida(Albaran.NAlbaran)
        Assert.Equal("C100", Leido.NCliente)
        Assert.Equal(2, Leido.dtDetalleAlbaran.Where(Function(f) f.NArticulo > 0).Count())
        Assert.Equal(212.5D, Leido.BaseImponible)
        Assert.Equal(257.13D, Leido.Total)

        Dim Antes = PresupuestosTests.Impresiones()
        clsAlbaranSalida.Imprimir(Albaran.NAlbaran, True, True, "")
        Dim Nuevas = PresupuestosTests.Impresiones().Except(Antes).ToList()
        Assert.Single(Nuevas)
        Dim Texto = IO.File.ReadAllText(Nuevas(0))
        Assert.Contains(Albaran.NAlbaran, Texto)
        Assert.Contains("257,13", Texto)
    End Sub
    <Fact>
    Public Sub UnAlbaranEliminadoDevuelveElStockYElPedidoVuelveAQuedarPendiente()
        NuevoArticulo(9103)
        NuevoArticulo(9104)
        Existencias(9103, 15)
        Existencias(9104, 15)
        Dim Pedido = PedidosTests.PedidoDesdePresupuesto("C100", 9103, 9104)
        Dim Albaran = AlbaranDesdePedido(Pedido.NPedido)
        Assert.Equal(5D, StockEnUbicacion(9103))
        Assert.Equal(11D, StockEnUbicacion(9104))

        clsAlbaranSalida.Eliminar(Albaran.NAlbaran)
        Assert.False(clsAlbaranSalida.ExisteAlbaran(Albaran.NAlbaran))
        Assert.Equal(15D, StockEnUbicacion(9103))
        Assert.Equal(15D, StockEnUbicacion(9104))
        Assert.Equal(0D, CDec(If(Valor("SELECT CantidadServida FROM ArticulosPedidos WHERE NPedido='" & Pedido.NPedido & "' AND NArticulo='9103'"), 0D)))
    End Sub

    <Fact>
    Public Sub UnAlbaranSinClienteNoSeGuardaYLosAlbaranesSeNumeranSeguidos()
        Dim Albaran As New clsAlbaranSalida
        Albaran.NCliente = ""
        Albaran.NombreCliente = ""
        Dim Mensaje As String = ""
        Assert.False(Albaran.Guardar(Mensaje))
        Assert.Equal("Debe elegir un cliente para este albarán", Mensaje)

        Albaran.NCliente = "C100"
        Albaran.NombreCliente = "Cliente C100"
        Albaran.Fecha = Now
        Albaran.NAlbaran = clsAlbaranSalida.AsignarCodigo("A", Now)
        Assert.True(Albaran.Guardar(Mensaje), Mensaje)
        Assert.Equal("A" & Now.ToString("yy") & (CInt(Albaran.NAlbaran.Substring(3)) + 1).ToString("00000"), clsAlbaranSalida.AsignarCodigo("A", Now))
    End Sub
End Class
