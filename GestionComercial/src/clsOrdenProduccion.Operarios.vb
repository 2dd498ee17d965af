' Tracks operator work on production orders in the database: process state changes, operator
' check-ins and check-outs per process, and each operator's daily working session. Most members
' are shared and build SQL text that goes to ConsultaSQL for reads or EjecutaSQL for writes, with
' NOrden passed through TextoSQL. A check-in (ValidarOperario) adds an open
' ValidacionOperariosProduccion row with FechaSalida NULL and opens or reopens the day's
' JornadasOperarios row. The Salida* methods close those rows by filling FechaSalida.
' FinalizarJornada then closes the session, and CalcularTiempoJornada derives its time from the
' validation intervals. Every check-in and check-out ends with RegistrarCambioEquipoMaquina.
Imports GestionComercial.ModuloComun

Partial Public Class clsOrdenProduccion

    ''' <summary>
    ''' Writes the new Estado for one process of one article line, then calls RegistrarEstadoMaquina
    ''' for each machine returned by ObtenerMaquinasAsignadasProceso. This happens after the UPDATE,
    ''' and with no second argument. It writes no log row; callers that need one also call
    ''' RegistrarCambioEstadoProceso, as FinalizarProcesosOrden does.
    ''' </summary>
    Public Shared Function CambioEstadoProceso(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal Estado As Integer)
        EjecutaSQL("UPDATE DetalleProcesosOrden SET Estado='" & Estado & "' WHERE NOrden='" & TextoSQL(NOrden) & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", True, Nothing, Nothing)

        Dim dt As New DataTable
        dt = ObtenerMaquinasAsignadasProceso(NOrden, IDLinea, NProceso)
        For Each drMaq As DataRow In dt.Rows
            RegistrarEstadoMaquina(drMaq("Codigo"), Nothing)
        Next
    End Function


    'Si se finaliza el ultimo proceso pedimos la entrada de los datos de la finalización de la orden.
    Public Shared Function ComprobarFinalizacionUltimoProceso(ByVal NOrden As String, ByVal NProceso As Integer) As Boolean
        Dim dt As New DataTable
        ' Sorting by OrdenProceso descending puts the last process of the order in row 0. If the
        ' order has no process rows, UltimoProceso keeps its default of 0.
        ConsultaSQL("SELECT NProceso FROM DetalleProcesosOrden WHERE NOrden='" & TextoSQL(NOrden) & "' ORDER BY OrdenProceso DESC", dt, -1)

        Dim UltimoProceso As Integer

        If dt.Rows.Count > 0 Then
            UltimoProceso = ExtraeCampo(dt.Rows(0).Item("NProceso"), "", "dd/MM/yy")
        End If

        If NProceso = UltimoProceso Then
            ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & TextoSQL(NOrden) & "' AND NProceso='" & UltimoProceso & "' AND Estado<>2", dt, -1)
            If dt.Rows.Count = 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    Public Function ComprobarProcesosAbiertos() As Boolean
        ' Estado 0 and 1 count as open, and any other value counts as closed. The filter runs on
        ' the in-memory dtDetalleProcesos, not on the database.
        Dim dv As DataView = New DataView(dtDetalleProcesos, "Estado=0 OR Estado=1", "", DataViewRowState.CurrentRows)


        If dv.ToTable.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function FinalizarProcesosOrden(ByVal NOperario As Integer, ByVal IDTerminal As Integer)
        ' ToTable takes a snapshot of the open rows. The loop therefore walks a fixed list while
        ' each process is updated in the database.
        Dim dv As DataView = New DataView(dtDetalleProcesos, "Estado=0 OR Estado=1", "", DataViewRowState.CurrentRows)
        For Each drProceso As DataRow In dv.ToTable.Rows
            'Pasamos el proceso a 'Finalizado', independientemente del estado en que se encuentre
            CambioEstadoProceso(NOrden, drProceso("IDLineaArticulo"), drProceso("NProceso"), 2)
            ' Each forced close is logged with the operator and terminal that triggered it, using
            ' the same state value 2.
            RegistrarCambioEstadoProceso(NOperario, IDTerminal, NOrden, drProceso("IDLineaArticulo"), drProceso("NProceso"), 2)
        Next
    End Function

    Public Function ObtenerDatosLineaArticulo(ByVal IDLinea As Integer) As DataTable
        ' Returns a new table holding only the rows of dtDetalleArticulos whose IDLinea matches.
        ' If no row matches, the table is empty but keeps the same columns.
        Dim dv As DataView = New DataView(dtDetalleArticulos, "IDLinea='" & IDLinea & "'", "", DataViewRowState.CurrentRows)
        Return dv.ToTable
    End Function

    Public Shared Function RegistrarCambioEstadoProceso(ByVal NOperario As Integer, ByVal IDTerminal As Integer, ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal Estado As Integer)
        ' Appends a history row stamped with the server time from ObtenerFechaServidor, not the
        ' client clock.
        EjecutaSQL("INSERT INTO RegistroCambioEstadoProceso (NOperario,IDTerminal,NOrden,IDLineaArticulo,NProceso,Estado,Fecha) VALUES ('" & NOperario & "','" & IDTerminal & "','" & TextoSQL(NOrden) & "','" & IDLinea & "','" & NProceso & "','" & Estado & "','" & ObtenerFechaServidor(Nothing) & "')", True, Nothing, Nothing)
    End Function

    Public Shared Function RegistrarCambioEstadoOrden(ByVal NOperario As Integer, ByVal IDTerminal As Integer, ByVal NOrden As String, ByVal Estado As Integer)
        ' Same pattern as the process log, but at order level with no line or process keys.
        EjecutaSQL("INSERT INTO RegistroCambioEstadoOrden (NOperario,IDTerminal,NOrden,Estado,Fecha) VALUES ('" & NOperario & "','" & IDTerminal & "','" & TextoSQL(NOrden) & "','" & Estado & "','" & ObtenerFechaServidor(Nothing) & "')", True, Nothing, Nothing)
    End Function


    Public Shared Function ObtenerPermisoValidacionVariosProcesosOperario(ByVal NOperario As Integer) As Boolean
        Dim dt As New DataTable
        ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & NOperario & "'", dt, -1)
        If dt.Rows.Count > 0 Then
            ' Reads the flag from the first matching operator row. An unknown operator number
            ' yields False.
            Return ExtraeCampo(dt.Rows(0).Item("PermitirVariosProcesos"), False, "dd/MM/yy")
        Else
            Return False
        End If
    End Function

    Public Shared Function ComprobarTarjetaAccesoOperario(ByVal CodigoTarjeta As String, Optional ByRef Operario As String = "") As Integer
        Dim dt As New DataTable
        ' Looks the operator up by card code. If several operators share a card, the first
        ' returned row wins. A return of 0 means no match, and in that case Operario is left
        ' unchanged.
        ConsultaSQL("SELECT * FROM Operarios WHERE TarjetaPresencia='" & TextoSQL(CodigoTarjeta) & "'", dt, -1)
        If dt.Rows.Count > 0 Then
            Operario = ExtraeCampo(dt.Rows(0).Item("Nombre"), 0, "dd/MM/yy")
            Return ExtraeCampo(dt.Rows(0).Item("NOperario"), 0, "dd/MM/yy")
        Else
            Return 0
        End If
    End Function

    'Comprobara si hay operarios validados en el terminal y proceso que se pasa como parametro
    Public Shared Function ObtenerNumeroOperariosProceso(ByVal IDTerminal As Integer, ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer) As Integer
        Dim dt As New DataTable
        ' Counts only open validations, those with FechaSalida NULL, for this terminal and
        ' process. Operators who have already left are not counted.
        ConsultaSQL("SELECT * FROM ValidacionOperariosProduccion WHERE IDTerminal='" & IDTerminal & "' AND NOrden='" & TextoSQL(NOrden) & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND FechaSalida IS NULL", dt, -1)
        Return dt.Rows.Count
    End Function

    Public Shared Function FinalizarJornada(ByVal NOperario As Integer)
        Dim dt As New DataTable

        Dim FechaServidor As Date = ObtenerFechaServidor(Nothing)
        ' Only the first open session row is closed. If the operator has no open session, nothing
        ' is written.
        ConsultaSQL("SELECT * FROM JornadasOperarios WHERE NOperario='" & NOperario & "' AND FinJornada IS NULL", dt, -1)
        If dt.Rows.Count > 0 Then
            ' TiempoJornada is stored in seconds, computed over the session's start and the same
            ' server time written as FinJornada.
            EjecutaSQL("UPDATE JornadasOperarios SET FinJornada='" & FechaServidor & "', TiempoJornada='" & CalcularTiempoJornada(NOperario, dt.Rows(0).Item("InicioJornada"), FechaServidor) & "' WHERE ID='" & ExtraeCampo(dt.Rows(0).Item("ID"), "", "dd/MM/yy") & "'", True, Nothing, Nothing)
        End If
    End Function

    'Hace la suma de los distintos rangos entre entrada y salida de los operarios validado, resta las descansos
    Public Shared Function CalcularTiempoJornada(ByVal NOperario As Integer, ByVal InicioJornada As Date, ByVal FinJornada As Date) As Integer
        Dim Tiempo As Integer
        Dim dt As New DataTable
        Dim dt2 As New DataTable

        Dim Fecha As Date
        ' Sentinel meaning "no previous timestamp yet". On the first row it is replaced by that
        ' row's date, so the first interval has length zero and adds nothing.
        Dim FechaAux As Date = "01/01/1900"

        'Como las fechas iniciales se solapan, seleccionamos las fechas ordenadas por dia y hora
        ConsultaSQL("SELECT DISTINCT Fecha FROM " & _
                    " (SELECT DISTINCT FechaEntrada AS Fecha FROM ValidacionOperariosProduccion WHERE NOperario='" & NOperario & "' AND FechaEntrada BETWEEN '" & InicioJornada & "' AND '" & FinJornada & "'" & _
                    " UNION " & _
                    "SELECT FechaSalida AS Fecha FROM ValidacionOperariosProduccion WHERE NOperario='" & NOperario & "' AND FechaSalida BETWEEN '" & InicioJornada & "' AND '" & FinJornada & "') AS T1 ORDER BY Fecha", dt, -1)

        ' Each pair of consecutive timestamps forms an interval. It is counted only if one
        ' validation row began at or before its start and ended at or after its end, so gaps where
        ' nobody was checked in are left out. Example: validations 08:00–10:00 and 09:00–11:00
        ' give timestamps 08, 09, 10 and 11, and each of the three hours is covered, so the total
        ' is 10800. Add a break between them and that gap adds nothing.
        For Each dr As DataRow In dt.Rows
            Fecha = dr("Fecha")
            If FechaAux = "01/01/1900" Then
                FechaAux = Fecha
            End If
            ' Validations still open have a NULL FechaSalida, so they never cover an interval
            ' here. The same goes for timestamps outside the session bounds.
            ConsultaSQL("SELECT * FROM ValidacionOperariosProduccion WHERE Noperario='" & NOperario & "' AND '" & FechaAux & "' >= FechaEntrada AND '" & Fecha & "' <=  FechaSalida", dt2, -1)
            If dt2.Rows.Count > 0 Then
                ' Adds the interval's whole seconds by summing its days, hours, minutes and
                ' seconds parts.
                Tiempo += (Fecha - FechaAux).Days * 86400 + (Fecha - FechaAux).Hours * 3600 + (Fecha - FechaAux).Minutes * 60 + (Fecha - FechaAux).Seconds
            End If
            FechaAux = Fecha
        Next

        Return Tiempo
    End Function

    Public Shared Sub ValidarOperario(ByVal NOperario As Integer, ByVal IDTerminal As Integer, ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer)
        Dim dt As New DataTable
        Dim FechaServidor As Date = ObtenerFechaServidor(Nothing)

        '**** Registramos la operaciones ****
        'Primero comprobamos si el operario esta ya introducido en validaciones. Si no lo esta, lo insertamos.
        ConsultaSQL("SELECT * FROM ValidacionOperariosProduccion WHERE NOrden='" & TextoSQL(NOrden) & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND NOperario='" & NOperario & "' AND FechaSalida IS NULL", dt, -1)
        If dt.Rows.Count = 0 Then
            EjecutaSQL("INSERT INTO ValidacionOperariosProduccion (NOperario,IDTerminal,NOrden,IDLineaArticulo,NProceso,FechaEntrada) VALUES ('" & NOperario & "','" & IDTerminal & "','" & TextoSQL(NOrden) & "','" & IDLinea & "','" & NProceso & "','" & FechaServidor & "')", True, Nothing, Nothing)
        End If

        '**** Jornada diaria del operario ****
        'Solo prodra haber una jornada diaria, independientemente del numero de validaciones de proceso realizadas.
        'Si se valida un operario con una jornada ya abierta y para distintos procesos u ordenes sólo se comprueba que 
        'son independientes y se actualiza la fecha de fin de jornada.
        ConsultaSQL("SELECT * FROM JornadasOperarios WHERE NOperario='" & NOperario & "' AND Fecha='" & Format(FechaServidor, "dd/MM/yyyy") & "'", dt, -1)
        ' If today's row exists, it is reopened by clearing its end time and total, so the time is
        ' recalculated when it is closed again. If there is no row for today but a session from an
        ' earlier date is still open, no new row is created and that earlier session stays in use.
        If dt.Rows.Count = 0 Then
            ConsultaSQL("SELECT * FROM JornadasOperarios WHERE NOperario='" & NOperario & "' AND FinJornada IS NULL", dt, -1)
            If dt.Rows.Count = 0 Then
                EjecutaSQL("INSERT INTO JornadasOperarios(Fecha,NOperario,InicioJornada) VALUES ('" & Format(FechaServidor, "dd/MM/yyyy") & "','" & NOperario & "','" & FechaServidor & "')", True, Nothing, Nothing)
            End If
        Else
            EjecutaSQL("UPDATE JornadasOperarios SET FinJornada=NULL, TiempoJornada=NULL WHERE Fecha='" & Format(FechaServidor, "dd/MM/yyyy") & "' AND NOperario='" & NOperario & "'", True, Nothing, Nothing)
        End If

        '**** Equipos y Máquinas ****
        'Despues de introducir operario en validacion lanzamos el update de equipos y maquinas para actualizar la tabla de Turnos
        RegistrarCambioEquipoMaquina(NOrden, IDLinea, NProceso, 0)
    End Sub

    Public Shared Function SalidaOperarioTodosProcesos(ByVal NOperario As Integer)
        ' Closes every open validation of the operator on every order and terminal, all with the
        ' same server timestamp.
        EjecutaSQL("UPDATE ValidacionOperariosProduccion SET FechaSalida='" & ObtenerFechaServidor(Nothing) & "' WHERE NOperario='" & NOperario & "' AND FechaSalida IS NULL", True, Nothing, Nothing)
        ' Unlike the other check-out methods, this one passes empty order keys and the operator
        ' number to RegistrarCambioEquipoMaquina.
        RegistrarCambioEquipoMaquina("", 0, 0, NOperario)
    End Function

    Public Shared Function SalidaOperarioProceso(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal NOperario As Integer)
        ' Closes only this operator's open validation for the given process. Other operators on
        ' the same process stay checked in.
        EjecutaSQL("UPDATE ValidacionOperariosProduccion SET FechaSalida='" & ObtenerFechaServidor(Nothing) & "' WHERE NOrden='" & TextoSQL(NOrden) & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND NOperario='" & NOperario & "' AND FechaSalida IS NULL", True, Nothing, Nothing)
        RegistrarCambioEquipoMaquina(NOrden, IDLinea, NProceso, 0)
    End Function

    Public Shared Function SalidaTodosOperariosProceso(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer)
        ' Closes every open validation on the process, whichever operator or terminal made it.
        EjecutaSQL("UPDATE ValidacionOperariosProduccion SET FechaSalida='" & ObtenerFechaServidor(Nothing) & "' WHERE NOrden='" & TextoSQL(NOrden) & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND FechaSalida IS NULL", True, Nothing, Nothing)
        RegistrarCambioEquipoMaquina(NOrden, IDLinea, NProceso, 0)
    End Function

    Public Shared Function SalidaTodosOperariosOrden(ByVal NOrden As String)
        ' Closes all open validations of the order across every line and process. The follow-up
        ' call passes 0 for the line and process.
        EjecutaSQL("UPDATE ValidacionOperariosProduccion SET FechaSalida='" & ObtenerFechaServidor(Nothing) & "' WHERE NOrden='" & TextoSQL(NOrden) & "' AND FechaSalida IS NULL", True, Nothing, Nothing)
        RegistrarCambioEquipoMaquina(NOrden, 0, 0, 0)
    End Function

    Public Shared Function ObtenerListadoOperariosProceso(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer) As DataTable
        Dim dt As New DataTable
        ' Tiempo is in hours with two decimals, from whole minutes divided by 60. An entry still
        ' open is measured up to the database's current time. Example: 90 minutes gives 1.50.
        ' Closed entries are included as well as open ones.
        ConsultaSQL("SELECT ValidacionOperariosProduccion.NOperario, Operarios.Nombre AS Operario, ValidacionOperariosProduccion.FechaEntrada, ValidacionOperariosProduccion.FechaSalida, CAST(DATEDIFF(Mi,ValidacionOperariosProduccion.FechaEntrada,ISNULL(ValidacionOperariosProduccion.FechaSalida, GetDate()))/60.0 as Decimal(10,2)) as Tiempo " & _
                    " FROM ValidacionOperariosProduccion INNER JOIN Operarios ON ValidacionOperariosProduccion.NOperario = Operarios.NOperario " & _
                    " WHERE NOrden='" & TextoSQL(NOrden) & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'" & _
                    " ORDER BY FechaEntrada", dt, -1)
        Return dt
    End Function

    Public Shared Function ObtenerListadoOperariosProcesoAgrupado(ByVal NOrden As String, ByVal IDLinea As Integer, Optional ByVal NProceso As Integer = 0) As DataTable
        Dim dt As New DataTable
        Dim WhereProceso As String

        ' An NProceso of 0 or less drops the process filter, so the totals cover every process of
        ' the article line.
        If NProceso > 0 Then
            WhereProceso = " AND NProceso='" & NProceso & "' "
        Else
            WhereProceso = ""
        End If

        ' Sums each operator's hours over all their entries. An operator who checked in three
        ' times appears once, with the three durations added together.
        ConsultaSQL("SELECT ValidacionOperariosProduccion.NOperario, Operarios.Nombre AS Operario, SUM(DATEDIFF(Mi,ValidacionOperariosProduccion.FechaEntrada,ISNULL(ValidacionOperariosProduccion.FechaSalida, GetDate()))/60.0) as Tiempo " & _
                    " FROM ValidacionOperariosProduccion INNER JOIN Operarios ON ValidacionOperariosProduccion.NOperario = Operarios.NOperario " & _
                    " WHERE NOrden='" & TextoSQL(NOrden) & "' AND IDLineaArticulo='" & IDLinea & "' " & WhereProceso & " GROUP BY ValidacionOperariosProduccion.NOperario, Operarios.Nombre " & _
                    " ORDER BY Operario", dt, -1)
        Return dt
    End Function

    Public Shared Function ObtenerListadoEntradasSalidasOperarioProceso(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NOperario As Integer, Optional ByVal NProceso As Integer = 0) As DataTable
        Dim dt As New DataTable
        Dim WhereProceso As String

        ' The V. prefix is needed here because ProcesosProduccion is also joined. The rest follows
        ' the grouped listing, but returns one row per entry with the process name and unrounded
        ' hours.
        If NProceso > 0 Then
            WhereProceso = " AND V.NProceso='" & NProceso & "' "
        Else
            WhereProceso = ""
        End If

        ConsultaSQL("SELECT V.NProceso, ProcesosProduccion.Nombre AS NombreProceso, V.FechaEntrada, V.FechaSalida, DATEDIFF(Mi,V.FechaEntrada,ISNULL(V.FechaSalida, GetDate()))/60.0 as Tiempo" & _
                    " FROM ValidacionOperariosProduccion as V INNER JOIN Operarios ON V.NOperario = Operarios.NOperario" & _
                    " INNER JOIN ProcesosProduccion ON V.NProceso = ProcesosProduccion.Codigo" & _
                    " WHERE V.NOrden='" & TextoSQL(NOrden) & "' AND V.IDLineaArticulo='" & IDLinea & "' AND V.NOperario='" & NOperario & "' " & WhereProceso & _
                    "ORDER BY FechaEntrada", dt, -1)
        Return dt
    End Function

    Public Shared Function ObtenerOperariosProceso(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, Optional ByVal Conex As SqlClient.SqlConnection = Nothing) As DataTable
        Dim dt As New DataTable
        ' Without a connection argument, the shared Conexion is used. This lets a caller run the
        ' query on a connection it already holds.
        If IsNothing(Conex) Then Conex = Conexion
        ConsultaSQL("SELECT ValidacionOperariosProduccion.NOperario, Operarios.Nombre AS Operario, ValidacionOperariosProduccion.FechaEntrada" & _
                    " FROM ValidacionOperariosProduccion INNER JOIN Operarios ON ValidacionOperariosProduccion.NOperario = Operarios.NOperario " & _
                    " WHERE NOrden='" & TextoSQL(NOrden) & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND FechaSalida IS NULL", dt, Conex)
        Return dt
    End Function

    Public Shared Function ObtenerOperarios() As DataTable
        Dim dt As New DataTable

        ' Lists every open validation in the system with article, colour, size and process names.
        ' The inner joins leave out any validation whose order line, article or process has no
        ' matching row.
        ConsultaSQL("SELECT ValidacionOperariosProduccion.ID,Operarios.NOperario, Operarios.Nombre AS Operario, ValidacionOperariosProduccion.FechaEntrada, ValidacionOperariosProduccion.IDLineaArticulo, Articulos.Nombre AS Articulo, DetalleArticulosOrden.Color, DetalleArticulosOrden.Talla, ValidacionOperariosProduccion.NOrden, ValidacionOperariosProduccion.NProceso, ProcesosProduccion.Nombre AS Proceso " & _
                    "FROM ValidacionOperariosProduccion INNER JOIN Operarios ON ValidacionOperariosProduccion.NOperario = Operarios.NOperario " & _
                    "INNER JOIN DetalleArticulosOrden ON ValidacionOperariosProduccion.NOrden = DetalleArticulosOrden.NOrden AND  ValidacionOperariosProduccion.IDLineaArticulo = DetalleArticulosOrden.Indice " & _
                    "INNER JOIN Articulos ON DetalleArticulosOrden.NArticulo = Articulos.NArticulo " & _
                    "INNER JOIN ProcesosProduccion ON ValidacionOperariosProduccion.NProceso = ProcesosProduccion.Codigo " & _
                    "WHERE FechaSalida IS NULL", dt, -1)
        Return dt
    End Function


    Public Shared Function ObtenerOperariosValidados() As DataTable
        Dim dt As New DataTable

        ' DISTINCT returns each checked-in operator once, however many processes they are open on.
        ConsultaSQL("SELECT DISTINCT Operarios.NOperario, Operarios.Nombre AS Operario FROM ValidacionOperariosProduccion INNER JOIN Operarios ON ValidacionOperariosProduccion.NOperario = Operarios.NOperario " & _
                    " WHERE FechaSalida IS NULL", dt, -1)
        Return dt
    End Function


    Public Shared Function ComprobarValidacionOperarioProceso(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, Optional ByVal NOperario As Integer = 0) As Boolean
        Dim dt As New DataTable
        Dim Where As String

        ' For NOperario 0 or less, Where stays Nothing. In VB that concatenates as an empty
        ' string, so the check then asks whether anyone at all is open on the process.
        If NOperario > 0 Then
            Where = " AND NOperario = '" & NOperario & "'"
        End If

        ConsultaSQL("SELECT * FROM ValidacionOperariosProduccion WHERE NOrden='" & TextoSQL(NOrden) & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND FechaSalida IS NULL" & Where, dt, -1)
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
