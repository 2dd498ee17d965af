' Looks up one raw material by a chosen column and search mode, then copies the first matching row
' into the public fields and builds text summaries of its colours, default measures, lots and
' stock locations. CargarDatosDesdeColumna first rebuilds the shared SQL fragments through
' InicializarConsultaDatos, then adds an optional supplier join, colour and discontinued filters,
' and runs the query with ConsultaSQL. On a match it also fills dtColores, dtLotes and
' dtUbicacionStock from clsMateriasPrimas helpers; with no match it resets the fields, leaving
' NMateriaPrima at 0. ExisteLote is a separate shared check for a lot in the stock-location table.
' Option Strict Off lets the Object results of IIf and ExtraeCampo be assigned to typed fields
' through implicit conversion.
Option Strict Off
Public Class clsDatosMateriaPrima
    ''' <summary>
    ''' Zero means no material is loaded; the no-match branch of CargarDatosDesdeColumna sets it
    ''' back to 0.
    ''' </summary>
    Public NMateriaPrima As Integer = 0
    Public Nombre, Referencia, NFamilia, NSubfamilia, NMarca, NCalidad, RefFamilia, RefSubfamilia, RefMarca, RefCalidad, Familia, Subfamilia, Marca, Calidad, NGrupoColores As String
    Public Descatalogado As Boolean
    Public Color, ColorIngles As String
    Public NMedida As String
    Public CantidadMedida As Decimal
    Public ReferenciaProveedor, CodBarrasProveedor, NombreProveedor As String
    Public PrecioCoste As Decimal
    Public StockActual, StockMinimo As Decimal
    Public NMedidaCompraDefecto, NMedidaProduccionDefecto As String
    ''' <summary>
    ''' Both default quantities start at 1, and the lookup keeps the purchase quantity at 1.
    ''' </summary>
    Public CantidadMedidaCompraDefecto As Decimal = 1
    Public CantidadMedidaProduccionDefecto As Decimal = 1
    ''' <summary>
    ''' These tables are replaced by each lookup rather than refilled, so a reference taken before a
    ''' lookup still points at the old rows.
    ''' </summary>
    Public dtColores As New DataTable
    Public dtUbicacionStock As New DataTable
    Public dtLotes As New DataTable
    ''' <summary>
    ''' Display texts built from the loaded row and tables, one line per item separated by
    ''' vbNewLine.
    ''' </summary>
    Public InformacionMateriaPrima, InformacionColores, InformacionMedidas, InformacionUbicaciones, InformacionLotes As String
    ''' <summary>
    ''' Set after a match: true when the material has at most one colour, a supplier reference was
    ''' found, or the caller gave a colour.
    ''' </summary>
    Public ColorFiltrado As Boolean

    ''' <summary>
    ''' ColumnasDatos chooses which column the WHERE clause compares against the search text.
    ''' </summary>
    Enum ColumnasDatos
        NMateriaPrima
        Referencia
        CodBarras
        ReferenciaProveedor
        CodBarrasProveedor
        Nombre
    End Enum
    Enum OrdenConsulta
        Ascendente
        Descendente
    End Enum
    ''' <summary>
    ''' The lookup matches these by their numeric values 0 to 4, so reordering the members changes
    ''' which SQL operator each mode produces.
    ''' </summary>
    Enum TiposBusquedas
        Identica
        IdenticaNoDistingueMayuscula
        EmpiezaPor
        TerminaPor
        Contiene
    End Enum
    Public Structure strDetalleStockCombinacionMateriaPrima
        Public StockActual, StockMinimo As Decimal
    End Structure

    ''' <summary>
    ''' SQL fragments shared between InicializarConsultaDatos and CargarDatosDesdeColumna; they are
    ''' concatenated in the order select, tables, WHERE, filters, GROUP BY, ORDER BY.
    ''' </summary>
    Dim SelectConsulta, SelectConsultaRefProveedores, SelectConsultaSinRefProveedores, TablasConsulta As String
    Dim FiltroDescatalogado, AgrupacionConsulta, AgrupacionConsultaRefProveedores As String
    Public NPlantillaFT As Integer
    Public ControlLotes As Boolean


    ''' <summary>
    ''' Resets every SQL fragment to its base text. It must run before the supplier join is appended
    ''' to TablasConsulta, or repeated lookups would stack joins.
    ''' </summary>
    Public Sub InicializarConsultaDatos()
        SelectConsulta = "SELECT m.NMateriaPrima, m.Nombre, m.Referencia, m.NMarca, m.NCalidad," & _
        "m.NGrupoColores, c.ColorIngles, m.NFamilia, m.NSubFamilia, m.Descatalogado,m.NPlantilla,m.ControlLotes," & _
        "sm.Color,ISNULL(sm.CodBarras,'') as CodBarras,m.Medida,m.MedidaProduccion,m.CantidadMedidaProduccion," & _
        "SUM(sm.StockMin) AS StockMinimo,SUM(isnull(su.Cantidad,0)) AS StockActual, " & _
                "f.Referencia AS RefFamilia, f.Nombre as Familia, " & _
                "sf.Referencia as Refsubfamilia, sf.Nombre as Subfamilia, " & _
                "ma.Referencia as RefMarca, ma.Marca, " & _
                "ca.Referencia as RefCalidad, ca.Calidad,m.CosteMedio "
        ' The two supplier column lists have the same aliases, so the row-reading code finds
        ' ReferenciaProveedor, CodBarrasProveedor, NombreProveedor and PrecioCoste whether or not
        ' a supplier was given.
        SelectConsultaRefProveedores = ",dp.Referencia as ReferenciaProveedor,dp.CodBarras as CodBarrasProveedor,dp.Descripcion as NombreProveedor,dp.PrecioCoste "
        SelectConsultaSinRefProveedores = ",'' as ReferenciaProveedor,'' as CodBarrasProveedor,'' as NombreProveedor,0 as PrecioCoste "
        ' The inner join keeps only materials with at least one StockMateriasPrimas row, giving
        ' one row per colour and warehouse before grouping; the other joins are outer, so missing
        ' family, brand or location data leaves nulls instead of dropping the row.
        TablasConsulta = "FROM MateriasPrimas m " & _
        "INNER JOIN StockMateriasPrimas sm ON m.NMateriaPrima=sm.NMateriaPrima " & _
            "LEFT OUTER JOIN Familias f ON m.NFamilia=f.NFamilia " & _
            "LEFT OUTER JOIN Subfamilias sf ON m.NSubfamilia=sf.NSubfamilia AND m.NFamilia=sf.NFamilia " & _
            "LEFT OUTER JOIN Marcas ma ON m.NMarca=ma.NMarca " & _
            "LEFT OUTER JOIN Calidades ca ON m.NCalidad=ca.NCalidad " & _
        "LEFT OUTER JOIN StockUbicacionMP su ON sm.NMateriaPrima=su.NMateriaPrima AND sm.Color=su.Color AND sm.NAlmacen=su.NAlmacen " & _
        "LEFT OUTER JOIN Colores c ON sm.Color = c.Color AND m.NGrupoColores=c.NGrupoColores "

        ' Null Descatalogado counts as not discontinued. The fragment starts with AND because it
        ' always follows a WHERE clause.
        FiltroDescatalogado = " AND ISNULL(m.Descatalogado,'0')='0'"
        ' Grouping includes sm.Color but not the warehouse, so each result row is one material and
        ' colour, with stock summed over all warehouses and locations.
        AgrupacionConsulta = " GROUP BY m.NMateriaPrima, m.Nombre, m.Referencia, m.NMarca, m.NCalidad," & _
                             "m.NGrupoColores, c.ColorIngles, m.NFamilia, m.NSubFamilia, m.Descatalogado,m.NPlantilla,m.ControlLotes," & _
                             "sm.Color,ISNULL(sm.CodBarras,''),m.Medida,m.MedidaProduccion,m.CantidadMedidaProduccion, f.Referencia, " & _
                             "f.Nombre, sf.Referencia, sf.Nombre, ma.Referencia, ma.Marca, " & _
                             "ca.Referencia, ca.Calidad,m.CosteMedio "
        AgrupacionConsultaRefProveedores = ",dp.Referencia,dp.CodBarras,dp.Descripcion,dp.PrecioCoste "
    End Sub

    ''' <summary>
    ''' Loads the first row that matches Cadena in the chosen column. An empty Cadena runs no query
    ''' and takes the reset branch.
    ''' </summary>
    Public Sub CargarDatosDesdeColumna(ByVal Cadena As String,
            ByVal ColumnaDatos As ColumnasDatos,
            Optional ByVal TipoBusqueda As TiposBusquedas = TiposBusquedas.Identica,
            Optional ByVal ColorActual As String = "",
            Optional ByVal NAlmacenActual As String = "",
            Optional ByVal NProveedor As String = "",
            Optional ByVal Descatalogados As Boolean = False,
            Optional ByVal NLoteActual As String = ""
    )
        InicializarConsultaDatos()
        Dim SqlConsulta, Campo, FiltroDescatalogados, FiltroColor, Agrupacion, Ordenacion As String
        ' With no supplier, blank supplier columns and a zero price keep the column list the same
        ' shape.
        SqlConsulta = SelectConsulta & IIf(NProveedor = "", SelectConsultaSinRefProveedores, SelectConsultaRefProveedores)
        ' The supplier data is filtered inside a derived table before the outer join, so materials
        ' without data for that supplier still appear, with null dp columns. The join also matches
        ' on colour.
        TablasConsulta = TablasConsulta & IIf(NProveedor = "", "", "LEFT OUTER JOIN (SELECT * FROM DatosProveedoresMateriasPrimas " &
                                                                "WHERE NProveedor='" & Replace(NProveedor, "'", "''") & "') " &
                                                                "dp ON sm.NMateriaPrima=dp.NMateriaPrima AND sm.Color=dp.Color ")
        ' A single space instead of the filter keeps the concatenated SQL well formed when
        ' discontinued materials are wanted.
        FiltroDescatalogados = IIf(Descatalogados, " ", FiltroDescatalogado)
        ' An empty ColorActual adds no colour condition, so every colour of a matching material is
        ' returned and the first one in the sort order is loaded.
        FiltroColor = IIf(ColorActual = "", "", " AND sm.Color='" & Replace(ColorActual, "'", "''") & "'")
        Agrupacion = AgrupacionConsulta & IIf(NProveedor = "", "", AgrupacionConsultaRefProveedores)

        Dim dt As New DataTable
        Dim dtStock As New DataTable

        If Cadena <> "" Then
            Dim sSimb As String
            ' Quotes are doubled so a value such as O'Neil stays one SQL string literal.
            Dim CadenaSegura As String = Replace(Cadena, "'", "''")
            ' For example, with Cadena "AB", EmpiezaPor (2) gives LIKE 'AB%' and Contiene (4)
            ' gives LIKE '%AB%'. Any value outside 0 to 4 also falls back to Contiene.
            Select Case TipoBusqueda
                Case Is = 0
                    sSimb = " = '" & CadenaSegura & "'"
                ' LIKE with no wildcard added, so a % or _ typed in Cadena still acts as a
                ' wildcard.
                Case Is = 1
                    sSimb = " LIKE '" & CadenaSegura & "'"
                Case Is = 2
                    sSimb = " LIKE '" & CadenaSegura & "%'"
                Case Is = 3
                    sSimb = " LIKE '%" & CadenaSegura & "'"
                Case Is = 4
                    sSimb = " LIKE '%" & CadenaSegura & "%'"
                Case Else
                    sSimb = " LIKE '%" & CadenaSegura & "%'"
            End Select
            Select Case ColumnaDatos
                Case ColumnasDatos.Referencia
                    Campo = "WHERE m.Referencia" & sSimb
                    Ordenacion = "ORDER BY m.Referencia"
                    ' Only the Referencia case is excluded from the query run after this Select.
                    ConsultaSQL(SqlConsulta & TablasConsulta & Campo & FiltroColor & FiltroDescatalogados & Agrupacion & Ordenacion, dt, -1)
                Case ColumnasDatos.CodBarras
                    Campo = "WHERE sm.CodBarras" & sSimb
                    Ordenacion = "ORDER BY CodBarras"
                    ConsultaSQL(SqlConsulta & TablasConsulta & Campo & FiltroColor & FiltroDescatalogados & Agrupacion & Ordenacion, dt, -1)
                Case ColumnasDatos.ReferenciaProveedor
                    ' Supplier columns exist only when a supplier was given; otherwise WHERE 1=0
                    ' returns no rows, and the fields are reset.
                    If NProveedor = "" Then
                        Campo = "WHERE 1=0"
                        Ordenacion = ""
                    Else
                        Campo = "WHERE dp.Referencia" & sSimb
                        Ordenacion = "ORDER BY dp.Referencia"
                    End If
                Case ColumnasDatos.CodBarrasProveedor
                    If NProveedor = "" Then
                        Campo = "WHERE 1=0"
                        Ordenacion = ""
                    Else
                        Campo = "WHERE dp.CodBarras" & sSimb
                        Ordenacion = "ORDER BY dp.CodBarras"
                    End If
                Case ColumnasDatos.Nombre
                    Campo = "WHERE m.Nombre" & sSimb
                    Ordenacion = "ORDER BY m.Nombre"
                Case Else
                    Campo = "WHERE m.NMateriaPrima" & sSimb
                    Ordenacion = "ORDER BY m.NMateriaPrima"
            End Select
            If ColumnaDatos <> ColumnasDatos.Referencia Then
                ConsultaSQL(SqlConsulta & TablasConsulta & Campo & FiltroColor & FiltroDescatalogados & Agrupacion & Ordenacion, dt, -1)
            End If
        End If
        ' Only the first row is read, so with several matches the ORDER BY column decides which
        ' one loads.
        If dt.Rows.Count > 0 Then
            NMateriaPrima = ExtraeCampo(dt.Rows(0)("NMateriaPrima"), 0, "dd/MM/yy")
            Nombre = ExtraeCampo(dt.Rows(0)("Nombre"), "", "dd/MM/yy")
            Referencia = ExtraeCampo(dt.Rows(0)("Referencia"), "", "dd/MM/yy")
            NFamilia = ExtraeCampo(dt.Rows(0)("NFamilia"), "", "dd/MM/yy")
            NSubfamilia = ExtraeCampo(dt.Rows(0)("NSubFamilia"), "", "dd/MM/yy")
            NMarca = ExtraeCampo(dt.Rows(0)("NMarca"), "", "dd/MM/yy")
            NCalidad = ExtraeCampo(dt.Rows(0)("NCalidad"), "", "dd/MM/yy")
            RefFamilia = ExtraeCampo(dt.Rows(0)("RefFamilia"), "", "dd/MM/yy")
            RefSubfamilia = ExtraeCampo(dt.Rows(0)("RefSubFamilia"), "", "dd/MM/yy")
            RefMarca = ExtraeCampo(dt.Rows(0)("RefMarca"), "", "dd/MM/yy")
            RefCalidad = ExtraeCampo(dt.Rows(0)("RefCalidad"), "", "dd/MM/yy")
            Familia = ExtraeCampo(dt.Rows(0)("Familia"), "", "dd/MM/yy")
            Subfamilia = ExtraeCampo(dt.Rows(0)("SubFamilia"), "", "dd/MM/yy")
            Marca = ExtraeCampo(dt.Rows(0)("Marca"), "", "dd/MM/yy")
            Calidad = ExtraeCampo(dt.Rows(0)("Calidad"), "", "dd/MM/yy")
            NGrupoColores = ExtraeCampo(dt.Rows(0)("NGrupoColores"), "", "dd/MM/yy")
            Descatalogado = ExtraeCampo(dt.Rows(0)("Descatalogado"), False, "dd/MM/yy")
            Color = ExtraeCampo(dt.Rows(0)("Color"), "", "dd/MM/yy")
            ColorIngles = ExtraeCampo(dt.Rows(0)("ColorIngles"), "", "dd/MM/yy")
            NMedida = ExtraeCampo(dt.Rows(0)("Medida"), "", "dd/MM/yy")

            ' The purchase measure is the material's base Medida, and its quantity is fixed at 1.
            NMedidaCompraDefecto = ExtraeCampo(dt.Rows(0)("Medida"), "", "dd/MM/yy")
            CantidadMedidaCompraDefecto = 1
            NMedidaProduccionDefecto = ExtraeCampo(dt.Rows(0)("MedidaProduccion"), "", "dd/MM/yy")
            ' CantidadMedidaProduccion comes from the material record, while the purchase quantity
            ' above is always 1.
            CantidadMedidaProduccionDefecto = ExtraeCampo(dt.Rows(0)("CantidadMedidaProduccion"), 1, "dd/MM/yy")

            CantidadMedida = 1
            ReferenciaProveedor = ExtraeCampo(dt.Rows(0)("ReferenciaProveedor"), "", "dd/MM/yy")
            CodBarrasProveedor = ExtraeCampo(dt.Rows(0)("CodBarrasProveedor"), "", "dd/MM/yy")
            NombreProveedor = ExtraeCampo(dt.Rows(0)("NombreProveedor"), "", "dd/MM/yy")
            ' With a supplier the price is that supplier's cost for this colour; without one it is
            ' the material's average cost.
            If NProveedor <> "" Then
                PrecioCoste = ExtraeCampo(dt.Rows(0)("PrecioCoste"), 0, "dd/MM/yy")
            Else
                PrecioCoste = ExtraeCampo(dt.Rows(0)("CosteMedio"), 0, "dd/MM/yy")
            End If
            NPlantillaFT = ExtraeCampo(dt.Rows(0)("NPlantilla"), 0, "dd/MM/yy")
            ControlLotes = ExtraeCampo(dt.Rows(0)("ControlLotes"), False, "dd/MM/yy")

            ' StockActual adds su.Cantidad over every warehouse and location of the loaded colour,
            ' counting missing location rows as 0.
            StockMinimo = ExtraeCampo(dt.Rows(0)("StockMinimo"), 0, "dd/MM/yy")
            StockActual = ExtraeCampo(dt.Rows(0)("StockActual"), 0, "dd/MM/yy")

            ' Stock is rounded to two places with ties away from zero, so 12.345 shows as 12.35
            ' and -12.345 as -12.35.
            InformacionMateriaPrima = "Referencia: " & Referencia & vbNewLine &
                                      "Nombre: " & Nombre & vbNewLine &
                                      "Color: " & Color & vbNewLine &
                                      "Precio Coste: " & Format(PrecioCoste, "#,##" & Aplicacion.Decimales.DecimCompra) & vbNewLine &
                                      "Stock Actual: " & Math.Round(StockActual, 2, MidpointRounding.AwayFromZero).ToString & " " & NMedida & vbNewLine &
                                      "Stock Mínimo: " & Math.Round(StockMinimo, 2, MidpointRounding.AwayFromZero).ToString & " " & NMedida


            ' Colours are loaded for the whole material, whatever ColorActual was.
            dtColores = clsMateriasPrimas.CargarTablaColores(NMateriaPrima)
            If dtColores.Rows.Count > 0 Then
                InformacionColores = "COLORES DE LA MATERIA PRIMA:" & vbNewLine
                For Each DRFila As DataRow In dtColores.Rows
                    InformacionColores = InformacionColores & ExtraeCampo(DRFila("Color"), "", "dd/MM/yy") & vbNewLine
                Next
            Else
                InformacionColores = ""
            End If

            ' This text replaces whatever InformacionMedidas already held. It is only
            ' cleared when a lookup finds nothing.
            InformacionMedidas = vbNewLine & "MEDIDAS POR DEFECTO" & vbNewLine & "COMPRAS:  " & NMedidaCompraDefecto & "    CANT: 1" & vbNewLine & "PRODUCCIÓN:   " & NMedidaProduccionDefecto & "    CANT: " & CantidadMedidaProduccionDefecto.ToString

            ' Lots are filtered by ColorActual only; NLoteActual is not used for this list.
            dtLotes = clsMateriasPrimas.CargarTablaLotes(NMateriaPrima, ColorActual, Nothing, Nothing, Nothing, Nothing)
            If dtLotes.Rows.Count > 0 Then
                InformacionLotes = "LOTES DISPONIBLES:" & vbNewLine
                For Each DRFila As DataRow In dtLotes.Rows
                    InformacionLotes = InformacionLotes & ExtraeCampo(DRFila("NLote"), "", "dd/MM/yy") & vbNewLine
                Next
            Else
                InformacionLotes = ""
            End If
            ' Unlike the lots, locations are filtered by colour, lot and warehouse, and listed by
            ' quantity from largest to smallest.
            dtUbicacionStock = clsMateriasPrimas.CargarUbicacionesStockDisponible(NMateriaPrima, "", ColorActual, NLoteActual, NAlmacenActual, clsMateriasPrimas.TiposOrdenUbicaciones.CantidadDescendente, False, Nothing, True)
            If dtUbicacionStock.Rows.Count > 0 Then
                InformacionUbicaciones = "UBICACIONES EN ALMACEN:" & vbNewLine
                For Each DRFila As DataRow In dtUbicacionStock.Rows
                    InformacionUbicaciones = InformacionUbicaciones & "Alm.: " & ExtraeCampo(DRFila("NAlmacen"), "", "dd/MM/yy") & "   Pas.: " & ExtraeCampo(DRFila("NPasillo"), "", "dd/MM/yy") & "   Hil.: " & ExtraeCampo(DRFila("Hilera"), "", "dd/MM/yy") & "   Alt.: " & ExtraeCampo(DRFila("Altura"), "", "dd/MM/yy") & "   Cant.: " & ExtraeCampo(DRFila("Cantidad"), "", "dd/MM/yy") & vbNewLine
                Next
            Else
                InformacionUbicaciones = ""
            End If
            ' For example, a material with three colours, searched without a colour and with no
            ' supplier reference found, gives false. The same search with ColorActual "AZUL" gives
            ' true.
            If dtColores.Rows.Count <= 1 Or ReferenciaProveedor <> "" Or ColorActual <> "" Then
                ColorFiltrado = True
            Else
                ColorFiltrado = False
            End If
        Else
            ' Fields not set here, ColorIngles and NPlantillaFT, keep the values of the previous
            ' lookup.
            NMateriaPrima = 0
            Nombre = ""
            Referencia = ""
            NFamilia = ""
            NMarca = ""
            NCalidad = ""
            NSubfamilia = ""
            RefFamilia = ""
            RefSubfamilia = ""
            RefMarca = ""
            RefCalidad = ""
            Familia = ""
            Subfamilia = ""
            Marca = ""
            Calidad = ""
            NGrupoColores = ""
            Descatalogado = False
            Color = ""
            NMedida = ""
            NMedidaCompraDefecto = ""
            NMedidaProduccionDefecto = ""
            CantidadMedida = 1
            CantidadMedidaCompraDefecto = 1
            CantidadMedidaProduccionDefecto = 1
            ReferenciaProveedor = ""
            CodBarrasProveedor = ""
            NombreProveedor = ""
            PrecioCoste = 0
            StockMinimo = 0
            StockActual = 0
            InformacionMateriaPrima = ""
            InformacionColores = ""
            InformacionMedidas = ""
            InformacionUbicaciones = ""
            InformacionLotes = ""
            ' Fresh empty tables mean a caller reading Rows.Count after a failed lookup gets 0,
            ' not the previous material's rows.
            dtLotes = New DataTable
            dtColores = New DataTable
            dtUbicacionStock = New DataTable
            ColorFiltrado = False
            ControlLotes = False
        End If

    End Sub

    ''' <summary>
    ''' Returns true when any stock-location row has this material, colour and lot, whatever its
    ''' quantity.
    ''' </summary>
    Public Shared Function ExisteLote(ByVal NMateriaPrima As String, ByVal Color As String, ByVal NLote As String) As Boolean
        Dim dtLote As New DataTable
        ' Colour and lot quotes are doubled; the material number goes through TextoNumerico before
        ' being inserted.
        ConsultaSQL("SELECT NLote FROM StockUbicacionMP WHERE NMateriaPrima='" & TextoNumerico(NMateriaPrima, "0", -1, False) & "' AND Color='" & Replace(Color, "'", "''") & "' AND NLote='" & Replace(NLote, "'", "''") & "'", dtLote, -1)
        If dtLote.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
