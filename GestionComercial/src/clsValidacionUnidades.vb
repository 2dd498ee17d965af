Public Class clsValidacionUnidades
    '****************Definimos variables datos******************
    Private DatosLocales As clsDatosLocales
    Private ConexionHilo As SqlClient.SqlConnection
    '**************fin definicion de variables datos************
    '
    Public Sub New()
        DatosLocales = New clsDatosLocales
        ConexionHilo = New SqlClient.SqlConnection
    End Sub
    Private Sub CreacionConexionHilo()
        'Variables locales
        Dim CSConexion As String
        Dim Base As String
        ' Only the first connection entry is used. Company "00" keeps the base name; any other
        ' company code is appended, e.g. "Prod" and "02" give "Prod02".
        With DatosLocales.DatosLocales.ConexionSQL.Item(0)
            BaseDatosApli = .Base
            '
            Select Case Empresa
                Case "00"
                    Base = BaseDatosApli
                Case Else
                    Base = BaseDatosApli & Empresa
            End Select
            CSConexion = "workstation id=" & ValorCadenaConexion(.Servidor) & ";" & _
               "packet size=4096;data source=" & ValorCadenaConexion(.Servidor) & ";" & _
                 "user id=" & ValorCadenaConexion(.Usuario) & ";pwd=" & ValorCadenaConexion(.Contraseña) & _
                 ";Connect Timeout=30;" & _
                 "initial catalog=" & ValorCadenaConexion(Base) & ";"
            '
            ConexionHilo.ConnectionString = CSConexion
        End With
    End Sub
    Public Sub Com()
        CreacionConexionHilo()

        ' Com never returns, so it blocks whichever thread calls it.
        Do While True
            ValidacionUnidades()
            System.Threading.Thread.Sleep(100)
        Loop
    End Sub
    Private Sub ValidacionUnidades()

        'Variables locales
        Dim UniProd As New DataTable
        Dim UnidadesPendientes As New DataTable
        Dim PiezasInsertar As Integer = 1
        Dim NumeroDeEnvase1Actual As String
        Dim NumeroDeEnvase2Actual As String
        Dim NumeroDeEnvase3Actual As String
        Dim UnidadesProducidas As Integer
        Dim UnidadProd As New DataTable

        ' Runs on every pass before the signals are read, so it repeats roughly every 100 ms plus
        ' query time.
        EjecutaSQL("UPDATE ComunicacionMaquinas SET Valor=1", ConexionHilo, True)

        'Obtener pendientes de Controlar

        ConsultaSQL("SELECT DetalleProcesosOrden.*,DetalleMaquinasArticulosOrden.PiezasMolde, " & _
        "ValidacionesMaquinas.NMaquina, ValidacionesMaquinas.ID, ValidacionesMaquinas.Cantidad, ValidacionesMaquinas.Fecha " & _
        "FROM DetalleProcesosOrden INNER JOIN DetalleMaquinasArticulosOrden ON " & _
        "DetalleProcesosOrden.NOrden = DetalleMaquinasArticulosOrden.NOrden AND " & _
       " DetalleProcesosOrden.IDLineaArticulo = DetalleMaquinasArticulosOrden.IDLineaArticulo AND " & _
       " DetalleProcesosOrden.NProceso = DetalleMaquinasArticulosOrden.NProceso " & _
       "INNER JOIN ValidacionesMaquinas ON DetalleMaquinasArticulosOrden.NMaquina = ValidacionesMaquinas.NMaquina " & _
       " WHERE DetalleProcesosOrden.Estado = '" & 1 & "' ORDER BY isnull(DetalleProcesosOrden.Prioridad,1000), DetalleProcesosOrden.NOrden, DetalleProcesosOrden.IDLineaArticulo", UniProd, ConexionHilo)


        ' At most one signal is processed per pass: the first, in order of the step's Prioridad
        ' (a null Prioridad counts as 1000), that has units to record.
        For Each Row As DataRow In UniProd.Rows
            NumeroDeEnvase1Actual = clsOrdenProduccion.ObtenerEnvaseActual(Row("NOrden"), Row("IDLineaArticulo"), 1, ConexionHilo)
            NumeroDeEnvase2Actual = clsOrdenProduccion.ObtenerEnvaseActual(Row("NOrden"), Row("IDLineaArticulo"), 2, ConexionHilo)
            NumeroDeEnvase3Actual = clsOrdenProduccion.ObtenerEnvaseActual(Row("NOrden"), Row("IDLineaArticulo"), 3, ConexionHilo)
            PiezasInsertar = ExtraeCampo(Row("PiezasMolde"), 1)
            ' A zero or negative PiezasMolde counts as 1. The quantity is PiezasInsertar times
            ' Cantidad, e.g. 4 pieces per mould and Cantidad 3 give 12.
            If PiezasInsertar <= 0 Then
                PiezasInsertar = 1
            End If

            If Row("Creacion") Then
                'El proceso es de creación. Hay que crear unidades de una en una. Es muy similar al CrearAutomaticaUnidadProduccion.
                'Lo primero es consumir las materias primas del algunitario si fuera necesario:
                clsOrdenProduccion.ConsumoAutomaticoMP(Row("NOrden"), Row("IDLineaArticulo"), (PiezasInsertar * ExtraeCampo(Row("Cantidad"), 0)), 0, ConexionHilo)

                'Ahora obtenemos el código que le toca a la siguiente unidad:
                UnidadesProducidas = clsOrdenProduccion.ObtenerCodigoUnidadProduccion(Row("NOrden"), Row("IDLineaArticulo"), ConexionHilo)

            Else
                'Obtener Unidades Pendientes Antes de crear en cada maquinas.
                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(Row("NOrden"), Row("IDLineaArticulo"), Row("NProceso"), False, -1, 0, 0, 0, UnidadesPendientes, ConexionHilo)
                ' With no pending units the signal is neither processed nor deleted, so it stays
                ' for a later pass, and the next signal is looked at instead.
                If UnidadesPendientes.Rows.Count = 0 Then
                    Continue For
                End If

            End If

            ' The unit code is passed only for creation steps, and the pending units only for the
            ' others.
            clsOrdenProduccion.CrearDetalleUnidades(Row("NOrden"), Row("IDLineaArticulo"), Row("NProceso"), Row("Creacion"), False, -1, TerminalProduccion.NTerminal, Row("Envase1"), Row("Envase2"), Row("Envase3"), NumeroDeEnvase1Actual, NumeroDeEnvase2Actual, NumeroDeEnvase3Actual, Row("CreacionAutomaticaEnvase1"), Row("CreacionAutomaticaEnvase2"), Row("CreacionAutomaticaEnvase3"), Row("CantidadAutomaticaEnvase1"), Row("CantidadAutomaticaEnvase2"), Row("CantidadAutomaticaEnvase3"), Row("Finalizacion"), TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, Nothing, Nothing, 0, 0, 0, IIf(Row("Creacion"), Nothing, UnidadesPendientes), CInt(IIf(Row("Creacion"), UnidadesProducidas, 0)), (PiezasInsertar * ExtraeCampo(Row("Cantidad"), 0)), ExtraeCampo(Row("NMaquina"), 0), ConexionHilo, 0)
            clsOrdenProduccion.ActualizarCantidadProducida(Row("NOrden"), Row("IDLineaArticulo"), ConexionHilo)
            ' The signal is removed only after the units and the produced quantity are recorded; a
            ' pass that stops earlier leaves it for the next poll.
            EjecutaSQL("DELETE ValidacionesMaquinas WHERE ID='" & Row("ID") & "'", ConexionHilo, True)
            Exit For
        Next
    End Sub

End Class
