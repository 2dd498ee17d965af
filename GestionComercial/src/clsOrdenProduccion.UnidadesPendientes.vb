' Reads production units of an order line from the database, working out the next free ID, OK and
' not-OK indexes and counting units per container. It also lists the units waiting for validation
' or reception at a process step. The pending-unit queries first look up the step's OrdenProceso
' in DetalleProcesosOrden, then take the step just before it. A unit qualifies only if it has a
' DetalleUnidadesProduccion row for that earlier step and none for the current one. All SQL runs
' through ConsultaSQL, with an optional connection that otherwise falls back to the shared
' Conexion.
Imports System.Data.SqlClient

Partial Public Class clsOrdenProduccion

    ''' <summary>
    ''' Next unit ID for an order line: the largest existing ID plus one, so a line whose highest ID
    ''' is 7 gets 8. Returns 1 when the query yields no row.
    ''' </summary>
    Public Shared Function ObtenerCodigoUnidadProduccion(ByVal NOrden As String, ByVal IDLinea As Integer, Optional ByVal Conex As SqlConnection = Nothing) As Integer
        Dim dtOperaciones As New DataTable

        If IsNothing(Conex) Then Conex = Conexion
        ' Doubling single quotes keeps the order number inside its quoted SQL literal; every
        ' method here that takes NOrden does the same before building its query.
        NOrden = Replace(NOrden, "'", "''")

        ConsultaSQL("SELECT MAX(ID) as Maximo FROM UnidadesProduccion WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "'", dtOperaciones, Conex)
        If dtOperaciones.Rows.Count = 0 Then
            Return 1
        Else
            Return ExtraeCampo(dtOperaciones.Rows(0)(0)) + 1
        End If
    End Function
    ''' <summary>
    ''' Same MAX-plus-one scheme as ObtenerCodigoUnidadProduccion, but over IndiceOK, the running
    ''' index kept separately for OK units.
    ''' </summary>
    Public Shared Function ObtenerCodigoUnidadProduccionOK(ByVal NOrden As String, ByVal IDLinea As Integer, Optional ByVal Conex As SqlConnection = Nothing) As Integer
        Dim dtOperaciones As New DataTable

        If IsNothing(Conex) Then Conex = Conexion
        NOrden = Replace(NOrden, "'", "''")

        ConsultaSQL("SELECT MAX(IndiceOK) as Maximo FROM UnidadesProduccion WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "'", dtOperaciones, Conex)
        If dtOperaciones.Rows.Count = 0 Then
            Return 1
        Else
            Return ExtraeCampo(dtOperaciones.Rows(0)(0)) + 1
        End If
    End Function
    ''' <summary>
    ''' Same MAX-plus-one scheme over IndiceNOOK, the index kept separately for not-OK units.
    ''' </summary>
    Public Shared Function ObtenerCodigoUnidadProduccionNoOk(ByVal NOrden As String, ByVal IDLinea As Integer, Optional ByVal Conex As SqlConnection = Nothing) As Integer
        Dim dtOperaciones As New DataTable

        If IsNothing(Conex) Then Conex = Conexion
        NOrden = Replace(NOrden, "'", "''")

        ConsultaSQL("SELECT MAX(IndiceNOOK) as Maximo FROM UnidadesProduccion WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "'", dtOperaciones, Conex)
        If dtOperaciones.Rows.Count = 0 Then
            Return 1
        Else
            Return ExtraeCampo(dtOperaciones.Rows(0)(0)) + 1
        End If
    End Function
    ''' <summary>
    ''' Returns the lowest ID of an OK unit that passed the preceding step but not yet NProceso,
    ''' optionally restricted to given containers. Returns 0 when the query yields no row.
    ''' </summary>
    Public Shared Function ObtenerPrimeraUnidadPendienteValidar(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, Optional ByVal NEnvase1 As Integer = -1, Optional ByVal NEnvase2 As Integer = 0, Optional ByVal NEnvase3 As Integer = 0) As Integer
        Dim dtUnidades As New DataTable
        Dim Envases As String
        Dim OrdenProceso As Integer
        Dim NProcesoAnt As Integer

        NOrden = Replace(NOrden, "'", "''")

        ' OrdenProceso is the step's position in the order's route; the previous step is then
        ' found by position, not by process code.
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", dtUnidades)
        If dtUnidades.Rows.Count > 0 Then
            OrdenProceso = ExtraeCampo(dtUnidades.Rows(0)("OrdenProceso"), 1)
        End If
        ' Sorting descending by OrdenProceso puts the step immediately before the current one in
        ' row 0. With no earlier step, the current process itself is used as the previous one.
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND OrdenProceso<'" & OrdenProceso & "' ORDER BY OrdenProceso DESC", dtUnidades)
        If dtUnidades.Rows.Count > 0 Then
            NProcesoAnt = ExtraeCampo(dtUnidades.Rows(0)("NProceso"), "", "dd/MM/yy")
        Else
            NProcesoAnt = NProceso
        End If

        ' Each container level is filtered only when its number is positive. Envases starts as
        ' Nothing, which VB concatenates as an empty string, so any subset of levels can be
        ' combined.
        If NEnvase1 > 0 Then
            Envases = " AND Envase1='" & NEnvase1 & "' "
        End If
        If NEnvase2 > 0 Then
            Envases &= " AND Envase2='" & NEnvase2 & "' "
        End If
        If NEnvase3 > 0 Then
            Envases &= " AND Envase3='" & NEnvase3 & "' "
        End If

        ' MIN(ID) yields the oldest qualifying unit. Ok=1 limits the search to units not marked as
        ' balance, unlike the list version below, where Saldo chooses.
        ConsultaSQL("SELECT MIN(ID) AS Minimo FROM UnidadesProduccion WHERE Ok=1 AND NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND NOT EXISTS (SELECT  * FROM DetalleUnidadesProduccion  WHERE NOrden = UnidadesProduccion.NOrden And IDLineaArticulo = UnidadesProduccion.IDLineaArticulo And ID = UnidadesProduccion.ID AND NProceso = '" & NProceso & "') " & Envases & " AND EXISTS (SELECT  * FROM DetalleUnidadesProduccion  WHERE NOrden = UnidadesProduccion.NOrden And IDLineaArticulo = UnidadesProduccion.IDLineaArticulo And ID = UnidadesProduccion.ID AND NProceso = '" & NProcesoAnt & "')", dtUnidades)
        If dtUnidades.Rows.Count = 0 Then Return 0
        Return ExtraeCampo(dtUnidades.Rows(0)("Minimo"), 0)
    End Function
    ''' <summary>
    ''' Lists the units pending validation at NProceso, passes the table back through the ByRef
    ''' dtUnidades and returns its row count. TipoProceso from ProcesosProduccion decides between
    ''' two queries: 0 lists every qualifying unit, 1 caps the list at the quantity received on
    ''' entry notes.
    ''' </summary>
    Public Shared Function ObtenerUnidadesPendientesValidar(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, Optional ByVal Saldo As Object = Nothing, Optional ByVal NivelSaldo As Integer = -1, Optional ByVal NEnvase1 As Integer = 0, Optional ByVal NEnvase2 As Integer = 0, Optional ByVal NEnvase3 As Integer = 0, Optional ByRef dtUnidades As DataTable = Nothing, Optional ByVal Conex As SqlConnection = Nothing) As Integer
        Dim dtUnidades2 As New DataTable
        Dim Envases As String
        Dim Filtro As String
        Dim NProcesoAnt As Integer
        Dim OrdenProceso As Integer
        Dim TipoProceso As Integer
        Dim CantidadRecibida As Integer
        Dim CantidadValidada As Integer

        If IsNothing(Conex) Then Conex = Conexion
        NOrden = Replace(NOrden, "'", "''")

        ' The join with ProcesosProduccion brings back the step's TipoProceso along with its
        ' position in the route.
        ConsultaSQL("SELECT DetalleProcesosOrden.OrdenProceso, ProcesosProduccion.TipoProceso FROM DetalleProcesosOrden INNER JOIN ProcesosProduccion ON DetalleProcesosOrden.NProceso = ProcesosProduccion.Codigo WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", dtUnidades2, Conex)
        If dtUnidades2.Rows.Count > 0 Then
            OrdenProceso = ExtraeCampo(dtUnidades2.Rows(0)("OrdenProceso"), 1)
            TipoProceso = ExtraeCampo(dtUnidades2.Rows(0)("TipoProceso"), 0)
        End If

        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND OrdenProceso<'" & OrdenProceso & "' ORDER BY OrdenProceso DESC", dtUnidades2, Conex)
        If dtUnidades2.Rows.Count > 0 Then
            NProcesoAnt = ExtraeCampo(dtUnidades2.Rows(0)("NProceso"), "", "dd/MM/yy")
        Else
            NProcesoAnt = NProceso
        End If

        If NEnvase1 > 0 Then Envases = " AND Envase1='" & NEnvase1 & "' "
        If NEnvase2 > 0 Then Envases &= " AND Envase2='" & NEnvase2 & "' "
        If NEnvase3 > 0 Then Envases &= " AND Envase3='" & NEnvase3 & "' "

        ' Saldo left as Nothing applies no OK filter at all. True selects balance units (OK=0),
        ' False selects OK units (OK=1). With Saldo True and NivelSaldo 2, for example, the filter
        ' becomes NivelSaldo='2' AND OK='0'; with Saldo True and NivelSaldo -1, any level above 0
        ' matches.
        If Not IsNothing(Saldo) Then
            If Saldo And NivelSaldo >= 0 Then
                Envases &= " AND NivelSaldo='" & NivelSaldo & "'"
            ElseIf Saldo And NivelSaldo = -1 Then
                Envases &= " AND NivelSaldo>0"
            End If
            Filtro = " AND OK='" & IIf(Saldo, 0, 1) & "'"
        Else
            Filtro = ""
        End If

        If TipoProceso = 0 Then
            ' Ordering by NivelSaldo and then ID groups balance levels together, oldest unit first
            ' within each level.
            ConsultaSQL("SELECT UnidadesProduccion.* FROM UnidadesProduccion WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "'" & Filtro & " AND NOT EXISTS (SELECT  * FROM DetalleUnidadesProduccion  WHERE NOrden = UnidadesProduccion.NOrden And IDLineaArticulo = UnidadesProduccion.IDLineaArticulo And ID = UnidadesProduccion.ID AND NProceso = '" & NProceso & "') " & Envases & " AND EXISTS (SELECT  * FROM DetalleUnidadesProduccion WHERE NOrden = UnidadesProduccion.NOrden And IDLineaArticulo = UnidadesProduccion.IDLineaArticulo And ID = UnidadesProduccion.ID AND NProceso = '" & NProcesoAnt & "') ORDER BY UnidadesProduccion.NivelSaldo,UnidadesProduccion.ID", dtUnidades2, Conex)
        ElseIf TipoProceso = 1 Then

            ' Adds up the quantities on entry notes for this order and process, matching note
            ' lines to the order line by article, colour and size, with
            ' DetalleArticulosOrden.Indice standing for the line ID.
            ConsultaSQL("SELECT SUM(DetalleAlbaranEntrada.Cantidad) AS CantidadRecibida FROM DetalleAlbaranEntrada INNER JOIN AlbaranesEntrada ON DetalleAlbaranEntrada.NAlbaran = AlbaranesEntrada.NAlbaran INNER JOIN DetalleArticulosOrden ON AlbaranesEntrada.NOrden = DetalleArticulosOrden.NOrden AND  DetalleAlbaranEntrada.NArticulo = DetalleArticulosOrden.NArticulo AND DetalleAlbaranEntrada.Color = DetalleArticulosOrden.Color AND  DetalleAlbaranEntrada.Talla = DetalleArticulosOrden.Talla WHERE AlbaranesEntrada.NOrden = '" & NOrden & "' AND AlbaranesEntrada.NProceso = '" & NProceso & "' AND DetalleArticulosOrden.Indice='" & IDLinea & "'", dtUnidades2, Conex)
            If dtUnidades2.Rows.Count > 0 Then
                CantidadRecibida = ExtraeCampo(dtUnidades2.Rows(0)("CantidadRecibida"), 0, "dd/MM/yy")
            End If

            ' Each DetalleUnidadesProduccion row for this process counts as one unit already
            ' validated.
            ConsultaSQL("SELECT  COUNT(*) as CantidadValidada FROM DetalleUnidadesProduccion  WHERE NOrden='" & NOrden & "' AND NProceso = '" & NProceso & "' AND IDLineaArticulo='" & IDLinea & "'", dtUnidades2, Conex)
            If dtUnidades2.Rows.Count > 0 Then
                CantidadValidada = ExtraeCampo(dtUnidades2.Rows(0)("CantidadValidada"), 0, "dd/MM/yy")
            End If
            ' Only units still covered by received goods are offered: with 50 received and 30
            ' validated, TOP(20) returns the 20 lowest pending IDs. This branch ignores the Saldo
            ' filter.
            ConsultaSQL("SELECT TOP(" & CantidadRecibida - CantidadValidada & ") UnidadesProduccion.* FROM UnidadesProduccion WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND NOT EXISTS (SELECT  * FROM DetalleUnidadesProduccion  WHERE NOrden = UnidadesProduccion.NOrden And IDLineaArticulo = UnidadesProduccion.IDLineaArticulo And ID = UnidadesProduccion.ID AND NProceso = '" & NProceso & "') " & Envases & " AND EXISTS (SELECT  * FROM DetalleUnidadesProduccion WHERE NOrden = UnidadesProduccion.NOrden And IDLineaArticulo = UnidadesProduccion.IDLineaArticulo And ID = UnidadesProduccion.ID AND NProceso = '" & NProcesoAnt & "') ORDER BY UnidadesProduccion.ID", dtUnidades2, Conex)
        End If

        dtUnidades = dtUnidades2
        Return dtUnidades2.Rows.Count
    End Function
    ''' <summary>
    ''' Lists the units sent to an external process that are waiting to come back: they need an open
    ''' ControlProcesosExternosArticulos record for NProceso, with no reception note yet. They must
    ''' also have passed the previous step and not the current one. The table is passed back through
    ''' dtUnidades and its row count returned.
    ''' </summary>
    Public Shared Function ObtenerUnidadesPendientesRecibir(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal Saldo As Boolean, Optional ByVal NivelSaldo As Integer = -1, Optional ByVal NEnvase1 As Integer = 0, Optional ByVal NEnvase2 As Integer = 0, Optional ByVal NEnvase3 As Integer = 0, Optional ByRef dtUnidades As DataTable = Nothing) As Integer
        Dim dtUnidades2 As New DataTable
        Dim Envases As String
        Dim NProcesoAnt As Integer
        Dim OrdenProceso As Integer

        NOrden = Replace(NOrden, "'", "''")

        ' The previous step is resolved the same way as in the validation methods: position of
        ' NProceso, then the nearest lower position.
        ConsultaSQL("SELECT DetalleProcesosOrden.OrdenProceso FROM DetalleProcesosOrden INNER JOIN ProcesosProduccion ON DetalleProcesosOrden.NProceso = ProcesosProduccion.Codigo WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", dtUnidades2)
        If dtUnidades2.Rows.Count > 0 Then
            OrdenProceso = ExtraeCampo(dtUnidades2.Rows(0)("OrdenProceso"), 1)
        End If

        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND OrdenProceso<'" & OrdenProceso & "' ORDER BY OrdenProceso DESC", dtUnidades2)
        If dtUnidades2.Rows.Count > 0 Then
            NProcesoAnt = ExtraeCampo(dtUnidades2.Rows(0)("NProceso"), "", "dd/MM/yy")
        Else
            NProcesoAnt = NProceso
        End If

        If NEnvase1 > 0 Then
            Envases = " AND Envase1='" & NEnvase1 & "' "
        End If
        If NEnvase2 > 0 Then
            Envases &= " AND Envase2='" & NEnvase2 & "' "
        End If
        If NEnvase3 > 0 Then
            Envases &= " AND Envase3='" & NEnvase3 & "' "
        End If
        ' With Saldo set, the NivelSaldo condition is appended to the container filters. The main
        ' query below also compares NivelSaldo directly.
        If Saldo Then
            Envases &= " AND NivelSaldo='" & NivelSaldo & "'"
        End If

        ' NAlbaranRecepcion IS NULL marks an external-process dispatch that has not been received
        ' yet. Ok='0' or '1' follows Saldo as in the other methods.
        ConsultaSQL("SELECT UnidadesProduccion.* FROM UnidadesProduccion " &
                    "WHERE Ok='" & IIf(Saldo, 0, 1) & "' AND NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND NivelSaldo='" & NivelSaldo & "' " &
                    "AND EXISTS (SELECT  * FROM ControlProcesosExternosArticulos  WHERE NOrden = UnidadesProduccion.NOrden And IDLineaArticulo = UnidadesProduccion.IDLineaArticulo And IDUnidad = UnidadesProduccion.ID AND NProceso = '" & NProceso & "' AND NAlbaranRecepcion IS NULL) " &
                    " AND NOT EXISTS (SELECT  * FROM DetalleUnidadesProduccion  WHERE NOrden = UnidadesProduccion.NOrden And IDLineaArticulo = UnidadesProduccion.IDLineaArticulo And ID = UnidadesProduccion.ID AND NProceso = '" & NProceso & "') " &
                     Envases &
                    " AND EXISTS (SELECT  * FROM DetalleUnidadesProduccion WHERE NOrden = UnidadesProduccion.NOrden And IDLineaArticulo = UnidadesProduccion.IDLineaArticulo And ID = UnidadesProduccion.ID AND NProceso = '" & NProcesoAnt & "') " &
                    "ORDER BY UnidadesProduccion.ID", dtUnidades2)
        dtUnidades = dtUnidades2
        Return dtUnidades2.Rows.Count
    End Function
    ''' <summary>
    ''' Highest unit ID among balance units (Saldo True, Ok=0) or OK units (Saldo False, Ok=1) of
    ''' the line. Unlike the code generators above, nothing is added to it. Returns 0 when the query
    ''' yields no row.
    ''' </summary>
    Public Shared Function ObtenerUltimaUnidadCreada(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal Saldo As Boolean) As Integer
        Dim dtOperaciones As New DataTable

        NOrden = Replace(NOrden, "'", "''")

        ConsultaSQL("SELECT MAX(ID) as Maximo FROM UnidadesProduccion WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND Ok='" & IIf(Saldo, 0, 1) & "'", dtOperaciones)
        If dtOperaciones.Rows.Count = 0 Then
            Return 0
        Else
            Return ExtraeCampo(dtOperaciones.Rows(0)(0))
        End If
    End Function
    ''' <summary>
    ''' Counts the units of a line packed in one container. TipoEnvase picks the container level by
    ''' building the column name, so TipoEnvase 3 with NEnvase 12 filters on Envase3='12'.
    ''' </summary>
    Public Shared Function ObtenerCantidadUnidadesEnvase(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal TipoEnvase As Integer, ByVal NEnvase As Integer, Optional ByVal NNivel As Integer = 0, Optional ByVal Conex As SqlConnection = Nothing) As Integer
        Dim dtUnidades As New DataTable
        Dim Filtro As String

        If IsNothing(Conex) Then Conex = Conexion
        NOrden = Replace(NOrden, "'", "''")

        ' NNivel is an Integer, so this test is true whenever the method runs. The NivelSaldo
        ' filter is therefore applied with NNivel, which defaults to 0.
        If Not IsNothing(NNivel) Then
            Filtro = " AND NivelSaldo='" & NNivel & "'"
        End If
        ConsultaSQL("SELECT count(*) as Cantidad FROM UnidadesProduccion WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND Envase" & TipoEnvase & "='" & NEnvase & "'" & Filtro, dtUnidades, Conex)
        If dtUnidades.Rows.Count = 0 Then
            Return 0
        Else
            Return ExtraeCampo(dtUnidades.Rows(0)(0))
        End If
    End Function
    ''' <summary>
    ''' Number of distinct level-1 containers holding OK units inside level-2 container NEnvase. The
    ''' row count of the DISTINCT list is the result.
    ''' </summary>
    Public Shared Function ObtenerCantidadEnvases2(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NEnvase As Integer) As Integer
        Dim dtUnidades As New DataTable

        NOrden = Replace(NOrden, "'", "''")

        ConsultaSQL("SELECT DISTINCT Envase1 FROM UnidadesProduccion WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND Ok='1' AND Envase2='" & NEnvase & "'", dtUnidades)
        Return dtUnidades.Rows.Count
    End Function
    ''' <summary>
    ''' Same count one level up: distinct level-2 containers with OK units inside level-3 container
    ''' NEnvase.
    ''' </summary>
    Public Shared Function ObtenerCantidadEnvases3(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NEnvase As Integer) As Integer
        Dim dtUnidades As New DataTable

        NOrden = Replace(NOrden, "'", "''")

        ConsultaSQL("SELECT DISTINCT Envase2 FROM UnidadesProduccion WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND Ok='1' AND Envase3='" & NEnvase & "'", dtUnidades)
        Return dtUnidades.Rows.Count
    End Function

End Class
