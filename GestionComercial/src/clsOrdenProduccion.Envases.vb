Imports System.Data.SqlClient
Imports System.Math

Partial Public Class clsOrdenProduccion
    ''' <summary>Packing level of a production unit: the number of its UnidadesProduccion.EnvaseN column.</summary>
    Public Enum TipoEnvases
        Envase = 1
        Caja = 2
        Palet = 3
    End Enum


#Region "Validar Unidades"
    ''' <summary>
    ''' Counts unit records in this process whose OK flag is the opposite of Saldo (Saldo True looks
    ''' for OK=0, False for OK=1) and whose NivelSaldo matches. A unit is counted only if no record
    ''' of it exists in a process with a greater OrdenProceso. With the default NivelSaldo of -1,
    ''' rows with a NULL level are never counted, because ISNULL turns them into 0.
    ''' </summary>
    Public Shared Function ComprobarEliminacionUnidades(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal Saldo As Boolean, Optional ByVal NivelSaldo As Integer = -1, Optional ByVal TipoEnvase As Integer = 0, Optional ByVal NEnvase As Integer = 0) As Integer
        'Comprobamos si tiene validadas unidades posteriores a este proceso
        Dim dtProcesos As New DataTable
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", dtProcesos, -1)
        Dim Filtro As String


        ' Holds this process's position in the order's sequence. It stays 0 when the process has
        ' no DetalleProcesosOrden row, so every later process counts as posterior.
        Dim NOrdenProcesoInicial As Integer
        If dtProcesos.Rows.Count > 0 Then
            NOrdenProcesoInicial = ExtraeCampo(dtProcesos.Rows(0).Item("OrdenProceso"), 1, "dd/MM/yy")
        End If
        ConsultaSQL("SELECT count(*) as Cantidad FROM DetalleUnidadesProduccion AS det " & _
                    "WHERE NOT EXISTS (SELECT * FROM DetalleUnidadesProduccion INNER JOIN DetalleProcesosOrden " & _
                    "ON DetalleUnidadesProduccion.NOrden = DetalleProcesosOrden.NOrden AND " & _
                    " DetalleUnidadesProduccion.IDLineaArticulo = DetalleProcesosOrden.IDLineaArticulo AND " & _
                    "DetalleUnidadesProduccion.NProceso = DetalleProcesosOrden.NProceso " & _
                    " WHERE det.NOrden=DetalleUnidadesProduccion.NOrden AND det.IDLineaArticulo=DetalleUnidadesProduccion.IDLineaArticulo " & _
                    "AND det.ID=DetalleUnidadesProduccion.ID AND OrdenProceso>'" & NOrdenProcesoInicial & "')  " & _
                    "AND NOrden='" & Replace(NOrden, "'", "''") & "' AND  IDLineaArticulo='" & IDLinea & "' " & _
                    "AND NProceso='" & NProceso & "' AND OK='" & IIf(Saldo, 0, 1) & "' AND ISNULL(NivelSaldo,0)='" & NivelSaldo & "'" & Filtro, dtProcesos, -1)
        Return ExtraeCampo(dtProcesos.Rows(0).Item("Cantidad"), 0, "dd/MM/yy")

    End Function

    ''' <summary>
    ''' Returns True as soon as the unit has any record under a higher process number. It compares
    ''' NProceso, not OrdenProceso, so it relies on process numbers rising in production order.
    ''' </summary>
    Public Shared Function ComprobarValidacionUnidadProduccion(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal ID As Integer) As Boolean
        'Comprobamos si ha sido procesada en a lguno de los procesos reales posteriores
        Dim dtUnidades As New DataTable


        ConsultaSQL("SELECT * FROM DetalleUnidadesProduccion WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND " & _
                    "NProceso>'" & NProceso & "' AND " & _
                    "IDLineaArticulo='" & IDLinea & "' AND " & _
                    "ID='" & ID & "'", dtUnidades, -1)


        If dtUnidades.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' A unit counts as finished only once its FechaFinalizacion has been written. Any non-null
    ''' date returns True.
    ''' </summary>
    Public Shared Function ComprobarFinalizacionUnidadProduccion(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal ID As Integer) As Boolean
        Dim dtUnidades As New DataTable

        ConsultaSQL("SELECT * FROM UnidadesProduccion WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND " & _
                    "IDLineaArticulo='" & IDLinea & "' AND " & _
                    "ID='" & ID & "' AND FechaFinalizacion IS NOT NULL", dtUnidades, -1)

        If dtUnidades.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region "Control Envases"

    ''' <summary>
    ''' Reads the container of this level flagged EnvaseActual=1. Returns 0 when none is flagged. If
    ''' several were flagged, the first row returned wins, so callers depend on CrearNuevoEnvase and
    ''' CambiarEnvaseActual keeping a single flag.
    ''' </summary>
    Public Shared Function ObtenerEnvaseActual(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal TipoEnvase As Integer, Optional ByVal Conex As SqlClient.SqlConnection = Nothing) As Integer
        Dim dtEnvases As New DataTable

        ' Falls back to the shared connection, so callers that pass their own connection run the
        ' query on it instead.
        If IsNothing(Conex) Then
            Conex = ModuloComun.Conexion
        End If

        ConsultaSQL("SELECT NEnvase FROM Envases WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND TipoEnvase='" & TipoEnvase & "' AND EnvaseActual=1", dtEnvases, Conex)


        If dtEnvases.Rows.Count > 0 Then
            Return ExtraeCampo(dtEnvases.Rows(0).Item("NEnvase"), 0, "dd/MM/yy")
        Else
            Return 0
        End If
    End Function
    Public Shared Function ObtenerUltimoEnvase(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal TipoEnvase As Integer, Optional ByVal Conex As SqlClient.SqlConnection = Nothing) As Integer
        Dim dtEnvases As New DataTable
        If IsNothing(Conex) Then
            Conex = ModuloComun.Conexion
        End If


        ' MAX is an aggregate, so one row comes back even when no containers exist. In that case
        ' its NULL value is resolved by ExtraeCampo with 0 as the second argument.
        ConsultaSQL("SELECT max(NEnvase) as max FROM Envases WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND TipoEnvase='" & TipoEnvase & "'", dtEnvases, Conex)


        If dtEnvases.Rows.Count > 0 Then
            Return ExtraeCampo(dtEnvases.Rows(0).Item("max"), 0, "dd/MM/yy")
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Numbers the new container one above the highest existing one of that level. For example,
    ''' with containers 1 to 4 it creates 5. All steps run on the same connection.
    ''' </summary>
    Public Shared Function CrearNuevoEnvase(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal TipoEnvase As Integer, Optional ByVal Conex As SqlClient.SqlConnection = Nothing) As Integer
        If IsNothing(Conex) Then
            Conex = ModuloComun.Conexion
        End If

        Dim Ultimo As String = ObtenerUltimoEnvase(NOrden, IDLinea, TipoEnvase, Conex)
        Dim Nuevo As Integer
        If Ultimo = "-" Then
            Nuevo = 1
        Else
            Nuevo = Ultimo + 1
        End If

        ' All flags are cleared before the insert so that only the new row ends up with
        ' EnvaseActual=1. Reversing the two statements would unflag the new container as well.
        EjecutaSQL("UPDATE Envases SET EnvaseActual=0 WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND TipoEnvase='" & TipoEnvase & "'", Conex, True, True, 30)
        ' The creation date comes from the database server, not the client clock, using the same
        ' connection.
        EjecutaSQL("INSERT INTO Envases (NOrden,IDLineaArticulo,NEnvase,TipoEnvase,FechaCreacion,EnvaseActual) " & _
                   "VALUES ( '" & Replace(NOrden, "'", "''") & "','" & IDLinea & "','" & Nuevo & "','" & TipoEnvase & "','" & ObtenerFechaServidor(Conex) & "','1')", Conex, True, True, 30)

        Return Nuevo
    End Function

    ''' <summary>
    ''' The column name is built from the level number, so TipoEnvase 2 checks Envase2. TipoEnvase
    ''' must be 1, 2 or 3 to name an existing column.
    ''' </summary>
    Public Shared Function ComprobarAsociacionEnvase(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal TipoEnvase As Integer, ByVal NEnvase As Integer) As Boolean
        Dim dtUnidades As New DataTable

        ConsultaSQL("SELECT * FROM UnidadesProduccion WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND " & _
                    "IDLineaArticulo='" & IDLinea & "' AND " & _
                    "Envase" & TipoEnvase & "='" & NEnvase & "'", dtUnidades, -1)

        If dtUnidades.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Sub EliminarEnvase(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal TipoEnvase As Integer, ByVal NEnvase As Integer)
        ' The current container is looked up before deleting, because after the delete that
        ' information is gone.
        If ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing) = NEnvase Then

            'Si el envase a eliminar es el actualizamos
            EjecutaSQL("DELETE Envases WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND TipoEnvase='" & TipoEnvase & "' AND NEnvase='" & NEnvase & "'", True, Nothing, Nothing)
            ' Runs after the delete, so MAX only sees the remaining containers. For example, with
            ' containers 1 to 5 where 5 is current, deleting 5 makes 4 current. If none remain, no
            ' row is updated and the level has no current container.
            EjecutaSQL("UPDATE Envases SET EnvaseActual=1 " & _
                       " WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND TipoEnvase='" & TipoEnvase & "' " & _
                       "AND NEnvase=(SELECT MAX(NEnvase) FROM Envases WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND TipoEnvase='" & TipoEnvase & "')", True, Nothing, Nothing)

        Else
            'Si es uno intermedio lo eliminamos
            EjecutaSQL("DELETE Envases WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND TipoEnvase='" & TipoEnvase & "' AND NEnvase='" & NEnvase & "'", True, Nothing, Nothing)
        End If


    End Sub
    Public Shared Function ObtenerListadoEnvases(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal TipoEnvase As Integer, Optional ByVal Todos As Boolean = False) As DataTable
        Dim dtEnvases As New DataTable
        If Todos Then
            ConsultaSQL("SELECT NEnvase FROM (SELECT '' AS NEnvase, NULL AS NumEnvase UNION SELECT CAST(NEnvase as varchar) AS NEnvase, NEnvase AS NumEnvase FROM Envases WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND TipoEnvase='" & TipoEnvase & "') AS T ORDER BY NumEnvase", dtEnvases, -1)
        Else
            ConsultaSQL("SELECT NEnvase FROM Envases WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND TipoEnvase='" & TipoEnvase & "' ORDER BY NEnvase", dtEnvases, -1)
        End If
        Return dtEnvases
    End Function

    ''' <summary>
    ''' Lists containers that hold units already recorded in the process immediately before this one
    ''' but not yet in this one. Example: this process has OrdenProceso 3, and the process with
    ''' OrdenProceso 2 is number 4. The result is the containers with units recorded in 4 and
    ''' missing from this process.
    ''' </summary>
    Public Shared Function ObtenerListadoEnvasesPtesValidar(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal TipoEnvase As Integer) As DataTable
        'Filtramos los envases que tengan unidades con numero anterior a la sigueinte validada
        Dim dtProcesos As New DataTable
        Dim dtEnvases As New DataTable
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", dtProcesos, -1)
        Dim NOrdenProcesoInicial As Integer
        If dtProcesos.Rows.Count > 0 Then
            NOrdenProcesoInicial = ExtraeCampo(dtProcesos.Rows(0).Item("OrdenProceso"), 1, "dd/MM/yy")
        End If
        ' Sorting the earlier processes descending puts the closest predecessor in the first row.
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND OrdenProceso<'" & NOrdenProcesoInicial & "' ORDER BY OrdenProceso DESC", dtProcesos, -1)
        Dim NProcesoInicial As Integer
        If dtProcesos.Rows.Count > 0 Then
            NProcesoInicial = ExtraeCampo(dtProcesos.Rows(0).Item("NProceso"), "", "dd/MM/yy")
        Else
            ' Without a predecessor, NProcesoInicial equals NProceso. The final query then
            ' requires a unit to be both absent from and present in the same process, so it
            ' returns no containers.
            NProcesoInicial = NProceso
        End If

        ' Container number 0 is excluded with the >0 condition. DISTINCT returns each container
        ' once, however many pending units it holds.
        ConsultaSQL("SELECT DISTINCT UnidadesProduccion.Envase" & TipoEnvase & " FROM UnidadesProduccion WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND NOT EXISTS (SELECT  * FROM DetalleUnidadesProduccion  WHERE NOrden = UnidadesProduccion.NOrden " & _
                    "And IDLineaArticulo = UnidadesProduccion.IDLineaArticulo And ID = UnidadesProduccion.ID AND NProceso = '" & NProceso & "')  AND Envase" & TipoEnvase & ">0 AND EXISTS (SELECT  * FROM DetalleUnidadesProduccion WHERE NOrden = UnidadesProduccion.NOrden And IDLineaArticulo = UnidadesProduccion.IDLineaArticulo And ID = UnidadesProduccion.ID AND NProceso = '" & NProcesoInicial & "') ORDER BY Envase" & TipoEnvase, dtEnvases, -1)
        Return dtEnvases
    End Function

