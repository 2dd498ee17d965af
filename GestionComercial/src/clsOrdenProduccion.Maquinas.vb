Imports System.Data.SqlClient

Partial Public Class clsOrdenProduccion



    ''' <summary>
    ''' Lists each machine assigned to the order line with its running hours (EstadoMaquina '1') and
    ''' stopped hours ('0') from RegistroEstadoMaquinas. Each interval is measured in minutes and
    ''' divided by 60.0, and an interval with no FechaFin is counted up to the current time.
    ''' Rendimiento is running / (running + stopped) * 100; for example 6 running hours and 2
    ''' stopped hours give 6 / 8 * 100 = 75. A positive running total with a stopped total of zero
    ''' gives 100, and no running time gives 0.
    ''' </summary>
    Public Shared Function ObtenerListadoRendimientosMaquinasProceso(ByVal NOrden As String, ByVal IDLinea As Integer, Optional ByVal NProceso As Integer = 0) As DataTable
        Dim Consulta As String
        Dim dtResultados As New DataTable
        Dim strFiltroProceso As String = ""

        ' A process number of 0 or less leaves the filter empty, so every process of the line is
        ' included. The same fragment is appended to both time subqueries and to the outer WHERE,
        ' so the totals and the machine list are narrowed together.
        If NProceso > 0 Then
            strFiltroProceso = " AND NProceso='" & NProceso & "' "
        End If

        Consulta = "SELECT DM.NMaquina, M.Nombre as NombreMaquina, REMMarchas.Tiempo as TiempoMarcha, REMParos.Tiempo as TiempoParo, CASE WHEN (REMMarchas.Tiempo > 0 AND REMParos.Tiempo > 0) THEN (REMMarchas.Tiempo / (REMMarchas.Tiempo + REMParos.Tiempo)) * 100 WHEN (REMMarchas.Tiempo > 0 AND REMParos.Tiempo <= 0) THEN 100 ELSE 0 END as Rendimiento  " & _
                    " FROM DetalleMaquinasArticulosOrden AS DM INNER JOIN Maquinas as M ON DM.NMaquina=M.Codigo LEFT OUTER JOIN " & _
                        "(SELECT NOrden, IDLineaArticulo,NMaquina, SUM(ISNULL(DATEDIFF(Mi,FechaInicio,ISNULL(FechaFin, GetDate() ))/60.0, 0)) as Tiempo " & _
                        "FROM RegistroEstadoMaquinas WHERE EstadoMaquina='1' " & strFiltroProceso & "GROUP BY NOrden, IDLineaArticulo, NMaquina) as REMMarchas ON DM.NOrden=REMMarchas.NOrden AND DM.IDLineaArticulo=REMMarchas.IDLineaArticulo AND DM.NMaquina=REMMarchas.NMaquina LEFT OUTER JOIN " & _
                        "(SELECT NOrden, IDLineaArticulo,NMaquina, SUM(ISNULL(DATEDIFF(Mi,FechaInicio,ISNULL(FechaFin, GetDate() ))/60.0, 0)) as Tiempo FROM RegistroEstadoMaquinas WHERE EstadoMaquina='0' " & strFiltroProceso & "GROUP BY NOrden, IDLineaArticulo, NMaquina) as REMParos ON DM.NOrden=REMParos.NOrden AND DM.IDLineaArticulo=REMParos.IDLineaArticulo AND DM.NMaquina=REMParos.NMaquina" & _
                   " WHERE DM.NOrden='" & Replace(NOrden, "'", "''") & "' AND DM.IDLineaArticulo='" & IDLinea & "'" & strFiltroProceso

        ConsultaSQL(Consulta, dtResultados, -1)

        Return dtResultados
    End Function

    ''' <summary>
    ''' Returns True when the machine has no assignment in DetalleMaquinasArticulosOrden whose
    ''' process row has Estado '1', apart from the given order, line and process.
    ''' </summary>
    Public Shared Function ObtenerMaquinaLibre(ByVal NMaquina As Integer, ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer) As Boolean
        Dim dtBusqueda As New DataTable


        ConsultaSQL("SELECT * FROM DetalleMaquinasArticulosOrden INNER JOIN DetalleProcesosOrden ON DetalleMaquinasArticulosOrden.NOrden = DetalleProcesosOrden.NOrden AND  DetalleMaquinasArticulosOrden.IDLineaArticulo = DetalleProcesosOrden.IDLineaArticulo AND  DetalleMaquinasArticulosOrden.NProceso = DetalleProcesosOrden.NProceso  WHERE DetalleProcesosOrden.Estado='1' AND DetalleMaquinasArticulosOrden.NMaquina='" & NMaquina & "' AND DetalleMaquinasArticulosOrden.NOrden+'/'+cast(DetalleMaquinasArticulosOrden.IDLineaArticulo as varchar)+'/'+cast(DetalleMaquinasArticulosOrden.NProceso as varchar)<>'" & Replace(NOrden, "'", "''") & "/" & IDLinea & "/" & NProceso & "'", dtBusqueda, -1)

        If dtBusqueda.Rows.Count = 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns every ValidacionesMaquinas row in ID order. Est is 'OK' when OK equals 1, and
    ''' 'SALDO' for any other value, including NULL.
    ''' </summary>
    Public Shared Function ObtenerUnidadesDesasignadas() As DataTable
        Dim dtDatos As New DataTable

        ConsultaSQL("SELECT ID,NMaquina,Fecha,Cantidad, CASE OK WHEN 1 THEN 'OK' ELSE 'SALDO' END AS Est " & _
        "FROM ValidacionesMaquinas ORDER BY ID", dtDatos, -1)

        Return dtDatos
    End Function

    ''' <summary>
    ''' Replaces the machines assigned to one order line and process with the rows in dt, reading
    ''' each row's Codigo and PiezasMolde.
    ''' </summary>
    Public Shared Sub EstablecerAsociacionMaquinasProceso(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal dt As DataTable)
        Dim dtMaquinasAsociadas As New DataTable
        Dim drFila As DataRow

        ' Must run before the DELETE. It captures the previous assignments so that machines
        ' dropped from the set can still have their state refreshed afterwards.
        dtMaquinasAsociadas = ObtenerMaquinasAsignadasProceso(NOrden, IDLinea, NProceso)

        EjecutaSQL("DELETE DetalleMaquinasArticulosOrden WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", True, Nothing, Nothing)

        For Each drFila In dt.Rows
            ' Rows marked Deleted in the grid's table are skipped, because their field values can
            ' no longer be read through drFila("...").
            If drFila.RowState <> DataRowState.Deleted Then
                EjecutaSQL("INSERT INTO DetalleMaquinasArticulosOrden (NOrden,IDLineaArticulo,NProceso,NMaquina,PiezasMolde) VALUES ('" & Replace(NOrden, "'", "''") & "','" & IDLinea & "','" & NProceso & "','" & drFila("Codigo") & "','" & drFila("PiezasMolde") & "')", True, Nothing, Nothing)
                RegistrarEstadoMaquina(CInt(drFila("Codigo")), Nothing)
            End If
        Next

        ' Each previously assigned machine is refreshed as well, so a machine kept in the new set
        ' gets RegistrarEstadoMaquina called twice.
        For Each drFila In dtMaquinasAsociadas.Rows
            RegistrarEstadoMaquina(CInt(drFila("Codigo")), Nothing)
        Next

    End Sub

    Public Shared Sub EstablecerUnidadesPorEnvaseAutomatico(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal TipoEnvase As Integer, ByVal UnidadesPorEnvase As Integer)

        ' The column name is built from TipoEnvase; for example, TipoEnvase 2 updates
        ' CantidadAutomaticaEnvase2.
        EjecutaSQL("UPDATE DetalleProcesosOrden SET CantidadAutomaticaEnvase" & TipoEnvase & "='" & UnidadesPorEnvase & "' WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", True, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' DISTINCT gives each process once, however many open order lines with ConexionMaquinas = 1
    ''' use it.
    ''' </summary>
    Public Shared Function ObtenerProcesosAbiertosConConexionMaquinas() As DataTable
        Dim dtListado As New DataTable

        ConsultaSQL("SELECT DISTINCT ProcesosProduccion.Nombre, ProcesosProduccion.Codigo FROM  DetalleProcesosOrden INNER JOIN ProcesosProduccion ON DetalleProcesosOrden.NProceso = ProcesosProduccion.Codigo WHERE DetalleProcesosOrden.Estado = 1 AND DetalleProcesosOrden.ConexionMaquinas = 1", dtListado, -1)

        Return dtListado
    End Function

    ''' <summary>
    ''' Returns the open, machine-connected lines of a process that are assigned to NMaquina. ISNULL
    ''' turns "no machine assigned" into 0, so NMaquina = 0 lists the unassigned lines. Rows are
    ''' sorted by priority, with NULL treated as 1000, then by order and line;
    ''' ObtenerOrdenActualMaquina uses the same order.
    ''' </summary>
    Public Shared Function ObtenerLineasPedidosAbiertos(ByVal NProceso As Integer, ByVal NMaquina As Integer) As DataTable
        Dim dtListado As New DataTable
        Dim strConsulta As String

        strConsulta = "SELECT DetalleProcesosOrden.NOrden, DetalleArticulosOrden.NArticulo, DetalleArticulosOrden.Referencia, DetalleArticulosOrden.Articulo, DetalleProcesosOrden.IDLineaArticulo, DetalleArticulosOrden.Color, DetalleArticulosOrden.Talla, DetalleProcesosOrden.Prioridad, DetalleArticulosOrden.CantidadProducir, DetalleArticulosOrden.Cantidad, DetalleArticulosOrden.NMedida, isnull(DetalleProcesosOrden.EspecificarUnidadesMolde,0) AS EspecificarUnidadesMolde FROM DetalleProcesosOrden INNER JOIN DetalleArticulosOrden ON DetalleProcesosOrden.NOrden = DetalleArticulosOrden.NOrden AND  DetalleProcesosOrden.IDLineaArticulo = DetalleArticulosOrden.Indice LEFT OUTER JOIN DetalleMaquinasArticulosOrden ON DetalleProcesosOrden.NOrden = DetalleMaquinasArticulosOrden.NOrden AND  DetalleProcesosOrden.IDLineaArticulo = DetalleMaquinasArticulosOrden.IDLineaArticulo And  DetalleProcesosOrden.NProceso = DetalleMaquinasArticulosOrden.NProceso WHERE DetalleProcesosOrden.Estado = 1 AND DetalleProcesosOrden.ConexionMaquinas = 1 AND DetalleProcesosOrden.NProceso='" & NProceso & "' AND ISNULL(DetalleMaquinasArticulosOrden.NMaquina,0)='" & NMaquina & "' ORDER BY isnull(DetalleProcesosOrden.Prioridad,1000), DetalleProcesosOrden.NOrden, DetalleProcesosOrden.IDLineaArticulo"
        ConsultaSQL(strConsulta, dtListado, -1)

        Return dtListado
    End Function

    ''' <summary>
    ''' Renumbers the priorities of every listed line. The other lines get 10, 20, 30 and so on, in
    ''' their current order. The chosen line gets the running value of the line before it, minus 5
    ''' when Funcion is 0, otherwise plus 15. Example with lines A, B, C and B chosen: Funcion 0
    ''' gives A=10, B=5, C=20, so B moves ahead of A. Any other Funcion gives A=10, B=25, C=20, so B
    ''' moves after C.
    ''' </summary>
    Public Shared Function CambioPrioridadLineaPedido(ByVal NProceso As Integer, ByVal NMaquina As Integer, ByVal NOrden As String, ByVal IDLinea As Integer, ByVal Funcion As Integer)
        Dim dtLineas As New DataTable
        Dim drFila As DataRow
        Dim NPrioridadActual As Integer
        Dim IncrementoPrioridad As Integer

        dtLineas = ObtenerLineasPedidosAbiertos(NProceso, NMaquina)

        For Each drFila In dtLineas.Rows

            If drFila("NOrden") = NOrden And drFila("IDLineaArticulo") = IDLinea Then
                If Funcion = 0 Then
                    IncrementoPrioridad = -5
                Else
                    IncrementoPrioridad = 15
                End If
            Else
                IncrementoPrioridad = 0
                ' The counter only advances on lines that are not chosen, so the chosen line sits
                ' between its neighbours' new values. When the chosen line is listed first, its
                ' value is -5 or 15.
                NPrioridadActual = NPrioridadActual + 10
            End If

            EjecutaSQL("UPDATE DetalleProcesosOrden SET Prioridad='" & (NPrioridadActual + IncrementoPrioridad) & "'  WHERE NOrden='" & Replace(CStr(drFila("NOrden")), "'", "''") & "' AND IDLineaArticulo='" & CInt(drFila("IDLineaArticulo")) & "' AND NProceso='" & NProceso & "'", True, Nothing, Nothing)

        Next

        ' Called once after all updates, since the new order can change which line
        ' ObtenerOrdenActualMaquina reports for the machine.
        RegistrarEstadoMaquina(NMaquina, Nothing)
    End Function

    Public Shared Function ObtenerEstadosEtiquetadoUnidad(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer) As DataTable
        Dim dtEstadosEtiquetadoUnidad As New DataTable

        ' Takes the distinct levels found on labels with TipoEtiqueta '0'. Level -1 shows as 'OK',
        ' level 0 as 'DESECHAR', and any other level takes its name from NivelesSaldo. Every row
        ' gets an empty Cantidad column.
        ConsultaSQL("SELECT DISTINCT NNivel as NNivelSaldo, CASE NNivel WHEN -1 THEN 'OK' WHEN 0 THEN 'DESECHAR' ELSE NivelesSaldo.Nombre END AS NivelSaldo, '' AS Cantidad  FROM DetalleEtiquetadoOrden LEFT OUTER JOIN NivelesSaldo ON DetalleEtiquetadoOrden.NNivel = NivelesSaldo.Codigo WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND TipoEtiqueta='0'", dtEstadosEtiquetadoUnidad, -1)

        Return dtEstadosEtiquetadoUnidad
    End Function


#Region "Métodos de validación de estados preparación"
    ''' <summary>
    ''' Returns True when the raw material with that colour is already on the order. A negative
    ''' IDLinea drops the line filter, so every line of the order is searched.
    ''' </summary>
    Public Shared Function ComprobarExistenciaMP(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NMateriaPrima As Integer, ByVal Color As String)
        Dim dtConsulta As New DataTable

        ConsultaSQL("SELECT * FROM DetalleMateriasPrimasArticulosOrden WHERE NOrden='" & Replace(NOrden, "'", "''") & "' " & IIf(IDLinea >= 0, "AND IDLineaArticulo='" & IDLinea & "'", "") & " AND NMateriaPrima='" & NMateriaPrima & "' AND Color='" & Replace(Color, "'", "''") & "'", dtConsulta, -1)

        If dtConsulta.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' The next index is one more than the highest Indice on the order line. MAX returns one row
    ''' even when the line has no materials, with a NULL value that is passed to ExtraeCampo with 0
    ''' as its fallback argument.
    ''' </summary>
    Public Shared Function AsignarIndiceMP(ByVal NOrden As String, ByVal IDLinea As Integer) As Integer
        Dim dtConsulta As New DataTable

        ConsultaSQL("SELECT max(Indice) AS max FROM DetalleMateriasPrimasArticulosOrden WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "'", dtConsulta, -1)

        If dtConsulta.Rows.Count > 0 Then
            Return ExtraeCampo(dtConsulta.Rows(0).Item("max"), 0, "dd/MM/yy") + 1
        Else
            Return 1
        End If

    End Function

    Public Shared Sub InsertarMP(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NMateriaPrima As Integer, ByVal Color As String, ByVal ConsumoAutomatico As Boolean, ByVal Cantidad As Double)

        ' The index is worked out at insert time through AsignarIndiceMP. Str writes Cantidad with
        ' a period as the decimal separator whatever the culture, and ConsumoAutomatico is stored
        ' as 1 or 0.
        EjecutaSQL("INSERT INTO DetalleMateriasPrimasArticulosOrden (NOrden,IDLineaArticulo,Indice,NMateriaPrima,Color,Cantidad,ConsumoAutomaticoMP) VALUES ( " & _
                   "'" & Replace(NOrden, "'", "''") & "','" & IDLinea & "','" & AsignarIndiceMP(NOrden, IDLinea) & "','" & NMateriaPrima & "','" & Replace(Color, "'", "''") & "','" & Str(Cantidad) & "','" & IIf(ConsumoAutomatico, 1, 0) & "')", True, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Records the raw-material consumption for the given number of produced units. Only materials
    ''' flagged ConsumoAutomaticoMP = 1 on that order line are included. The chosen connection, or
    ''' ModuloComun.Conexion when none is passed, goes to every query and insert.
    ''' </summary>
    Public Shared Sub ConsumoAutomaticoMP(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal Unidades As Integer, ByVal NOperario As Integer, Optional ByVal Conex As SqlConnection = Nothing)
        Dim dtConsumoMP As New DataTable
        Dim dtUbicacionesMP As New DataTable
        Dim CantidadProduccion As Double
        Dim Transaccion As Integer
        Dim Hilera As Integer, IDAlmacen As String, Altura, NPasillo As Integer

        If IsNothing(Conex) Then
            Conex = ModuloComun.Conexion
        End If

        ' Gives the first consumption number; it is increased after each inserted row so every row
        ' gets its own number.
        Transaccion = AsignarIndiceConsumoMP(NOrden, IDLinea, Conex)

        ConsultaSQL("SELECT DetalleMateriasPrimasArticulosOrden.NMateriaPrima, DetalleMateriasPrimasArticulosOrden.Color, DetalleMateriasPrimasArticulosOrden.Cantidad, DetalleArticulosOrden.CantidadProducir FROM DetalleMateriasPrimasArticulosOrden INNER JOIN DetalleArticulosOrden ON DetalleMateriasPrimasArticulosOrden.NOrden = DetalleArticulosOrden.NOrden AND  DetalleMateriasPrimasArticulosOrden.IDLineaArticulo = DetalleArticulosOrden.Indice WHERE DetalleMateriasPrimasArticulosOrden.ConsumoAutomaticoMP = 1 AND DetalleMateriasPrimasArticulosOrden.NOrden='" & Replace(NOrden, "'", "''") & "' AND DetalleMateriasPrimasArticulosOrden.IDLineaArticulo='" & IDLinea & "'", dtConsumoMP, Conex)

        For Each dfFila As DataRow In dtConsumoMP.Rows
            ' Stock locations are requested sorted by quantity, highest first, and the first row
            ' supplies the warehouse, aisle, row and height. When no stock is found, the fixed
            ' location "01", 1, 1, 1 is used instead.
            dtUbicacionesMP = clsMateriasPrimas.CargarUbicacionesStockDisponible(ExtraeCampo(dfFila("NMateriaPrima"), "", "dd/MM/yy"), "", ExtraeCampo(dfFila("Color"), "", "dd/MM/yy"), "", "", clsMateriasPrimas.TiposOrdenUbicaciones.CantidadDescendente, True, Conex, True)

            If dtUbicacionesMP.Rows.Count > 0 Then
                IDAlmacen = ExtraeCampo(dtUbicacionesMP.Rows(0).Item("NAlmacen"), "", "dd/MM/yy")
                NPasillo = ExtraeCampo(dtUbicacionesMP.Rows(0).Item("NPasillo"), "", "dd/MM/yy")
                Hilera = ExtraeCampo(dtUbicacionesMP.Rows(0).Item("Hilera"), "", "dd/MM/yy")
                Altura = ExtraeCampo(dtUbicacionesMP.Rows(0).Item("Altura"), "", "dd/MM/yy")
            Else
                IDAlmacen = "01"
                NPasillo = 1
                Hilera = 1
                Altura = 1
            End If

            ' A line with CantidadProducir of zero or less inserts nothing and uses up no
            ' consumption number. This also keeps the division below from dividing by zero.
            If ExtraeCampo(dfFila("CantidadProducir"), 0, "dd/MM/yy") > 0 Then
                ' The consumption is the line's material quantity scaled to the units produced.
                ' For example, 50 of material for 1000 planned units with Unidades = 200 gives 200
                ' * (50 / 1000) = 10.
                CantidadProduccion = Unidades * (ExtraeCampo(dfFila("Cantidad"), 0, "dd/MM/yy") / ExtraeCampo(dfFila("CantidadProducir"), 0, "dd/MM/yy"))

                InsertarNuevoConsumoMateriaPrima(NOrden, IDLinea, Transaccion, ExtraeCampo(dfFila("NMateriaPrima"), "", "dd/MM/yy"), ExtraeCampo(dfFila("Color"), "", "dd/MM/yy"), "", CantidadProduccion, NOperario, IDAlmacen, NPasillo, Hilera, Altura, Conex)

                Transaccion = Transaccion + 1
            End If
        Next

    End Sub

#End Region

#Region "Métodos de validación de estados producción"

    ''' <summary>
    ''' The next stop number is the highest NParo across the whole of RegistroEstadoMaquinas plus
    ''' one, so it is shared by all machines.
    ''' </summary>
    Public Shared Function AsignarIDParo(Optional ByVal Conex As SqlConnection = Nothing) As Integer
        Dim dtConsulta As New DataTable

        If IsNothing(Conex) Then
            Conex = Conexion
        End If

        ConsultaSQL("SELECT max(NParo) as max FROM RegistroEstadoMaquinas", dtConsulta, Conex)

        If dtConsulta.Rows.Count > 0 Then
            Return ExtraeCampo(dtConsulta.Rows(0).Item("max"), "", "dd/MM/yy") + 1
        Else
            Return 1
        End If

    End Function

    ''' <summary>
    ''' Returns through the ByRef parameters the first open process (Estado 1) assigned to the
    ''' machine, ranked by priority like ObtenerLineasPedidosAbiertos. When nothing matches, the
    ''' results are "", 0 and 0.
    ''' </summary>
    Public Shared Sub ObtenerOrdenActualMaquina(ByVal NMaquina As Integer, ByRef NOrden As String, ByRef IDLinea As Integer, ByRef NProceso As Integer, Optional ByVal Conex As SqlConnection = Nothing)
        Dim dtOrden As New DataTable

        If IsNothing(Conex) Then
            Conex = Conexion
        End If

        ConsultaSQL("SELECT TOP 1 DetalleProcesosOrden.NOrden, DetalleProcesosOrden.IDLineaArticulo, DetalleProcesosOrden.NProceso FROM DetalleProcesosOrden INNER JOIN DetalleMaquinasArticulosOrden ON DetalleProcesosOrden.NOrden = DetalleMaquinasArticulosOrden.NOrden AND  DetalleProcesosOrden.IDLineaArticulo = DetalleMaquinasArticulosOrden.IDLineaArticulo AND  DetalleProcesosOrden.NProceso = DetalleMaquinasArticulosOrden.NProceso  WHERE DetalleProcesosOrden.Estado = '" & 1 & "' AND DetalleMaquinasArticulosOrden.NMaquina='" & NMaquina & "' ORDER BY isnull(DetalleProcesosOrden.Prioridad,1000), DetalleProcesosOrden.NOrden, DetalleProcesosOrden.IDLineaArticulo", dtOrden, Conex)

        If dtOrden.Rows.Count > 0 Then
            NOrden = ExtraeCampo(dtOrden.Rows(0).Item("NOrden"), "", "dd/MM/yy")
            IDLinea = ExtraeCampo(dtOrden.Rows(0).Item("IDLineaArticulo"), "", "dd/MM/yy")
            NProceso = ExtraeCampo(dtOrden.Rows(0).Item("NProceso"), "", "dd/MM/yy")
        Else
            NOrden = ""
            IDLinea = 0
            NProceso = 0
        End If

    End Sub


    ''' <summary>
    ''' Returns the machine numbers assigned to open processes of the order. With NProceso = 0 the
    ''' IDLinea value is ignored, and machines from every line and process of the order are
    ''' returned. There is no DISTINCT, so a machine used by several processes appears once for each
    ''' of them.
    ''' </summary>
    Public Shared Function ObtenerMaquinasOrden(ByRef NOrden As String, Optional ByVal IDLinea As Integer = 0, Optional ByRef NProceso As Integer = 0, Optional ByVal Conex As SqlConnection = Nothing) As DataTable
        Dim dtOrden As New DataTable
        Dim strFiltro As String

        If IsNothing(Conex) Then
            Conex = Conexion
        End If


        If NProceso = 0 Then
            strFiltro = " AND DetalleProcesosOrden.NOrden='" & Replace(NOrden, "'", "''") & "'"
        Else
            strFiltro = " AND DetalleProcesosOrden.NOrden='" & Replace(NOrden, "'", "''") & "' AND DetalleProcesosOrden.IDLineaArticulo='" & IDLinea & "' AND DetalleProcesosOrden.NProceso='" & NProceso & "'"
        End If

        ConsultaSQL("SELECT DetalleMaquinasArticulosOrden.NMaquina  FROM DetalleProcesosOrden INNER JOIN DetalleMaquinasArticulosOrden ON DetalleProcesosOrden.NOrden = DetalleMaquinasArticulosOrden.NOrden AND  DetalleProcesosOrden.IDLineaArticulo = DetalleMaquinasArticulosOrden.IDLineaArticulo AND  DetalleProcesosOrden.NProceso = DetalleMaquinasArticulosOrden.NProceso  WHERE DetalleProcesosOrden.Estado = '" & 1 & "'" & strFiltro, dtOrden, Conex)

        Return dtOrden
    End Function

#End Region


End Class
