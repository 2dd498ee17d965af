Imports System.Data.SqlClient


''' <summary>
''' Represents one stock count: a header row in Inventarios plus its lines in DetalleInventario, one
''' per article, size, colour, lot and location. The instance methods open, count, confirm,
''' unconfirm, cancel and close that count. NInventario is the key every instance method writes into
''' its SQL, so one of the two constructors must set it first. Stock corrections go through
''' clsDatosArticulo.OperacionStock with the Inventario document type and this count's number, which
''' is what lets CancelarInventario and unconfirming later remove them by document.
''' </summary>
Public Class clsInventario
    ''' <summary>
    ''' Number of the count; every instance query and update filters DetalleInventario or
    ''' Inventarios on it.
    ''' </summary>
    Public NInventario As Integer
    Public Observaciones As String
    ''' <summary>
    ''' Operator code stored in Inventarios and passed to OperacionStock with each correction this
    ''' count makes; NombreOperario is only the display name.
    ''' </summary>
    Public NOperario As String
    Public NombreOperario As String
    ''' <summary>
    ''' Set from Inventarios.Fecha, or from the server date when a new count is opened.
    ''' </summary>
    Public FechaApertura As Date
    ''' <summary>
    ''' Kept as text; for a count that is still open it holds the server's current date rather than
    ''' a stored closing date.
    ''' </summary>
    Public FechaCierre As String
    ''' <summary>
    ''' True once FinalizarInventario has written Finalizado=1; a null or 0 in the table means the
    ''' count is still active.
    ''' </summary>
    Public Finalizado As Boolean
    Public dtDetalleInventario As dsAplicacion.DetalleInventarioDataTable

    ''' <summary>
    ''' Building an object this way opens a new count in the database through InicializarVariables.
    ''' It inserts the header and snapshots every StockUbicacion row. To work on an existing count
    ''' without those side effects, use the Integer overload instead.
    ''' </summary>
    Public Sub New()
        InicializarVariables()
    End Sub

    ''' <summary>
    ''' Loads an existing count by number and joins Operarios to get the operator's name. If no row
    ''' matches, the fields keep their defaults (NInventario stays 0), and the instance methods then
    ''' work with count 0.
    ''' </summary>
    Public Sub New(ByVal Codigo As Integer)
        Dim dt As New DataTable

        ' The LEFT OUTER JOIN keeps the count even when its operator code has no row in Operarios;
        ' Operario is then null.
        ConsultaSQL("SELECT Operarios.Nombre As Operario, Inventarios.* FROM Inventarios  LEFT OUTER JOIN Operarios ON Inventarios.NOperario=Operarios.NOperario WHERE Inventarios.NInventario='" & Codigo & "'", dt)
        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                NInventario = ExtraeCampo(.Item("NInventario"), "", "dd/MM/yy")
                Observaciones = ExtraeCampo(.Item("Observaciones"), "", "dd/MM/yy")
                NOperario = ExtraeCampo(.Item("NOperario"), "", "dd/MM/yy")
                NombreOperario = ExtraeCampo(.Item("Operario"), "", "dd/MM/yy")
                ' A count that has not been finalised has no FechaRegularizacion yet, so the
                ' current server date is shown in its place.
                FechaCierre = IIf(IsDBNull(.Item("FechaRegularizacion")), ObtenerFechaServidor, .Item("FechaRegularizacion"))
                ' Read without ExtraeCampo, so the row must hold a non-null opening date;
                ' InicializarVariables always writes one.
                FechaApertura = .Item("Fecha")
                ' Finalizado can be null for counts never closed; False is passed as the fallback
                ' for that case.
                Finalizado = ExtraeCampo(.Item("Finalizado"), False, "dd/MM/yy")
            End With
        End If
    End Sub

    ''' <summary>
    ''' Doubles every single quote so a text value can sit inside the '...' literals these queries
    ''' build; for example a'b becomes a''b. Nothing is returned unchanged, and concatenating it
    ''' adds no characters.
    ''' </summary>
    Private Shared Function TextoSQL(ByVal Valor As String) As String
        If Valor Is Nothing Then Return Valor
        Return Valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns, for every line of this count, the sum of non-inventory movements dated after the
    ''' line's confirmation. Results are grouped by article, size, colour, lot and location, and
    ''' expressed in the article's default measure units. Unlike the other queries here, it builds
    ''' its own connection to the company database from the local connection settings. It passes
    ''' that connection and a larger timeout argument to ConsultaSQL, so the heavy join gets more
    ''' time.
    ''' </summary>
    Public Function ComprobarMovimientosDespuesConfirmacion() As DataTable
        Dim dtConexDatos As dsDatosLocales.ConexionSQLRow
        Dim DtsDatosLocales As New clsDatosLocales
        Dim strCon As String

        ' Takes the first row of the local connection settings; the shared BaseDatosApli is
        ' overwritten with its database name as a side effect.
        dtConexDatos = DtsDatosLocales.DatosLocales.ConexionSQL(0)
        BaseDatosApli = dtConexDatos.Base

        Dim sql As SqlClient.SqlConnection = New SqlClient.SqlConnection
        Dim Base As String
        Dim ds As DataSet

        ' Company "00" uses the base database name as it is; any other company code is appended to
        ' it, so a base of Datos with Empresa "03" connects to Datos03.
        Select Case Empresa
            Case "00"
                Base = BaseDatosApli
            Case Else
                Base = BaseDatosApli & Empresa
        End Select

        ' The server serves as both workstation id and data source, with SQL login credentials, a
        ' 30-second connect timeout and the company database as the initial catalog; each value
        ' goes through ValorCadenaConexion.
        strCon = "workstation id=" & ValorCadenaConexion(dtConexDatos.Servidor) & ";packet size=4096;data source=" & ValorCadenaConexion(dtConexDatos.Servidor) & ";user id=" & ValorCadenaConexion(dtConexDatos.Usuario) & _
                 ";pwd=" & ValorCadenaConexion(dtConexDatos.Contraseña) & ";Connect Timeout=30;initial catalog=" & ValorCadenaConexion(Base) & ";"
        sql.ConnectionString = strCon
        ' Opened before the Try, so if Open throws there is nothing to close and the Finally is
        ' not entered.
        sql.Open()
        Try

        ' The INNER JOINs keep only movements of articles with a default measure. Each movement is
        ' divided by that measure's quantity: 24 units with a measure of 12 add 2 to Mov. Because
        ' the WHERE filters on DetalleInventario.NInventario, only movements matching a line of
        ' this count on all eight key columns remain. A line with no FechaConfirmacion only counts
        ' movements dated after the current server date. Ubicacion is built as
        ' almacén-pasillo-hilera-altura, the same text ActualizarCantidadRecuento splits.
        ConsultaSQL("SELECT SUM(MovimientosArticulos.Cantidad/MedidasArticulos.Cantidad) AS Mov, MovimientosArticulos.NArticulo, MovimientosArticulos.Talla, MovimientosArticulos.Color, isnull(MovimientosArticulos.NLote,'') AS NLote, " & _
                                "MovimientosArticulos.NAlmacen + '-' + CAST(MovimientosArticulos.NPasillo AS varchar) + '-' + CAST(MovimientosArticulos.Hilera AS varchar) + '-' + CAST(MovimientosArticulos.Altura AS varchar) AS Ubicacion " & _
                                "FROM MedidasArticulos INNER JOIN " & _
                                "MedidasArticulosPorDefecto ON MedidasArticulos.NArticulo = MedidasArticulosPorDefecto.NArticulo AND MedidasArticulos.Talla = MedidasArticulosPorDefecto.Talla AND MedidasArticulos.Color = MedidasArticulosPorDefecto.Color AND " & _
                                "MedidasArticulos.NMedida = MedidasArticulosPorDefecto.NMedidaArticulo INNER JOIN " & _
                                "MovimientosArticulos ON MedidasArticulosPorDefecto.NArticulo = MovimientosArticulos.NArticulo AND MedidasArticulosPorDefecto.Talla = MovimientosArticulos.Talla AND MedidasArticulosPorDefecto.Color = MovimientosArticulos.Color LEFT OUTER JOIN " & _
                                "DetalleInventario ON MovimientosArticulos.NArticulo = DetalleInventario.NArticulo AND MovimientosArticulos.Color = DetalleInventario.Color AND MovimientosArticulos.Talla = DetalleInventario.Talla AND MovimientosArticulos.NLote = DetalleInventario.NLote AND MovimientosArticulos.NPasillo = DetalleInventario.NPasillo AND MovimientosArticulos.Hilera = DetalleInventario.Hilera AND MovimientosArticulos.Altura = DetalleInventario.Altura AND MovimientosArticulos.NAlmacen = DetalleInventario.NAlmacen " & _
                                "WHERE DetalleInventario.NInventario='" & NInventario & "' AND  MovimientosArticulos.TipoDocumento<>'" & clsDatosArticulo.TiposDocumentos.Inventario & "' AND  MovimientosArticulos.Fecha > ISNULL(DetalleInventario.FechaConfirmacion,'" & ObtenerFechaServidor & "') GROUP BY MovimientosArticulos.NArticulo, MovimientosArticulos.Talla, MovimientosArticulos.Color, MovimientosArticulos.NLote, MovimientosArticulos.NAlmacen, MovimientosArticulos.NPasillo, MovimientosArticulos.Hilera, MovimientosArticulos.Altura", ds, sql, True, 100000)
        Finally
            ' Runs whether the query succeeds or throws, so the connection opened above is always
            ' released.
            sql.Close()
        End Try

        ' The caller receives only the first table of the filled DataSet.
        ComprobarMovimientosDespuesConfirmacion = ds.Tables(0)
    End Function

    ''' <summary>
    ''' Totals the quantity already picked in order preparations whose state is EnCurso. Results are
    ''' grouped by article, size, colour and picked location, with no lot. The method does not
    ''' depend on NInventario; it uses CadenaConexion on a connection of its own that is closed in
    ''' the Finally.
    ''' </summary>
    Public Function ComprobarPreparacionesEnCurso() As DataTable
        Dim sql As SqlClient.SqlConnection = New SqlClient.SqlConnection
        Dim ds As DataSet

        sql.ConnectionString = CadenaConexion

        sql.Open()
        Try
        ' The LEFT OUTER JOIN keeps preparation lines that have no picked location yet; their Cant
        ' and location columns come back null and they are grouped together per article, size and
        ' colour.
        ConsultaSQL("SELECT SUM(DetallePreparacionPedidosUbicacionesPreparado.Cantidad) AS Cant, DetallePreparacionPedidos.NArticulo, DetallePreparacionPedidos.Talla, DetallePreparacionPedidos.Color, " & _
                    "DetallePreparacionPedidosUbicacionesPreparado.NAlmacen + '-' + CAST(DetallePreparacionPedidosUbicacionesPreparado.NPasillo AS varchar) + '-' + CAST(DetallePreparacionPedidosUbicacionesPreparado.Hilera AS varchar) + " & _
                    "'-' + CAST(DetallePreparacionPedidosUbicacionesPreparado.Altura AS varchar) AS Ubicacion FROM PreparacionesPedidos INNER JOIN DetallePreparacionPedidos ON PreparacionesPedidos.NPreparacion = DetallePreparacionPedidos.NPreparacion LEFT OUTER JOIN " & _
                    "DetallePreparacionPedidosUbicacionesPreparado ON DetallePreparacionPedidos.NConcepto = DetallePreparacionPedidosUbicacionesPreparado.NConcepto AND DetallePreparacionPedidos.NPreparacion = DetallePreparacionPedidosUbicacionesPreparado.NPreparacion " & _
                    "WHERE(PreparacionesPedidos.Estado = '" & clsPreparacionPedidos.EstadosPreparacion.EnCurso & "') GROUP BY DetallePreparacionPedidos.NArticulo, DetallePreparacionPedidos.Talla, DetallePreparacionPedidos.Color, DetallePreparacionPedidosUbicacionesPreparado.NAlmacen, " & _
                    "DetallePreparacionPedidosUbicacionesPreparado.NPasillo, DetallePreparacionPedidosUbicacionesPreparado.Hilera, DetallePreparacionPedidosUbicacionesPreparado.Altura", ds, sql)
        Finally
            sql.Close()
        End Try

        ComprobarPreparacionesEnCurso = ds.Tables(0)
    End Function

    ''' <summary>
    ''' Single-key form of ComprobarMovimientosDespuesConfirmacion. It uses the same date and
    ''' document-type rules, but also filters on lot, and returns raw units with no division by the
    ''' measure quantity. The result is 0 when nothing matches. ActualizarCantidadRecuento calls it
    ''' while the line's FechaConfirmacion is still set.
    ''' </summary>
    Public Function ObtenerMovimientosDespuesConfirmacion(ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal NLote As String, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer) As Decimal
        Dim dt As New DataTable

        ' Grouping by the full key that the WHERE also fixes leaves at most one row.
        ConsultaSQL("SELECT SUM(MovimientosArticulos.Cantidad) AS Mov " & _
                    " FROM  MovimientosArticulos LEFT OUTER JOIN " & _
                    "DetalleInventario ON MovimientosArticulos.NArticulo = DetalleInventario.NArticulo AND MovimientosArticulos.Color = DetalleInventario.Color AND MovimientosArticulos.Talla = DetalleInventario.Talla AND MovimientosArticulos.NLote = DetalleInventario.NLote AND MovimientosArticulos.NPasillo = DetalleInventario.NPasillo AND MovimientosArticulos.Hilera = DetalleInventario.Hilera AND MovimientosArticulos.Altura = DetalleInventario.Altura AND MovimientosArticulos.NAlmacen = DetalleInventario.NAlmacen " & _
                    "WHERE DetalleInventario.NInventario='" & NInventario & "' AND MovimientosArticulos.TipoDocumento<>'" & clsDatosArticulo.TiposDocumentos.Inventario & "' AND  MovimientosArticulos.Fecha > ISNULL(DetalleInventario.FechaConfirmacion,'" & ObtenerFechaServidor & "') AND  MovimientosArticulos.NArticulo='" & NArticulo & "' AND MovimientosArticulos.Talla='" & TextoSQL(Talla) & "' AND MovimientosArticulos.Color='" & TextoSQL(Color) & "' AND MovimientosArticulos.NLote='" & TextoSQL(NLote) & "' AND MovimientosArticulos.NAlmacen='" & TextoSQL(NAlmacen) & "' AND MovimientosArticulos.NPasillo='" & NPasillo & "' AND MovimientosArticulos.Hilera='" & Hilera & "' AND MovimientosArticulos.Altura='" & Altura & "' GROUP BY MovimientosArticulos.NArticulo, MovimientosArticulos.Talla, MovimientosArticulos.Color, MovimientosArticulos.NLote, MovimientosArticulos.NAlmacen, MovimientosArticulos.NPasillo, MovimientosArticulos.Hilera, MovimientosArticulos.Altura", dt)

        ' No later movements means no row at all, so the result is 0 rather than an error on
        ' Rows(0).
        If dt.Rows.Count > 0 Then
            ObtenerMovimientosDespuesConfirmacion = ExtraeCampo(dt.Rows(0).Item("Mov"), 0, "dd/MM/yy")
        Else
            ObtenerMovimientosDespuesConfirmacion = 0
        End If
    End Function

    ''' <summary>
    ''' Single-location overload of ComprobarPreparacionesEnCurso returning only the picked total.
    ''' Because the location conditions sit in the WHERE on the LEFT-joined table, preparation lines
    ''' with no picked location are left out here. Lot is not part of the key, and the result is 0
    ''' when no row matches.
    ''' </summary>
    Public Function ComprobarPreparacionesEnCurso(ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer) As Decimal
        Dim dt As New DataTable

        ConsultaSQL("SELECT SUM(DetallePreparacionPedidosUbicacionesPreparado.Cantidad) AS Cant, DetallePreparacionPedidos.NArticulo, DetallePreparacionPedidos.Talla, DetallePreparacionPedidos.Color, " & _
                    "DetallePreparacionPedidosUbicacionesPreparado.NAlmacen + '-' + CAST(DetallePreparacionPedidosUbicacionesPreparado.NPasillo AS varchar) + '-' + CAST(DetallePreparacionPedidosUbicacionesPreparado.Hilera AS varchar) + " & _
                    "'-' + CAST(DetallePreparacionPedidosUbicacionesPreparado.Altura AS varchar) AS Ubicacion FROM PreparacionesPedidos INNER JOIN " & _
                    "DetallePreparacionPedidos ON PreparacionesPedidos.NPreparacion = DetallePreparacionPedidos.NPreparacion LEFT OUTER JOIN " & _
                    "DetallePreparacionPedidosUbicacionesPreparado ON DetallePreparacionPedidos.NConcepto = DetallePreparacionPedidosUbicacionesPreparado.NConcepto AND DetallePreparacionPedidos.NPreparacion = DetallePreparacionPedidosUbicacionesPreparado.NPreparacion " & _
                    " WHERE PreparacionesPedidos.Estado = '" & clsPreparacionPedidos.EstadosPreparacion.EnCurso & "' AND DetallePreparacionPedidos.NArticulo='" & NArticulo & "' AND DetallePreparacionPedidos.Talla='" & TextoSQL(Talla) & "' AND " & _
                    "DetallePreparacionPedidos.Color='" & TextoSQL(Color) & "' AND DetallePreparacionPedidosUbicacionesPreparado.NAlmacen='" & TextoSQL(NAlmacen) & "' AND DetallePreparacionPedidosUbicacionesPreparado.NPasillo='" & NPasillo & "' AND " & _
                    "DetallePreparacionPedidosUbicacionesPreparado.Hilera='" & Hilera & "' AND DetallePreparacionPedidosUbicacionesPreparado.Altura='" & Altura & "' GROUP BY DetallePreparacionPedidos.NArticulo, DetallePreparacionPedidos.Talla, DetallePreparacionPedidos.Color, DetallePreparacionPedidosUbicacionesPreparado.NAlmacen, " & _
                    "DetallePreparacionPedidosUbicacionesPreparado.NPasillo, DetallePreparacionPedidosUbicacionesPreparado.Hilera, DetallePreparacionPedidosUbicacionesPreparado.Altura", dt)

        If dt.Rows.Count > 0 Then
            ComprobarPreparacionesEnCurso = ExtraeCampo(dt.Rows(0).Item("Cant"), 0, "dd/MM/yy")
        Else
            ComprobarPreparacionesEnCurso = 0
        End If
    End Function

    ''' <summary>
    ''' True when at least one count in Inventarios has Finalizado null or 0; it does not tell how
    ''' many.
    ''' </summary>
    Public Shared Function ComprobarInventarioActivo() As Boolean
        Dim dt As New DataTable

        ConsultaSQL("SELECT * FROM Inventarios WHERE isnull(Finalizado,0)=0", dt)

        If dt.Rows.Count > 0 Then
            ComprobarInventarioActivo = True
        Else
            ComprobarInventarioActivo = False
        End If
    End Function

    ''' <summary>
    ''' Returns the highest number among counts still active. MAX without GROUP BY always yields one
    ''' row, null when none is active, so in that case the result is whatever ExtraeCampo gives for
    ''' its 0 fallback; the Else branch only covers an empty result table.
    ''' </summary>
    Public Shared Function ObtenerInventarioActivo() As Integer
        Dim dt As New DataTable

        ConsultaSQL("SELECT MAX(NInventario) AS max FROM Inventarios WHERE isnull(Finalizado,0)=0", dt)

        If dt.Rows.Count > 0 Then
            ObtenerInventarioActivo = ExtraeCampo(dt.Rows(0).Item("max"), 0, "dd/MM/yy")
        Else
            ObtenerInventarioActivo = 0
        End If
    End Function

    ''' <summary>
    ''' True when this count already has a line for exactly this article, size, colour, lot and
    ''' location.
    ''' </summary>
    Public Function ComprobarRegistroArticuloUbicacion(ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal NLote As String, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer) As Boolean
        Dim dt As New DataTable

        ConsultaSQL("SELECT * FROM DetalleInventario WHERE NInventario='" & NInventario & "' AND NArticulo='" & NArticulo & "' AND Talla='" & TextoSQL(Talla) & "' AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "'", dt)

        If dt.Rows.Count > 0 Then
            ComprobarRegistroArticuloUbicacion = True
        Else
            ComprobarRegistroArticuloUbicacion = False
        End If
    End Function

    ''' <summary>
    ''' Adds a line for this count and a StockUbicacion row with the same key; neither insert sets a
    ''' quantity, so those columns take the table defaults. Parameter order here is the key order
    ''' used elsewhere in this class, with NLote before the location.
    ''' </summary>
    Public Sub AgregarRegistroArticuloUbicacion(ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal NLote As String, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer)
        EjecutaSQL("INSERT INTO DetalleInventario (NInventario,NArticulo,Color,Talla,NLote,NAlmacen,NPasillo,Hilera,Altura) VALUES ('" & NInventario & "','" & NArticulo & "','" & TextoSQL(Color) & "','" & TextoSQL(Talla) & "','" & TextoSQL(NLote) & "','" & TextoSQL(NAlmacen) & "','" & NPasillo & "','" & Hilera & "','" & Altura & "')")
        EjecutaSQL("INSERT INTO StockUbicacion (NArticulo,Color,Talla,NLote,NAlmacen,NPasillo,Hilera,Altura) VALUES ('" & NArticulo & "','" & TextoSQL(Color) & "','" & TextoSQL(Talla) & "','" & TextoSQL(NLote) & "','" & TextoSQL(NAlmacen) & "','" & NPasillo & "','" & Hilera & "','" & Altura & "')")
    End Sub

    ''' <summary>
    ''' Removes this count's line for the key, then has clsDatosArticulo remove the location's stock
    ''' row; note NLote comes last in this signature.
    ''' </summary>
    Public Sub EliminarRegistroArticuloUbicacion(ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer, ByVal NLote As String)
        EjecutaSQL("DELETE DetalleInventario WHERE NInventario='" & NInventario & "' AND NArticulo='" & NArticulo & "' AND Color='" & TextoSQL(Color) & "' AND Talla='" & TextoSQL(Talla) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NLote='" & TextoSQL(NLote) & "'")
        clsDatosArticulo.EliminarArticuloUbicacionStock(NArticulo, Talla, Color, NAlmacen, NPasillo, Hilera, Altura, NLote)
    End Sub

    ''' <summary>
    ''' Undoes the count. First it removes every stock movement booked under this count's number. It
    ''' then recomputes each confirmed line as opening stock plus later real movements, and finally
    ''' deletes the header and all its lines. Lines never confirmed get no correction, since
    ''' confirming is the only step that booked one.
    ''' </summary>
    Public Sub CancelarInventario()
        Dim dt As New DataTable

        ' Removes every movement this count booked, for all of its lines, before the totals below
        ' are read.
        clsDatosArticulo.EliminarMovimientosDocumento(NInventario, clsDatosArticulo.TiposDocumentos.Inventario)
        ' Reads each confirmed line (Confirmado=1) of this count with its opening quantity
        ' CantidadAnt, the raw sum of later non-inventory movements (T1) and the current location
        ' stock. The RIGHT OUTER JOIN keeps lines with no later movements, and the isnull calls
        ' turn missing values into 0. All quantities here are in raw units, with no division by
        ' the measure quantity.
        ConsultaSQL("SELECT DetalleInventario.NAlmacen , DetalleInventario.NPasillo , DetalleInventario.Hilera , " & _
                    "DetalleInventario.Altura, DetalleInventario.NArticulo, DetalleInventario.Talla, DetalleInventario.Color, " & _
                    "DetalleInventario.NLote, isnull(DetalleInventario.CantidadAnt,0) AS CantidadApertura, isnull(T1.Mov,0) as CantidadMovimientos, isnull(StockUbicacion.Cantidad,0) AS CantidadStock, " & _
                    " isnull(MedidasArticulosPorDefecto.NMedidaArticulo,'Uni') AS NMedida FROM (SELECT SUM(MovimientosArticulos.Cantidad) AS Mov, MovimientosArticulos.NArticulo, MovimientosArticulos.Talla, MovimientosArticulos.Color, " & _
                    " MovimientosArticulos.NLote, MovimientosArticulos.NAlmacen, MovimientosArticulos.NPasillo, " & _
                    "MovimientosArticulos.Hilera, MovimientosArticulos.Altura " & _
                    "FROM MovimientosArticulos LEFT OUTER JOIN " & _
                    "DetalleInventario ON MovimientosArticulos.NArticulo = DetalleInventario.NArticulo AND MovimientosArticulos.Color = DetalleInventario.Color AND " & _
                     "MovimientosArticulos.NLote = DetalleInventario.NLote AND " & _
                     " MovimientosArticulos.Talla = DetalleInventario.Talla AND MovimientosArticulos.NAlmacen = DetalleInventario.NAlmacen AND " & _
                    " MovimientosArticulos.NPasillo = DetalleInventario.NPasillo AND MovimientosArticulos.Hilera = DetalleInventario.Hilera AND " & _
                    " MovimientosArticulos.Altura = DetalleInventario.Altura WHERE DetalleInventario.NInventario='" & NInventario & "' AND MovimientosArticulos.TipoDocumento<>'" & clsDatosArticulo.TiposDocumentos.Inventario & "' AND " & _
                    " MovimientosArticulos.Fecha > ISNULL(DetalleInventario.FechaConfirmacion,'" & ObtenerFechaServidor & "') GROUP BY MovimientosArticulos.NArticulo, " & _
                    "MovimientosArticulos.Talla, MovimientosArticulos.Color, MovimientosArticulos.NLote, MovimientosArticulos.NAlmacen, MovimientosArticulos.NPasillo, MovimientosArticulos.Hilera, " & _
                    "MovimientosArticulos.Altura) AS T1  RIGHT OUTER JOIN DetalleInventario ON " & _
                    "T1.Altura = DetalleInventario.Altura AND T1.Hilera = DetalleInventario.Hilera AND T1.NPasillo = DetalleInventario.NPasillo AND " & _
                    " T1.NArticulo = DetalleInventario.NArticulo AND T1.Talla = DetalleInventario.Talla AND T1.Color = DetalleInventario.Color AND " & _
                    "T1.NLote = DetalleInventario.NLote AND " & _
                    " T1.NAlmacen = DetalleInventario.NAlmacen LEFT OUTER JOIN " & _
                    "Articulos ON DetalleInventario.NArticulo = Articulos.NArticulo LEFT OUTER JOIN " & _
                    "StockUbicacion ON DetalleInventario.NArticulo = StockUbicacion.NArticulo AND DetalleInventario.Color = StockUbicacion.Color AND DetalleInventario.NLote = StockUbicacion.NLote AND " & _
                    "DetalleInventario.Talla = StockUbicacion.Talla AND DetalleInventario.NAlmacen = StockUbicacion.NAlmacen AND " & _
                    " DetalleInventario.NPasillo = StockUbicacion.NPasillo AND DetalleInventario.Hilera = StockUbicacion.Hilera AND " & _
                    " DetalleInventario.Altura = StockUbicacion.Altura LEFT OUTER JOIN MedidasArticulosPorDefecto " & _
                    " ON DetalleInventario.NArticulo = MedidasArticulosPorDefecto.NArticulo AND DetalleInventario.Color = MedidasArticulosPorDefecto.Color AND " & _
                    " DetalleInventario.Talla = MedidasArticulosPorDefecto.Talla LEFT OUTER JOIN " & _
                    " MedidasArticulos ON MedidasArticulosPorDefecto.NArticulo = MedidasArticulos.NArticulo AND " & _
                    " MedidasArticulosPorDefecto.Talla = MedidasArticulos.Talla AND MedidasArticulosPorDefecto.Color = MedidasArticulos.Color" & _
                    " AND MedidasArticulosPorDefecto.NMedidaArticulo = MedidasArticulos.NMedida " & _
                    "WHERE Confirmado=1 AND DetalleInventario.NInventario = '" & NInventario & "'", dt)
        For Each dr As DataRow In dt.Rows
            ' Adds opening + movements − current stock, so the location ends at its opening
            ' quantity adjusted by real later movements. For example, with opening 10, later
            ' movements −3 and a current stock of 5, it adds 2 and leaves 7.
            clsDatosArticulo.OperacionStock(dr.Item("NArticulo"), dr.Item("Talla"), dr.Item("Color"), dr.Item("NAlmacen"), dr.Item("NPasillo"), dr.Item("Hilera"), dr.Item("Altura"), dr.Item("CantidadApertura") + dr.Item("CantidadMovimientos") - dr.Item("CantidadStock"), clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.Inventario, NInventario, 0, ObtenerFechaServidor, NOperario, False, Nothing, dr.Item("NLote"))
        Next


        ' The header and lines are deleted only after the loop, because the query above needs the
        ' lines of this count.
        EjecutaSQL("DELETE Inventarios WHERE NInventario='" & NInventario & "'")
        EjecutaSQL("DELETE DetalleInventario WHERE NInventario='" & NInventario & "'")
    End Sub

    ''' <summary>
    ''' Closes the count. It stamps the closing date, sets Finalizado=1, and then overwrites each
    ''' line's Cantidad and PrecioCoste with the location's current stock and the article's cost
    ''' price. A subquery with no matching row writes null. SQL Server raises an error if one
    ''' returns more than one row, so the cost price lookup relies on article, size and colour being
    ''' unique in PreciosCosteArticulos.
    ''' </summary>
    Public Sub FinalizarInventario()
        EjecutaSQL("UPDATE Inventarios SET FechaRegularizacion='" & ObtenerFechaServidor & "', Finalizado=1 WHERE NInventario='" & NInventario & "'")
        EjecutaSQL("UPDATE DetalleInventario SET " & _
                   " Cantidad = (SELECT Cantidad FROM StockUbicacion " & _
                                "WHERE StockUbicacion.NArticulo=DetalleInventario.NArticulo AND " & _
                                "StockUbicacion.Talla=DetalleInventario.Talla AND " & _
                                "StockUbicacion.Color=DetalleInventario.Color AND " & _
                                "StockUbicacion.NLote=DetalleInventario.NLote AND " & _
                                "StockUbicacion.NAlmacen=DetalleInventario.NAlmacen AND " & _
                                "StockUbicacion.NPasillo=DetalleInventario.NPasillo AND " & _
                                "StockUbicacion.Hilera=DetalleInventario.Hilera AND " & _
                                "StockUbicacion.Altura=DetalleInventario.Altura), " & _
                    " PrecioCoste = (SELECT PrecioCoste FROM PreciosCosteArticulos " & _
                                "WHERE PreciosCosteArticulos.NArticulo=DetalleInventario.NArticulo AND " & _
                                "PreciosCosteArticulos.Talla=DetalleInventario.Talla AND " & _
                                "PreciosCosteArticulos.Color=DetalleInventario.Color) " & _
                   " WHERE NInventario='" & NInventario & "'")
    End Sub

    ''' <summary>
    ''' Prepares a brand-new count. It takes the next number, the current operator and the server
    ''' date for both dates, inserts the header, and only then snapshots stock, which needs
    ''' NInventario already set. FechaCierre and Finalizado are not written. The stored Finalizado
    ''' stays null, which ComprobarInventarioActivo and ObtenerInventarioActivo treat as active.
    ''' </summary>
    Private Sub InicializarVariables()
        ' The number comes from MAX + 1 at this moment, so it is only unique if no other count is
        ' opened at the same time.
        NInventario = AsignarCodigo()
        NOperario = NOperarioActual
        NombreOperario = OperarioActual
        FechaApertura = ObtenerFechaServidor
        FechaCierre = ObtenerFechaServidor
        Finalizado = False
        EjecutaSQL("INSERT INTO Inventarios(NInventario,Fecha,NOperario) VALUES ('" & NInventario & "','" & ObtenerFechaServidor & "','" & NOperario & "')")
        CargarStockUbicacion()
    End Sub

    ''' <summary>
    ''' Copies every StockUbicacion row into DetalleInventario for this count, saving the current
    ''' quantity as CantidadAnt. CantidadAnt is the opening stock that CancelarInventario,
    ''' ActualizarCantidadRecuento and CargarTablaInventario later read. DISTINCT drops rows
    ''' identical in all copied columns.
    ''' </summary>
    Private Sub CargarStockUbicacion()
        EjecutaSQL("INSERT INTO DetalleInventario (NInventario,NArticulo,Color,Talla,NAlmacen,NPasillo,Hilera,Altura,NLote,CantidadAnt) " & _
                   " SELECT DISTINCT '" & NInventario & "' AS NInventario, NArticulo,Color,Talla,NAlmacen,NPasillo,Hilera,Altura,NLote,Cantidad AS CantidadAnt FROM StockUbicacion")
    End Sub

    ''' <summary>
    ''' Next count number: highest existing plus one, so with counts 1 to 7 it returns 8. On an
    ''' empty table MAX still returns one null row, so the result then comes from ExtraeCampo's 0
    ''' fallback plus 1.
    ''' </summary>
    Public Shared Function AsignarCodigo() As Integer
        Dim dt As New DataTable

        ConsultaSQL("SELECT MAX(NInventario) as Maximo FROM Inventarios", dt)

        If dt.Rows.Count = 0 Then
            Return 1
        Else
            Return ExtraeCampo(dt.Rows(0).Item(0), 0, "dd/MM/yy") + 1
        End If
    End Function

    ''' <summary>
    ''' Builds the grid rows, one per StockUbicacion row. Each row is joined to the article, this
    ''' count's line (T2), the line's later movements (T1), quantities picked in EnCurso
    ''' preparations (T3) and the default measure. Opening, movement and current quantities are
    ''' divided by the measure quantity, so 36 units at 12 per measure show as 3. A location without
    ''' a default measure shows 0 for those, because the division gives null. CantidadRecuento is
    ''' not divided, as it is stored already in measure units.
    ''' </summary>
    Public Function CargarTablaInventario(ByVal Filtro As String) As dsAplicacion.DetalleInventarioDataTable
        Dim dtTabla As New dsAplicacion.DetalleInventarioDataTable

        ' Filtro is appended after WHERE 1=1, so it must be empty or begin with AND, and it can
        ' refer to any joined table such as Articulos, Familias or Tallas. T3 is joined without
        ' lot, so every lot at a location shows the same in-preparation quantity. Rows are ordered
        ' by location text, reference, colour, size order and lot.
        ConsultaSQL("SELECT StockUbicacion.NAlmacen + '-' + CAST(StockUbicacion.NPasillo AS varchar) + '-' + CAST(StockUbicacion.Hilera AS varchar) + " & _
                    "'-' + CAST(StockUbicacion.Altura AS varchar) AS Ubicacion, StockUbicacion.NArticulo, ISNULL(Articulos.Nombre, '') " & _
                    "AS Articulo, StockUbicacion.Talla, " & _
                    " StockUbicacion.Color, ISNULL(T2.CantidadAnt / MedidasArticulos.Cantidad, 0) AS CantidadApertura, " & _
                    "ISNULL(T1.Mov / MedidasArticulos.Cantidad, 0) AS CantidadMovimientos, ISNULL(T2.Cantidad, 0) AS CantidadRecuento, " & _
                    "ISNULL(StockUbicacion.Cantidad / MedidasArticulos.Cantidad, 0) AS CantidadActual, " & _
                    " ISNULL(T2.Confirmado, 0) AS Confirmado, ISNULL(MedidasArticulosPorDefecto.NMedidaArticulo, 'Uni') " & _
                    "AS NMedida, ISNULL(Articulos.Referencia, '') AS Referencia, ISNULL(T2.PrecioCoste, 0) AS PrecioCoste,isnull(StockUbicacion.NLote,'') " & _
                    "AS NLote, ISNULL(T3.Cant, 0) " & _
                    "AS CantidadEnPreparacion " & _
                    " FROM  MedidasArticulos RIGHT OUTER JOIN (SELECT SUM(MovimientosArticulos.Cantidad) AS Mov, MovimientosArticulos.NArticulo, " & _
                    "MovimientosArticulos.Talla, " & _
                    "MovimientosArticulos.Color, MovimientosArticulos.NLote, MovimientosArticulos.NAlmacen, MovimientosArticulos.NPasillo, " & _
                    "MovimientosArticulos.Hilera, MovimientosArticulos.Altura FROM MovimientosArticulos LEFT OUTER JOIN " & _
                    "DetalleInventario ON MovimientosArticulos.NArticulo = DetalleInventario.NArticulo AND MovimientosArticulos.Color = DetalleInventario.Color AND MovimientosArticulos.NLote = DetalleInventario.NLote AND " & _
                    "MovimientosArticulos.Talla = DetalleInventario.Talla AND MovimientosArticulos.NAlmacen = DetalleInventario.NAlmacen AND " & _
                    " MovimientosArticulos.NPasillo = DetalleInventario.NPasillo AND MovimientosArticulos.Hilera = DetalleInventario.Hilera AND " & _
                    " MovimientosArticulos.Altura = DetalleInventario.Altura WHERE DetalleInventario.NInventario='" & NInventario & "' AND MovimientosArticulos.TipoDocumento<>'" & clsDatosArticulo.TiposDocumentos.Inventario & "' AND " & _
                    " MovimientosArticulos.Fecha > ISNULL(DetalleInventario.FechaConfirmacion,'" & ObtenerFechaServidor & "') GROUP BY MovimientosArticulos.NArticulo, " & _
                    "MovimientosArticulos.Talla, MovimientosArticulos.Color, MovimientosArticulos.NLote, MovimientosArticulos.NAlmacen, MovimientosArticulos.NPasillo, MovimientosArticulos.Hilera, " & _
                    "MovimientosArticulos.Altura) AS T1 RIGHT OUTER JOIN StockUbicacion LEFT OUTER JOIN " & _
                    "Tallas RIGHT OUTER JOIN Articulos ON Tallas.NGrupoTallas = Articulos.NGrupoTallas ON StockUbicacion.Talla = Tallas.Talla AND StockUbicacion.NArticulo = Articulos.NArticulo LEFT OUTER JOIN " & _
                    "FAmilias ON Familias.NFamilia=Articulos.NFamilia LEFT OUTER JOIN (SELECT NInventario, NArticulo, Talla, Color, NLote, NAlmacen, NPasillo, Hilera, Altura, CantidadAnt, Cantidad, PrecioCoste," & _
                    " Confirmado, FechaConfirmacion FROM DetalleInventario " & _
                    " WHERE NInventario = '" & NInventario & "') AS T2 ON StockUbicacion.NArticulo = T2.NArticulo AND StockUbicacion.Color = " & _
                    "T2.Color AND StockUbicacion.NLote = T2.NLote AND " & _
                    " StockUbicacion.Talla = T2.Talla AND StockUbicacion.NAlmacen = T2.NAlmacen AND StockUbicacion.NPasillo = T2.NPasillo AND " & _
                    " StockUbicacion.Hilera = T2.Hilera AND StockUbicacion.Altura = T2.Altura ON T1.NArticulo = StockUbicacion.NArticulo AND " & _
                    " T1.Talla = StockUbicacion.Talla AND T1.Color = StockUbicacion.Color AND T1.NLote = StockUbicacion.NLote AND " & _
                    "T1.NAlmacen = StockUbicacion.NAlmacen AND " & _
                    " T1.NPasillo = StockUbicacion.NPasillo AND T1.Hilera = StockUbicacion.Hilera AND T1.Altura = StockUbicacion.Altura LEFT OUTER JOIN " & _
                    "MedidasArticulosPorDefecto ON StockUbicacion.NArticulo = MedidasArticulosPorDefecto.NArticulo AND " & _
                    " StockUbicacion.Talla = MedidasArticulosPorDefecto.Talla AND StockUbicacion.Color = MedidasArticulosPorDefecto.Color ON " & _
                    " MedidasArticulos.NArticulo = MedidasArticulosPorDefecto.NArticulo AND MedidasArticulos.Talla = MedidasArticulosPorDefecto.Talla AND " & _
                    " MedidasArticulos.Color = MedidasArticulosPorDefecto.Color AND " & _
                    " MedidasArticulos.NMedida = MedidasArticulosPorDefecto.NMedidaArticulo LEFT OUTER JOIN " & _
                    "(SELECT DetallePreparacionPedidos.NArticulo, DetallePreparacionPedidos.Talla, DetallePreparacionPedidos.Color, " & _
                    "DetallePreparacionPedidosUbicacionesPreparado.NAlmacen, DetallePreparacionPedidosUbicacionesPreparado.NPasillo, " & _
                    " DetallePreparacionPedidosUbicacionesPreparado.Hilera, DetallePreparacionPedidosUbicacionesPreparado.Altura, SUM(DetallePreparacionPedidosUbicacionesPreparado.Cantidad) " & _
                    "AS Cant " & _
                    "FROM PreparacionesPedidos INNER JOIN " & _
                    "DetallePreparacionPedidos ON PreparacionesPedidos.NPreparacion = DetallePreparacionPedidos.NPreparacion LEFT OUTER JOIN " & _
                    "DetallePreparacionPedidosUbicacionesPreparado ON DetallePreparacionPedidos.NConcepto = DetallePreparacionPedidosUbicacionesPreparado.NConcepto AND " & _
                    " DetallePreparacionPedidos.NPreparacion = DetallePreparacionPedidosUbicacionesPreparado.NPreparacion WHERE " & _
                    "PreparacionesPedidos.Estado = '" & clsPreparacionPedidos.EstadosPreparacion.EnCurso & "' GROUP BY DetallePreparacionPedidos.NArticulo, DetallePreparacionPedidos.Talla, DetallePreparacionPedidos.Color, " & _
                    " DetallePreparacionPedidosUbicacionesPreparado.NAlmacen, DetallePreparacionPedidosUbicacionesPreparado.NPasillo, " & _
                    "DetallePreparacionPedidosUbicacionesPreparado.Hilera, DetallePreparacionPedidosUbicacionesPreparado.Altura) AS T3 ON " & _
                     " T3.Altura = stockUbicacion.Altura And T3.Hilera = stockUbicacion.Hilera And T3.NPasillo = stockUbicacion.NPasillo And " & _
                     " T3.NAlmacen = stockUbicacion.NAlmacen And T3.Talla = stockUbicacion.Talla And T3.Color = stockUbicacion.Color And " & _
                     " T3.NArticulo = stockUbicacion.NArticulo WHERE 1=1 " & Filtro & " ORDER BY Ubicacion, Articulos.Referencia,StockUbicacion.Color,Tallas.Orden,StockUbicacion.NLote", dtTabla)

        Return dtTabla
    End Function

    ''' <summary>
    ''' Records the count for one line. Cantidad is text in the measure NMedida, and Ubicacion uses
    ''' the almacén-pasillo-hilera-altura text built by the queries above. Confirming with a
    ''' quantity books a stock correction and stores the count. Confirming with an empty quantity
    ''' accepts the current stock as counted. Unconfirming reverses the correction and reopens the
    ''' line.
    ''' </summary>
    Public Sub ActualizarCantidadRecuento(ByVal NArticulo As Integer, ByVal Ubicacion As String, ByVal Talla As String, ByVal Color As String, ByVal NLote As String, ByVal NMedida As String, ByVal Cantidad As String, ByVal Confirmado As Boolean)
        Dim dt As New DataTable
        Dim Datos() As String
        Dim NAlmacen As String
        Dim NPasillo As Integer
        Dim Hilera As Integer
        Dim Altura As Integer
        Dim ArticuloActual As clsDatosArticulo
        Dim StockTotal As Decimal

        ' Splitting "A-1-2-3" gives NAlmacen A and location 1, 2, 3; the numeric parts are
        ' converted to Integer. A warehouse code that itself contains a hyphen would shift every
        ' part, and fewer than four parts throws.
        Datos = Ubicacion.Split("-")
        NAlmacen = Datos(0)
        NPasillo = Datos(1)
        Hilera = Datos(2)
        Altura = Datos(3)

        ArticuloActual = New clsDatosArticulo
        ' Loads the article in the chosen measure, which supplies CantidadMedida (units per
        ' measure) and the prices stored on the line.
        ArticuloActual.CargarDatosDesdeColumna(NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Talla, Color, NMedida)

        ' Current stock of this exact key, lot included, in raw units; both confirming and
        ' unconfirming compute their correction from it.
        StockTotal = clsDatosArticulo.StockArticulo(NArticulo, Talla, Color, NAlmacen, NPasillo, Hilera, Altura, NLote)

        If Confirmado Then
            If Cantidad <> "" Then
                ' Books counted × units per measure − current stock, so counting 5 boxes of 12
                ' where stock is 54 adds 6 and leaves 60.
                clsDatosArticulo.OperacionStock(NArticulo, Talla, Color, NAlmacen, NPasillo, Hilera, Altura, Cantidad * ArticuloActual.CantidadMedida - StockTotal, clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.Inventario, NInventario, 0, ObtenerFechaServidor, NOperario, True, Nothing, NLote)
                ' Updates the line if this count already has one for the key, otherwise inserts
                ' it; either way it ends confirmed with the server date.
                ConsultaSQL("SELECT * FROM  DetalleInventario WHERE NArticulo='" & NArticulo & "' AND Talla='" & TextoSQL(Talla) & "' AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NInventario='" & NInventario & "'", dt)
                If dt.Rows.Count > 0 Then
                    ' The price stored is PrecioEscandallado when it is not 0, otherwise
                    ' PrecioCoste. Str writes numbers with a period as decimal separator whatever
                    ' the culture.
                    EjecutaSQL("UPDATE DetalleInventario SET FechaConfirmacion='" & ObtenerFechaServidor & "', Confirmado='1', " & _
                                " PrecioCoste='" & Str(TextoNumerico(IIf(ArticuloActual.PrecioEscandallado = 0, ArticuloActual.PrecioCoste, ArticuloActual.PrecioEscandallado))) & "' , Cantidad='" & Str(TextoNumerico(Cantidad)) & "' " & _
                               "WHERE NArticulo='" & NArticulo & "' AND Talla='" & TextoSQL(Talla) & "' AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NInventario='" & NInventario & "'")
                Else
                    EjecutaSQL("INSERT INTO DetalleInventario (NInventario,NArticulo,Talla,Color,NLote,NAlmacen,NPasillo,Hilera,Altura,FechaConfirmacion,Confirmado,PrecioCoste,Cantidad) " & _
                                "VALUES ('" & NInventario & "','" & NArticulo & "','" & TextoSQL(Talla) & "','" & TextoSQL(Color) & "','" & TextoSQL(NLote) & "','" & TextoSQL(NAlmacen) & "','" & NPasillo & "','" & Hilera & "','" & Altura & "','" & ObtenerFechaServidor & "','1','" & Str(TextoNumerico(IIf(ArticuloActual.PrecioEscandallado = 0, ArticuloActual.PrecioCoste, ArticuloActual.PrecioEscandallado))) & "','" & Str(TextoNumerico(Cantidad)) & "')")
                End If
            Else
                ' With no quantity entered, no stock movement is booked; the current stock is
                ' confirmed as counted and stored in measure units, so 54 units at 12 per box are
                ' saved as 4.5.
                ConsultaSQL("SELECT * FROM  DetalleInventario WHERE NArticulo='" & NArticulo & "' AND Talla='" & TextoSQL(Talla) & "' AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NInventario='" & NInventario & "'", dt)
                If dt.Rows.Count > 0 Then
                    EjecutaSQL("UPDATE DetalleInventario SET FechaConfirmacion='" & ObtenerFechaServidor & "', Confirmado='1', " & _
                                " PrecioCoste='" & Str(TextoNumerico(IIf(ArticuloActual.PrecioEscandallado = 0, ArticuloActual.PrecioCoste, ArticuloActual.PrecioEscandallado))) & "' , Cantidad='" & Str(TextoNumerico(StockTotal / ArticuloActual.CantidadMedida)) & "' " & _
                               "WHERE NArticulo='" & NArticulo & "' AND Talla='" & TextoSQL(Talla) & "' AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NInventario='" & NInventario & "'")
                Else
                    EjecutaSQL("INSERT INTO DetalleInventario (NInventario,NArticulo,Talla,Color,NLote,NAlmacen,NPasillo,Hilera,Altura,FechaConfirmacion,Confirmado,PrecioCoste,Cantidad) " & _
                                "VALUES ('" & NInventario & "','" & NArticulo & "','" & TextoSQL(Talla) & "','" & TextoSQL(Color) & "','" & TextoSQL(NLote) & "','" & TextoSQL(NAlmacen) & "','" & NPasillo & "','" & Hilera & "','" & Altura & "','" & ObtenerFechaServidor & "','1','" & Str(TextoNumerico(IIf(ArticuloActual.PrecioEscandallado = 0, ArticuloActual.PrecioCoste, ArticuloActual.PrecioEscandallado))) & "','" & Str(TextoNumerico(StockTotal / ArticuloActual.CantidadMedida)) & "')")
                End If
            End If

        Else
            ' Only a line that was confirmed (FechaConfirmacion set) is reverted; for any other
            ' line unconfirming does nothing.
            ConsultaSQL("SELECT * FROM DetalleInventario WHERE FechaConfirmacion IS NOT NULL AND NArticulo='" & NArticulo & "' AND Talla='" & TextoSQL(Talla) & "' AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NInventario='" & NInventario & "'", dt)
            If dt.Rows.Count > 0 Then
                Dim StockApertura As Decimal
                Dim Movimientos As Decimal

                ' Opening stock taken when the count was created.
                StockApertura = ExtraeCampo(dt.Rows(0).Item("CantidadAnt"), 0, "dd/MM/yy")

                ' Must be read before the UPDATE below clears FechaConfirmacion, because the
                ' movement query uses that date as its cut-off.
                Movimientos = ObtenerMovimientosDespuesConfirmacion(NArticulo, Talla, Color, NLote, NAlmacen, NPasillo, Hilera, Altura)
                ' Removes only the inventory movements this count booked for this one key.
                clsDatosArticulo.EliminarMovimientosDocumento(NInventario, clsDatosArticulo.TiposDocumentos.Inventario, NArticulo, Talla, Color, NLote, NAlmacen, NPasillo, Hilera, Altura)
                ' Adds opening + later movements − stock read before the deletion. For example,
                ' opening 10, later movements −3 and a stock of 5 add 2 and leave 7, so the
                ' location returns to what it would hold without the count.
                clsDatosArticulo.OperacionStock(NArticulo, Talla, Color, NAlmacen, NPasillo, Hilera, Altura, StockApertura + Movimientos - StockTotal, clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.Inventario, NInventario, 0, ObtenerFechaServidor, NOperario, False, Nothing, NLote)

                ' Clears the confirmation date and flag, and stores whatever Cantidad was passed,
                ' leaving the line ready to be counted again.
                EjecutaSQL("UPDATE DetalleInventario SET FechaConfirmacion=NULL, Confirmado='0', " & _
                           " PrecioCoste='" & Str(TextoNumerico(IIf(ArticuloActual.PrecioEscandallado = 0, ArticuloActual.PrecioCoste, ArticuloActual.PrecioEscandallado))) & "' , Cantidad='" & Str(TextoNumerico(Cantidad)) & "' " & _
                          "WHERE NArticulo='" & NArticulo & "' AND Talla='" & TextoSQL(Talla) & "' AND Color='" & TextoSQL(Color) & "' AND NLote='" & TextoSQL(NLote) & "' AND NAlmacen='" & TextoSQL(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NInventario='" & NInventario & "'")
            End If
        End If
    End Sub
End Class
