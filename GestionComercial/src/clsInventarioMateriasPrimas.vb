Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
''' <summary>
''' Holds one raw-material stock count: the header fields mirror a row of InventariosMateriasPrimas,
''' and the methods read and write that table, DetalleInventarioMateriasPrimas (one row per item,
''' colour, lot and location for this inventory), StockUbicacionMP and MovimientosMateriasPrimas,
''' always filtering by NInventario.
''' </summary>
Public Class clsInventarioMateriasPrimas
    Public NInventario As Integer
    Public Observaciones As String
    Public NOperario As String
    Public NombreOperario As String
    Public FechaApertura As Date
    ''' <summary>
    ''' Kept as text. For an inventory that is still open, the loading constructor fills it with the
    ''' current server date instead of a closing date.
    ''' </summary>
    Public FechaCierre As String
    Public Finalizado As Boolean
    Public dtDetalleInventario As dsAplicacion.DetalleInventarioDataTable
    ''' <summary>
    ''' Creating an object without a code starts a new inventory in the database straight away, so
    ''' call this only when a count is really being opened.
    ''' </summary>
    Sub New()
        InicializarVariables()
    End Sub
    ''' <summary>
    ''' Loads an existing inventory by number. If no row matches, every field keeps its default
    ''' value, for example NInventario stays 0, and later calls will then filter by inventory 0.
    ''' </summary>
    Sub New(ByVal Codigo As Integer)
        Dim dt As New DataTable
        ConsultaSQL("SELECT Operarios.Nombre As Operario, InventariosMateriasPrimas.* FROM InventariosMateriasPrimas  LEFT OUTER JOIN Operarios ON InventariosMateriasPrimas.NOperario=Operarios.NOperario WHERE InventariosMateriasPrimas.NInventario='" & Codigo & "'", dt)
        If dt.Rows.Count > 0 Then
            Dim R As DataRow
            R = dt.Rows(0)
            NInventario = ExtraeCampo(R.Item("NInventario"), "", "dd/MM/yy")
            Observaciones = ExtraeCampo(R.Item("Observaciones"), "", "dd/MM/yy")
            NOperario = ExtraeCampo(R.Item("NOperario"), "", "dd/MM/yy")
            NombreOperario = ExtraeCampo(R.Item("Operario"), "", "dd/MM/yy")
            ' A null FechaRegularizacion means the inventory has not been finalised, so today's
            ' server date is shown as the closing date.
            FechaCierre = IIf(IsDBNull(R.Item("FechaRegularizacion")), ObtenerFechaServidor, R.Item("FechaRegularizacion"))
            ' Fecha is read without a null check, so the header row must have an opening date or
            ' the conversion to Date fails.
            FechaApertura = R.Item("Fecha")
            Finalizado = ExtraeCampo(R.Item("Finalizado"), False, "dd/MM/yy")
        End If
    End Sub

    'Duplica las comillas simples de un texto que se incluye en una consulta
    Private Shared Function TextoSQL(ByVal Valor As String) As String
        ' Only the text parameters of the queries pass through here; numeric arguments are
        ' concatenated directly. For example, a colour written rojo'2 becomes rojo''2 inside the
        ' literal.
        Return Replace(Valor, "'", "''")
    End Function

    ''' <summary>
    ''' Returns one row per counted item and location with the net quantity moved since that row was
    ''' confirmed. Movements of the inventory document type are excluded, so regularisations made by
    ''' this count are not included. Unlike the other queries, it runs on its own connection built
    ''' from the local settings.
    ''' </summary>
    Function ComprobarMovimientosDespuesConfirmacion() As DataTable
        'Obtiene el recuento actual independiente del stock de cada uno de los elementos del inventario
        Dim cnn As New SqlConnection
        Dim R As dsDatosLocales.ConexionSQLRow
        Dim DatosLocales As New clsDatosLocales
        Dim strConexion As String
        Dim BBDD As String

        ' Uses the first stored connection entry. An empty settings table makes this index fail
        ' before anything is opened.
        R = DatosLocales.DatosLocales.ConexionSQL(0)
        ' This also overwrites the shared BaseDatosApli value as a side effect.
        BaseDatosApli = R.Base
        ' Company "00" uses the base name unchanged. Any other company gets its code appended, so
        ' a base named Gestion with company 03 gives the catalog Gestion03.
        If Empresa = "00" Then
            BBDD = BaseDatosApli
        Else
            BBDD = BaseDatosApli & Empresa
        End If

        ' Server, user, password and catalog each pass through ValorCadenaConexion before being
        ' joined. The server name is also sent as the workstation id.
        strConexion = "workstation id=" & ValorCadenaConexion(R.Servidor) & ";packet size=4096" & ";data source=" & ValorCadenaConexion(R.Servidor) & ";user id=" & ValorCadenaConexion(R.Usuario) & ";pwd=" & ValorCadenaConexion(R.Contraseña) & ";Connect Timeout=30" & ";initial catalog=" & ValorCadenaConexion(BBDD) & ";"
        cnn.ConnectionString = strConexion
        cnn.Open()

        Dim ds As DataSet
        Try

        ' The join needs all seven key columns to be equal, including NLote. By SQL equality a
        ' NULL lot never matches, even though the lot is shown through isnull. For a detail row
        ' with no FechaConfirmacion, the cut-off falls back to the current server date, so only
        ' movements dated later than now would count. Ubicacion is built as
        ' warehouse-aisle-row-height, for example A-3-2-1.
        ConsultaSQL("SELECT sum(MovimientosMateriasPrimas.Cantidad) as Mov,DetalleInventarioMateriasPrimas.NMateriaPrima, DetalleInventarioMateriasPrimas.Color,isnull(DetalleInventarioMateriasPrimas.NLote,'') AS NLote,MovimientosMateriasPrimas.NAlmacen + '-' + CAST(MovimientosMateriasPrimas.NPasillo AS varchar)  + '-' + CAST(MovimientosMateriasPrimas.Hilera AS varchar) + '-' + CAST(MovimientosMateriasPrimas.Altura AS varchar) AS Ubicacion  FROM DetalleInventarioMateriasPrimas INNER JOIN  MovimientosMateriasPrimas ON DetalleInventarioMateriasPrimas.NMateriaPrima = MovimientosMateriasPrimas.NMateriaPrima AND  DetalleInventarioMateriasPrimas.Color = MovimientosMateriasPrimas.Color AND  DetalleInventarioMateriasPrimas.NAlmacen = MovimientosMateriasPrimas.NAlmacen AND  DetalleInventarioMateriasPrimas.NPasillo = MovimientosMateriasPrimas.NPasillo AND  DetalleInventarioMateriasPrimas.Hilera = MovimientosMateriasPrimas.Hilera AND  DetalleInventarioMateriasPrimas.Altura = MovimientosMateriasPrimas.Altura AND  DetalleInventarioMateriasPrimas.NLote = MovimientosMateriasPrimas.NLote WHERE (DetalleInventarioMateriasPrimas.NInventario = '" & NInventario & "') AND (MovimientosMateriasPrimas.TipoDocumento <> '" & clsMateriasPrimas.TiposDocumentos.Inventario & "') AND  (MovimientosMateriasPrimas.Fecha > ISNULL(DetalleInventarioMateriasPrimas.FechaConfirmacion, '" & ObtenerFechaServidor & "'))  GROUP BY DetalleInventarioMateriasPrimas.NMateriaPrima, DetalleInventarioMateriasPrimas.Color, DetalleInventarioMateriasPrimas.NLote, MovimientosMateriasPrimas.NAlmacen,  MovimientosMateriasPrimas.NPasillo, MovimientosMateriasPrimas.Hilera, MovimientosMateriasPrimas.Altura", ds, cnn, True)
        Finally
            ' The connection is closed whether or not the query succeeds; any exception still
            ' propagates to the caller.
            cnn.Close()
        End Try

        ' The caller gets the first table of the filled data set.
        Return ds.Tables(0)
    End Function

    ''' <summary>
    ''' Computes the same post-confirmation sum as ComprobarMovimientosDespuesConfirmacion, but for
    ''' a single item, colour, lot and location, and on the shared connection used by ConsultaSQL.
    ''' </summary>
    Function ObtenerMovimientosDespuesConfirmacion(ByVal NMateriaPrima As Integer, ByVal Color As String, ByVal NLote As String, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer) As Decimal
        Dim dt As New DataTable
        ' The WHERE clause filters on DetalleInventarioMateriasPrimas.NInventario, which drops
        ' movement rows with no matching detail row. Only locations recorded in this inventory can
        ' contribute.
        ConsultaSQL("SELECT SUM(MovimientosMateriasPrimas.Cantidad) AS Mov " & _
                     " FROM MovimientosMateriasPrimas LEFT OUTER JOIN   DetalleInventarioMateriasPrimas ON MovimientosMateriasPrimas.NMateriaPrima = DetalleInventarioMateriasPrimas.NMateriaPrima AND " & _
                     "  MovimientosMateriasPrimas.Color = DetalleInventarioMateriasPrimas.Color AND   MovimientosMateriasPrimas.NPasillo = DetalleInventarioMateriasPrimas.NPasillo AND   MovimientosMateriasPrimas.Hilera = DetalleInventarioMateriasPrimas.Hilera AND   MovimientosMateriasPrimas.Altura = DetalleInventarioMateriasPrimas.Altura AND  MovimientosMateriasPrimas.NAlmacen = DetalleInventarioMateriasPrimas.NAlmacen AND  MovimientosMateriasPrimas.NLote = DetalleInventarioMateriasPrimas.NLote " & _
                     " WHERE DetalleInventarioMateriasPrimas.NInventario='" & NInventario & "' AND MovimientosMateriasPrimas.TipoDocumento<>'" & clsMateriasPrimas.TiposDocumentos.Inventario & "' AND  " & _
                     "MovimientosMateriasPrimas.Fecha > ISNULL(DetalleInventarioMateriasPrimas.FechaConfirmacion,'" & ObtenerFechaServidor & "') AND  MovimientosMateriasPrimas.NMateriaPrima='" & NMateriaPrima & "' AND MovimientosMateriasPrimas.Color='" & TextoSQL(Color) & "' AND MovimientosMateriasPrimas.NLote='" & TextoSQL(NLote) & "' AND " & _
                     "MovimientosMateriasPrimas.NAlmacen='" & TextoSQL(NAlmacen) & "' AND MovimientosMateriasPrimas.NPasillo='" & NPasillo & "' AND MovimientosMateriasPrimas.Hilera='" & Hilera & "' AND MovimientosMateriasPrimas.Altura='" & Altura & "' GROUP BY MovimientosMateriasPrimas.NMateriaPrima, " & _
                     " MovimientosMateriasPrimas.Color, MovimientosMateriasPrimas.NLote,  MovimientosMateriasPrimas.NAlmacen, MovimientosMateriasPrimas.NPasillo, MovimientosMateriasPrimas.Hilera, MovimientosMateriasPrimas.Altura", dt)


        ' Because of the GROUP BY, a location with no qualifying movements returns no row at all
        ' rather than a zero row. That case is caught here and reported as 0.
        If dt.Rows.Count > 0 Then

            Return ExtraeCampo(dt.Rows(0).Item("Mov"), 0, "dd/MM/yy")

        Else

            Return 0

        End If

    End Function

    ''' <summary>
    ''' An inventory counts as open when Finalizado is 0 or NULL. Any such row, from any inventory
    ''' number, makes this return True.
    ''' </summary>
    Shared Function ComprobarInventarioActivo() As Boolean
        Dim dt As New DataTable
        ConsultaSQL("SELECT * FROM InventariosMateriasPrimas WHERE isnull(Finalizado,0)=0", dt)
        If dt.Rows.Count > 0 Then Return True Else Return False

    End Function


    ''' <summary>
    ''' Returns the highest-numbered open inventory. With no open inventory, MAX still yields one
    ''' row holding NULL, and that NULL goes to ExtraeCampo with 0 as the fallback.
    ''' </summary>
    Shared Function ObtenerInventarioActivo() As Integer
        Dim dt As New DataTable
        ConsultaSQL("SELECT MAX(NInventario) AS max FROM InventariosMateriasPrimas WHERE isnull(Finalizado,0)=0", dt)
        If dt.Rows.Count > 0 Then Return ExtraeCampo(dt.Rows(0).Item("max"), 0, "dd/MM/yy") Else Return 0

    End Function


    ''' <summary>
    ''' Matches on the full key of this inventory: item, colour, lot, warehouse, aisle, row and
    ''' height.
    ''' </summary>
    Function ComprobarRegistroArticuloUbicacion(ByVal NMateriaPrima As Integer, ByVal Color As String, ByVal NLote As String, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer) As Boolean
        Dim dt As New DataTable
        ConsultaSQL("SELECT * FROM DetalleInventarioMateriasPrimas WHERE NInventario='" & NInventario & "' AND NMateriaPrima='" & NMateriaPrima & "'  AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "'", dt)
        If dt.Rows.Count > 0 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Nothing here checks for existing rows. The location is added both to this inventory's detail
    ''' and to StockUbicacionMP, without quantities. ComprobarRegistroArticuloUbicacion answers
    ''' whether the detail row already exists.
    ''' </summary>
    Sub AgregarRegistroArticuloUbicacion(ByVal NMateriaPrima As Integer, ByVal Color As String, ByVal NLote As String, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer)
        EjecutaSQL("INSERT INTO DetalleInventarioMateriasPrimas (NInventario,NMateriaPrima,Color,NLote,NAlmacen,NPasillo,Hilera,Altura) VALUES ('" & NInventario & "','" & NMateriaPrima & "','" & TextoSQL(Color) & "','" & TextoSQL(NLote) & "','" & TextoSQL(NAlmacen) & "','" & NPasillo & "','" & Hilera & "','" & Altura & "')")
        EjecutaSQL("INSERT INTO StockUbicacionMP (NMateriaPrima,Color,NLote,NAlmacen,NPasillo,Hilera,Altura) VALUES ('" & NMateriaPrima & "','" & TextoSQL(Color) & "','" & TextoSQL(NLote) & "','" & TextoSQL(NAlmacen) & "','" & NPasillo & "','" & Hilera & "','" & Altura & "')")
    End Sub

    ''' <summary>
    ''' Here the lot is the last parameter, unlike the Agregar and Comprobar methods where it
    ''' follows the colour, so check argument order when calling.
    ''' </summary>
    Sub EliminarRegistroArticuloUbicacion(ByVal NMateriaPrima As Integer, ByVal Color As String, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer, ByVal NLote As String)
        EjecutaSQL("DELETE DetalleInventarioMateriasPrimas WHERE NInventario='" & NInventario & "' AND NMateriaPrima='" & NMateriaPrima & "' AND Color='" & TextoSQL(Color) & "'  AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NLote='" & TextoSQL(NLote) & "'")
        ' clsMateriasPrimas takes the lot right after the colour, so the arguments are reordered
        ' here.
        clsMateriasPrimas.EliminarMateriaUbicacionStock(NMateriaPrima, Color, NLote, NAlmacen, NPasillo, Hilera, Altura)
    End Sub

    ''' <summary>
    ''' Undoes an inventory. First it removes this inventory's regularisation movements. Then, for
    ''' each confirmed location, it posts a correction so stock equals the opening quantity plus the
    ''' movements made since confirmation. Finally it deletes the header and all detail rows.
    ''' </summary>
    Sub CancelarInventario()
        ' This runs before the stock query below, so CantidadStock is read after these movements
        ' have been removed.
        clsMateriasPrimas.EliminarMovimientosDocumento(NInventario, clsMateriasPrimas.TiposDocumentos.Inventario)
        Dim DataT As New DataTable
        'Recupera las cantidades anteriores al inventario, en los artículos confirmados, para recuperar el estado inicial 
        ConsultaSQL("SELECT DetalleInventarioMateriasPrimas.NAlmacen, DetalleInventarioMateriasPrimas.NPasillo, DetalleInventarioMateriasPrimas.Hilera, DetalleInventarioMateriasPrimas.Altura, DetalleInventarioMateriasPrimas.NMateriaPrima, " & _
                    " DetalleInventarioMateriasPrimas.Color, DetalleInventarioMateriasPrimas.NLote, ISNULL(DetalleInventarioMateriasPrimas.CantidadAnt, 0) AS CantidadApertura, ISNULL(T1.Mov, 0)  AS CantidadMovimientos, ISNULL(StockUbicacionMP.Cantidad, 0) AS CantidadStock " & _
                    " FROM (SELECT SUM(MovimientosMateriasPrimas.Cantidad) AS Mov, MovimientosMateriasPrimas.NMateriaPrima, " & _
                         " MovimientosMateriasPrimas.Color, MovimientosMateriasPrimas.NLote,  MovimientosMateriasPrimas.NAlmacen, MovimientosMateriasPrimas.NPasillo, MovimientosMateriasPrimas.Hilera, MovimientosMateriasPrimas.Altura " & _
                          " FROM MovimientosMateriasPrimas LEFT OUTER JOIN  " & _
                          "DetalleInventarioMateriasPrimas ON MovimientosMateriasPrimas.NMateriaPrima = DetalleInventarioMateriasPrimas.NMateriaPrima AND   MovimientosMateriasPrimas.Color = DetalleInventarioMateriasPrimas.Color AND   MovimientosMateriasPrimas.NLote = DetalleInventarioMateriasPrimas.NLote AND   MovimientosMateriasPrimas.NAlmacen = DetalleInventarioMateriasPrimas.NAlmacen AND " & _
                          "MovimientosMateriasPrimas.NPasillo = DetalleInventarioMateriasPrimas.NPasillo AND   MovimientosMateriasPrimas.Hilera = DetalleInventarioMateriasPrimas.Hilera And MovimientosMateriasPrimas.Altura = DetalleInventarioMateriasPrimas.Altura  WHERE (DetalleInventarioMateriasPrimas.NInventario = '" & NInventario & "') AND " & _
                          "  (MovimientosMateriasPrimas.TipoDocumento <> '" & clsMateriasPrimas.TiposDocumentos.Inventario & "') AND  (MovimientosMateriasPrimas.Fecha > ISNULL(DetalleInventarioMateriasPrimas.FechaConfirmacion, '" & ObtenerFechaServidor() & "'))  GROUP BY MovimientosMateriasPrimas.NMateriaPrima, MovimientosMateriasPrimas.Color,MovimientosMateriasPrimas.NLote, MovimientosMateriasPrimas.NAlmacen,   MovimientosMateriasPrimas.NPasillo, MovimientosMateriasPrimas.Hilera, MovimientosMateriasPrimas.Altura) AS T1 RIGHT OUTER JOIN " & _
                      " DetalleInventarioMateriasPrimas ON T1.Altura = DetalleInventarioMateriasPrimas.Altura AND T1.Hilera = DetalleInventarioMateriasPrimas.Hilera AND T1.NPasillo = DetalleInventarioMateriasPrimas.NPasillo AND   T1.NMateriaPrima = DetalleInventarioMateriasPrimas.NMateriaPrima  AND T1.Color = DetalleInventarioMateriasPrimas.Color AND T1.NLote = DetalleInventarioMateriasPrimas.NLote AND " & _
                        " T1.NAlmacen = DetalleInventarioMateriasPrimas.NAlmacen LEFT OUTER JOIN  MateriasPrimas ON DetalleInventarioMateriasPrimas.NMateriaPrima = MateriasPrimas.NMateriaPrima LEFT OUTER JOIN " & _
                        " StockUbicacionMP ON DetalleInventarioMateriasPrimas.NMateriaPrima = StockUbicacionMP.NMateriaPrima AND DetalleInventarioMateriasPrimas.Color = StockUbicacionMP.Color AND DetalleInventarioMateriasPrimas.NLote = StockUbicacionMP.NLote AND " & _
                        " DetalleInventarioMateriasPrimas.NAlmacen = StockUbicacionMP.NAlmacen AND  DetalleInventarioMateriasPrimas.NPasillo = StockUbicacionMP.NPasillo AND DetalleInventarioMateriasPrimas.Hilera = StockUbicacionMP.Hilera AND   DetalleInventarioMateriasPrimas.Altura = StockUbicacionMP.Altura  WHERE     (DetalleInventarioMateriasPrimas.Confirmado = 1) AND (DetalleInventarioMateriasPrimas.NInventario = '" & NInventario & "')", DataT)

        ' Each correction is opening + movements - current stock, added as a Sumar operation. For
        ' example, opening 10, later movements -3 and stock 12 give 10 + (-3) - 12 = -5, which
        ' aims at a stock of 7. The correction is posted as a movement of the inventory document
        ' type carrying this NInventario.
        For Each R As DataRow In DataT.Rows
            clsMateriasPrimas.OperacionStock(R.Item("NMateriaPrima"), R.Item("Color"), R.Item("NAlmacen"), R.Item("NPasillo"), R.Item("Hilera"), R.Item("Altura"), R.Item("CantidadApertura") + R.Item("CantidadMovimientos") - R.Item("CantidadStock"), clsMateriasPrimas.OperacionesStock.Sumar, clsMateriasPrimas.TiposDocumentos.Inventario, NInventario, 0, ObtenerFechaServidor, NOperario, , R.Item("NLote"))
        Next

        ' The deletes come last because the query above needs the detail rows, in particular
        ' CantidadAnt and FechaConfirmacion.
        EjecutaSQL("DELETE InventariosMateriasPrimas WHERE NInventario='" & NInventario & "'")
        EjecutaSQL("DELETE DetalleInventarioMateriasPrimas WHERE NInventario='" & NInventario & "'")


    End Sub

    ''' <summary>
    ''' Closes the count: stamps the regularisation date and Finalizado on the header. It then
    ''' copies the current location stock and the current average cost into every detail row of this
    ''' inventory.
    ''' </summary>
    Sub FinalizarInventario()
        EjecutaSQL("UPDATE InventariosMateriasPrimas SET FechaRegularizacion='" & ObtenerFechaServidor() & "', Finalizado=1 WHERE NInventario='" & NInventario & "'")
        ' Each value comes from a correlated subquery. A detail row whose stock location or raw
        ' material no longer exists gets NULL in Cantidad or PrecioCoste.
        EjecutaSQL("UPDATE DetalleInventarioMateriasPrimas SET " _
                      & " Cantidad = (SELECT Cantidad FROM StockUbicacionMP WHERE StockUbicacionMP.NMateriaPrima=DetalleInventarioMateriasPrimas.NMateriaPrima AND StockUbicacionMP.Color=DetalleInventarioMateriasPrimas.Color AND StockUbicacionMP.NLote=DetalleInventarioMateriasPrimas.NLote AND StockUbicacionMP.NAlmacen=DetalleInventarioMateriasPrimas.NAlmacen AND StockUbicacionMP.NPasillo=DetalleInventarioMateriasPrimas.NPasillo AND StockUbicacionMP.Hilera=DetalleInventarioMateriasPrimas.Hilera AND StockUbicacionMP.Altura=DetalleInventarioMateriasPrimas.Altura), " _
                      & " PrecioCoste = (SELECT CosteMedio FROM MateriasPrimas WHERE MateriasPrimas.NMateriaPrima=DetalleInventarioMateriasPrimas.NMateriaPrima) " _
                      & " WHERE NInventario='" & NInventario & "'")
    End Sub

    ''' <summary>
    ''' The order matters. The number must be assigned before the header insert, and the header must
    ''' exist before the detail snapshot is loaded under the same number. The operator comes from
    ''' the current session values.
    ''' </summary>
    Private Sub InicializarVariables()
        NInventario = AsignarCodigo()
        NOperario = NOperarioActual
        NombreOperario = OperarioActual
        FechaApertura = ObtenerFechaServidor()
        FechaCierre = ObtenerFechaServidor()
        Finalizado = False
        EjecutaSQL("INSERT INTO InventariosMateriasPrimas(NInventario,Fecha,NOperario) VALUES ('" & NInventario & "','" & ObtenerFechaServidor() & "','" & NOperario & "')")
        CargarStockUbicacion()
    End Sub
    'carga inicial en el inventario con los datos del stock ubicaciones
    Private Sub CargarStockUbicacion()
        ' Copies every stock location as a detail row, storing its current quantity in
        ' CantidadAnt. CancelarInventario and un-confirming in ActualizarCantidadRecuento later
        ' rebuild stock from this opening figure.
        EjecutaSQL("INSERT INTO DetalleInventarioMateriasPrimas (NInventario,NMateriaPrima,Color,NLote,NAlmacen,NPasillo,Hilera,Altura,CantidadAnt) " _
                    & " SELECT DISTINCT '" & NInventario & "' AS NInventario, NMateriaPrima,Color,NLote,NAlmacen,NPasillo,Hilera,Altura,Cantidad AS CantidadAnt FROM StockUbicacionMP")
    End Sub
    'devuelve el maximo codigo +1
    Shared Function AsignarCodigo() As Integer
        ' MAX over an empty table still returns one row holding NULL, which ExtraeCampo turns into
        ' 0, so the first inventory gets 1. With a maximum of 41, the next code is 42. The
        ' zero-row branch only covers a query that returns nothing.
        Dim DT As New DataTable
        ConsultaSQL("SELECT MAX(NInventario) as Maximo FROM InventariosMateriasPrimas", DT)
        If DT.Rows.Count = 0 Then
            Return 1
        Else
            Return ExtraeCampo(DT.Rows(0).Item(0), 0, "dd/MM/yy") + 1
        End If
    End Function

    ''' <summary>
    ''' Builds the counting grid. It lists every stock location whose item exists in MateriasPrimas
    ''' (inner join), alongside this inventory's detail (T2) and the movements since each
    ''' confirmation (T1). Missing values come back as 0.
    ''' </summary>
    Function CargarTablaInventario(ByVal Filtro As String) As dsAplicacion.DetalleInventarioMateriasPrimasDataTable
        Dim dt = New dsAplicacion.DetalleInventarioMateriasPrimasDataTable

        ' Filtro is appended as raw SQL after WHERE 1 = 1, so it must start with AND, for example
        ' " AND StockUbicacionMP.NAlmacen='A'". An empty string lists everything. The sort uses
        ' the location text, so A-10-1-1 comes before A-2-1-1.
        ConsultaSQL("SELECT StockUbicacionMP.Nalmacen + '-' + CAST(StockUbicacionMP.NPasillo AS varchar) + '-' + CAST(StockUbicacionMP.Hilera AS varchar)  + '-' + CAST(StockUbicacionMP.Altura AS varchar) AS Ubicacion, StockUbicacionMP.NMateriaPrima, StockUbicacionMP.Color, StockUbicacionMP.NLote ,ISNULL(T2.CantidadAnt , 0) AS CantidadApertura,  " & _
      "ISNULL(T1.Mov, 0)  AS CantidadMovimientos, ISNULL(T2.Cantidad, 0) AS CantidadRecuento, ISNULL(StockUbicacionMP.Cantidad, 0) AS CantidadActual,   " & _
          "ISNULL(T2.Confirmado, 0) AS Confirmado, ISNULL(T2.PrecioCoste, 0) AS PrecioCoste,MateriasPrimas.referencia,MateriasPrimas.Nombre as Articulo,ISNULL(MateriasPrimas.CosteMedio,0) as CosteMedio " & _
            " FROM StockUbicacionMP INNER JOIN MateriasPrimas ON StockUbicacionMP.NMateriaPrima = MateriasPrimas.NMateriaPrima LEFT OUTER JOIN " & _
  " (SELECT NInventario, NMateriaPrima, Color,NLote, NAlmacen, NPasillo, Hilera, Altura, CantidadAnt, Cantidad, ISNULL(PrecioCoste,0) AS PrecioCoste, Confirmado,   " & _
                  "FechaConfirmacion " & _
                  " FROM DetalleInventarioMateriasPrimas AS DetalleInventarioMateriasPrimas_1  WHERE (NInventario = '" & NInventario & "')) AS T2 ON StockUbicacionMP.NMateriaPrima = T2.NMateriaPrima AND " & _
        " StockUbicacionMP.Color = T2.Color AND StockUbicacionMP.NLote = T2.NLote AND StockUbicacionMP.Nalmacen = T2.NAlmacen AND StockUbicacionMP.NPasillo = T2.NPasillo AND " & _
         "  StockUbicacionMP.Hilera = T2.Hilera AND StockUbicacionMP.Altura = T2.Altura left OUTER JOIN " & _
              " (SELECT SUM(MovimientosMateriasPrimas.Cantidad) AS Mov, MovimientosMateriasPrimas.NMateriaPrima, MovimientosMateriasPrimas.Color, MovimientosMateriasPrimas.NLote,  " & _
                  "MovimientosMateriasPrimas.NAlmacen, MovimientosMateriasPrimas.NPasillo, MovimientosMateriasPrimas.Hilera,   " & _
                  "MovimientosMateriasPrimas.Altura" & _
              " FROM MovimientosMateriasPrimas LEFT OUTER JOIN  " & _
                  "DetalleInventarioMateriasPrimas ON MovimientosMateriasPrimas.NMateriaPrima = DetalleInventarioMateriasPrimas.NMateriaPrima AND   MovimientosMateriasPrimas.Color = DetalleInventarioMateriasPrimas.Color AND " & _
                  "  MovimientosMateriasPrimas.NLote = DetalleInventarioMateriasPrimas.NLote AND   MovimientosMateriasPrimas.NAlmacen = DetalleInventarioMateriasPrimas.NAlmacen AND  " & _
                  "MovimientosMateriasPrimas.NPasillo = DetalleInventarioMateriasPrimas.NPasillo AND  MovimientosMateriasPrimas.Hilera = DetalleInventarioMateriasPrimas.Hilera AND  MovimientosMateriasPrimas.Altura = DetalleInventarioMateriasPrimas.Altura  WHERE (DetalleInventarioMateriasPrimas.NInventario = '" & NInventario & "') AND " & _
                  " (MovimientosMateriasPrimas.TipoDocumento <> '" & clsMateriasPrimas.TiposDocumentos.Inventario & "') AND  (MovimientosMateriasPrimas.Fecha > ISNULL(DetalleInventarioMateriasPrimas.FechaConfirmacion, '" & ObtenerFechaServidor() & "'))  GROUP BY MovimientosMateriasPrimas.NMateriaPrima, MovimientosMateriasPrimas.Color,MovimientosMateriasPrimas.NLote, MovimientosMateriasPrimas.NAlmacen,  MovimientosMateriasPrimas.NPasillo, MovimientosMateriasPrimas.Hilera, MovimientosMateriasPrimas.Altura) AS T1 ON " & _
          " StockUbicacionMP.NMateriaPrima = T1.NMateriaPrima AND StockUbicacionMP.Color = T1.Color AND StockUbicacionMP.NLote = T1.NLote AND StockUbicacionMP.Nalmacen = T1.NAlmacen AND  " & _
          "StockUbicacionMP.NPasillo = T1.NPasillo And StockUbicacionMP.Hilera = T1.Hilera And StockUbicacionMP.Altura = T1.Altura  WHERE 1 = 1 " & Filtro & " ORDER BY Ubicacion, ISNULL(MateriasPrimas.Referencia, N''), StockUbicacionMP.Color", dt)

        ' The typed table is filled by column name, so the aliases in the query must match its
        ' columns.
        Return dt

    End Function

    ''' <summary>
    ''' Called when a grid row is confirmed or un-confirmed. Ubicacion must be in the
    ''' warehouse-aisle-row-height text form that CargarTablaInventario produces. Cantidad is the
    ''' counted text, possibly empty.
    ''' </summary>
    Sub ActualizarCantidadRecuento(ByVal NMateriaPrima As Integer, ByVal Ubicacion As String, ByVal Color As String, ByVal NLote As String, ByVal Cantidad As String, ByVal Confirmado As Boolean)
        Dim NAlmacen As String
        Dim NPasillo As Integer
        Dim Hilera As Integer
        Dim Altura As Integer
        Dim QTYInv As Decimal 'Stock en el momento del inventario
        Dim QTYMov As Decimal 'Total de movimientos posteriore al inventario
        Dim PrecioCosteActual As Decimal
        Dim StockActual As Decimal
        Dim DT As New DataTable
        Dim A() As String


        'Extrae los datos de la ubicacion
        A = Ubicacion.Split("-")
        NAlmacen = A(0)
        NPasillo = A(1)
        Hilera = A(2)
        Altura = A(3)

        'Busca el precio de coste actual del artículo para asignarlo a la ubicacion de inventario
        ConsultaSQL("Select CosteMedio from MateriasPrimas where NMateriaPrima='" & NMateriaPrima & "'", DT)
        If DT.Rows.Count > 0 Then
            ' A NULL CosteMedio cannot be assigned to a Decimal, so the item must have a cost
            ' value. A missing item gives a cost of 0 through the Else branch.
            PrecioCosteActual = DT.Rows(0).Item("CosteMedio")
        Else
            PrecioCosteActual = 0
        End If

        'Obtiene las cantidades en stock 
        StockActual = clsMateriasPrimas.StockMateria(NMateriaPrima, Color, NAlmacen, NPasillo, Hilera, Altura, NLote)

        ' Confirming with a typed quantity posts the difference. For example, counted 15 with
        ' stock 12 gives a Sumar of 3. An empty cell posts nothing and records the current stock
        ' as the counted quantity.
        If Confirmado Then
            If Not Cantidad = "" Then
                'Regulariza el stock a la cantidad contada
                clsMateriasPrimas.OperacionStock(NMateriaPrima, Color, NAlmacen, NPasillo, Hilera, Altura, Cantidad - StockActual, clsMateriasPrimas.OperacionesStock.Sumar, clsMateriasPrimas.TiposDocumentos.Inventario, NInventario, 0, ObtenerFechaServidor, NOperario, 1, NLote)
                'Actualizo tabla
                ConsultaSQL("SELECT * FROM  DetalleInventarioMateriasPrimas WHERE NMateriaPrima='" & NMateriaPrima & "'  AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NInventario='" & NInventario & "'", DT)

                ' Locations that were not in the opening snapshot have no detail row yet, so one
                ' is inserted already confirmed; otherwise the existing row is updated.
                If DT.Rows.Count > 0 Then
                    EjecutaSQL("UPDATE DetalleInventarioMateriasPrimas SET FechaConfirmacion='" & ObtenerFechaServidor() & "', Confirmado='1', " & _
                               " PrecioCoste='" & Str(TextoNumerico(PrecioCosteActual)) & "' , Cantidad='" & Str(TextoNumerico(Cantidad)) & "' WHERE NMateriaPrima='" & NMateriaPrima & "' AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NInventario='" & NInventario & "'")
                Else
                    EjecutaSQL("INSERT INTO DetalleInventarioMateriasPrimas (NInventario,NMateriaPrima,Color,NLote,NAlmacen,NPasillo,Hilera,Altura,FechaConfirmacion,Confirmado,PrecioCoste,Cantidad) VALUES ('" & NInventario & "','" & NMateriaPrima & "','" & TextoSQL(Color) & "','" & TextoSQL(NLote) & "','" & TextoSQL(NAlmacen) & "','" & NPasillo & "','" & Hilera & "','" & Altura & "','" & ObtenerFechaServidor() & "','1','" & Str(TextoNumerico(PrecioCosteActual)) & "','" & Str(TextoNumerico(Cantidad)) & "')")
                End If
            Else 'Casilla vacia, regularizo a lo que hay en Stock y confirmo
                ConsultaSQL("SELECT * FROM  DetalleInventarioMateriasPrimas WHERE NMateriaPrima='" & NMateriaPrima & "' AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NInventario='" & NInventario & "'", DT)
                ' Same update-or-insert as above, but the stored quantity is the stock read
                ' earlier, so confirming an empty cell leaves stock unchanged.
                If DT.Rows.Count > 0 Then
                    EjecutaSQL("UPDATE DetalleInventarioMateriasPrimas SET FechaConfirmacion='" & ObtenerFechaServidor() & "', Confirmado='1', " & _
                                " PrecioCoste='" & Str(TextoNumerico(PrecioCosteActual)) & "' , Cantidad='" & Str(TextoNumerico(StockActual)) & "' WHERE NMateriaPrima='" & NMateriaPrima & "'  AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NInventario='" & NInventario & "'")
                Else
                    EjecutaSQL("INSERT INTO DetalleInventarioMateriasPrimas (NInventario,NMateriaPrima,Color,NLote,NAlmacen,NPasillo,Hilera,Altura,FechaConfirmacion,Confirmado,PrecioCoste,Cantidad) VALUES ('" & NInventario & "','" & NMateriaPrima & "','" & TextoSQL(Color) & "','" & TextoSQL(NLote) & "','" & TextoSQL(NAlmacen) & "','" & NPasillo & "','" & Hilera & "','" & Altura & "','" & ObtenerFechaServidor() & "','1','" & Str(TextoNumerico(PrecioCosteActual)) & "','" & Str(TextoNumerico(StockActual)) & "')")
                End If
            End If
        Else 'Desmarca
            'Desmarca confirmacion y elimino regularizacion
            ConsultaSQL("SELECT * FROM DetalleInventarioMateriasPrimas WHERE FechaConfirmacion IS NOT NULL AND NMateriaPrima='" & NMateriaPrima & "' AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NInventario='" & NInventario & "'", DT)
            ' Only a row that was actually confirmed is reverted. Un-confirming an unconfirmed
            ' location does nothing.
            If DT.Rows.Count > 0 Then
                ' The opening quantity comes from the snapshot. A NULL, as in rows inserted at
                ' confirmation time, goes to ExtraeCampo with 0 as the fallback.
                QTYInv = ExtraeCampo(DT.Rows(0).Item("CantidadAnt"), 0, "dd/MM/yy")
                ' This must run before FechaConfirmacion is cleared below, because the movement
                ' window starts at that date.
                QTYMov = ObtenerMovimientosDespuesConfirmacion(NMateriaPrima, Color, NLote, NAlmacen, NPasillo, Hilera, Altura)
                'Elimina la regularización de las entradias o salidas regularizadas 
                clsMateriasPrimas.EliminarMovimientosDocumento(NInventario, clsMateriasPrimas.TiposDocumentos.Inventario, NMateriaPrima, Color, NLote, NAlmacen, NPasillo, Hilera, Altura)
                'Actualizo tabla
                clsMateriasPrimas.OperacionStock(NMateriaPrima, Color, NAlmacen, NPasillo, Hilera, Altura, QTYInv + QTYMov - StockActual, clsMateriasPrimas.OperacionesStock.Sumar, clsMateriasPrimas.TiposDocumentos.Inventario, NInventario, 0, ObtenerFechaServidor, NOperario, , NLote)
                ' Clears the confirmation so later movement windows fall back to the server date.
                ' The typed Cantidad text is still stored.
                EjecutaSQL("UPDATE DetalleInventarioMateriasPrimas SET FechaConfirmacion=NULL, Confirmado='0', " & _
                          " PrecioCoste='" & Str(TextoNumerico(PrecioCosteActual)) & "' , Cantidad='" & Str(TextoNumerico(Cantidad)) & "' WHERE NMateriaPrima='" & NMateriaPrima & "' AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NInventario='" & NInventario & "'")
            End If
        End If


    End Sub


End Class
