' Manages the configuration of sales representatives' mobile terminals and builds the data files
' those terminals synchronize with. The numbered constructor loads a terminal's header row into
' the public fields and its child lists (article selections, tariff selections, predefined
' observations, news items, update history) into typed tables. Callers edit these in memory, and
' Guardar writes them back by replacing the child lists. GenerarDatos, GenerarDatosPC and
' GenerarFicheroImagenes read the same fields to filter master data into a DataSet and write it as
' XML under RutaSincronizacion. Depending on the global TipoActualizacionPDAS, the file is then
' emailed through EnvioCorreo or stored as a blob in ActualizacionesModoFeria. Shared functions
' list terminals and move representatives' web orders in PedidosRepresentantes between states
' through their Importado column.
Imports System.Data.SqlClient
Imports System.IO
Public Class clsTerminalPDARepresentante
    ''' <summary>Kinds of terminal in TipoTerminal: 2 is the tablet whose orders come through the web tables.</summary>
    Public Enum enuTipoTerminalPDA
        ''' <summary>
        ''' Guardar writes a ConfiguracionVersionRepresentantes row only when TipoTerminal is 1, a
        ''' value this enum does not name; the only named value is 2.
        ''' </summary>
        Web = 2
    End Enum
    ''' <summary>
    ''' Key of TerminalesPDARepresentantes and the NTerminal value used by every child table and
    ''' history row. For a new terminal it is provisional until Guardar(False) recomputes it.
    ''' </summary>
    Public Codigo As Integer
    Public Nombre As String
    ''' <summary>
    ''' Folder for the generated files. GenerarDatos and GenerarDatosPC write Datos.xml there (and
    ''' Datos.zi when compressed), and GenerarFicheroImagenes writes ImagenesTerminal plus Codigo
    ''' plus .xml. A backslash is added before each file name, so the folder is expected without a
    ''' trailing one.
    ''' </summary>
    Public RutaSincronizacion As String
    Public RutaHistorico As String
    ''' <summary>
    ''' Persisted with the terminal, but the generate methods choose between file only, email and
    ''' blob storage from the global TipoActualizacionPDAS, not from this flag.
    ''' </summary>
    Public SincronizacionEmail As Boolean
    ''' <summary>
    ''' Recipient address that EnvioCorreo and EnvioCorreo2 send the data file to.
    ''' </summary>
    Public EmailRepresentante As String
    Public AsuntoOficinaPDA As String
    ''' <summary>
    ''' Besides being persisted, this is the Asunto key in ActualizacionesModoFeria for mode 2 of
    ''' the generate methods. The previous row with this subject is deleted before the new XML is
    ''' inserted, so each subject keeps a single stored file.
    ''' </summary>
    Public AsuntoPdaOficina As String
    Public ModificarPrecio As Boolean
    Public PermitirDescuentos As Boolean
    Public MostrarClientesRepresentante As Boolean
    ''' <summary>
    ''' MostrarIndicadoresStock also feeds the Configuracion row of GenerarDatos and, for
    ''' TipoTerminal 1, the ConfiguracionVersionRepresentantes row written by Guardar.
    ''' </summary>
    Public MostrarIndicadoresStock As Boolean
    Public MostrarArticulosFamilia As Boolean
    Public ImpedirArticuloSinStock As Boolean
    Public Observaciones As String
    ''' <summary>
    ''' Representative code held as text. The value "0" turns off the representative filters in the
    ''' generate methods, so the terminal receives every client and every operator.
    ''' </summary>
    Public NRepresentante As String
    Public EnvioAutomaticoActualizaciones As Boolean
    ''' <summary>
    ''' StockCondicional, TipoStockCondicional and CantidadStockCondicional are copied as they are
    ''' into the one-row Configuracion table that GenerarDatos sends to the terminal.
    ''' </summary>
    Public StockCondicional As Boolean
    Public TipoStockCondicional As Integer
    Public CantidadStockCondicional As Integer
    ''' <summary>
    ''' 0 sends every non-discontinued article, 1 keeps only those matching dtSeleccionDatos, and 2
    ''' sends every one except those. The filter building in GenerarDatos shows how each mode is
    ''' turned into SQL.
    ''' </summary>
    Public TipoSeleccionArticulos As Integer
    Public TipoSeleccionTarifas As Integer
    ''' <summary>
    ''' Compared with 1 in Guardar; enuTipoTerminalPDA names the value 2.
    ''' </summary>
    Public TipoTerminal As Integer
    Public ImpedirUnidades As Boolean
    ''' <summary>
    ''' Persisted with the terminal. Unlike the stock options, neither ImpedirUnidades nor
    ''' CantidadImpedirUnidades is written into the Configuracion row of GenerarDatos.
    ''' </summary>
    Public CantidadImpedirUnidades As Integer

    Public HiloActualizacion As System.Threading.Thread


    ''' <summary>
    ''' Child lists held in typed tables: the numbered constructor loads them, callers edit them,
    ''' and Guardar rewrites them. The history table is the exception, since Guardar never writes it
    ''' and new history rows come only from InsertarHistorico.
    ''' </summary>
    Public dtDetalleNoticiero As New dsAplicacion.DetalleNoticieroDataTable
    Public dtListaObservacionesPredefinidas As New dsAplicacion.ObservacionesPredefinidasPDARepresentanteDataTable
    ''' <summary>
    ''' Each row pairs a TipoEleccion with a CodigoEleccion: 1 is NFamilia, 2 is an
    ''' NFamilia/NSubfamilia key such as 3/7, 3 is NCategoria, 4 is NCalidad, 5 is NTemporada and 6
    ''' is NArticulo. The generate methods turn these rows into SQL filters.
    ''' </summary>
    Public dtSeleccionDatos As New dsAplicacion.SeleccionDatosPDARepresentantesDataTable
    ''' <summary>
    ''' Holds Codigo plus Referencia and Nombre for display. Guardar stores only Indice and Codigo,
    ''' and the names are read again through a join when the terminal is next loaded.
    ''' </summary>
    Public dtSeleccionTarifas As New dsAplicacion.SeleccionTarifasPDARepresentantesDataTable
    Public dtHistoricoActualizacionPDARepresentantes As New dsAplicacion.HistoricoActualizacionPDARepresentantesDataTable

    Public Sub New()
        ' A new terminal starts with the next free code. Guardar(False) recomputes it at save
        ' time, so the value seen before saving can change if another terminal is saved first.
        Codigo = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Loads one terminal: first the header row into the public fields, then each child list into
    ''' its typed table, with every query keyed by NTerminal.
    ''' </summary>
    Public Sub New(ByVal NTerminal As Integer)

        Dim dt As New DataTable
        Dim dr As DataRow

        ' The code is compared as a quoted literal, and only the first matching row is read.
        ConsultaSQL("SELECT * FROM TerminalesPDARepresentantes WHERE Codigo='" & NTerminal & "'", dt)

        ' With no matching header the fields keep their defaults (Codigo stays 0), but the child
        ' queries below still run for NTerminal.
        If dt.Rows.Count > 0 Then
            Codigo = ExtraeCampo(dt.Rows(0).Item("Codigo"))
            Nombre = ExtraeCampo(dt.Rows(0).Item("Nombre"))
            RutaSincronizacion = ExtraeCampo(dt.Rows(0).Item("RutaSincronizacion"))
            RutaHistorico = ExtraeCampo(dt.Rows(0).Item("RutaHistorico"))
            SincronizacionEmail = ExtraeCampo(dt.Rows(0).Item("SincronizacionEmail"), False)
            EmailRepresentante = ExtraeCampo(dt.Rows(0).Item("EmailRepresentante"))
            AsuntoOficinaPDA = ExtraeCampo(dt.Rows(0).Item("AsuntoOficinaPDA"))
            AsuntoPdaOficina = ExtraeCampo(dt.Rows(0).Item("AsuntoPdaOficina"))
            ModificarPrecio = ExtraeCampo(dt.Rows(0).Item("ModificarPrecio"), False)
            PermitirDescuentos = ExtraeCampo(dt.Rows(0).Item("PermitirDescuentos"), False)
            MostrarClientesRepresentante = ExtraeCampo(dt.Rows(0).Item("MostrarClientesRepresentante"), False)
            MostrarIndicadoresStock = ExtraeCampo(dt.Rows(0).Item("MostrarIndicadoresStock"), False)
            MostrarArticulosFamilia = ExtraeCampo(dt.Rows(0).Item("MostrarArticulosFamilia"), False)
            ImpedirArticuloSinStock = ExtraeCampo(dt.Rows(0).Item("ImpedirArticuloSinStock"), False)
            ImpedirUnidades = ExtraeCampo(dt.Rows(0).Item("ImpedirUnidades"), False)
            CantidadImpedirUnidades = ExtraeCampo(dt.Rows(0).Item("CantidadImpedirUnidades"), 0)
            Observaciones = ExtraeCampo(dt.Rows(0).Item("Observaciones"))
            TipoTerminal = ExtraeCampo(dt.Rows(0).Item("TipoTerminal"), 0)
            NRepresentante = ExtraeCampo(dt.Rows(0).Item("NRepresentante"))
            EnvioAutomaticoActualizaciones = ExtraeCampo(dt.Rows(0).Item("EnvioAutomaticoActualizaciones"), False)
            StockCondicional = ExtraeCampo(dt.Rows(0).Item("StockCondicional"), False)
            TipoStockCondicional = ExtraeCampo(dt.Rows(0).Item("TipoStockCondicional"), 0)
            CantidadStockCondicional = ExtraeCampo(dt.Rows(0).Item("CantidadStockCondicional"), 0)
            TipoSeleccionArticulos = ExtraeCampo(dt.Rows(0).Item("TipoSeleccionArticulos"), 0)
            TipoSeleccionTarifas = ExtraeCampo(dt.Rows(0).Item("TipoSeleccionTarifas"), 0)
        End If


        ' Each child query gets a fresh DataTable, so its rows and columns start empty instead of
        ' carrying those of the previous query.
        dt = New DataTable
        ConsultaSQL("SELECT * FROM ObservacionesPredefinidasPDARepresentante WHERE NTerminal='" & NTerminal & "'", dt)
        For Each dr In dt.Rows
            dtListaObservacionesPredefinidas.AddObservacionesPredefinidasPDARepresentanteRow(NTerminal, ExtraeCampo(dr.Item("Indice"), 0), ExtraeCampo(dr.Item("Observaciones")))
        Next

        dt = New DataTable
        ConsultaSQL("SELECT * FROM SeleccionDatosPDARepresentantes WHERE NTerminal='" & NTerminal & "'", dt)
        For Each dr In dt.Rows
            dtSeleccionDatos.AddSeleccionDatosPDARepresentantesRow(NTerminal, dr.Item("Indice"), ExtraeCampo(dr.Item("TipoEleccion")), ExtraeCampo(dr.Item("CodigoEleccion")))
        Next

        dt = New DataTable
        ' Depending on the global FuncionamientoGruposTarifas, the selected codes point either to
        ' tariff groups or to tariffs. The inner join drops any selection whose code no longer
        ' exists in the joined table, so it vanishes from the list and is not written back by the
        ' next Guardar.
        If Aplicacion.FuncionamientoGruposTarifas Then
            ConsultaSQL("SELECT SeleccionTarifasPDARepresentantes.*, GruposTarifas.Referencia, GruposTarifas.Nombre FROM SeleccionTarifasPDARepresentantes INNER JOIN GruposTarifas ON SeleccionTarifasPDARepresentantes.Codigo=GruposTarifas.NGrupo WHERE NTerminal='" & NTerminal & "'", dt)
        Else
            ConsultaSQL("SELECT SeleccionTarifasPDARepresentantes.*, Tarifas.Referencia, Tarifas.Nombre FROM SeleccionTarifasPDARepresentantes INNER JOIN Tarifas ON SeleccionTarifasPDARepresentantes.Codigo=Tarifas.NTarifa WHERE NTerminal='" & NTerminal & "'", dt)
        End If

        For Each dr In dt.Rows
            dtSeleccionTarifas.AddSeleccionTarifasPDARepresentantesRow(NTerminal, dr.Item("Indice"), ExtraeCampo(dr.Item("Codigo")), ExtraeCampo(dr.Item("Referencia")), ExtraeCampo(dr.Item("Nombre")))
        Next

        dt = New DataTable
        ' The CASE turns the stored type into a label. Type 0 is logged by InsertarHistorico after
        ' a data file is generated and type 1 after an email is sent; any other value yields NULL.
        ConsultaSQL("SELECT Fecha, CASE TipoActualizacion WHEN 0 THEN 'Generación Fichero' WHEN 1 THEN 'Envío Fichero' END AS TipoActualizacion FROM HistoricoActualizacionPDARepresentantes WHERE NTerminal='" & NTerminal & "'", dt)
        For Each dr In dt.Rows
            dtHistoricoActualizacionPDARepresentantes.AddHistoricoActualizacionPDARepresentantesRow(NTerminal, dr.Item("Fecha"), ExtraeCampo(dr.Item("TipoActualizacion")))
        Next


        dt = New DataTable
        ' Ordered by indice so the news items come back in the order they were saved.
        ConsultaSQL("SELECT * FROM NoticieroRepresentantes WHERE NTerminal='" & NTerminal & "' order by indice", dt)
        For Each dr In dt.Rows
            ' Fecha is given Date.Now as its ExtraeCampo fallback, so an item without a stored
            ' date carries the load time and is saved with it by the next Guardar.
            dtDetalleNoticiero.AddDetalleNoticieroRow(dr.Item("Indice"), dr.Item("Noticia"), ExtraeCampo(dr.Item("Descripcion")), dr.Item("FechaValidez"), ExtraeCampo(dr.Item("Fecha"), Date.Now))
        Next

    End Sub

    ''' <summary>
    ''' The left join keeps terminals whose NRepresentante has no match in Representantes, leaving
    ''' Representante NULL for them.
    ''' </summary>
    Public Shared Function ObtenerListado() As DataTable
        Dim dt As New DataTable

        ConsultaSQL("SELECT TerminalesPDARepresentantes.Codigo, TerminalesPDARepresentantes.Nombre, TerminalesPDARepresentantes.NRepresentante, Representantes.Nombre AS Representante FROM TerminalesPDARepresentantes LEFT OUTER JOIN Representantes ON TerminalesPDARepresentantes.NRepresentante=Representantes.NRepresentante  ORDER BY TerminalesPDARepresentantes.Codigo", dt)

        Return dt
    End Function

    ''' <summary>
    ''' Returns the Serie of the series flagged PredefinidaTerminalesMoviles, or an empty string
    ''' when none is flagged. If several are flagged, the query has no ORDER BY, so which one comes
    ''' first is decided by the server.
    ''' </summary>
    Public Shared Function ObtenerSeriePedidosPrefedifinaTerminalesMoviles() As String
        Dim dt As New DataTable

        ConsultaSQL("SELECT * FROM SeriesPedidos WHERE PredefinidaTerminalesMoviles=1", dt)

        If dt.Rows.Count > 0 Then
            Return ExtraeCampo(dt.Rows(0).Item("Serie"))
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Returns only the terminals with EnvioAutomaticoActualizaciones set, ordered by Codigo.
    ''' </summary>
    Public Shared Function ObtenerListaTerminalesActualizacionDatos() As DataTable
        Dim dt As New DataTable

        ConsultaSQL("SELECT * FROM TerminalesPDARepresentantes WHERE EnvioAutomaticoActualizaciones=1 ORDER BY Codigo", dt)

        Return dt
    End Function

    ''' <summary>
    ''' Runs on the connection passed in, or on the module-level Conexion when none is given.
    ''' </summary>
    Public Shared Function ObtenerListaTerminales(Optional Conex As SqlConnection = Nothing) As DataTable
        Dim dt As New DataTable
        If IsNothing(Conex) Then Conex = Conexion
        ConsultaSQL("SELECT * FROM TerminalesPDARepresentantes ORDER BY Codigo", dt, Conex)

        Return dt
    End Function

    ''' <summary>
    ''' Logs one update event for this terminal, dated by ObtenerFechaServidor. Type 0 is written
    ''' after a data file is produced, but only when TipoActualizacionPDAS is 0. Type 1 is written
    ''' after an email is sent successfully.
    ''' </summary>
    Private Sub InsertarHistorico(ByVal TipoActualizacion As Integer)

        EjecutaSQL("INSERT INTO HistoricoActualizacionPDARepresentantes (NTerminal,Fecha,TipoActualizacion) VALUES ('" & Codigo & "','" & ObtenerFechaServidor() & "','" & TipoActualizacion & "')")

    End Sub

    ''' <summary>
    ''' Filters the in-memory history using DataView RowFilter syntax, for example
    ''' TipoActualizacion='Envío Fichero', which matches the labels produced at load time. An empty
    ''' filter returns every row. ToTable builds a new table, and rows logged by InsertarHistorico
    ''' after loading appear only once the terminal is reloaded.
    ''' </summary>
    Public Function ObtenerHistoricoEnvios(ByVal Filtro As String) As DataTable
        Dim dv As New DataView(dtHistoricoActualizacionPDARepresentantes, Filtro, "", DataViewRowState.CurrentRows)

        Return dv.ToTable
    End Function

    ''' <summary>
    ''' The next code is MAX(Codigo)+1, so with codes up to 7 it returns 8. On an empty table MAX
    ''' yields NULL, which is not numeric, so the first terminal gets 1.
    ''' </summary>
    Public Function AsignarCodigo() As Integer
        Dim dt As New DataTable

        ConsultaSQL("SELECT MAX(Codigo) as Maximo FROM TerminalesPDARepresentantes", dt)

        If Not IsNumeric(ExtraeCampo(dt.Rows(0).Item(0))) Then
            Return 1
        Else
            Return ExtraeCampo(dt.Rows(0).Item(0)) + 1
        End If

    End Function

    ''' <summary>
    ''' Returns True when another terminal already uses Nombre. The current Codigo is excluded, so
    ''' saving a terminal under its own name does not count as a duplicate.
    ''' </summary>
    Public Function ComprobarNombreRepetido(ByVal Nombre As String, ByVal Codigo As Integer) As Boolean
        Dim dt As New DataTable

        ConsultaSQL("SELECT Codigo FROM TerminalesPDARepresentantes WHERE Nombre='" & SqlStr(Nombre) & "' AND Codigo<>'" & Codigo & "'", dt)

        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Writes the terminal. When Modificado is False a new Codigo is assigned and the header is
    ''' inserted; otherwise the existing header is updated. Child lists are replaced as a whole, so
    ''' rows removed from the in-memory tables also disappear from the database.
    ''' </summary>
    Public Function Guardar(ByVal Modificado As Boolean) As String
        Dim dr As dsAplicacion.SeleccionDatosPDARepresentantesRow
        Dim dr1 As dsAplicacion.ObservacionesPredefinidasPDARepresentanteRow
        Dim dr2 As dsAplicacion.DetalleNoticieroRow
        Dim dr3 As dsAplicacion.SeleccionTarifasPDARepresentantesRow

        If Not Modificado Then Codigo = AsignarCodigo()

        ' Deleting every child row first and then reinserting from memory makes each save a full
        ' replacement. History rows are left alone here and are removed only by Eliminar.
        EjecutaSQL("DELETE FROM SeleccionDatosPDARepresentantes WHERE NTerminal='" & Codigo & "'")
        EjecutaSQL("DELETE FROM SeleccionTarifasPDARepresentantes WHERE NTerminal='" & Codigo & "'")
        EjecutaSQL("DELETE FROM ObservacionesPredefinidasPDARepresentante WHERE NTerminal='" & Codigo & "'")
        EjecutaSQL("DELETE FROM NoticieroRepresentantes WHERE NTerminal='" & Codigo & "'")
        EjecutaSQL("DELETE FROM ConfiguracionVersionRepresentantes WHERE NTerminal='" & Codigo & "'")

        ' ConfiguracionVersionRepresentantes gets a row only for TipoTerminal 1; for any other
        ' type, the delete above leaves the terminal with none.
        If TipoTerminal = 1 Then
            EjecutaSQL("Insert into ConfiguracionVersionRepresentantes (nTerminal,IndicadoresStock) Values ('" & Codigo & "','" & SqlBooleano(MostrarIndicadoresStock) & "')")
        End If


        If Modificado Then
            EjecutaSQL("UPDATE TerminalesPDARepresentantes SET Nombre='" & SqlStr(Nombre) & "', RutaSincronizacion='" & SqlStr(RutaSincronizacion) & "', Observaciones='" & SqlStr(Observaciones) & "', ModificarPrecio='" & SqlBooleano(ModificarPrecio) & "', PermitirDescuentos='" & SqlBooleano(PermitirDescuentos) & "', MostrarClientesRepresentante='" & SqlBooleano(MostrarClientesRepresentante) & "', SincronizacionEmail='" & SqlBooleano(SincronizacionEmail) & "', EmailRepresentante='" & SqlStr(EmailRepresentante) & "', AsuntoOficinaPDA='" & SqlStr(AsuntoOficinaPDA) & "', AsuntoPDAOficina='" & SqlStr(AsuntoPdaOficina) & "', RutaHistorico='" & SqlStr(RutaHistorico) & "', MostrarIndicadoresStock='" & SqlBooleano(MostrarIndicadoresStock) & "', MostrarArticulosFamilia='" & SqlBooleano(MostrarArticulosFamilia) & "', ImpedirArticuloSinStock='" & SqlBooleano(ImpedirArticuloSinStock) & "', ImpedirUnidades='" & SqlBooleano(ImpedirUnidades) & "', CantidadImpedirUnidades='" & CantidadImpedirUnidades & "', NRepresentante='" & SqlStr(NRepresentante) & "', TipoTerminal='" & TipoTerminal & "', EnvioAutomaticoActualizaciones='" & SqlBooleano(EnvioAutomaticoActualizaciones) & "', StockCondicional='" & SqlBooleano(StockCondicional) & "', TipoStockCondicional='" & SqlNumero(TipoStockCondicional) & "', CantidadStockCondicional='" & SqlNumero(CantidadStockCondicional) & "', TipoSeleccionArticulos='" & SqlNumero(TipoSeleccionArticulos) & "', TipoSeleccionTarifas='" & SqlNumero(TipoSeleccionTarifas) & "' WHERE Codigo='" & Codigo & "'")
        Else
            EjecutaSQL("INSERT INTO TerminalesPDARepresentantes(Codigo, Nombre, RutaSincronizacion, Observaciones, ModificarPrecio, PermitirDescuentos, MostrarClientesRepresentante, SincronizacionEmail, EmailRepresentante, AsuntoOficinaPDA, AsuntoPDAOficina, RutaHistorico, MostrarIndicadoresStock, MostrarArticulosFamilia, ImpedirArticuloSinStock, ImpedirUnidades, CantidadImpedirUnidades, NRepresentante, TipoTerminal, EnvioAutomaticoActualizaciones,StockCondicional,TipoStockCondicional,CantidadStockCondicional,TipoSeleccionArticulos,TipoSeleccionTarifas) " &
                        "VALUES('" & Codigo & "', '" & SqlStr(Nombre) & "', '" & SqlStr(RutaSincronizacion) & "', '" & SqlStr(Observaciones) & "', '" & SqlBooleano(ModificarPrecio) & "', '" & SqlBooleano(PermitirDescuentos) & "', '" & SqlBooleano(MostrarClientesRepresentante) & "', '" & SqlBooleano(SincronizacionEmail) & "', '" & SqlStr(EmailRepresentante) & "', '" & SqlStr(AsuntoOficinaPDA) & "', '" & SqlStr(AsuntoPdaOficina) & "', '" & SqlStr(RutaHistorico) & "', '" & SqlBooleano(MostrarIndicadoresStock) & "', '" & SqlBooleano(MostrarArticulosFamilia) & "', '" & SqlBooleano(ImpedirArticuloSinStock) & "', '" & SqlBooleano(ImpedirUnidades) & "', '" & CantidadImpedirUnidades & "', '" & SqlStr(NRepresentante) & "', '" & TipoTerminal & "', '" & SqlBooleano(EnvioAutomaticoActualizaciones) & "', '" & SqlBooleano(StockCondicional) & "', '" & SqlNumero(TipoStockCondicional) & "', '" & SqlNumero(CantidadStockCondicional) & "', '" & SqlNumero(TipoSeleccionArticulos) & "', '" & SqlNumero(TipoSeleccionTarifas) & "')")
        End If


        ' The inserts use the current Codigo rather than the NTerminal stored in each row, so
        ' lists loaded from one terminal and then saved as new are copied to the new code.
        For Each dr In dtSeleccionDatos.Rows
            EjecutaSQL("INSERT INTO SeleccionDatosPDARepresentantes(NTerminal,Indice,TipoEleccion,CodigoEleccion) VALUES('" & Codigo & "', '" & dr.Indice & "', '" & dr.TipoEleccion & "', '" & SqlStr(dr.CodigoEleccion) & "')")
        Next

        ' Only Indice and Codigo are stored; Referencia and Nombre come back through the join in
        ' the constructor.
        For Each dr3 In dtSeleccionTarifas.Rows
            EjecutaSQL("INSERT INTO SeleccionTarifasPDARepresentantes(NTerminal,Indice,Codigo) VALUES('" & Codigo & "', '" & dr3.Indice & "', '" & SqlStr(dr3.Codigo) & "')")
        Next


        For Each dr1 In dtListaObservacionesPredefinidas.Rows
            EjecutaSQL("INSERT INTO ObservacionesPredefinidasPDARepresentante(NTerminal,Indice,Observaciones) VALUES('" & Codigo & "', '" & dr1.Indice & "', '" & SqlStr(dr1.Observaciones) & "')")
        Next

        ' FechaValidez and Fecha are concatenated into the SQL as text, so the date literal
        ' follows the date format of the current culture.
        For Each dr2 In dtDetalleNoticiero.Rows
            EjecutaSQL("INSERT INTO NoticieroRepresentantes (NTerminal,Indice,Noticia,Descripcion,FechaValidez,Fecha) VALUES('" & Codigo & "', '" & dr2.Indice & "', '" & SqlStr(dr2.Noticia) & "','" & SqlStr(dr2.Descripcion) & "','" & dr2.FechaValidez & "','" & dr2.Fecha & "')")
        Next

    End Function

    ''' <summary>
    ''' Removes the terminal with the given code, deleting children and history first and the header
    ''' last. It uses Cod, not the instance's own Codigo.
    ''' </summary>
    Public Function Eliminar(ByVal Cod As Integer) As String


        EjecutaSQL("DELETE FROM ObservacionesPredefinidasPDARepresentante WHERE NTerminal='" & Cod & "'")
        EjecutaSQL("DELETE FROM SeleccionDatosPDARepresentantes WHERE NTerminal='" & Cod & "'")
        EjecutaSQL("DELETE FROM SeleccionTarifasPDARepresentantes WHERE NTerminal='" & Cod & "'")
        EjecutaSQL("DELETE FROM NoticieroRepresentantes WHERE NTerminal='" & Cod & "'")
        EjecutaSQL("DELETE FROM ConfiguracionVersionRepresentantes WHERE NTerminal='" & Cod & "'")
        EjecutaSQL("DELETE FROM HistoricoActualizacionPDARepresentantes WHERE NTerminal='" & Cod & "'")
        EjecutaSQL("DELETE FROM TerminalesPDARepresentantes WHERE Codigo='" & Cod & "'")

    End Function

    ''' <summary>
    ''' Builds an outgoing order from the DataSet in the given series and saves it. Errores receives
    ''' whatever the save reports, and the return value is the order number the order object holds
    ''' after saving.
    ''' </summary>
    Public Function ImportarPedido(ByVal ds As DataSet, ByVal Serie As String, ByRef Errores As String) As String
        Dim pedido As New clsPedidoSalida(ds, Serie, False)

        pedido.Guardar(Errores, True, True)

        Return pedido.NPedidoModificando
    End Function


    ''' <summary>
    ''' Builds this terminal's data DataSet, writes it to Datos.xml, and delivers it according to
    ''' TipoActualizacionPDAS. Mode 0 leaves the file in place and logs history type 0, mode 1
    ''' emails it, and mode 2 stores it in ActualizacionesModoFeria.
    ''' </summary>
    Public Sub GenerarDatos()

        Dim ConexionCadena, BaseGlobal As String
        Dim Conexion As SqlConnection
        Dim cnlocales As dsDatosLocales.ConexionSQLRow
        Dim DatosLocales As clsDatosLocales
        Dim ds As New DataSet
        Dim dr, dr1 As DataRow
        ' Constant written as the Version column of the Configuracion row.
        Dim i As Integer = 3
        Dim strFiltroCategorias, strFiltroFamilias, strFiltroCalidades, strFiltroSubFamilias, strFiltroTemporadas, strFiltroArticulos As String
        Dim strCodigoSeleccion, strFiltroSeleccion, strFiltroRepresentante, strFiltroRepresentantesClientes As String
        ' Progress text that is updated at each stage of the run.
        ProgresoActualizacionTerminalesMoviles = "Generando datos en el terminal " & Codigo
        ' When NRepresentante is "0" both filters stay Nothing, which concatenates as an empty
        ' string, so the client and operator queries return everything. Otherwise a client matches
        ' if either NRepresentante or NRepresentante2 is the terminal's representative.
        If NRepresentante <> "0" Then
            strFiltroRepresentante = " AND NRepresentante='" & SqlStr(NRepresentante) & "' "
            strFiltroRepresentantesClientes = " AND (NRepresentante='" & SqlStr(NRepresentante) & "' OR NRepresentante2='" & SqlStr(NRepresentante) & "') "
        End If

        DatosLocales = New clsDatosLocales

        ' The connection comes from the first local SQL connection entry. This also overwrites
        ' BaseDatosApli, and the catalog is that base name alone for Empresa "00", or the base
        ' name with Empresa appended for any other company.
        cnlocales = DatosLocales.DatosLocales.ConexionSQL(0)
        BaseDatosApli = cnlocales.Base
        If Empresa = "00" Then
            BaseGlobal = BaseDatosApli
        Else
            BaseGlobal = BaseDatosApli & Empresa
        End If
        Conexion = New SqlConnection
        ' The connection string is built from the local entry's server, user and password, each
        ' passed through ValorCadenaConexion. The resulting connection is handed to every
        ' ConsultaSQL call of this run.
        ConexionCadena = "workstation id=" & ValorCadenaConexion(cnlocales.Servidor) & ";packet size=4096;data source=" & ValorCadenaConexion(cnlocales.Servidor) & ";user id=" & ValorCadenaConexion(cnlocales.Usuario) & ";pwd=" & ValorCadenaConexion(cnlocales.Contraseña) & ";Connect Timeout=30" & ";initial catalog=" & ValorCadenaConexion(BaseGlobal) & ";"
        Conexion.ConnectionString = ConexionCadena

        ' Each selection appends an OR term to the list for its type. Every term starts with " OR
        ' ", so the leading one can later be cut off with Mid(..., 4).
        For Each dr In dtSeleccionDatos.Rows
            strCodigoSeleccion = SqlStr(ExtraeCampo(dr.Item("CodigoEleccion")))
            Select Case ExtraeCampo(dr.Item("TipoEleccion"))
                Case 1
                    strFiltroFamilias = strFiltroFamilias & " OR Articulos.NFamilia = '" & strCodigoSeleccion & "'"
                Case 2
                    strFiltroSubfamilias = strFiltroSubfamilias & " OR cast(Articulos.NFamilia as  varchar)+'/'+cast(Articulos.NSubfamilia as varchar) = '" & strCodigoSeleccion & "'"
                Case 3
                    strFiltroCategorias = strFiltroCategorias & " OR Articulos.NCategoria = '" & strCodigoSeleccion & "'"
                Case 4
                    strFiltroCalidades = strFiltroCalidades & " OR Articulos.NCalidad = '" & strCodigoSeleccion & "'"
                Case 5
                    strFiltroTemporadas = strFiltroTemporadas & " OR Articulos.NTemporada = '" & strCodigoSeleccion & "'"
                Case 6
                    strFiltroArticulos = strFiltroArticulos & " OR Articulos.NArticulo = '" & strCodigoSeleccion & "'"
            End Select
        Next


        ' The combined filter ORs together the terms of every type, so an article matching any one
        ' selection passes. Selections by NArticulo exist only in this combined filter.
        strFiltroSeleccion = strFiltroFamilias & strFiltroSubfamilias & strFiltroCategorias & strFiltroCalidades & strFiltroTemporadas & strFiltroArticulos

        ' Mid(s, 4) drops the leading " OR". For example, " OR Articulos.NFamilia = '3' OR
        ' Articulos.NCalidad = '2'" becomes " AND ( Articulos.NFamilia = '3' OR Articulos.NCalidad
        ' = '2')", or " AND NOT (...)" in the inverted mode.
        Select Case TipoSeleccionArticulos
            Case 0 ''si no hay selección se seleccionan todos los artículos
                ' Only the combined filter is cleared here. The per-type filters keep their
                ' leading OR, so a lookup query such as WHERE 1=1 OR Categorias.NCategoria = '3'
                ' still returns every row.
                strFiltroSeleccion = ""
            Case 1 ''normal
                If strFiltroSeleccion <> "" Then
                    strFiltroSeleccion = " AND (" & Mid(strFiltroSeleccion, 4) & ")"
                End If
                ' The per-type filters are wrapped separately because each lookup table below is
                ' filtered by its own type only.
                If strFiltroFamilias <> "" Then
                    strFiltroFamilias = " AND (" & Mid(strFiltroFamilias, 4) & ")"
                End If
                If strFiltroSubfamilias <> "" Then
                    strFiltroSubfamilias = " AND (" & Mid(strFiltroSubfamilias, 4) & ")"
                End If
                If strFiltroCategorias <> "" Then
                    strFiltroCategorias = " AND (" & Mid(strFiltroCategorias, 4) & ")"
                End If
                If strFiltroCalidades <> "" Then
                    strFiltroCalidades = " AND (" & Mid(strFiltroCalidades, 4) & ")"
                End If
                If strFiltroTemporadas <> "" Then
                    strFiltroTemporadas = " AND (" & Mid(strFiltroTemporadas, 4) & ")"
                End If
            Case 2 ''invertido
                If strFiltroSeleccion <> "" Then
                    strFiltroSeleccion = " AND NOT (" & Mid(strFiltroSeleccion, 4) & ")"
                End If
                If strFiltroFamilias <> "" Then
                    strFiltroFamilias = " AND NOT (" & Mid(strFiltroFamilias, 4) & ")"
                End If
                If strFiltroSubfamilias <> "" Then
                    strFiltroSubfamilias = " AND NOT (" & Mid(strFiltroSubfamilias, 4) & ")"
                End If
                If strFiltroCategorias <> "" Then
                    strFiltroCategorias = " AND NOT (" & Mid(strFiltroCategorias, 4) & ")"
                End If
                If strFiltroCalidades <> "" Then
                    strFiltroCalidades = " AND NOT (" & Mid(strFiltroCalidades, 4) & ")"
                End If
                If strFiltroTemporadas <> "" Then
                    strFiltroTemporadas = " AND NOT (" & Mid(strFiltroTemporadas, 4) & ")"
                End If
        End Select

        ' Configuracion is a one-row table of literals holding the terminal's options and some
        ' application settings. Boolean fields go in as VB text (True or False), except
        ' FuncionamientoGruposTarifas, which passes through SqlBooleano.
        ConsultaSQL("SELECT '" & i & "' AS Version, '" & ModificarPrecio & "' AS ModificarPrecio, '" & PermitirDescuentos & "' AS PermitirDescuentos, '" & MostrarClientesRepresentante & "' AS MostrarClientesRepresentante,'" & Aplicacion.TipoCalculoDescuentoComercial & "' as TipoCalculoDescuentoComercial, '" & Aplicacion.Decimales.DecimVenta & "' as DecimVenta, '" & SqlBooleano(Aplicacion.FuncionamientoGruposTarifas) & "' as FuncionamientoGruposTarifas, '" & MostrarIndicadoresStock & "' as MostrarIndicadoresStock, '" & MostrarArticulosFamilia & "' AS MostrarArticulosFamilia, '" & StockCondicional & "' As StockCondicional, '" & TipoStockCondicional & "' AS TipoStockCondicional , '" & CantidadStockCondicional & "' As CantidadStockCondicional, '" & ImpedirArticuloSinStock & "' AS ImpedirArticuloSinStock", ds, "Configuracion", Conexion)

        ' The member table itself is renamed and added, not a copy, so it keeps the name
        ' ObservacionesPredefinidas after this call.
        dtListaObservacionesPredefinidas.TableName = "ObservacionesPredefinidas"
        ds.Tables.Add(dtListaObservacionesPredefinidas)

        ' NTarifa carries the client's tariff group or tariff, depending on
        ' FuncionamientoGruposTarifas, to match what the Tarifas table below holds. ExisteRiesgo
        ' starts as a placeholder and is filled in by the loop that follows.
        ConsultaSQL("SELECT Clientes.NCliente,Clientes.Nombre,Clientes.NombreComercial,Clientes.NRepresentante,CASE " & IIf(Aplicacion.FuncionamientoGruposTarifas, 1, 0) & " WHEN 1 THEN Clientes.NGrupoTarifa ELSE Clientes.NTarifa END AS NTarifa,Clientes.Direccion,Clientes.CPostal,Clientes.NPoblacion,Clientes.NProvincia,Clientes.NPais,Clientes.Telefono,Clientes.Telefono2,Clientes.Fax,Clientes.NIF,Clientes.NIVA,Clientes.DtoProntoPago,Clientes.Dto,Clientes.Dto2,Clientes.FPago,Clientes.CPago,Clientes.DiaPago1,Clientes.DiaPago2,Clientes.DiaPago3,Clientes.MesNoPago,Clientes.NRetencion,Clientes.VentasContado,Clientes.EMail,Clientes.Observaciones, Paises.Nombre as NomPais, Provincias.Nombre as NomProvincia, Poblaciones.Nombre as NomPoblacion, '" & SqlBooleano(False) & "' AS ExisteRiesgo FROM Clientes " & "LEFT OUTER JOIN Paises ON Clientes.NPais=Paises.Codigo " & "LEFT OUTER JOIN Provincias ON Clientes.NProvincia=Provincias.Codigo and Clientes.NPais=Provincias.NPais " & "LEFT OUTER JOIN Poblaciones ON Clientes.NProvincia=Poblaciones.NProvincia and Clientes.NPais=Poblaciones.NPais and Clientes.NPoblacion=Poblaciones.Codigo WHERE 1=1 " & strFiltroRepresentantesClientes, ds, "Clientes", Conexion)
        For Each dr In ds.Tables("Clientes").Rows
            ' Risk is computed once per client row, on the same connection used for the export.
            dr.Item("ExisteRiesgo") = clsCliente.CalcularRiesgoCliente(ExtraeCampo(dr.Item("NCliente")), Conexion).ExisteRiesgo
        Next
        ' UNION merges both columns into one list of distinct discount values. For example, ranges
        ' 0 to 5 and 5 to 10 give 0, 5 and 10.
        ConsultaSQL("SELECT DtoInferior AS Dto FROM BaremosComisionesTarifas UNION SELECT DtoSuperior AS Dto FROM BaremosComisionesTarifas", ds, "TiposDescuentos", Conexion)
        ConsultaSQL("SELECT * FROM ContactosCliente", ds, "ContactosCliente", Conexion)
        ConsultaSQL("SELECT * FROM CuentasBancarias", ds, "CuentasBancarias", Conexion)
        ConsultaSQL("SELECT NCliente, NDireccion, Nombre, Direccion FROM DireccionesEntregaCliente", ds, "DireccionesEntregaCliente", Conexion)
        ConsultaSQL("SELECT * FROM PreciosClientes", ds, "PreciosClientes", Conexion)

        ConsultaSQL("SELECT NRepresentante,Nombre,Comision FROM Representantes", ds, "Representantes", Conexion)
        ' Operators are limited to the terminal's representative with no extra fixed operator,
        ' unlike GenerarDatosPC.
        ConsultaSQL("SELECT NOperario,Nombre,Password,NRepresentante FROM Operarios WHERE 1=1 " & strFiltroRepresentante, ds, "Operarios", Conexion)
        ConsultaSQL("SELECT * FROM FormasPago", ds, "FormasPago", Conexion)
        ConsultaSQL("SELECT * FROM SeriesPedidos", ds, "SeriesPedidos", Conexion)
        ' Articles are always limited to non-discontinued ones, and the selection filter then
        ' narrows or inverts that set. The same filter is applied again to measures, stock and
        ' prices so they match the articles sent.
        ConsultaSQL("SELECT NArticulo, Nombre, Referencia, NTemporada, NMarca, NCalidad, UsarTallasColores,NGrupoTallas,NGrupoColores, NFamilia, NSubfamilia, NIVA, NCategoria, AExtinguir, Observaciones, PreciosUnicos FROM Articulos WHERE ISNULL(Descatalogado,'0')='0'" & strFiltroSeleccion, ds, "Articulos", Conexion)
        ' Each lookup table is filtered by its own selection type by renaming the Articulos.
        ' prefix to the table's name. Familias keeps the prefix because it joins Articulos, and
        ' DISTINCT there removes the duplicates that join creates.
        ConsultaSQL("SELECT * FROM Categorias WHERE 1=1" & Replace(strFiltroCategorias, "Articulos.", "Categorias."), ds, "Categorias", Conexion)
        ConsultaSQL("SELECT DISTINCT Familias.NFamilia,Familias.Nombre,Familias.Referencia FROM Familias INNER JOIN Articulos ON Articulos.NFamilia=Familias.NFamilia WHERE 1=1" & strFiltroFamilias, ds, "Familias", Conexion)
        ConsultaSQL("SELECT NFamilia,NSubfamilia,Nombre,Referencia FROM Subfamilias WHERE 1=1" & Replace(strFiltroSubfamilias, "Articulos.", "Subfamilias."), ds, "Subfamilias", Conexion)
        ConsultaSQL("SELECT * FROM Marcas", ds, "Marcas", Conexion)
        ConsultaSQL("SELECT * FROM Calidades WHERE 1=1" & Replace(strFiltroCalidades, "Articulos.", "Calidades."), ds, "Calidades", Conexion)
        ConsultaSQL("SELECT * FROM Temporadas WHERE 1=1" & Replace(strFiltroTemporadas, "Articulos.", "Temporadas."), ds, "Temporadas", Conexion)
        ConsultaSQL("SELECT * FROM Tallas", ds, "Tallas", Conexion)
        ConsultaSQL("SELECT * FROM Colores", ds, "Colores", Conexion)
        ' Defecto is 1 only for the measure that matches the default sales measure of the same
        ' article, size and colour.
        ConsultaSQL("SELECT MedidasArticulos.NArticulo, MedidasArticulos.Talla, MedidasArticulos.Color, MedidasArticulos.NMedida, MedidasArticulos.Cantidad, " & " CASE MedidasArticulosPorDefecto.NMedidaVentas WHEN MedidasArticulos.NMedida THEN 1 ELSE 0 END AS Defecto" & " FROM MedidasArticulos INNER JOIN Articulos ON MedidasArticulos.NArticulo = Articulos.NArticulo LEFT OUTER JOIN MedidasArticulosPorDefecto ON MedidasArticulos.NArticulo = MedidasArticulosPorDefecto.NArticulo AND MedidasArticulos.Talla = MedidasArticulosPorDefecto.Talla AND MedidasArticulos.Color = MedidasArticulosPorDefecto.Color " & " WHERE ISNULL(Articulos.Descatalogado,'0')='0'" & strFiltroSeleccion, ds, "MedidasArticulos", Conexion)
        ConsultaSQL("SELECT * FROM TiposIva", ds, "TiposIva", Conexion)
        ConsultaSQL("SELECT * FROM TiposRetencion", ds, "TiposRetencion", Conexion)
        ' StockPotencial is CantidadStock plus the quantity pending receipt minus the quantity
        ' pending delivery, over unarchived orders. Each line's pending amount is Cantidad minus
        ' CantidadServida when positive, times CantidadMedida. Example: stock 20, an incoming line
        ' of 10 with 4 received and measure 6 (36 pending), and an outgoing line of 5 with none
        ' served and measure 1 give 20 + 36 - 5 = 51. Rows come from each size and colour
        ' combination present in StockArticulos.
        ConsultaSQL("SELECT Articulos.NArticulo, CombinacionesArticulo.Color, CombinacionesArticulo.Talla, " & "VistaStockArticulosSinBloqueo.StockDisponible, ISNULL(VistaStockArticulosSinBloqueo.CantidadStock, 0) + ISNULL(DetPedEntArticulo.CantidadPendienteRecibir, 0) " & "- ISNULL(DetPedArticulo.CantidadPendienteServir, 0) AS StockPotencial " & "FROM Articulos INNER JOIN(SELECT NArticulo, Talla, Color FROM StockArticulos GROUP BY NArticulo, Talla, Color) AS CombinacionesArticulo " & "ON Articulos.NArticulo = CombinacionesArticulo.NArticulo " & "LEFT OUTER JOIN " & "(SELECT DetallePedidoEntrada.NArticulo, DetallePedidoEntrada.Talla, DetallePedidoEntrada.Color, " & " SUM((CASE WHEN DetallePedidoEntrada.Cantidad > ISNULL(DetallePedidoEntrada.CantidadServida, 0) AND " & " DetallePedidoEntrada.Cantidad > 0 THEN DetallePedidoEntrada.Cantidad - ISNULL(DetallePedidoEntrada.CantidadServida, 0) " & "ELSE 0 END)  * DetallePedidoEntrada.CantidadMedida) AS CantidadPendienteRecibir " & "FROM DetallePedidoEntrada INNER JOIN PedidosEntrada ON DetallePedidoEntrada.NPedido = PedidosEntrada.NPedido " & "WHERE (ISNULL(PedidosEntrada.Archivado, '0') = '0') " & "GROUP BY DetallePedidoEntrada.NArticulo, DetallePedidoEntrada.Talla, DetallePedidoEntrada.Color) AS DetPedEntArticulo " & "ON  CombinacionesArticulo.NArticulo = DetPedEntArticulo.NArticulo AND CombinacionesArticulo.Talla = DetPedEntArticulo.Talla AND  CombinacionesArticulo.Color = DetPedEntArticulo.Color " & "LEFT OUTER JOIN (SELECT ArticulosPedidos.NArticulo, ArticulosPedidos.Talla, ArticulosPedidos.Color,  " & "SUM((CASE WHEN ArticulosPedidos.Cantidad > ISNULL(ArticulosPedidos.CantidadServida, 0) AND  ArticulosPedidos.Cantidad > 0 THEN ArticulosPedidos.Cantidad - ISNULL(ArticulosPedidos.CantidadServida, 0) " & "ELSE 0 END)  * ArticulosPedidos.CantidadMedida) AS CantidadPendienteServir FROM  ArticulosPedidos INNER JOIN Pedidos ON ArticulosPedidos.NPedido = Pedidos.NPedido " & "WHERE (ISNULL(Pedidos.Archivado, '0') = '0') " & "GROUP BY ArticulosPedidos.NArticulo, ArticulosPedidos.Talla, ArticulosPedidos.Color) AS DetPedArticulo " & "ON  CombinacionesArticulo.NArticulo = DetPedArticulo.NArticulo AND CombinacionesArticulo.Talla = DetPedArticulo.Talla AND  CombinacionesArticulo.Color = DetPedArticulo.Color " & "LEFT OUTER JOIN VistaStockArticulosSinBloqueo ON CombinacionesArticulo.NArticulo = VistaStockArticulosSinBloqueo.NArticulo AND  CombinacionesArticulo.Talla = VistaStockArticulosSinBloqueo.Talla And CombinacionesArticulo.Color = VistaStockArticulosSinBloqueo.Color " & "WHERE ISNULL(Articulos.Descatalogado,'0')='0'" & strFiltroSeleccion & " ORDER BY Articulos.Referencia, CombinacionesArticulo.Color, CombinacionesArticulo.Talla", ds, "StockArticulos", Conexion)
        ' With tariff groups there is no price table to copy. Group rows are therefore built with
        ' Defecto false and Comision 0, and TarifasArticulos is created empty with WHERE 1=0 just
        ' to get its columns.
        If Aplicacion.FuncionamientoGruposTarifas Then
            ConsultaSQL("SELECT NGrupo as NTarifa,Nombre, cast('False' as bit) as Defecto, 0 as Comision FROM GruposTarifas", ds, "Tarifas", Conexion)
            ConsultaSQL("SELECT NTarifa,NArticulo,Talla,Color,Precio,PrecioOferta,OfertaActiva FROM TarifasArticulos WHERE 1=0 ", ds, "TarifasArticulos", Conexion)
            Dim drStockArticulos As DataRow
            Dim drTarifasArticulos As DataRow

            ' Cross product: one price row per group per stock combination, each priced by
            ' PrecioCombinacionGrupoTarifas. For example, 3 groups and 200 combinations mean 600
            ' pricing calls, and combinations absent from StockArticulos get no price.
            For Each dr1 In ds.Tables("Tarifas").Rows
                For Each drStockArticulos In ds.Tables("StockArticulos").Rows
                    drTarifasArticulos = ds.Tables("TarifasArticulos").NewRow
                    drTarifasArticulos.Item("NTarifa") = dr1.Item("NTarifa")
                    drTarifasArticulos.Item("NArticulo") = drStockArticulos.Item("NArticulo")
                    drTarifasArticulos.Item("Talla") = drStockArticulos.Item("Talla")
                    drTarifasArticulos.Item("Color") = drStockArticulos.Item("Color")
                    With clsDatosArticulo.PrecioCombinacionGrupoTarifas(dr1.Item("NTarifa"), drStockArticulos.Item("NArticulo"), drStockArticulos.Item("Talla"), drStockArticulos.Item("Color"), Conexion)
                        drTarifasArticulos.Item("Precio") = .Precio
                        drTarifasArticulos.Item("PrecioOferta") = .PrecioOferta
                        drTarifasArticulos.Item("OfertaActiva") = .OfertaActiva
                    End With
                    ds.Tables("TarifasArticulos").Rows.Add(drTarifasArticulos)
                Next
            Next
        Else
            ' Without groups, only active tariffs are sent, along with their prices for selected,
            ' non-discontinued articles.
            ConsultaSQL("SELECT NTarifa,Nombre,Defecto FROM Tarifas WHERE ISNULL(Desactivada,'0')='0'", ds, "Tarifas", Conexion)
            ConsultaSQL("SELECT TarifasArticulos.NTarifa,Articulos.NArticulo,TarifasArticulos.Talla,TarifasArticulos.Color,TarifasArticulos.Precio,TarifasArticulos.PrecioOferta,TarifasArticulos.OfertaActiva FROM TarifasArticulos INNER JOIN Tarifas ON TarifasArticulos.NTarifa=Tarifas.NTarifa INNER JOIN Articulos ON TarifasArticulos.NArticulo=Articulos.NArticulo WHERE ISNULL(Tarifas.Desactivada,'0')='0' AND ISNULL(Articulos.Descatalogado,'0')='0'" & strFiltroSeleccion, ds, "TarifasArticulos", Conexion)
        End If

        Try
            ' The old file is deleted first and the new one is written with its schema. On any
            ' error the run stops here, so no history is logged and nothing is sent.
            System.IO.File.Delete(RutaSincronizacion & "\Datos.xml")
            ds.WriteXml(RutaSincronizacion & "\Datos.xml", System.Data.XmlWriteMode.WriteSchema)
            ' History type 0 is logged only in mode 0. In mode 1, type 1 is logged inside
            ' EnvioCorreo instead, and mode 2 logs nothing.
            If TipoActualizacionPDAS = 0 Then InsertarHistorico(0)
        Catch ex As Exception
            If MostrarMensajeAvisoActualizacionPDAS <> 0 Then MsgBox("Error al generar el archivo de datos en el terminal " & Codigo, MsgBoxStyle.Information)
            Exit Sub
        End Try
        If TipoActualizacionPDAS = 1 Then
            Try
                ProgresoActualizacionTerminalesMoviles = "Enviando correo al terminal " & Codigo
                ' EnvioCorreo handles its own send errors and logs history on success, so this
                ' Catch sees only errors raised before its internal Try.
                EnvioCorreo(RutaSincronizacion & "\Datos.xml")

            Catch ex As Exception
                If MostrarMensajeAvisoActualizacionPDAS <> 0 Then MsgBox("Error al enviar correo al terminal " & Codigo & ". " & ex.Message)
                Return
            End Try

        ElseIf TipoActualizacionPDAS = 2 Then
            ' Mode 2 reads the written file back into bytes and stores it through an Image
            ' parameter, replacing the previous row that has the same subject.
            Dim fs As New FileStream(RutaSincronizacion & "\Datos.xml", FileMode.Open)
            Dim datos() As Byte = New Byte(fs.Length - 1) {}
            fs.Read(datos, 0, fs.Length)
            fs.Close()

            EjecutaSQL("Delete from ActualizacionesModoFeria where Asunto='" & SqlStr(AsuntoPdaOficina) & "'")

            Dim cmd As SqlCommand = ModuloComun.Conexion.CreateCommand
            Dim Sql As String = "INSERT INTO ActualizacionesModoFeria (XML,Asunto) VALUES (@XML,@Asunto)"
            Dim XML As New SqlParameter("@XML", SqlDbType.Image)
            Dim Asunto As New SqlParameter("@Asunto", SqlDbType.NVarChar, 250)
            XML.Value = datos
            Asunto.Value = AsuntoPdaOficina
            cmd.Parameters.Add(XML)
            cmd.Parameters.Add(Asunto)
            ' The module connection is opened just for this insert and closed in Finally, even if
            ' the insert fails.
            ModuloComun.Conexion.Open()
            Try
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
            Finally
                ModuloComun.Conexion.Close()
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Variant for PC terminals with the same three delivery modes as GenerarDatos. The DataSet
    ''' holds whole tables, and only clients, operators, articles, stock and this terminal's news
    ''' and version rows are filtered. In mode 1 a compressed copy is emailed.
    ''' </summary>
    Public Sub GenerarDatosPC()
        Dim ConexionCadena, BaseGlobal As String
        Dim Conexion As SqlConnection
        Dim cnlocales As dsDatosLocales.ConexionSQLRow
        Dim DatosLocales As clsDatosLocales
        Dim ds As New DataSet
        Dim dr As DataRow
        Dim strCodigoSeleccion, strFiltroSeleccion, strFiltroRepresentante, strFiltroRepresentantesClientes As String

        ProgresoActualizacionTerminalesMoviles = "Generando datos en el terminal " & Codigo
        If NRepresentante <> "0" Then
            strFiltroRepresentante = " AND NRepresentante='" & SqlStr(NRepresentante) & "' "
            strFiltroRepresentantesClientes = " AND (NRepresentante='" & SqlStr(NRepresentante) & "' OR NRepresentante2='" & SqlStr(NRepresentante) & "') "
        End If

        DatosLocales = New clsDatosLocales

        cnlocales = DatosLocales.DatosLocales.ConexionSQL(0)
        BaseDatosApli = cnlocales.Base
        If Empresa = "00" Then
            BaseGlobal = BaseDatosApli
        Else
            BaseGlobal = BaseDatosApli & Empresa
        End If
        Conexion = New SqlConnection
        ConexionCadena = "workstation id=" & ValorCadenaConexion(cnlocales.Servidor) & ";packet size=4096;data source=" & ValorCadenaConexion(cnlocales.Servidor) & ";user id=" & ValorCadenaConexion(cnlocales.Usuario) & ";pwd=" & ValorCadenaConexion(cnlocales.Contraseña) & ";Connect Timeout=30" & ";initial catalog=" & ValorCadenaConexion(BaseGlobal) & ";"
        Conexion.ConnectionString = ConexionCadena

        ' All selection types go into one OR list, and type 0 adds nothing. Unlike GenerarDatos,
        ' the lookup tables here are sent unfiltered.
        For Each dr In dtSeleccionDatos.Rows
            strCodigoSeleccion = SqlStr(ExtraeCampo(dr.Item("CodigoEleccion")))
            Select Case ExtraeCampo(dr.Item("TipoEleccion"))
                Case 0
                    strFiltroSeleccion = strFiltroSeleccion & ""
                Case 1
                    strFiltroSeleccion = strFiltroSeleccion & " OR Articulos.NFamilia = '" & strCodigoSeleccion & "'"
                Case 2
                    strFiltroSeleccion = strFiltroSeleccion & " OR cast(Articulos.NFamilia as  varchar)+'/'+cast(Articulos.NSubfamilia as varchar) = '" & strCodigoSeleccion & "'"
                Case 3
                    strFiltroSeleccion = strFiltroSeleccion & " OR Articulos.NCategoria = '" & strCodigoSeleccion & "'"
                Case 4
                    strFiltroSeleccion = strFiltroSeleccion & " OR Articulos.NCalidad = '" & strCodigoSeleccion & "'"
                Case 5
                    strFiltroSeleccion = strFiltroSeleccion & " OR Articulos.NTemporada = '" & strCodigoSeleccion & "'"
                Case 6
                    strFiltroSeleccion = strFiltroSeleccion & " OR Articulos.NArticulo = '" & strCodigoSeleccion & "'"
            End Select
        Next

        Select Case TipoSeleccionArticulos
            Case 0 ''si no hay selección se seleccionan todos los artículos
                strFiltroSeleccion = ""
            Case 1 ''normal
                If strFiltroSeleccion <> "" Then
                    strFiltroSeleccion = " AND (" & Mid(strFiltroSeleccion, 4) & ")"
                End If
            Case 2 ''invertido
                If strFiltroSeleccion <> "" Then
                    strFiltroSeleccion = " AND NOT (" & Mid(strFiltroSeleccion, 4) & ")"
                End If
        End Select

        ConsultaSQL("SELECT * FROM DatosEmpresa ", ds, "DatosEmpresa", Conexion)
        ConsultaSQL("SELECT * FROM Clientes WHERE 1=1 " & strFiltroRepresentantesClientes, ds, "Clientes", Conexion)
        ConsultaSQL("SELECT * FROM Paises ", ds, "Paises", Conexion)
        ConsultaSQL("SELECT * FROM Provincias ", ds, "Provincias", Conexion)
        ConsultaSQL("SELECT * FROM Poblaciones ", ds, "Poblaciones", Conexion)
        ConsultaSQL("SELECT * FROM BaremosComisionesTarifas ", ds, "BaremosComisionesTarifas", Conexion)
        ConsultaSQL("SELECT * FROM ContactosCliente", ds, "ContactosCliente", Conexion)
        ConsultaSQL("SELECT * FROM CuentasBancarias", ds, "CuentasBancarias", Conexion)
        ConsultaSQL("SELECT * FROM DireccionesEntregaCliente", ds, "DireccionesEntregaCliente", Conexion)
        ConsultaSQL("SELECT * FROM PreciosClientes", ds, "PreciosClientes", Conexion)
        ConsultaSQL("SELECT * FROM Representantes", ds, "Representantes", Conexion)
        ConsultaSQL("SELECT * FROM FormasPago", ds, "FormasPago", Conexion)
        ConsultaSQL("SELECT * FROM SeriesPedidos", ds, "SeriesPedidos", Conexion)
        ConsultaSQL("SELECT * FROM Articulos WHERE ISNULL(Descatalogado,'0')='0'" & strFiltroSeleccion, ds, "Articulos", Conexion)
        ConsultaSQL("SELECT * FROM Categorias", ds, "Categorias", Conexion)
        ConsultaSQL("SELECT * FROM Familias", ds, "Familias", Conexion)
        ConsultaSQL("SELECT * FROM Subfamilias", ds, "Subfamilias", Conexion)
        ConsultaSQL("SELECT * FROM Marcas", ds, "Marcas", Conexion)
        ConsultaSQL("SELECT * FROM Calidades", ds, "Calidades", Conexion)
        ConsultaSQL("SELECT * FROM Temporadas", ds, "Temporadas", Conexion)
        ConsultaSQL("SELECT * FROM Tallas", ds, "Tallas", Conexion)
        ConsultaSQL("SELECT * FROM Colores", ds, "Colores", Conexion)
        ' AND binds tighter than OR, so this reads as (representative matches) OR NOperario=1, and
        ' operator 1 is always sent. With NRepresentante "0" the condition becomes 1=1 or
        ' NOperario=1, which returns all operators.
        ConsultaSQL("SELECT * FROM Operarios WHERE 1=1 " & strFiltroRepresentante & " or NOperario=1", ds, "Operarios", Conexion)
        ConsultaSQL("SELECT * FROM GruposPermisos", ds, "GruposPermisos", Conexion)
        ConsultaSQL("SELECT * FROM UsuariosPermisos", ds, "UsuariosPermisos", Conexion)
        ConsultaSQL("SELECT * FROM MedidasArticulos", ds, "MedidasArticulos", Conexion)
        ConsultaSQL("SELECT * FROM MedidasArticulosPorDefecto", ds, "MedidasArticulosPorDefecto", Conexion)
        ConsultaSQL("SELECT * FROM TiposIva", ds, "TiposIva", Conexion)
        ConsultaSQL("SELECT * FROM TiposRetencion", ds, "TiposRetencion", Conexion)
        ' Joined to Articulos only to apply the discontinued and selection filters; SELECT *
        ' returns the columns of both tables.
        ConsultaSQL("SELECT * FROM StockArticulos left outer join articulos on articulos.narticulo = StockArticulos.narticulo WHERE ISNULL(Descatalogado,'0')='0'" & strFiltroSeleccion, ds, "StockArticulos", Conexion)
        ConsultaSQL("SELECT * from StockUbicacion left outer join articulos on articulos.narticulo = StockUbicacion.narticulo WHERE ISNULL(Descatalogado,'0')='0'" & strFiltroSeleccion, ds, "StockUbicacion", Conexion)
        ConsultaSQL("SELECT * FROM GruposTarifas", ds, "GruposTarifas", Conexion)
        ConsultaSQL("SELECT * FROM Tarifas WHERE ISNULL(Desactivada,'0')='0'", ds, "Tarifas", Conexion)
        ConsultaSQL("SELECT * FROM TarifasArticulos ", ds, "TarifasArticulos", Conexion)
        ' News and version configuration are sent only for this terminal's Codigo.
        ConsultaSQL("SELECT * FROM NoticieroRepresentantes where nTerminal='" & Codigo & "' ", ds, "NoticieroRepresentantes", Conexion)
        ConsultaSQL("SELECT * FROM ConfiguracionVersionRepresentantes where nTerminal='" & Codigo & "' ", ds, "ConfiguracionVersionRepresentantes", Conexion)


        Try
            System.IO.File.Delete(RutaSincronizacion & "\Datos.xml")
            ds.WriteXml(RutaSincronizacion & "\Datos.xml", System.Data.XmlWriteMode.WriteSchema)
            If TipoActualizacionPDAS = 0 Then InsertarHistorico(0)
        Catch ex As Exception
            If MostrarMensajeAvisoActualizacionPDAS <> 0 Then MsgBox("Error al generar el archivo de datos en el terminal " & Codigo)
            Exit Sub
        End Try
        If TipoActualizacionPDAS = 1 Then
            Try
                ' Mode 1 compresses Datos.xml into Datos.zi with GZIP2.CompressByte and emails
                ' that file, while mode 2 below stores the uncompressed XML.
                Dim GZip2 = New GZIP2
                Dim data As Byte() = System.IO.File.ReadAllBytes(RutaSincronizacion & "\Datos.xml")
                Dim ZIPPED As Byte() = GZip2.CompressByte(data)
                System.IO.File.WriteAllBytes(RutaSincronizacion & "\Datos.zi", ZIPPED)

                ProgresoActualizacionTerminalesMoviles = "Enviando correo al terminal " & Codigo
                EnvioCorreo(RutaSincronizacion & "\Datos.zi")

            Catch ex As Exception
                If MostrarMensajeAvisoActualizacionPDAS <> 0 Then MsgBox("Error al enviar correo al terminal " & Codigo & ". " & ex.Message)
                Return
            End Try

        ElseIf TipoActualizacionPDAS = 2 Then
            Dim fs As New FileStream(RutaSincronizacion & "\Datos.xml", FileMode.Open)
            Dim datos() As Byte = New Byte(fs.Length - 1) {}
            fs.Read(datos, 0, fs.Length)
            fs.Close()

            EjecutaSQL("Delete from ActualizacionesModoFeria where Asunto='" & SqlStr(AsuntoPdaOficina) & "'")
            Dim cmd As SqlCommand = ModuloComun.Conexion.CreateCommand
            Dim Sql As String = "INSERT INTO ActualizacionesModoFeria (XML,Asunto) VALUES (@XML,@Asunto)"
            Dim XML As New SqlParameter("@XML", SqlDbType.Image)
            Dim Asunto As New SqlParameter("@Asunto", SqlDbType.NVarChar, 250)
            XML.Value = datos
            Asunto.Value = AsuntoPdaOficina
            cmd.Parameters.Add(XML)
            cmd.Parameters.Add(Asunto)
            ModuloComun.Conexion.Open()
            Try
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
            Finally
                ModuloComun.Conexion.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Alternative send path built on System.Web.Mail that reads the same
    ''' ConfiguracionSincronizacionCorreo row as EnvioCorreo. The generate methods call EnvioCorreo,
    ''' not this one.
    ''' </summary>
    Public Sub EnvioCorreo2(ByVal RutaAdjunto As String)
        Dim Attach As System.Web.Mail.MailAttachment
        Dim fileName As String
        Dim ServidorSMTP, CuentaTransmision, Usuario, Clave As String
        Dim HabilitarSSL, EnviarMailAutentificado As Boolean

        Dim dtServidor As New DataTable
        ConsultaSQL("Select * from ConfiguracionSincronizacionCorreo", dtServidor)
        ' Only the first configuration row is used. With none, the send is skipped after a notice
        ' (if MostrarMensajeAvisoActualizacionPDAS is set) and no history is logged.
        If dtServidor.Rows.Count > 0 Then
            ServidorSMTP = ExtraeCampo(dtServidor.Rows(0).Item("SMTP"))
            CuentaTransmision = ExtraeCampo(dtServidor.Rows(0).Item("Direccion"))
            Usuario = ExtraeCampo(dtServidor.Rows(0).Item("Usuario"))
            Clave = ExtraeCampo(dtServidor.Rows(0).Item("Contraseña"))
            HabilitarSSL = ExtraeCampo(dtServidor.Rows(0).Item("HabilitarSSL"), False)
            EnviarMailAutentificado = ExtraeCampo(dtServidor.Rows(0).Item("RequerirAutentificacion"), False)
        Else
            If MostrarMensajeAvisoActualizacionPDAS <> 0 Then MsgBox("Atención: No se ha configurado el envío/recepción de correos electrónicos entre PDA's", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim oMessage As System.Web.Mail.MailMessage
        oMessage = New System.Web.Mail.MailMessage()
        System.Web.Mail.SmtpMail.SmtpServer = ServidorSMTP
        Dim Credentials As New Net.NetworkCredential(Usuario, Clave)

        Dim Destino As String = EmailRepresentante
        Try
            oMessage.From = CuentaTransmision
            oMessage.To = Destino
            oMessage.Subject = "ACTUALIZACION DATOS"
            oMessage.BodyFormat = System.Web.Mail.MailFormat.Html

            Attach = New System.Web.Mail.MailAttachment(RutaAdjunto, System.Web.Mail.MailEncoding.Base64)
            oMessage.Attachments.Add(Attach)

            ' SSL and authentication are switched on through CDO configuration fields on the
            ' message. When authenticating, the port is fixed at 25 and the fields sendusing 2 and
            ' smtpauthenticate 1 are set along with the user name and password.
            If HabilitarSSL Then oMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpusessl", "true")

            If EnviarMailAutentificado Then
                Dim IdSmtp As Integer = 1
                Dim SendUsing As Integer = 2
                oMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpserver", ServidorSMTP)
                oMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpserverport", 25)
                oMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendusing", SendUsing)
                oMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpauthenticate", IdSmtp)
                oMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendusername", Usuario)
                oMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendpassword", Clave)
            End If

            ' History type 1 is logged only after Send returns; any failure goes to the Catch and
            ' logs nothing.
            System.Web.Mail.SmtpMail.Send(oMessage)
            InsertarHistorico(1)
        Catch ex As System.Exception
            If MostrarMensajeAvisoActualizacionPDAS <> 0 Then MsgBox("Error al enviar correo al terminal " & Codigo & ". " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the file at RutaAdjunto to EmailRepresentante with the subject ACTUALIZACION DATOS and
    ''' an empty body, using the first ConfiguracionSincronizacionCorreo row. Success logs history
    ''' type 1; failure shows a message when MostrarMensajeAvisoActualizacionPDAS is nonzero.
    ''' </summary>
    Public Sub EnvioCorreo(ByVal RutaAdjunto As String)
        Dim attachment As System.Net.Mail.Attachment
        Dim fileName As String
        Dim ServidorSMTP, CuentaTransmision, Usuario, Clave, PuertoSMTP As String
        Dim HabilitarSSL, RequerirAutentificacion As Boolean

        Dim dtServidor As New DataTable
        ConsultaSQL("Select * from ConfiguracionSincronizacionCorreo", dtServidor)
        If dtServidor.Rows.Count > 0 Then
            ServidorSMTP = ExtraeCampo(dtServidor.Rows(0).Item("SMTP"))
            CuentaTransmision = ExtraeCampo(dtServidor.Rows(0).Item("Direccion"))
            Usuario = ExtraeCampo(dtServidor.Rows(0).Item("Usuario"))
            Clave = ExtraeCampo(dtServidor.Rows(0).Item("Contraseña"))
            HabilitarSSL = ExtraeCampo(dtServidor.Rows(0).Item("HabilitarSSL"), False)
            RequerirAutentificacion = ExtraeCampo(dtServidor.Rows(0).Item("RequerirAutentificacion"), False)
            ' PuertoSMTP falls back to 25 when the column is empty. It is held as text and
            ' converted to Integer when the SmtpClient is created.
            PuertoSMTP = ExtraeCampo(dtServidor.Rows(0).Item("PuertoSMTP"), 25)
        Else
            If MostrarMensajeAvisoActualizacionPDAS <> 0 Then MsgBox("Atención: No se ha configurado el envío/recepción de correos electrónicos entre PDA's", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim oMessage As System.Net.Mail.MailMessage
        ' The MailMessage is built outside the Try, so an invalid address is raised to the caller
        ' instead of being reported here.
        oMessage = New System.Net.Mail.MailMessage(CuentaTransmision, EmailRepresentante, "ACTUALIZACION DATOS", "")
        Dim smtp As System.Net.Mail.SmtpClient
        smtp = New System.Net.Mail.SmtpClient(ServidorSMTP, PuertoSMTP)
        Dim credentials As New System.Net.NetworkCredential(Usuario, Clave)

        Try

            attachment = New System.Net.Mail.Attachment(RutaAdjunto)
            oMessage.Attachments.Add(attachment)
            If HabilitarSSL Then smtp.EnableSsl = True
            ' Credentials are attached only when the configuration requires authentication;
            ' otherwise the client sends without them.
            If RequerirAutentificacion Then smtp.Credentials = credentials
            ' Timeout is in milliseconds, so 10,000,000 ms is 10,000 seconds, about 2.8 hours.
            smtp.Timeout = 10000000
            smtp.Send(oMessage)
            InsertarHistorico(1)
        Catch ex As System.Exception
            If MostrarMensajeAvisoActualizacionPDAS <> 0 Then MsgBox("Error al enviar correo al terminal " & Codigo & ". " & ex.Message)
        Finally
            ' Disposing the message also disposes its attachment, which releases the handle on the
            ' data file so the next run can delete the file.
            oMessage.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Writes the images of the selected articles to ImagenesTerminal plus Codigo plus .xml under
    ''' RutaSincronizacion. It logs no history, sends nothing, and ignores write errors.
    ''' </summary>
    Public Sub GenerarFicheroImagenes()


        Dim ConexionCadena, BaseGlobal, strfiltroarticulos As String
        Dim Conexion As SqlConnection
        Dim cnlocales As dsDatosLocales.ConexionSQLRow
        Dim DatosLocales As clsDatosLocales
        Dim ds As New DataSet
        Dim dr2 As DataRow
        Dim strCodigoSeleccion As String

        DatosLocales = New clsDatosLocales

        cnlocales = DatosLocales.DatosLocales.ConexionSQL(0)
        ProgresoActualizacionTerminalesMoviles = "Generando fichero de imagenes" & Codigo
        BaseDatosApli = cnlocales.Base
        If Empresa = "00" Then
            BaseGlobal = BaseDatosApli
        Else
            BaseGlobal = BaseDatosApli & Empresa
        End If

        Conexion = New SqlConnection
        ConexionCadena = "workstation id=" & ValorCadenaConexion(cnlocales.Servidor) & ";packet size=4096;data source=" & ValorCadenaConexion(cnlocales.Servidor) & ";user id=" & ValorCadenaConexion(cnlocales.Usuario) & ";pwd=" & ValorCadenaConexion(cnlocales.Contraseña) & ";Connect Timeout=30" & ";initial catalog=" & ValorCadenaConexion(BaseGlobal) & ";"
        Conexion.ConnectionString = ConexionCadena

        ' Builds a single OR list from the selections, using the same types as GenerarDatosPC;
        ' type 0 adds nothing.
        For Each dr2 In dtSeleccionDatos.Rows
            strCodigoSeleccion = SqlStr(ExtraeCampo(dr2.Item("CodigoEleccion")))
            Select Case ExtraeCampo(dr2.Item("TipoEleccion"))
                Case 0
                    strfiltroarticulos = strfiltroarticulos & ""
                Case 1
                    strfiltroarticulos = strfiltroarticulos & " OR Articulos.NFamilia = '" & strCodigoSeleccion & "'"
                Case 2
                    strfiltroarticulos = strfiltroarticulos & " OR cast(Articulos.NFamilia as  varchar)+'/'+cast(Articulos.NSubfamilia as varchar) = '" & strCodigoSeleccion & "'"
                Case 3
                    strfiltroarticulos = strfiltroarticulos & " OR Articulos.NCategoria = '" & strCodigoSeleccion & "'"
                Case 4
                    strfiltroarticulos = strfiltroarticulos & " OR Articulos.NCalidad = '" & strCodigoSeleccion & "'"
                Case 5
                    strfiltroarticulos = strfiltroarticulos & " OR Articulos.NTemporada = '" & strCodigoSeleccion & "'"
                Case 6
                    strfiltroarticulos = strfiltroarticulos & " OR Articulos.NArticulo = '" & strCodigoSeleccion & "'"
            End Select
        Next
        Select Case TipoSeleccionArticulos
            Case 0 ''si no hay selección se seleccionan todos los artículos
                strfiltroarticulos = ""
            Case 1 ''normal
                strfiltroarticulos = " AND (" & Mid(strfiltroarticulos, 4) & ")"
            Case 2 ''invertido
                strfiltroarticulos = " AND NOT (" & Mid(strfiltroarticulos, 4) & ")"
        End Select


        ' The left join reads images even without a matching article. When a filter is applied
        ' those rows drop out, because the article columns are NULL and neither the condition nor
        ' its NOT is true.
        ConsultaSQL("SELECT Imagenes.* FROM Imagenes left outer join articulos on articulos.narticulo=imagenes.narticulo where 1=1 " & strfiltroarticulos, ds, "Imagenes", Conexion)

        Try
            ' The file name includes Codigo, so terminals sharing a folder keep separate image
            ' files.
            System.IO.File.Delete(RutaSincronizacion & "\ImagenesTerminal" & Codigo & ".xml")
            ds.WriteXml(RutaSincronizacion & "\ImagenesTerminal" & Codigo & ".xml", System.Data.XmlWriteMode.WriteSchema)
        Catch ex As Exception
        End Try

    End Sub

#Region "Importación de pedidos de la WEB"
    ''' <summary>
    ''' Returns one representative's orders still pending import, with a NULL Importado counted as
    ''' 0. The inner join drops orders whose representative is missing from Representantes.
    ''' </summary>
    Public Shared Function CargarPedidosPendientesImportarWeb(ByVal NRepresentante As String) As DataTable
        Dim dt As New DataTable

        ConsultaSQL("SELECT PedidosRepresentantes.*, Representantes.Nombre AS Representante FROM PedidosRepresentantes INNER JOIN Representantes ON PedidosRepresentantes.NRepresentante=Representantes.NRepresentante WHERE PedidosRepresentantes.NRepresentante='" & SqlStr(NRepresentante) & "' AND isnull(PedidosRepresentantes.Importado,0)=0", dt)

        Return dt
    End Function

    ''' <summary>
    ''' Importado&gt;=1 returns imported (1) and deleted (2) orders; a NULL fails the comparison, so
    ''' orders never processed stay out. EstadoPedido gives each row a readable label.
    ''' </summary>
    Public Shared Function CargarPedidosImportadosWeb(ByVal NRepresentante As String) As DataTable
        Dim dt As New DataTable

        ConsultaSQL("SELECT CASE isnull(PedidosRepresentantes.Importado,0) WHEN 0 THEN 'Recibido' WHEN 1 THEN 'Importado' WHEN 2 THEN 'Eliminado' END AS EstadoPedido, PedidosRepresentantes.*, Representantes.Nombre AS Representante FROM PedidosRepresentantes INNER JOIN Representantes ON PedidosRepresentantes.NRepresentante=Representantes.NRepresentante WHERE PedidosRepresentantes.NRepresentante='" & SqlStr(NRepresentante) & "' AND PedidosRepresentantes.Importado>=1", dt)

        Return dt
    End Function

    ''' <summary>
    ''' Collects one web order's header, lines and VAT rows into a DataSet. The tables are renamed
    ''' to Pedidos, ArticulosPedidos and IvaPedidos, so consumers find them by those names rather
    ''' than by the web table names.
    ''' </summary>
    Public Shared Function CargarPedidoWeb(ByVal NPedido As String) As DataSet
        Dim dtPedidos As New DataTable
        Dim dtArticulosPedidos As New DataTable
        Dim dtIvaPedidos As New DataTable
        Dim ds As New DataSet

        ConsultaSQL("SELECT * FROM PedidosRepresentantes WHERE NPedido='" & SqlStr(NPedido) & "'", dtPedidos)
        ConsultaSQL("SELECT * FROM ArticulosPedidosRepresentantes WHERE NPedido='" & SqlStr(NPedido) & "'", dtArticulosPedidos)
        ConsultaSQL("SELECT * FROM IvaPedidoRepresentantes AS IvaPedidos WHERE NPedido='" & SqlStr(NPedido) & "'", dtIvaPedidos)

        dtPedidos.TableName = "Pedidos"
        dtArticulosPedidos.TableName = "ArticulosPedidos"
        dtIvaPedidos.TableName = "IvaPedidos"

        ds.Tables.Add(dtPedidos)
        ds.Tables.Add(dtArticulosPedidos)
        ds.Tables.Add(dtIvaPedidos)

        Return ds
    End Function

    ''' <summary>
    ''' The Importado states drive the two lists above: 1 marks an order as imported, 0 as received,
    ''' and 2 as deleted.
    ''' </summary>
    Public Shared Sub MarcarPedidoImportado(ByVal NPedido As String)
        EjecutaSQL("UPDATE PedidosRepresentantes SET Importado=1 WHERE NPedido='" & SqlStr(NPedido) & "'")
    End Sub

    Public Shared Sub MarcarPedidoRecibido(ByVal NPedido As String)
        ' Setting 0 moves the order back to the pending list and out of the imported list.
        EjecutaSQL("UPDATE PedidosRepresentantes SET Importado=0 WHERE NPedido='" & SqlStr(NPedido) & "'")
    End Sub

    Public Shared Sub MarcarPedidoEliminado(ByVal NPedido As String)
        EjecutaSQL("UPDATE PedidosRepresentantes SET Importado=2 WHERE NPedido='" & SqlStr(NPedido) & "'")
    End Sub

    ''' <summary>
    ''' Stores both the client code and the client name text on the web order.
    ''' </summary>
    Public Shared Sub AsignarCliente(ByVal NPedido As String, ByVal NCliente As String, ByVal Cliente As String)
        EjecutaSQL("UPDATE PedidosRepresentantes SET NCliente='" & SqlStr(NCliente) & "', Cliente='" & SqlStr(Cliente) & "' WHERE NPedido='" & SqlStr(NPedido) & "'")
    End Sub
#End Region

End Class