#End Region

#Region "Control Unidades Produccion"

    Public Shared Function ObtenerUnidadesEnvase(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal TipoEnvase As Integer, ByVal NEnvase As Integer) As DataTable
        Dim dtUnidades As New DataTable
        ' Returns every unit stored in that container number at the chosen level, regardless of
        ' state or validation.
        ConsultaSQL("SELECT * FROM UnidadesProduccion WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND " & _
                    "IDLineaArticulo='" & IDLinea & "' AND " & _
                    "Envase" & TipoEnvase & "='" & NEnvase & "'", dtUnidades, -1)
        Return dtUnidades
    End Function

    ''' <summary>
    ''' FiltroEnvase is appended right after the level condition, so it must start with its own "
    ''' AND ...". An empty string applies no extra filter. NivelSaldo is matched exactly, so units
    ''' with a NULL level are not returned.
    ''' </summary>
    Public Shared Function ObtenerUnidadesEnvaseEstado(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal FiltroEnvase As String, ByVal NNivel As Integer) As DataTable
        Dim dtUnidades As New DataTable
        ConsultaSQL("SELECT * FROM UnidadesProduccion WHERE UnidadesProduccion.NOrden='" & Replace(NOrden, "'", "''") & "' AND " & _
                      "UnidadesProduccion.IDLineaArticulo='" & IDLinea & "' AND " & _
                      "UnidadesProduccion.NivelSaldo='" & NNivel & "'" & FiltroEnvase, dtUnidades, -1)
        Return dtUnidades

    End Function

    Public Shared Function ObtenerEstadosEnvase(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal TipoEnvase As Integer, ByVal NEnvase As Integer) As DataTable
        Dim dtEstados As New DataTable
        ' Maps level -1 to OK and 0 to DESECHAR. Any other code takes its name from NivelesSaldo,
        ' and a code with no matching row gives a NULL Estado through the LEFT JOIN. DISTINCT
        ' yields one row per state found in the container.
        ConsultaSQL("SELECT DISTINCT CASE NivelSaldo WHEN -1 THEN 'OK' WHEN 0 THEN 'DESECHAR' ELSE NivelesSaldo.Nombre END AS Estado, NivelSaldo " & _
                    " FROM UnidadesProduccion LEFT JOIN NivelesSaldo ON UnidadesProduccion.NivelSaldo = NivelesSaldo.Codigo WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND " & _
                    "IDLineaArticulo='" & IDLinea & "' AND " & _
                    "Envase" & TipoEnvase & "='" & NEnvase & "'", dtEstados, -1)
        Return dtEstados
    End Function

    Public Shared Function ObtenerCantidadEnvases(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal TipoEnvase As Integer) As Integer
        Dim dtEnvases As New DataTable
        ' COUNT DISTINCT ignores NULLs but counts 0 as a value. For example, Envase1 values 1, 1,
        ' 2 and 0 give 3. The aggregate always returns one row, so Rows(0) exists.
        ConsultaSQL("SELECT COUNT(DISTINCT Envase" & TipoEnvase & ") AS Cantidad FROM UnidadesProduccion WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND " & _
                    "IDLineaArticulo='" & IDLinea & "'", dtEnvases, -1)

        Return dtEnvases.Rows(0).Item("Cantidad")
    End Function

    ''' <summary>
    ''' Moves part of an origin container to a destination, limited to units of one NivelSaldo. At
    ''' level 1, the Cantidad units with the highest IDs move. At levels 2 and 3, Cantidad is a
    ''' count of whole inner containers. For example, moving 2 from box 5, which holds envases 10,
    ''' 11 and 12, moves every unit of envases 12 and 11. A TipoEnvase outside 1 to 3 changes
    ''' nothing.
    ''' </summary>
    Public Shared Sub CambiarEnvase(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal Cantidad As Integer, ByVal TipoEnvase As Integer, ByVal NEnvaseOrigen As Integer, ByVal NEnvaseDestino As Integer, ByVal NNivel As Integer)

        'Obtenemos el id de envase a partir del cual hacemos el cambio
        If TipoEnvase = TipoEnvases.Envase Then
            EjecutaSQL("UPDATE UnidadesProduccion SET Envase1='" & NEnvaseDestino & "'" & _
                   " WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND Envase1='" & NEnvaseOrigen & "' AND NivelSaldo='" & NNivel & "' AND ID IN " & _
                   " (SELECT TOP " & Cantidad & " ID FROM UnidadesProduccion WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND Envase1='" & NEnvaseOrigen & "' AND NivelSaldo='" & NNivel & "' ORDER BY ID DESC)", True, Nothing, Nothing)
        ElseIf TipoEnvase = TipoEnvases.Caja Then
            ' Selecting by Envase1 rather than ID keeps every unit of an inner container together
            ' in the same box.
            EjecutaSQL("UPDATE UnidadesProduccion SET Envase2='" & NEnvaseDestino & "'" & _
                   " WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND Envase2='" & NEnvaseOrigen & "' AND NivelSaldo='" & NNivel & "' AND Envase1 IN " & _
                   " (SELECT DISTINCT TOP " & Cantidad & " Envase1 FROM UnidadesProduccion WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND Envase2='" & NEnvaseOrigen & "' AND NivelSaldo='" & NNivel & "' ORDER BY Envase1 DESC)", True, Nothing, Nothing)
        ElseIf TipoEnvase = TipoEnvases.Palet Then
            EjecutaSQL("UPDATE UnidadesProduccion SET Envase3='" & NEnvaseDestino & "'" & _
                         " WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND Envase3='" & NEnvaseOrigen & "' AND NivelSaldo='" & NNivel & "' AND Envase2 IN " & _
                         " (SELECT DISTINCT TOP " & Cantidad & " Envase2 FROM UnidadesProduccion WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND Envase3='" & NEnvaseOrigen & "' AND NivelSaldo='" & NNivel & "' ORDER BY Envase2 DESC)", True, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Clears the flag on every container of the level, then sets it on the chosen one, leaving at
    ''' most one current. If NEnvase does not exist, the level ends with no current container.
    ''' </summary>
    Public Shared Sub CambiarEnvaseActual(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal TipoEnvase As Integer, ByVal NEnvase As Integer)

        EjecutaSQL("UPDATE Envases SET EnvaseActual=0 WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND TipoEnvase='" & TipoEnvase & "'", True, Nothing, Nothing)
        EjecutaSQL("UPDATE Envases SET EnvaseActual=1 WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND TipoEnvase='" & TipoEnvase & "' AND NEnvase='" & NEnvase & "'", True, Nothing, Nothing)

    End Sub

#End Region

#Region "Validaciones"
    Public Shared Function ComprobarValidacion(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal IDUnidad As Integer, ByVal NProceso As Integer) As Boolean
        Dim dtValidaciones As New DataTable
        ' Only a record with OK='1' counts as validated. A record with OK='0' for the same unit
        ' and process returns False.
        ConsultaSQL("SELECT * FROM DetalleUnidadesProduccion WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND ID='" & IDUnidad & "' AND NProceso='" & NProceso & "' AND OK='1'", dtValidaciones, -1)
        If dtValidaciones.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Builds the fixed choices in SQL, with no table read. Their NNivel codes, -1 for OK and 0 for
    ''' DESECHAR, match the NivelSaldo codes decoded in ObtenerEstadosEnvase. The codes come back as
    ''' strings, and Cantidad is an empty column for the caller to fill.
    ''' </summary>
    Public Shared Function ObtenerNivelOKDesechar(Optional ByVal IncluirDesechar As Boolean = True) As DataTable
        Dim dtNiveles As New DataTable

        If IncluirDesechar Then
            'DESECHAR> desecha la unidad "DESECHAR" y "OK" el nivel "OK" 
            ConsultaSQL("SELECT 'OK' AS Nivel, '-1' AS NNivel, '' AS Cantidad UNION SELECT 'DESECHAR' AS Nivel, '0' AS NNivel, '' AS Cantidad", dtNiveles, -1)
        Else
            ConsultaSQL("SELECT 'OK' AS Nivel, '-1' AS NNivel, '' AS Cantidad", dtNiveles, -1)
        End If
        Return dtNiveles
    End Function


#End Region

End Class
