Imports GestionComercial

''' <summary>
''' Rows the stock, purchase and production tests share: an article as frmArticulos leaves it (its size/colour
''' combination in StockArticulos, its unit measure), a supplier, a raw material. The default warehouse "01" and its
''' location 1-1-1 come with ActuBD.sql.
''' </summary>
Public Module DatosAlmacenPruebas
    Public Sub Preparar()
        BaseDatosPruebas.Preparar()
        Module1.NOperarioActual = "1"
        Module1.OperarioActual = "admin"
        ModuloComun.Aplicacion = New clsAplicacion
    End Sub

    Public Sub NuevoArticulo(ByVal NArticulo As Integer, Optional ByVal ControlLotes As Boolean = False)
        Dim Cod As String = NArticulo.ToString
        ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo='" & Cod & "'")
        ModuloComun.EjecutaSQL("DELETE FROM StockUbicacion WHERE NArticulo='" & Cod & "'")
        ModuloComun.EjecutaSQL("DELETE FROM MovimientosArticulos WHERE NArticulo='" & Cod & "'")
        ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo,Referencia,Nombre,NIVA,ControlLotes) VALUES (@N,@R,@Nombre,'01',@L)", False,
                               {New SqlClient.SqlParameter("@N", NArticulo), New SqlClient.SqlParameter("@R", "REF" & Cod),
                                New SqlClient.SqlParameter("@Nombre", "Artículo " & Cod), New SqlClient.SqlParameter("@L", ControlLotes)})
        ModuloComun.EjecutaSQL("INSERT INTO StockArticulos (NArticulo,Color,Talla,NAlmacen,StockMin,StockAct,CodBarras) VALUES ('" & Cod & "','NINGUNO','NINGUNA','01',0,0,'" & Cod & "')")
        ModuloComun.EjecutaSQL("INSERT INTO MedidasArticulos (NArticulo,Color,Talla,NMedida,Cantidad) VALUES ('" & Cod & "','NINGUNO','NINGUNA','Uni',1)")
        ModuloComun.EjecutaSQL("INSERT INTO MedidasArticulosPorDefecto (NArticulo,Color,Talla,NMedidaArticulo,NMedidaCompras,NMedidaVentas,NMedidaProduccion) VALUES ('" & Cod & "','NINGUNO','NINGUNA','Uni','Uni','Uni','Uni')")
    End Sub

    Public Sub NuevoProveedor(ByVal NProveedor As String)
        ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='" & NProveedor & "'")
        ModuloComun.EjecutaSQL("INSERT INTO Proveedores (NProveedor,Nombre,CIF) VALUES ('" & NProveedor & "','Proveedor " & NProveedor & "','B00000000')")
    End Sub

    ''' <summary>The stock the program reads for an article at the default location (01-1-1-1).</summary>
    Public Function StockEnUbicacion(ByVal NArticulo As Integer) As Decimal
        Return clsDatosArticulo.StockArticulo(NArticulo.ToString, "NINGUNA", "NINGUNO", "01", "1", "1", "1")
    End Function

End Module

' Job 13 (stock and warehouses): the stock rules every document rests on (clsDatosArticulo.OperacionStock,
' StockArticulo, AjusteStockArticulo) and the inventory (clsInventario).
Public Class StockTests

    Public Sub New()
        DatosAlmacenPruebas.Preparar()
    End Sub

    <Fact>
    Public Sub EntradasYSalidasCambianElStockDeSuUbicacionYDejanMovimientos()
        NuevoArticulo(8101)
        clsDatosArticulo.OperacionStock("8101", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 10, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "E1", 1, Now, 1)
        clsDatosArticulo.OperacionStock("8101", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 3, clsDatosArticulo.OperacionesStock.Restar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "S1", 1, Now, 1)
        Assert.Equal(7D, StockEnUbicacion(8101))
        Assert.Equal(7D, clsDatosArticulo.StockArticulo("8101"))
        ' The movements keep signed quantities; the stock views sum the locations.
        Assert.Equal(7D, CDec(Valor("SELECT SUM(Cantidad) FROM MovimientosArticulos WHERE NArticulo='8101'")))
        Assert.Equal(-3D, CDec(Valor("SELECT Cantidad FROM MovimientosArticulos WHERE NArticulo='8101' AND NDocumento='S1'")))
        Assert.Equal(7D, CDec(Valor("SELECT CantidadStock FROM VistaStockArticulosSinBloqueo WHERE NArticulo='8101'")))
    End Sub

    <Fact>
    Public Sub UnaSalidaMayorQueElStockDejaLaUbicacionEnNegativo()
        NuevoArticulo(8102)
        clsDatosArticulo.OperacionStock("8102", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 2, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        clsDatosArticulo.OperacionStock("8102", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 5, clsDatosArticulo.OperacionesStock.Restar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        Assert.Equal(-3D, StockEnUbicacion(8102))
    End Sub

    <Fact>
    Public Sub ElStockEnUnaUbicacionQueNoExisteNoSeOfreceParaSalidas()
        NuevoArticulo(8103)
        ' 01-9-9-9 has no row in Alturas: the stock counts but no exit is offered from there.
        clsDatosArticulo.OperacionStock("8103", "NINGUNA", "NINGUNO", "01", "9", "9", "9", 4, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        clsDatosArticulo.OperacionStock("8103", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 6, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        Assert.Equal(10D, clsDatosArticulo.StockArticulo("8103"))
        Dim Ubicaciones = clsDatosArticulo.CargarUbicacionesStockDisponible("8103", "NINGUNA", "NINGUNO")
        Assert.Equal(1, Ubicaciones.Rows.Count)
        Assert.Equal(1, CInt(Ubicaciones.Rows(0)("Hilera")))
        Assert.Equal(6D, CDec(Ubicaciones.Rows(0)("Cantidad")))
    End Sub

    <Fact>
    Public Sub UnAjusteDejaElStockEnLaCantidadIndicada()
        NuevoArticulo(8104)
        clsDatosArticulo.OperacionStock("8104", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 8, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        clsDatosArticulo.AjusteStockArticulo(8104, "NINGUNA", "NINGUNO", "01", 1, 1, 1, 5)
        Assert.Equal(5D, StockEnUbicacion(8104))
    End Sub

    <Fact>
    Public Sub UnInventarioFijaElStockContadoYSeCierra()
        NuevoArticulo(8105)
        clsDatosArticulo.OperacionStock("8105", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 7, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        Dim Inventario As New clsInventario
        Assert.True(clsInventario.ComprobarInventarioActivo())
        ' The count (4) replaces the stock (7) at the location: the inventory moves the difference.
        Inventario.ActualizarCantidadRecuento(8105, "01-1-1-1", "NINGUNA", "NINGUNO", "", "Uni", "4", True)
        Assert.Equal(4D, StockEnUbicacion(8105))
        Assert.Equal(-3D, CDec(Valor("SELECT SUM(Cantidad) FROM MovimientosArticulos WHERE NArticulo='8105' AND TipoDocumento='" & CInt(clsDatosArticulo.TiposDocumentos.Inventario) & "'")))
        Inventario.FinalizarInventario()
        Assert.False(clsInventario.ComprobarInventarioActivo())
        Assert.Equal(4D, CDec(Valor("SELECT Cantidad FROM DetalleInventario WHERE NInventario='" & Inventario.NInventario & "' AND NArticulo='8105'")))
    End Sub
End Class
