' Reads article data from the database for the rest of the program: stock totals, a
' per-combination stock breakdown, and lookup tables of references, names, barcodes, sizes,
' colours, measures and lots. Every method is Shared and follows one pattern: it builds a single
' SQL string, runs it through ConsultaSQL into a new DataTable, and then either returns that table
' or reads its first row. Article numbers pass through TextoNumerico, and other text values pass
' through SqlStr, before being spliced into the SQL. Optional filters are added as extra
' conditions only when supplied, and no state is kept between calls.
Partial Public Class clsDatosArticulo

    ''' <summary>
    ''' Sums Cantidad over StockUbicacion rows for one article, and each optional argument that is
    ''' not Nothing narrows the sum by one column. For example, StockArticulo("15", Color:="RED")
    ''' totals every size, lot and location of colour RED. An empty string is not Nothing, so
    ''' passing "" adds a condition that matches only blank values instead of skipping the filter.
    ''' </summary>
    Public Shared Function StockArticulo(ByVal NArticulo As String, Optional ByVal Talla As String = Nothing, Optional ByVal Color As String = Nothing, Optional ByVal NAlmacen As String = Nothing, Optional ByVal Pasillo As String = Nothing, Optional ByVal Hilera As String = Nothing, Optional ByVal Altura As String = Nothing, Optional ByVal NLote As String = Nothing) As Decimal

        Dim TbStock As New DataTable


        ConsultaSQL("SELECT sum(StockUbicacion.Cantidad) as Stock" _
                    & " FROM StockUbicacion" _
                    & " LEFT OUTER JOIN Almacenes ON Almacenes.NAlmacen=StockUbicacion.NAlmacen" _
                    & " WHERE StockUbicacion.NArticulo='" & TextoNumerico(NArticulo, "0", -1, False) & "'" _
                    & If(IsNothing(Talla), "", " AND StockUbicacion.Talla='" & SqlStr(Talla) & "'") _
                    & If(IsNothing(Color), "", " AND StockUbicacion.Color='" & SqlStr(Color) & "'") _
                    & If(IsNothing(NLote), "", " AND StockUbicacion.NLote='" & SqlStr(NLote) & "'") _
                    & If(IsNothing(NAlmacen), "", " and StockUbicacion.NAlmacen='" & SqlStr(NAlmacen) & "'") _
                    & If(IsNothing(Pasillo), "", " and StockUbicacion.NPasillo='" & SqlStr(Pasillo) & "'") _
                    & If(IsNothing(Hilera), "", " and StockUbicacion.Hilera='" & SqlStr(Hilera) & "'") _
                    & If(IsNothing(Altura), "", " and StockUbicacion.Altura='" & SqlStr(Altura) & "'") _
                    , TbStock, -1)

        ' SUM without GROUP BY returns one row even when no location matches, with Stock null, so
        ' that case goes through ExtraeCampo with 0 as its second argument. The Else branch is
        ' reached only when ConsultaSQL leaves the table empty.
        If TbStock.Rows.Count > 0 Then

            Return ExtraeCampo(TbStock.Rows(0).Item("Stock"), 0, "dd/MM/yy")

        Else

            Return 0


        End If


    End Function

    Public Shared Function StockDetalladoCombinacionArticulo(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String) As strDetalleStockCombinacionArticulo
        'Devuelve el stock actual de una combinacion concreta del articulo
        Dim Tbl As New DataTable
        Dim Detalle As New strDetalleStockCombinacionArticulo
        ' Starts from the distinct size/colour pairs in StockArticulos, with StockMin summed and
        ' nulls counted as 0. It then left-joins the stock view and the outstanding quantities
        ' from non-archived purchase and sales orders, so a combination with no orders or stock
        ' rows still returns a row with those columns null. An order line contributes (Cantidad -
        ' CantidadServida) * CantidadMedida only while Cantidad is positive and above what was
        ' served. For example, Cantidad 12, served 5, CantidadMedida 2 gives 14, while a line with
        ' 7 served of 5 gives 0.
        ConsultaSQL("Select  VistaStockArticulosSinBloqueo.CantidadStock as StockActual, CombinacionesArticulo.StockMinimo, VistaStockArticulosSinBloqueo.StockDisponible, VistaStockArticulosSinBloqueo.CantidadReservada, VistaStockArticulosSinBloqueo.CantidadPreparar, DetPedEntArticulo.CantidadPendienteRecibir, DetPedArticulo.CantidadPendienteServir,ISNULL(VistaStockArticulosSinBloqueo.CantidadStock,0) + ISNULL(DetPedEntArticulo.CantidadPendienteRecibir,0)-isNull(DetPedArticulo.CantidadPendienteServir,0) as StockPotencial FROM Articulos INNER JOIN (SELECT StockArticulos.NArticulo, StockArticulos.Talla, StockArticulos.Color, SUM(ISNULL(StockArticulos.StockMin,0)) as StockMinimo FROM StockArticulos GROUP BY StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color) AS CombinacionesArticulo ON Articulos.NArticulo = CombinacionesArticulo.NArticulo LEFT OUTER JOIN (SELECT DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color,SUM((CASE WHEN DetallePedidoEntrada.Cantidad > ISNULL(DetallePedidoEntrada.CantidadServida, 0) AND DetallePedidoEntrada.Cantidad > 0 THEN DetallePedidoEntrada.Cantidad - ISNULL(DetallePedidoEntrada.CantidadServida, 0) ELSE 0 END) * DetallePedidoEntrada.CantidadMedida) as CantidadPendienteRecibir FROM DetallePedidoEntrada INNER JOIN PedidosEntrada ON DetallePedidoEntrada.NPedido=PedidosEntrada.NPedido WHERE ISNULL(PedidosEntrada.Archivado,'0')='0' GROUP BY DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color) as DetPedEntArticulo ON CombinacionesArticulo.NArticulo = DetPedEntArticulo.NArticulo AND CombinacionesArticulo.Talla = DetPedEntArticulo.Talla AND CombinacionesArticulo.Color = DetPedEntArticulo.Color LEFT OUTER JOIN (SELECT ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color,SUM((CASE WHEN ArticulosPedidos.Cantidad > ISNULL(ArticulosPedidos.CantidadServida, 0) AND ArticulosPedidos.Cantidad > 0 THEN ArticulosPedidos.Cantidad - ISNULL(ArticulosPedidos.CantidadServida, 0) ELSE 0 END) * ArticulosPedidos.CantidadMedida) as CantidadPendienteServir FROM ArticulosPedidos INNER JOIN Pedidos ON ArticulosPedidos.NPedido=Pedidos.NPedido WHERE ISNULL(Pedidos.Archivado,'0')='0' GROUP BY ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color) as DetPedArticulo ON CombinacionesArticulo.NArticulo = DetPedArticulo.NArticulo AND CombinacionesArticulo.Talla = DetPedArticulo.Talla AND CombinacionesArticulo.Color = DetPedArticulo.Color LEFT OUTER JOIN VistaStockArticulosSinBloqueo ON CombinacionesArticulo.NArticulo = VistaStockArticulosSinBloqueo.NArticulo AND CombinacionesArticulo.Talla = VistaStockArticulosSinBloqueo.Talla AND CombinacionesArticulo.Color = VistaStockArticulosSinBloqueo.Color WHERE Articulos.NArticulo='" & TextoNumerico(NArticulo, "0", -1, False) & "' AND CombinacionesArticulo.Talla='" & SqlStr(Talla) & "' AND CombinacionesArticulo.Color='" & SqlStr(Color) & "' ", Tbl, -1)
        ' Only the first row is read. The WHERE pins article, size and colour, and each derived
        ' table is grouped on those same three columns.
        If Tbl.Rows.Count > 0 Then
            Detalle.StockActual = ExtraeCampo(Tbl.Rows(0).Item("StockActual"), 0, "dd/MM/yy")
            Detalle.StockMinimo = ExtraeCampo(Tbl.Rows(0).Item("StockMinimo"), 0, "dd/MM/yy")
            Detalle.CantidadReservada = ExtraeCampo(Tbl.Rows(0).Item("CantidadReservada"), 0, "dd/MM/yy")
            Detalle.CantidadPreparar = ExtraeCampo(Tbl.Rows(0).Item("CantidadPreparar"), 0, "dd/MM/yy")
            Detalle.StockDisponible = ExtraeCampo(Tbl.Rows(0).Item("StockDisponible"), 0, "dd/MM/yy")
            Detalle.CantidadPendienteRecibir = ExtraeCampo(Tbl.Rows(0).Item("CantidadPendienteRecibir"), 0, "dd/MM/yy")
            Detalle.CantidadPendienteServir = ExtraeCampo(Tbl.Rows(0).Item("CantidadPendienteServir"), 0, "dd/MM/yy")
            ' StockPotencial is computed in SQL as stock plus pending receipts minus pending to
            ' serve, with each null counted as 0. For example, stock 10, receiving 5 and serving 8
            ' gives 7.
            Detalle.StockPotencial = ExtraeCampo(Tbl.Rows(0).Item("StockPotencial"), 0, "dd/MM/yy")
        Else
            ' When the combination has no StockArticulos row, every field is set to 0, so callers
            ' see the same result as for a combination with nothing in stock or on order.
            Detalle.StockActual = 0
            Detalle.StockMinimo = 0
            Detalle.CantidadReservada = 0
            Detalle.CantidadPreparar = 0
            Detalle.StockDisponible = 0
            Detalle.CantidadPendienteRecibir = 0
            Detalle.CantidadPendienteServir = 0
            Detalle.StockPotencial = 0
        End If

        Return Detalle
    End Function

    ''' <summary>
    ''' Returns one Referencia column. By default it includes only articles whose Descatalogado is
    ''' null or '0'; Descatalogados = True drops the WHERE entirely and returns every article.
    ''' </summary>
    Public Shared Function CargarTablaReferenciasArticulos(Optional ByVal Descatalogados As Boolean = False) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT Referencia FROM Articulos" & IIf(Descatalogados, "", " WHERE isnull(Descatalogado,'0')='0'"), tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Same as the reference list, but when discontinued articles are excluded it also requires
    ''' Compuesto=1.
    ''' </summary>
    Public Shared Function CargarTablaReferenciasArticulosCompuestos(Optional ByVal Descatalogados As Boolean = False) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT Referencia FROM Articulos" & IIf(Descatalogados, "", " WHERE isnull(Descatalogado,'0')='0' and Compuesto=1"), tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Returns article names under the same Descatalogado rule as the reference list. There is no
    ''' ORDER BY, so rows come back in whatever order the database returns them.
    ''' </summary>
    Public Shared Function CargarTablaNombresArticulos(Optional ByVal Descatalogados As Boolean = False) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT Nombre FROM Articulos" & IIf(Descatalogados, "", " WHERE isnull(Descatalogado,'0')='0'"), tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Names counterpart of the composite reference list, using the same conditions.
    ''' </summary>
    Public Shared Function CargarTablaNombresArticulosCompuestos(Optional ByVal Descatalogados As Boolean = False) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT Nombre FROM Articulos" & IIf(Descatalogados, "", " WHERE isnull(Descatalogado,'0')='0' and Compuesto=1"), tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Lists each non-empty StockArticulos barcode once. ISNULL turns null into '', so the first
    ''' condition drops both null and empty values, and GROUP BY merges a barcode repeated across
    ''' combinations. The discontinued filter starts with AND because the WHERE is always present,
    ''' and each fragment's trailing space keeps it from running into GROUP BY.
    ''' </summary>
    Public Shared Function CargarTablaCodBarrasArticulos(Optional ByVal Descatalogados As Boolean = False) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT StockArticulos.CodBarras FROM StockArticulos INNER JOIN Articulos ON StockArticulos.NArticulo=Articulos.NArticulo WHERE ISNULL(StockArticulos.CodBarras,'')<>'' " & IIf(Descatalogados, "", "AND isnull(Articulos.Descatalogado,'0')='0' ") & "GROUP BY StockArticulos.CodBarras ORDER BY StockArticulos.CodBarras", tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Same as the previous list, over the CodBarras2 column.
    ''' </summary>
    Public Shared Function CargarTablaCodBarras2Articulos(Optional ByVal Descatalogados As Boolean = False) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT StockArticulos.CodBarras2 FROM StockArticulos INNER JOIN Articulos ON StockArticulos.NArticulo=Articulos.NArticulo WHERE ISNULL(StockArticulos.CodBarras2,'')<>'' " & IIf(Descatalogados, "", "AND isnull(Articulos.Descatalogado,'0')='0' ") & "GROUP BY StockArticulos.CodBarras2 ORDER BY StockArticulos.CodBarras2", tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Lists customer-specific references. An NCliente of "" or Nothing (equal to "" under VB
    ''' string comparison) adds no customer condition, so the references of all customers are merged
    ''' and deduplicated.
    ''' </summary>
    Public Shared Function CargarTablaReferenciasClienteArticulos(ByVal NCliente As String, Optional ByVal Descatalogados As Boolean = False) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT ReferenciasClientes.Referencia FROM ReferenciasClientes INNER JOIN Articulos ON ReferenciasClientes.NArticulo=Articulos.NArticulo WHERE ISNULL(ReferenciasClientes.Referencia,'')<>'' " & If(NCliente = "", "", "AND ReferenciasClientes.NCliente='" & SqlStr(NCliente) & "' ") & IIf(Descatalogados, "", "AND isnull(Articulos.Descatalogado,'0')='0' ") & "GROUP BY ReferenciasClientes.Referencia ORDER BY ReferenciasClientes.Referencia", tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Barcode counterpart of the customer reference list, with the same NCliente and
    ''' Descatalogados rules.
    ''' </summary>
    Public Shared Function CargarTablaCodBarrasClienteArticulos(ByVal NCliente As String, Optional ByVal Descatalogados As Boolean = False) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT ReferenciasClientes.CodBarras FROM ReferenciasClientes INNER JOIN Articulos ON ReferenciasClientes.NArticulo=Articulos.NArticulo WHERE ISNULL(ReferenciasClientes.CodBarras,'')<>'' " & If(NCliente = "", "", "AND ReferenciasClientes.NCliente='" & SqlStr(NCliente) & "' ") & IIf(Descatalogados, "", "AND isnull(Articulos.Descatalogado,'0')='0' ") & "GROUP BY ReferenciasClientes.CodBarras ORDER BY ReferenciasClientes.CodBarras", tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Supplier version of the customer reference list; an empty NProveedor lists the references of
    ''' every supplier.
    ''' </summary>
    Public Shared Function CargarTablaReferenciasProveedorArticulos(ByVal NProveedor As String, Optional ByVal Descatalogados As Boolean = False) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT ReferenciasProveedores.Referencia FROM ReferenciasProveedores INNER JOIN Articulos ON ReferenciasProveedores.NArticulo=Articulos.NArticulo WHERE ISNULL(ReferenciasProveedores.Referencia,'')<>'' " & If(NProveedor = "", "", "AND ReferenciasProveedores.NProveedor='" & SqlStr(NProveedor) & "' ") & IIf(Descatalogados, "", "AND isnull(Articulos.Descatalogado,'0')='0' ") & "GROUP BY ReferenciasProveedores.Referencia ORDER BY ReferenciasProveedores.Referencia", tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Supplier barcodes, following the same rules as the supplier reference list.
    ''' </summary>
    Public Shared Function CargarTablaCodBarrasProveedorArticulos(ByVal NProveedor As String, Optional ByVal Descatalogados As Boolean = False) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT ReferenciasProveedores.CodBarras FROM ReferenciasProveedores INNER JOIN Articulos ON ReferenciasProveedores.NArticulo=Articulos.NArticulo WHERE ISNULL(ReferenciasProveedores.CodBarras,'')<>'' " & If(NProveedor = "", "", "AND ReferenciasProveedores.NProveedor='" & SqlStr(NProveedor) & "' ") & IIf(Descatalogados, "", "AND isnull(Articulos.Descatalogado,'0')='0' ") & "GROUP BY ReferenciasProveedores.CodBarras ORDER BY ReferenciasProveedores.CodBarras", tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Lists the sizes that appear in StockArticulos for the article, limited to entries in the
    ''' article's own NGrupoTallas. Orden is in the GROUP BY because SQL Server requires ORDER BY
    ''' columns of a grouped query to be grouped or aggregated. Results sort by Orden, then Talla.
    ''' </summary>
    Public Shared Function CargarTablaTallas(ByVal NArticulo As String) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT Tallas.Talla,Tallas.TallaIngles FROM StockArticulos INNER JOIN Articulos ON StockArticulos.NArticulo=Articulos.NArticulo INNER JOIN Tallas ON Articulos.NGrupoTallas=Tallas.NGrupoTallas AND StockArticulos.Talla=Tallas.Talla WHERE StockArticulos.NArticulo='" & TextoNumerico(NArticulo, "0", -1, False) & "' GROUP BY Tallas.Talla,Tallas.TallaIngles,Tallas.Orden ORDER BY Tallas.Orden,Tallas.Talla", tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Lists all sizes of a group. TallaFiltrar is compared with LIKE, so a caller can pass
    ''' patterns with % or _, a value without wildcards behaves as an exact match, and "" returns
    ''' the whole group.
    ''' </summary>
    Public Shared Function CargarTablaTallasGrupo(ByVal NGrupoTallas As String, Optional ByVal TallaFiltrar As String = "") As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT Talla,TallaIngles FROM Tallas " _
                    & "WHERE NGrupoTallas='" & SqlStr(NGrupoTallas) & "'" _
                    & If(TallaFiltrar = "", "", " AND Talla LIKE '" & SqlStr(TallaFiltrar) & "'") _
                    & " ORDER BY Orden,Talla", tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Lists the colours used in StockArticulos for the article that also belong to its colour
    ''' group, deduplicated and sorted by Color only, since no order column is read.
    ''' </summary>
    Public Shared Function CargarTablaColores(ByVal NArticulo As String) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT Colores.Color,Colores.ColorIngles FROM StockArticulos INNER JOIN Articulos ON StockArticulos.NArticulo=Articulos.NArticulo INNER JOIN Colores ON Articulos.NGrupoColores=Colores.NGrupoColores AND StockArticulos.Color=Colores.Color WHERE StockArticulos.NArticulo='" & TextoNumerico(NArticulo, "0", -1, False) & "' GROUP BY Colores.Color,Colores.ColorIngles ORDER BY Colores.Color", tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Returns the distinct size/colour pairs recorded for the article, sorted by the Talla text
    ''' rather than by the size group's Orden.
    ''' </summary>
    Public Shared Function CargarTablaCombinaciones(ByVal NArticulo As String) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT StockArticulos.Talla, StockArticulos.Color FROM StockArticulos " _
                    & " WHERE StockArticulos.NArticulo='" & TextoNumerico(NArticulo, "0", -1, False) & "'" _
                    & " GROUP BY StockArticulos.Talla, StockArticulos.Color" _
                    & " ORDER BY StockArticulos.Talla, StockArticulos.Color", tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Colour counterpart of CargarTablaTallasGrupo: ColorFiltrar is a LIKE pattern, and "" returns
    ''' the whole group.
    ''' </summary>
    Public Shared Function CargarTablaColoresGrupo(ByVal NGrupoColores As String, Optional ByVal ColorFiltrar As String = "") As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT Color,ColorIngles FROM Colores " _
                    & "WHERE NGrupoColores='" & SqlStr(NGrupoColores) & "'" _
                    & If(ColorFiltrar = "", "", " AND Color LIKE '" & SqlStr(ColorFiltrar) & "'") _
                    & " ORDER BY Color", tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Returns every MedidasArticulos row for one combination, unsorted. Talla and Color are always
    ''' applied, so all three arguments must identify the combination exactly.
    ''' </summary>
    Public Shared Function CargarTablaMedidas(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT NMedida,Cantidad FROM MedidasArticulos" _
                    & " WHERE NArticulo='" & TextoNumerico(NArticulo, "0", -1, False) _
                    & "' AND Talla='" & SqlStr(Talla) _
                    & "' AND Color='" & SqlStr(Color) & "'", tb, -1)

        Return tb

    End Function

    ''' <summary>
    ''' Returns per-lot totals for a combination. NLote&lt;&gt;'' drops blank lots and null lots
    ''' alike, since a comparison with null is not true. Quantities of one lot held in several
    ''' locations are summed (3 and 4 give 7) unless a location filter excludes one of them. As in
    ''' StockArticulo, only Nothing skips a location filter.
    ''' </summary>
    Public Shared Function CargarTablaLotes(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String, Optional ByVal NAlmacen As String = Nothing, Optional ByVal NPasillo As String = Nothing, Optional ByVal Hilera As String = Nothing, Optional ByVal Altura As String = Nothing) As DataTable

        Dim tb As New DataTable

        ConsultaSQL("SELECT NLote, SUM(Cantidad) AS Cantidad FROM StockUbicacion" _
                    & " WHERE NLote<>'' AND NArticulo='" & TextoNumerico(NArticulo, "0", -1, False) _
                    & "' AND Talla='" & SqlStr(Talla) _
                    & "' AND Color='" & SqlStr(Color) & "'" _
                    & If(IsNothing(NAlmacen), "", " AND NAlmacen='" & SqlStr(NAlmacen) & "'") _
                    & If(IsNothing(NPasillo), "", " AND NPasillo='" & SqlStr(NPasillo) & "'") _
                    & If(IsNothing(Hilera), "", " AND Hilera='" & SqlStr(Hilera) & "'") _
                    & If(IsNothing(Altura), "", " AND Altura='" & SqlStr(Altura) & "'") _
                    & " GROUP BY NLote", tb, -1)

        Return tb


    End Function

End Class
