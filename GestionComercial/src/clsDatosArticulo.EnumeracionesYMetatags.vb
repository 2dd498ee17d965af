' Declares the enumerations and small value structures that other clsDatosArticulo code uses for
' search modes, data columns, stock operations, sort order, location ordering, document types and
' discount calculation, plus one shared routine. GenerarMetatags reads one article in a single
' query, together with its family, subfamily, brand, barcode, web tariff price and VAT rate. It
' turns the price into a VAT-inclusive string and hands the same fields to
' clsConfiguracionMetatags to build four web texts. It then writes those texts back to that
' article's Articulos row, so each call stands on its own.
Imports System.Data.SqlClient

Partial Public Class clsDatosArticulo

    ''' <summary>
    ''' Identica is 0, so a TiposBusquedas variable that was never assigned means an exact match.
    ''' </summary>
    Public Enum TiposBusquedas As Integer
        Identica = 0
        IdenticaNoDistingueMayuscula = 1
        EmpiezaPor = 2
        TerminaPor = 3
        Contiene = 4
        ' The article itself (by NArticulo), in the size and colour passed with it: an exact match.
        ArticuloTallaColor = Identica
    End Enum

    ''' <summary>Parts of an automatic article reference, as ComprobarComposicionReferenciaArticuloAutomatica numbers them.</summary>
    Public Enum ReferenciasCompuestasAutomaticas As Integer
        ''' <summary>
        ''' The values have gaps, so code that maps reference parts must use these numbers rather
        ''' than positions 0, 1 and 2.
        ''' </summary>
        Familia = 0
        Marca = 3
        Calidad = 5
    End Enum

    Public Enum ColumnasDatos As Integer
        NArticulo = 0
        Referencia = 1
        CodBarras = 2
        CodBarras2 = 3
        ReferenciaCliente = 4
        CodBarrasCliente = 5
        ReferenciaProveedor = 6
        CodBarrasProveedor = 7
        Nombre = 8
    End Enum

    Public Enum OperacionesStock As Integer
        Sumar = 0
        Restar = 1
    End Enum

    Public Enum OrdenConsulta As Integer
        Ascendente = 0
        Descendente = 1
    End Enum

    ''' <summary>
    ''' Every field is Decimal and starts at 0 in a new instance, so a field that was never filled
    ''' reads as zero quantity.
    ''' </summary>
    Public Structure DisponibilidadArticulo
        Dim CantidadPendienteServir As Decimal
        Dim CantidadDisponible As Decimal
        Dim CantidadDisponiblePotencialEntrega As Decimal
        Dim CantidadDisponiblePotencialTotal As Decimal
    End Structure

    Public Structure strDetalleStockCombinacionArticulo
        Dim StockActual As Decimal
        Dim StockMinimo As Decimal
        Dim CantidadReservada As Decimal
        Dim CantidadPreparar As Decimal
        Dim StockDisponible As Decimal
        Dim CantidadPendienteRecibir As Decimal
        Dim CantidadPendienteServir As Decimal
        Dim StockPotencial As Decimal
    End Structure

    Public Structure strDetallePrecioCombinacionArticulo
        Dim Precio As Decimal
        Dim PrecioOferta As Decimal
        Dim OfertaActiva As Boolean
    End Structure

    Public Enum TiposOrdenUbicaciones As Integer
        CantidadAscendente = 0
        CantidadDescendente = 1
        ConfigEntradasAlmacen = 2
        ConfigSalidasAlmacen = 3
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so the default value 0 matches no member. The aliases below share
    ''' values with the main names, so Enum.GetName or ToString on such a value may return either
    ''' name.
    ''' </summary>
    Public Enum TiposDocumentos As Integer
        AlbaranCliente = 1
        AlbaranProveedor = 2
        Inventario = 3
        AjusteStock = 4
        MovimientoUbicacion = 5
        ImportarVentasTPV = 6
        ComposicionArticulos = 7
        ComposicionArticulosBase = 8
        OrdenesProduccion = 9
        AlbaranSalidaP = 10
        ' Other names the forms give the same documents.
        Albaran = AlbaranCliente
        AlbaranVenta = AlbaranCliente
        AlbaranEntradaProveedor = AlbaranProveedor
        SalidaProveedor = AlbaranSalidaP
        OrdenProduccion = OrdenesProduccion
    End Enum

    Public Enum TiposCalculoDescuentoComercial As Integer
        SumaDescuentos = 0
        DescuentosEnCascada = 1
    End Enum

    ''' <summary>
    ''' Regenerates meta description, keywords, title and friendly URL for one article. If the query
    ''' returns no row, nothing is written.
    ''' </summary>
    Public Shared Sub GenerarMetatags(ByVal NArticulo As Integer)

        Dim c As New clsConfiguracionMetatags
        Dim Datos As New DataTable

        ' The INNER JOIN to StockArticulos means an article with no stock row yields no data and
        ' is skipped. TOP 1 without ORDER BY keeps an arbitrary row when several stock rows or web
        ' tariffs match. The subquery takes PrecioOferta when the tariff's OfertaActiva is '1',
        ' otherwise Precio.
        ConsultaSQL("SELECT TOP 1 " & _
                    "f.Nombre as Familia, " & _
                    "s.Nombre as Subfamilia, " & _
                    "m.Marca, " & _
                    "sa.CodBarras as CodigoBarras," & _
                    "t.Precio," & _
                    "ti.Valor as ValorIva," & _
                    "a.* " & _
                    "FROM " & _
                    "Articulos a " & _
                    "INNER JOIN Familias f ON a.NFamilia=f.NFamilia " & _
                    "INNER JOIN StockArticulos sa ON a.NArticulo=sa.NArticulo " & _
                    "LEFT OUTER JOIN Subfamilias s ON a.NFamilia=s.NFamilia AND a.NSubfamilia=s.NSubfamilia " & _
                    "LEFT OUTER JOIN Marcas m ON a.NMarca=m.NMarca " & _
                    "LEFT OUTER JOIN (" & _
                        "SELECT NArticulo, CASE WHEN ISNULL(TarifasArticulos.OfertaActiva,'0')='1' THEN TarifasArticulos.PrecioOferta ELSE TarifasArticulos.Precio END as Precio FROM TarifasArticulos " & _
                        "INNER JOIN Tarifas ON TarifasArticulos.NTarifa=Tarifas.NTarifa " & _
                        "WHERE Tarifas.TarifaWeb='1'" & _
                    ") t ON a.NArticulo=t.NArticulo " & _
                     "LEFT OUTER JOIN TiposIva ti ON a.NIva=ti.NIva " & _
                    "WHERE a.NArticulo='" & NArticulo & "'", Datos, -1)

        If Datos.Rows.Count > 0 Then
            ' Adds VAT to the web price, with 0 passed to ExtraeCampo as the fallback for price
            ' and rate. Example: Precio 10 and ValorIva 21 give 10 × 1.21 = 12.10, formatted by
            ' "N2" with the current culture's separators.
            Dim Precio As String = (CDec(ExtraeCampo(Datos.Rows(0).Item("Precio"), 0, "dd/MM/yy")) * (1 + (CDec(ExtraeCampo(Datos.Rows(0).Item("ValorIva"), 0, "dd/MM/yy")) / 100))).ToString("N2")
            ' All four generators receive the same nine arguments in the same order: reference,
            ' name, English name, article number, family, subfamily, brand, barcode and the
            ' VAT-inclusive price. If(…, "") stores an empty string whenever a generator returns
            ' Nothing.
            Dim Parametros() As SqlParameter = { _
                New SqlParameter("@MetaDescripcion", If(c.GenerarMetaDescripcion(ExtraeCampo(Datos.Rows(0).Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Nombre"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("NombreIngles"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Familia"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Subfamilia"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Marca"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("CodigoBarras"), "", "dd/MM/yy"), Precio), "")), _
                New SqlParameter("@MetaKeywords", If(c.GenerarMetaKeywords(ExtraeCampo(Datos.Rows(0).Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Nombre"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("NombreIngles"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Familia"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Subfamilia"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Marca"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("CodigoBarras"), "", "dd/MM/yy"), Precio), "")), _
                New SqlParameter("@MetaTitulo", If(c.GenerarMetaTitulo(ExtraeCampo(Datos.Rows(0).Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Nombre"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("NombreIngles"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Familia"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Subfamilia"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Marca"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("CodigoBarras"), "", "dd/MM/yy"), Precio), "")), _
                New SqlParameter("@UrlAmigable", If(c.GenerarURLAmigable(ExtraeCampo(Datos.Rows(0).Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Nombre"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("NombreIngles"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Familia"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Subfamilia"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("Marca"), "", "dd/MM/yy"), ExtraeCampo(Datos.Rows(0).Item("CodigoBarras"), "", "dd/MM/yy"), Precio), ""))}
            ' The generated texts travel as SqlParameters, so quotes or other characters in names
            ' cannot alter the statement. The article number is an Integer, which keeps the
            ' concatenated WHERE clause numeric.
            EjecutaSQL("UPDATE Articulos " & _
                       "SET " & _
                       "MetaDescripcion=@MetaDescripcion," & _
                       "MetaKeywords=@MetaKeywords," & _
                       "MetaTitulo=@MetaTitulo," & _
                       "UrlAmigable=@UrlAmigable " & _
                       "WHERE NArticulo='" & NArticulo & "'", True, Parametros, Nothing)
        End If

    End Sub

End Class
