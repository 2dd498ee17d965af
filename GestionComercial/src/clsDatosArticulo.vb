' Holds one article's data in public fields and builds the SQL text used to read it: a column
' list, optional column pairs for customer references, supplier references and price-list prices,
' a FROM clause, a filter for discontinued articles, and matching GROUP BY lists.
' InicializarConsultaDatos only assigns the private fragment strings; it runs no query and fills
' no field, so it must run before any of those strings are read. The fragments are meant to be
' appended in sequence: every optional SELECT and GROUP BY piece starts with a comma, and the
' filter starts with AND.
Partial Public Class clsDatosArticulo

    Public Nombre As String
    Public NombreIngles As String
    Public Referencia As String
    Public Compuesto As Boolean
    Public Compraventa As Boolean
    Public Importacion As Boolean
    ''' <summary>
    ''' Key values of the related records. The Ref* fields below match the columns SelectConsulta
    ''' aliases from each table's Referencia, and the plain-named fields match its Nombre (or the
    ''' Marca and Calidad columns for those two tables).
    ''' </summary>
    Public NCategoria As String
    Public NFamilia As String
    Public NSubfamilia As String
    Public NMarca As String
    Public NTemporada As String
    Public NCalidad As String
    Public RefCategoria As String
    Public RefFamilia As String
    Public RefSubfamilia As String
    Public RefMarca As String
    Public RefTemporada As String
    Public RefCalidad As String
    Public Categoria As String
    Public Familia As String
    Public Subfamilia As String
    Public Marca As String
    Public Temporada As String
    Public Calidad As String
    Public TCode As String
    Public UsarTallasColores As Boolean
    Public Tallas As Boolean
    ''' <summary>
    ''' NIVA is the article's key. TipoIVA and ValorIVA match TiposIVA.Nombre and TiposIVA.Valor,
    ''' which come through a left join and so are null in the result when no VAT type matches.
    ''' </summary>
    Public NIVA As String
    Public TipoIVA As String
    Public ValorIVA As Decimal
    Public NModelo As String
    Public NGrupoTallas As String
    Public NGrupoColores As String
    Public PreciosUnicos As Boolean
    Public MateriasPrimasUnicas As Boolean
    Public MedidasUnicas As Boolean
    Public Descatalogado As Boolean
    Public FechaCreacion As Date
    Public FechaBaja As Date
    ''' <summary>
    ''' Talla and Color identify one stock combination of the article, so the query yields one row
    ''' per combination rather than one per article.
    ''' </summary>
    Public Talla As String
    Public Color As String
    Public TallaIngles As String
    Public ColorIngles As String
    Public NMedida As String
    Public CodBarras As String
    Public CodBarras2 As String
    Public CantidadMedida As Decimal
    Public UnidadesLector As Decimal
    Public ReferenciaCliente As String
    Public CodBarrasCliente As String
    Public ReferenciaProveedor As String
    Public CodBarrasProveedor As String
    Public PrecioCoste As Decimal
    ''' <summary>
    ''' The query falls back to PrecioCoste when the stored value is null, e.g. PrecioCoste 10 with
    ''' a null PrecioEscandallado gives 10.
    ''' </summary>
    Public PrecioEscandallado As Decimal
    Public PrecioVenta As Decimal
    Public PrecioVentaSinOferta As Decimal
    Public PrecioVentaOferta As Decimal
    Public OfertaActiva As Boolean
    ''' <summary>
    ''' Both stock values are totals the query sums across every warehouse row of the combination,
    ''' not values stored on the article.
    ''' </summary>
    Public StockActual As Decimal
    Public StockMinimo As Decimal

    Public NMedidaArticuloDefecto As String
    Public NMedidaCompraDefecto As String
    Public NMedidaVentaDefecto As String
    Public NMedidaProduccionDefecto As String

    Public InformacionArticulo As String
    Public InformacionTallas As String
    Public InformacionColores As String
    Public InformacionMedidas As String
    Public InformacionUbicaciones As String
    Public InformacionLotes As String

    Public TallaFiltrada As Boolean
    Public ColorFiltrado As Boolean
    Public MedidaFiltrada As Boolean
    Public CodigosEanAuto As Boolean

    Public NProveedorUltimo As String
    Public NombreProveedorUltimo As String

    Public NPlantillaProduccion As Integer
    Public NPlantillaFT As Integer
    Public CodigoIntrastat As String
    Public ControlLotes As Boolean
    Public Descomponer As Boolean
    Public Tasas As dsAplicacion.TasasDataTable

    ''' <summary>
    ''' SQL fragments set by InicializarConsultaDatos. Each "Sin" string has a "Ref"/"Tarifas"
    ''' counterpart that selects the same column names, with empty strings or zero, so the result
    ''' has the same shape either way.
    ''' </summary>
    Private SelectConsulta As String
    Private SelectConsultaRefClientes As String
    Private SelectConsultaSinRefClientes As String
    Private SelectConsultaRefProveedores As String
    Private SelectConsultaSinRefProveedores As String
    Private SelectConsultaTarifas As String
    Private SelectConsultaSinTarifas As String
    Private TablasConsulta As String
    Private FiltroDescatalogado As String
    Private AgrupacionConsulta As String
    Private AgrupacionConsultaRefClientes As String
    Private AgrupacionConsultaRefProveedores As String
    Private AgrupacionConsultaTarifas As String
    ''' <summary>
    ''' Assigns the query fragments. It is safe to call again, because each string is fully replaced
    ''' and nothing is appended.
    ''' </summary>
    Public Sub InicializarConsultaDatos()
        ' Only StockMinimo and StockActual are aggregates. Every other column here must also
        ' appear in AgrupacionConsulta, or SQL Server rejects the query, so any column added here
        ' needs its raw name added there too.
        Me.SelectConsulta = "SELECT Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia, " & _
                        "Articulos.NCategoria, Articulos.NTemporada, Articulos.NMarca, Articulos.NCalidad, " & _
                        "Articulos.CompraVenta,Articulos.Tallas, Articulos.NGrupoTallas, Articulos.NGrupoColores, Articulos.TCode, Articulos.NombreIngles, " & _
                        "Tallas.TallaIngles, Colores.ColorIngles, Articulos.Compuesto, Articulos.NFamilia, Articulos.NSubFamilia, " & _
                        "Articulos.Importacion, Articulos.Unidad,Articulos.UsarTallasColores, Articulos.NIVA,TiposIVA.Nombre as TipoIVA," & _
                        "TiposIVA.Valor as ValorIVA, Articulos.NModelo, Articulos.PreciosUnicos, " & _
                        "Articulos.MateriasPrimasUnicas, Articulos.MedidasUnicas,Articulos.Descatalogado,Articulos.FechaCreacion,Articulos.FechaBaja,Articulos.CodigosEANAuto," & _
                        "Articulos.NPlantillaProduccion,Articulos.NPlantilla,Articulos.CodigoIntrastat,Articulos.ControlLotes,StockArticulos.Talla,StockArticulos.Color," & _
                        "StockArticulos.CodBarras as CodBarrasCombinacion,StockArticulos.CodBarras2 as CodBarras2Combinacion," & _
                        "MedidasArticulosPorDefecto.NMedidaArticulo,MedidasArticulosPorDefecto.NMedidaCompras,MedidasArticulosPorDefecto.NMedidaVentas,MedidasArticulosPorDefecto.NMedidaProduccion," & _
                        "MedidasArticulos.NMedida,MedidasArticulos.Cantidad as CantidadMedida, MedidasArticulos.UnidadesLector," & _
                        "PreciosCosteArticulos.PrecioCoste, isnull(PreciosCosteArticulos.PrecioEscandallado,PreciosCosteArticulos.PrecioCoste) as PrecioEscandallado," & _
                        "SUM(StockArticulos.StockMin) AS StockMinimo,SUM(isnull(StockUbicacion.Cantidad,0)) AS StockActual, " & _
                        "Familias.Referencia AS RefFamilia, " & _
                        "Familias.Nombre as Familia, " & _
                        "Subfamilias.Referencia as Refsubfamilia, " & _
                        "Subfamilias.Nombre as Subfamilia, " & _
                        "Marcas.Referencia as RefMarca, " & _
                        "Marcas.Marca, " & _
                        "Categorias.Referencia as RefCategoria, " & _
                        "Categorias.Nombre as Categoria, " & _
                        "Calidades.Referencia as RefCalidad, " & _
                        "Calidades.Calidad, " & _
                        "Temporadas.Referencia as RefTemporada, " & _
                        "Temporadas.Nombre as Temporada, " & _
                        "Articulos.Descomponer"

        ' Selects from RefClientes, which TablasConsulta does not join. The combined query must
        ' add that join, and AgrupacionConsultaRefClientes must be appended with this piece.
        Me.SelectConsultaRefClientes = ",RefClientes.Referencia as ReferenciaCliente,RefClientes.CodBarras as CodBarrasCliente "

        Me.SelectConsultaSinRefClientes = ",'' as ReferenciaCliente,'' as CodBarrasCliente "

        ' Same pattern for RefProveedores: the join must be added elsewhere, and
        ' AgrupacionConsultaRefProveedores must be appended with this piece.
        Me.SelectConsultaRefProveedores = ",RefProveedores.Referencia as ReferenciaProveedor,RefProveedores.CodBarras as CodBarrasProveedor "

        Me.SelectConsultaSinRefProveedores = ",'' as ReferenciaProveedor,'' as CodBarrasProveedor "

        ' Reads TarifasArt, which TablasConsulta does not join. The constant 0 in the Sin version
        ' keeps PrecioTarifa numeric without any join.
        Me.SelectConsultaTarifas = ",TarifasArt.Precio as PrecioTarifa "

        Me.SelectConsultaSinTarifas = ",0 as PrecioTarifa "

        ' StockArticulos is an inner join, so an article with no StockArticulos row never appears.
        ' Subfamilias must match both subfamily and family, and Tallas and Colores must match the
        ' value and the article's size or colour group, so the same code in another group is not
        ' picked up.
        Me.TablasConsulta = "FROM Articulos LEFT OUTER JOIN TiposIVA ON Articulos.NIVA=TiposIVA.NIVA " & _
                                       "INNER JOIN StockArticulos ON Articulos.NArticulo=StockArticulos.NArticulo " & _
                                       "LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia " & _
                                       "LEFT OUTER JOIN Subfamilias ON Articulos.NSubfamilia=Subfamilias.NSubfamilia AND Articulos.NFamilia=Subfamilias.NFamilia " & _
                                       "LEFT OUTER JOIN Marcas ON Articulos.NMarca=Marcas.NMarca " & _
                                       "LEFT OUTER JOIN Categorias ON Articulos.NCategoria=Categorias.NCategoria " & _
                                       "LEFT OUTER JOIN Calidades ON Articulos.NCalidad=Calidades.NCalidad " & _
                                       "LEFT OUTER JOIN Temporadas ON Articulos.NTemporada=Temporadas.NTemporada " & _
                                       "LEFT OUTER JOIN (SELECT NArticulo,Talla,Color,NAlmacen,SUM(Cantidad) AS Cantidad FROM StockUbicacion GROUP BY NArticulo,Talla,Color,NAlmacen) StockUbicacion ON StockArticulos.NArticulo=StockUbicacion.NArticulo AND StockArticulos.Talla=StockUbicacion.Talla AND StockArticulos.Color=StockUbicacion.Color AND StockArticulos.NAlmacen=StockUbicacion.NAlmacen " & _
                                       "LEFT OUTER JOIN Tallas ON StockArticulos.Talla = Tallas.Talla AND Articulos.NGrupoTallas=Tallas.NGrupoTallas " & _
                                       "LEFT OUTER JOIN Colores ON StockArticulos.Color = Colores.Color AND Articulos.NGrupoColores=Colores.NGrupoColores " & _
                                       "LEFT OUTER JOIN MedidasArticulosPorDefecto ON StockArticulos.NArticulo=MedidasArticulosPorDefecto.NArticulo AND StockArticulos.Talla=MedidasArticulosPorDefecto.Talla AND StockArticulos.Color=MedidasArticulosPorDefecto.Color " & _
                                       "LEFT OUTER JOIN PreciosCosteArticulos ON StockArticulos.NArticulo=PreciosCosteArticulos.NArticulo AND StockArticulos.Talla=PreciosCosteArticulos.Talla AND StockArticulos.Color=PreciosCosteArticulos.Color " & _
                                       "LEFT OUTER JOIN MedidasArticulos ON StockArticulos.NArticulo=MedidasArticulos.NArticulo AND StockArticulos.Talla=MedidasArticulos.Talla AND StockArticulos.Color=MedidasArticulos.Color "

        ' Begins with AND, so it must follow an existing WHERE condition. A null Descatalogado is
        ' treated as '0' and the article is kept; '1' excludes it.
        Me.FiltroDescatalogado = " AND ISNULL(Articulos.Descatalogado,'0')='0'"

        ' NAlmacen is not grouped, so warehouse rows of the same combination collapse into one.
        ' For example, a size and colour with 8 units in one warehouse and 2 in another gives
        ' StockActual 10. The raw PrecioCoste and PrecioEscandallado are listed because the isnull
        ' expression is built from them.
        Me.AgrupacionConsulta = " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia, Articulos.NCategoria, " & _
                                "Articulos.NTemporada, Articulos.NMarca, Articulos.NCalidad, Articulos.CompraVenta,Articulos.Tallas, " & _
                                "Articulos.NGrupoTallas, Articulos.NGrupoColores, Articulos.TCode, Articulos.NombreIngles, " & _
                                "Tallas.TallaIngles, Colores.ColorIngles," & _
                                "Articulos.Compuesto, Articulos.NFamilia, Articulos.NSubFamilia, Articulos.Importacion, Articulos.Unidad," & _
                                "Articulos.UsarTallasColores, Articulos.NIVA,TiposIVA.Nombre,TiposIVA.Valor, Articulos.NModelo, " & _
                                "Articulos.PreciosUnicos, Articulos.MateriasPrimasUnicas, Articulos.MedidasUnicas," & _
                                "Articulos.Descatalogado,Articulos.FechaCreacion,Articulos.FechaBaja,Articulos.CodigosEANAuto," & _
                                "Articulos.NPlantillaProduccion,Articulos.NPlantilla,Articulos.CodigoIntrastat,Articulos.ControlLotes," & _
                                "StockArticulos.Talla,StockArticulos.Color,StockArticulos.CodBarras,StockArticulos.CodBarras2," & _
                                "MedidasArticulosPorDefecto.NMedidaArticulo,MedidasArticulosPorDefecto.NMedidaCompras," & _
                                "MedidasArticulosPorDefecto.NMedidaVentas,MedidasArticulosPorDefecto.NMedidaProduccion," & _
                                "MedidasArticulos.NMedida,MedidasArticulos.Cantidad," & _
                                "MedidasArticulos.UnidadesLector,PreciosCosteArticulos.PrecioCoste,PreciosCosteArticulos.PrecioEscandallado, " & _
                                "Familias.Referencia, " & _
                                "Familias.Nombre, " & _
                                "Subfamilias.Referencia, " & _
                                "Subfamilias.Nombre, " & _
                                "Marcas.Referencia, " & _
                                "Marcas.Marca, " & _
                                "Categorias.Referencia, " & _
                                "Categorias.Nombre, " & _
                                "Calidades.Referencia, " & _
                                "Calidades.Calidad, " & _
                                "Temporadas.Referencia, " & _
                                "Temporadas.Nombre," & _
                                "Articulos.Descomponer "

        ' Each of these pairs with the SELECT piece of the same name and is needed only when that
        ' piece is used. The Sin variants select constants and need no GROUP BY entry.
        Me.AgrupacionConsultaRefClientes = ",RefClientes.Referencia,RefClientes.CodBarras "
        Me.AgrupacionConsultaRefProveedores = ",RefProveedores.Referencia,RefProveedores.CodBarras "
        Me.AgrupacionConsultaTarifas = ",TarifasArt.Precio "

    End Sub

End Class
