' Records machine state changes and reviewed production units for manufacturing orders, and builds
' reports from those records. RegistrarEstadoMaquina closes a machine's open state record and
' opens a new one stamped with the order, process and operator team the machine is on.
' RegistrarCambioEquipoMaquina drives it for every machine of an order process, or of an
' operator's open processes. ObtenerEquipo turns the operators on a process into a team number,
' creating the team if none matches, and that number is stored in both state records and
' reviewed-unit records. Stop numbers (NParo) group consecutive stopped records, and
' ObtenerParosPendientes and the run/stop listing read them back.
Imports System.Data.SqlClient
Partial Public Class clsOrdenProduccion

#Region "Control de producción"

    ''' <summary>
    ''' With an operator number it re-registers every machine on each process that operator has
    ''' open, and otherwise only the machines of the given order, line and process. Each machine's
    ''' open record is closed and a new one opened with the team resolved at that moment.
    ''' </summary>
    Public Shared Sub RegistrarCambioEquipoMaquina(Optional ByVal NOrden As String = "", Optional ByVal IDLinea As Integer = 0, Optional ByVal NProceso As Integer = 0, Optional ByVal NOperario As Integer = 0)
        Dim tbProcesosActuales As New DataTable
        Dim tbMaquinasActual As New DataTable
        If NOperario > 0 Then
            tbProcesosActuales = ObtenerProcesosAbiertos(NOperario, True, 0)
            For Each fp As DataRow In tbProcesosActuales.Rows
                With fp
                    ' tbMaquinasActual is replaced on each pass, so the inner loop only handles
                    ' the machines of the current process row.
                    tbMaquinasActual = ObtenerMaquinasOrden(.Item("NOrden"), .Item("IDLineaArticulo"), .Item("NProceso"), Nothing)
                End With
                For Each Mq As DataRow In tbMaquinasActual.Rows
                    RegistrarEstadoMaquina(Mq("NMaquina"), Nothing)
                Next
            Next
        Else
            tbMaquinasActual = ObtenerMaquinasOrden(NOrden, IDLinea, NProceso, Nothing)
            For Each Mq As DataRow In tbMaquinasActual.Rows
                RegistrarEstadoMaquina(Mq("NMaquina"), Nothing)
            Next

        End If

    End Sub

    ''' <summary>
    ''' The next team number is the highest NEquipo plus one, with 0 passed as the default to
    ''' ExtraeCampo, so an empty Equipos table gives 1.
    ''' </summary>
    Public Shared Function AsignarIDEquipo(Optional ByVal Conex As SqlConnection = Nothing) As Integer
        Dim tbAux As New DataTable
        If IsNothing(Conex) Then Conex = Conexion
        ConsultaSQL("SELECT max(NEquipo) as max FROM Equipos", tbAux, Conex)
        If tbAux.Rows.Count > 0 Then
            Return ExtraeCampo(tbAux.Rows(0).Item("max"), 0, "dd/MM/yy") + 1
        Else
            Return 1
        End If
    End Function
    ''' <summary>
    ''' Returns 0 when the process has no operators, and otherwise an existing or newly created team
    ''' number for exactly that set of operators.
    ''' </summary>
    Public Shared Function ObtenerEquipo(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, Optional ByVal Conex As SqlConnection = Nothing) As Integer
        Dim Sql As String
        Dim tbAuxOperarios As New DataTable
        Dim tbAuxEquipos As New DataTable
        Dim NEquipo As Integer
        If IsNothing(Conex) Then Conex = Conexion
        tbAuxOperarios = ObtenerOperariosProceso(NOrden, IDLinea, NProceso, Conex)
        If tbAuxOperarios.Rows.Count > 0 Then
            ' For operators 3 and 7 this builds '3','7', with a trailing comma that is cut off
            ' below.
            For Each Operario As DataRow In tbAuxOperarios.Rows
                Sql &= "'" & LiteralSQL(Operario("NOperario")) & "',"
            Next
            'eliminamos la ultima coma
            Sql = Mid(Sql, 1, Len(Sql) - 1)
            'Obtenemos si hay un equipo que cumpla con el recuento de Operarios y tenga los Operarios seleccionados
            Dim strSql0() As String = {"SELECT Equipos.NEquipo, Equipos.NOperario " _
                            & " FROM Equipos INNER JOIN (SELECT NEquipo, COUNT(NOperario) AS NumOperarios" _
                            & " FROM Equipos GROUP BY NEquipo) AS Eq ON eq.NEquipo = Equipos.NEquipo" _
                            & " WHERE Equipos.NOperario IN (", Sql, ")" _
                            & " AND Eq.NumOperarios = '", tbAuxOperarios.Rows.Count, "'"}
            ' A team matches when one of its rows has an operator in the list and the team has as
            ' many members as the process has operators. Only the first matching row is used.
            ConsultaSQL(String.Concat(strSql0), tbAuxEquipos, Conex)
            If tbAuxEquipos.Rows.Count > 0 Then
                Return (tbAuxEquipos.Rows(0).Item("NEquipo"))
            End If
            ' With no match, a new number is taken and one Equipos row is inserted per operator,
            ' so a later call with the same operators finds this team.
            NEquipo = AsignarIDEquipo(Conex)
            For Each Operario As DataRow In tbAuxOperarios.Rows
                EjecutaSQL("INSERT INTO Equipos(NEquipo,NOperario) VALUES ( '" & NEquipo & "','" & LiteralSQL(Operario("NOperario")) & "')", Conex, True, True, 30)
            Next
            Return NEquipo
        Else
            Return 0
        End If
    End Function


    ''' <summary>
    ''' The order of steps matters. The open record is closed at the server time, then that closed
    ''' record is read back as the previous state. The new record then starts at the same instant,
    ''' so consecutive periods leave no gap.
    ''' </summary>
    Public Shared Sub RegistrarEstadoMaquina(ByVal NMaquina As Integer, Optional ByVal Conex As SqlConnection = Nothing)
        Dim tbAux As New DataTable
        Dim estadoAnterior As Boolean
        Dim estadoNuevo As Boolean
        Dim NOrden As String
        Dim IDLinea, NProceso, NEquipo, NParo As Integer
        If IsNothing(Conex) Then Conex = Conexion

        ' The server clock gives records written from different clients one common time base.
        Dim HoraServidor As DateTime = ObtenerFechaServidor(Conex)

        Dim strSql0() As String = {"UPDATE RegistroEstadoMaquinas SET FechaFin ='", HoraServidor, "' WHERE FechaFin IS NULL AND NMaquina='", NMaquina, "'"}
        EjecutaSQL(String.Concat(strSql0), Conex, True, True, 30)

        ' The highest ID is the record closed just above, so it gives the state and stop number
        ' before this change.
        ConsultaSQL("SELECT TOP 1 EstadoMaquina,NParo,NEquipo FROM RegistroEstadoMaquinas WHERE NMaquina='" & NMaquina & "' ORDER BY ID DESC", tbAux, Conex)
        If tbAux.Rows.Count > 0 Then
            estadoAnterior = ExtraeCampo(tbAux.Rows(0).Item("EstadoMaquina"), False, "dd/MM/yy")
            NParo = ExtraeCampo(tbAux.Rows(0).Item("NParo"), 0, "dd/MM/yy")
        Else
            estadoAnterior = False
            NParo = 0
        End If

        estadoNuevo = clsMaquina.ObtenerEstadoMaquina(NMaquina, Conex)

        ' A new stop number is assigned only on a change from running to stopped. Otherwise the
        ' previous NParo is carried over. For example, running with NParo 4 then stopped gives 5,
        ' further stopped records keep 5, and the next running record also keeps 5.
        If estadoAnterior And estadoNuevo = False Then
            NParo = AsignarIDParo(Conex)
        End If

        ' The new record is stamped with the order, line and process held in these variables and
        ' with the team ObtenerEquipo resolves from them.
        ObtenerOrdenActualMaquina(NMaquina, NOrden, IDLinea, NProceso, Conex)
        NEquipo = ObtenerEquipo(NOrden, IDLinea, NProceso, Conex)
        Dim strSql1() As String = {"INSERT INTO RegistroEstadoMaquinas(NMaquina,FechaInicio,NOrden,IDLineaArticulo,NProceso,NEquipo,EstadoMaquina,NParo) VALUES ( '", NMaquina, "','", HoraServidor, "','", LiteralSQL(NOrden), "','", IDLinea, "','", NProceso, "','", NEquipo, "','", estadoNuevo, "','", NParo, "')"}
        EjecutaSQL(String.Concat(strSql1), Conex, True, True, 30)

    End Sub

    ''' <summary>
    ''' Only stopped records with no stop reason count. They are grouped by NParo, and a stop that
    ''' is still open is measured up to GETDATE. For example, MinutosParo 5 gives a 300-second
    ''' threshold, so a stop lasting from 10:00 to 10:07 (420 s) is returned.
    ''' </summary>
    Public Shared Function ObtenerParosPendientes(ByVal NMaquina As Integer, ByVal MinutosParo As Integer) As DataTable
        'Devuelve los paros de más de los minutos pasados como parámetro de una determinada máquina
        Dim strSql() As String = {"SELECT min, max, NParo, DATEDIFF(S, min, max) AS Segundos" _
                     & " FROM (SELECT MIN(FechaInicio) AS min, MAX(ISNULL(FechaFin, GETDATE())) AS max, NParo" _
                     & " FROM RegistroEstadoMaquinas" _
                     & " WHERE isnull(NMotivoParo,0)=0 AND EstadoMaquina = 0 AND NMaquina='", NMaquina, "'" _
                     & " GROUP BY NParo) AS T1" _
                     & " WHERE DATEDIFF(S, min, max)>'", MinutosParo * 60, "'" _
                     & " GROUP BY min, max, NParo"}
        Dim tbParos As New DataTable
        ConsultaSQL(String.Concat(strSql), tbParos, -1)
        ObtenerParosPendientes = tbParos
    End Function

#End Region

#Region "Control de las unidades producidas"

    ''' <summary>
    ''' The index counts separately for each order, line, process and level, so the first review of
    ''' a level gets 1 and later ones get max plus 1.
    ''' </summary>
    Public Shared Function ObtenerIndiceUnidadesRevisadas(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, NNivel As Integer) As Integer
        Dim tbAux As New DataTable
        Dim strSql As String = "SELECT max(Indice) as max FROM UnidadesRevisadas WHERE NOrden='" & LiteralSQL(NOrden) & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND NNivel='" & NNivel & "'"
        ConsultaSQL(strSql, tbAux, -1)
        If tbAux.Rows.Count > 0 Then
            Return ExtraeCampo(tbAux.Rows(0).Item("max"), 0, "dd/MM/yy") + 1
        Else
            Return 1
        End If
    End Function

    ''' <summary>
    ''' Each call adds a new row with the next index for that level, the server time and the process
    ''' team. Resolving the team may itself insert Equipos rows.
    ''' </summary>
    Public Shared Sub CrearRegistroValidacionUnidades(NOrden As String, IDLinea As Integer, NProceso As Integer, NNivel As Integer, Cantidad As Integer, NOperario As Integer, NMotivoSaldo As Integer)
        Dim HoraServidor As DateTime = ObtenerFechaServidor(Nothing)
        Dim strSql() As String = {"INSERT INTO UnidadesRevisadas (NOrden,IDLineaArticulo,NProceso,NNivel,Indice,Cantidad,NOperario,NEquipo,Fecha,NMotivoSaldo)" _
                & " VALUES ('", LiteralSQL(NOrden), "','", IDLinea, "','", NProceso, "','", NNivel, "','", ObtenerIndiceUnidadesRevisadas(NOrden, IDLinea, NProceso, NNivel), "','" _
                , Cantidad, "','", NOperario, "','", ObtenerEquipo(NOrden, IDLinea, NProceso, Nothing), "','", HoraServidor, "','", NMotivoSaldo, "')"}
        EjecutaSQL(String.Concat(strSql), True, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' The default of -2 returns every level. Level -1 is labelled OK, 0 is labelled DESECHAR, and
    ''' any other code takes its name from NivelesSaldo.
    ''' </summary>
    Public Shared Function ObtenerResumenUnidadesRevisadas(NOrden As String, IDLinea As Integer, NProceso As Integer, Optional ByVal NNivel As Integer = -2) As DataTable
        Dim tbRevisadas As New DataTable
        Dim strNNivel As String
        If NNivel <> -2 Then strNNivel = " AND NNivel ='" & NNivel & "'"
        ' ColorFila comes back as a '0' placeholder so that the column exists and can be
        ' overwritten with an ARGB colour in the loop below.
        Dim strSql() As String = {"SELECT SUM(UnidadesRevisadas.Cantidad) AS Cantidad, NNivel, " _
        & "CASE NNivel WHEN - 1 THEN 'OK' " _
        & " WHEN 0 THEN 'DESECHAR'" _
        & " ELSE NivelesSaldo.Nombre END AS Estado," _
        & " '0' AS ColorFila" _
        & " FROM UnidadesRevisadas LEFT OUTER JOIN NivelesSaldo ON UnidadesRevisadas.NNivel = NivelesSaldo.Codigo" _
        & " WHERE NOrden='", LiteralSQL(NOrden), "' AND IDLineaArticulo='", IDLinea, "' AND NProceso='", NProceso, "'", strNNivel _
        , " GROUP BY UnidadesRevisadas.NNivel, NivelesSaldo.Nombre"}
        ConsultaSQL(String.Concat(strSql), tbRevisadas, -1)
        ' Rows are coloured by level: green for OK (-1), salmon for discard (0), and orange for
        ' every other level.
        For Each rvResumen As DataRow In tbRevisadas.Rows
            If ExtraeCampo(rvResumen("NNivel"), "", "dd/MM/yy") = -1 Then
                rvResumen("ColorFila") = Color.LightGreen.ToArgb
            ElseIf ExtraeCampo(rvResumen("NNivel"), "", "dd/MM/yy") = 0 Then
                rvResumen("ColorFila") = Color.Salmon.ToArgb
            Else
                rvResumen("ColorFila") = Color.Orange.ToArgb
            End If
        Next
        Return tbRevisadas
    End Function

#End Region

    ''' <summary>
    ''' Merges consecutive state records that share the same state and process into one run or stop
    ''' span, in start-time order.
    ''' </summary>
    Public Shared Function ObtenerListadoMarchasParosMaquinaProceso(NOrden As String, IDLinea As Integer, NMaquina As Integer, Optional ByVal NProceso As Integer = 0) As DataTable
        'Obtenemos el listado de paros y marchas de una maquinaen concreto
        Dim tbInf As New DataTable
        Dim strProceso As String
        If NProceso <= 0 Then
            strProceso = ""
        Else
            strProceso = " AND DM.NProceso='" & NProceso & "' "
        End If
        Dim strSql() As String = {"SELECT DM.NProceso,ProcesosProduccion.Nombre as NombreProceso,REM.EstadoMaquina as Estado, REM.FechaInicio, REM.FechaFin" _
                    & " FROM DetalleMaquinasArticulosOrden AS DM INNER JOIN RegistroEstadoMaquinas as REM ON DM.NOrden=REM.NOrden AND DM.IDLineaArticulo=REM.IDLineaArticulo AND DM.NMaquina=REM.NMaquina AND DM.NProceso=REM.NProceso" _
                    & " INNER JOIN ProcesosProduccion ON DM.NProceso = ProcesosProduccion.Codigo" _
                    & " WHERE DM.NOrden='", LiteralSQL(NOrden), "' AND DM.IDLineaArticulo='", IDLinea, "' AND DM.NMaquina='", NMaquina, "' ", strProceso _
                    , " ORDER BY REM.FechaInicio "}

        ConsultaSQL(String.Concat(strSql), tbInf, -1)

        Dim Resultado As New DataTable
        Resultado.Columns.Add(New DataColumn("NProceso", GetType(Integer)))
        Resultado.Columns.Add(New DataColumn("NombreProceso", GetType(String)))
        Resultado.Columns.Add(New DataColumn("Estado", GetType(String)))
        Resultado.Columns.Add(New DataColumn("FechaInicio", GetType(DateTime)))
        Resultado.Columns.Add(New DataColumn("FechaFin", GetType(DateTime)))
        Resultado.Columns.Add(New DataColumn("Tiempo", GetType(Decimal)))

        Dim EstadoAnterior As Boolean = False
        Dim primerregistro As Boolean = True
        If tbInf.Rows.Count > 0 Then
            Dim NProcesoAnterior As Integer
            Dim NombreProcesoAnterior As String
            Dim FechaInicio, FechaFin As DateTime
            For Each rwRegistro As DataRow In tbInf.Rows
                ' A span is emitted only when the state or process changes, and the first change
                ' just opens the first span. For example, running 8:00–8:30, running 8:30–9:00 and
                ' stopped 9:00–9:15 give a Marcha span 8:00–9:00 and a Paro span 9:00–9:15.
                If EstadoAnterior <> ExtraeCampo(rwRegistro("Estado"), False, "dd/MM/yy") Or NProcesoAnterior <> ExtraeCampo(rwRegistro("NProceso"), 0, "dd/MM/yy") Then
                    If primerregistro = True Then
                        primerregistro = False
                    Else
                        ' Tiempo is in hours from whole minutes, so 90 minutes gives 1.5 and 15
                        ' minutes gives 0.25.
                        Resultado.Rows.Add(NProcesoAnterior, NombreProcesoAnterior, IIf(EstadoAnterior, "Marcha", "Paro"), FechaInicio, FechaFin, DateDiff(DateInterval.Minute, FechaInicio, FechaFin) / 60)
                    End If
                    NProcesoAnterior = ExtraeCampo(rwRegistro("NProceso"), 0, "dd/MM/yy")
                    NombreProcesoAnterior = ExtraeCampo(rwRegistro("NombreProceso"), "", "dd/MM/yy")
                    FechaInicio = rwRegistro("FechaInicio")
                    EstadoAnterior = ExtraeCampo(rwRegistro("Estado"), False, "dd/MM/yy")
                End If

                ' The end of the span moves to each record's FechaFin. A record that is still open
                ' is given the current time.
                FechaFin = ExtraeCampo(rwRegistro("FechaFin"), Now, "dd/MM/yyyy HH:mm:ss")

            Next

            ' The last span is still pending after the loop and is added here.
            Resultado.Rows.Add(NProcesoAnterior, NombreProcesoAnterior, IIf(EstadoAnterior, "Marcha", "Paro"), FechaInicio, FechaFin, DateDiff(DateInterval.Minute, FechaInicio, FechaFin) / 60)

        End If

        Return Resultado

    End Function

    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string, so a null value produces an empty
    ''' literal.
    ''' </summary>
    Private Shared Function LiteralSQL(ByVal Valor As Object) As String
        'Duplica las comillas simples para usar el valor dentro de un literal de texto SQL
        Return Convert.ToString(Valor).Replace("'", "''")
    End Function

End Class
