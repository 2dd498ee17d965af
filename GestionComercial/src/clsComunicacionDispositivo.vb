Imports System.Net.Sockets
Imports Advantech.Adam

''' <summary>
''' One instance per I/O module. Com is the thread body, and indice selects the module in
''' TerminalProduccion.Dispositivos.
''' </summary>
Public Class clsComunicacionDispositivo
    Enum Acciones
        BorrarContador = 0
        ActivarSalida = 1
    End Enum
    Enum SeñalesEntrada
        EstadoMaquina = 0
        ValidaciónOK = 1
        ValidacionSaldo = 2
    End Enum

    Dim AdamTCP As AdamSocket
    Dim EstadoContadores() As Integer
    Dim EstadoEntradas() As Boolean

    Public indice As Integer   'Índice del terminal dentro de la matriz Terminales del hilos
    ''' <summary>
    ''' Passed to every database call made from this thread instead of the shared default
    ''' connection.
    ''' </summary>
    Dim ConexionHilo As SqlClient.SqlConnection
    Dim DatosLocales As New clsDatosLocales

    Public Sub New()
        ConexionHilo = New SqlClient.SqlConnection
    End Sub
    Private Sub CreacionConexionHilo()
        Dim BaseEmpresa As String

        Dim oConDatLoc As dsDatosLocales.ConexionSQLRow = DatosLocales.DatosLocales.ConexionSQL(0)

        ModuloComun.BaseDatosApli = oConDatLoc.Base
        ' Company "00" uses the base name as is. Other companies append their code, e.g. "Gestion"
        ' and "03" give "Gestion03".
        Select Case Empresa
            Case "00"
                BaseEmpresa = BaseDatosApli
            Case Else
                BaseEmpresa = BaseDatosApli & Empresa
        End Select

        Dim cx As String = "workstation id=" & ValorCadenaConexion(oConDatLoc.Servidor) & ";packet size=4096;data source=" & ValorCadenaConexion(oConDatLoc.Servidor) & ";user id=" & ValorCadenaConexion(oConDatLoc.Usuario) & ";pwd=" & ValorCadenaConexion(oConDatLoc.Contraseña) & ";Connect Timeout=30;initial catalog=" & ValorCadenaConexion(BaseEmpresa) & ";"
        ConexionHilo.ConnectionString = cx
    End Sub
  
    Public Sub Com()

        ' A copy of the input rows for this module's IP, taken once when the thread starts.
        Dim VistaEntradas As DataView = New DataView(DatosLocales.DatosLocales.EntradasDispositivos, "IP='" & TerminalProduccion.Dispositivos(indice).IP & "'", "", DataViewRowState.CurrentRows)
        Dim EntradasTerminal As DataTable = VistaEntradas.ToTable
        ' Units already read and cleared from each of the 8 counters that are not yet recorded.
        Dim UnidadesPendientes(7) As Integer

        AdamTCP = New AdamSocket
        AdamTCP.SetTimeout(10000, 10000, 10000)

        CreacionConexionHilo()

        'BUCLE PRINCIPAL DE COMUNICACIÓN
        While True
            Dim CodMaq As Integer
            Dim ID As Integer   'ID de la entrada digital de la que se leerán los datos

            'CONEXIÓN CON EL DISPOSITIVO
            While Not AdamTCP.Connect(TerminalProduccion.Dispositivos(indice).IP.ToString, ProtocolType.Tcp, TerminalProduccion.Dispositivos(indice).Puerto)
                ' Retries every second with no limit.
                Threading.Thread.Sleep(1000)
            End While

            'LECTURA DE LAS SEÑALES DEL DISPOSITIVO
            While True
                'Lectura de las señales de entrada
                If AdamTCP.Modbus().ReadInputStatus(1, 8, EstadoEntradas) Then
                Else : GoTo Recon
                End If
                ' Each counter spans two registers, low word at ID*2 and high word at ID*2+1, so
                ' 16 registers hold 8 counters.
                If AdamTCP.Modbus().ReadHoldingRegs(1, 16, EstadoContadores) Then
                Else : GoTo Recon
                End If

                Try
                For Each dr As DataRow In EntradasTerminal.Rows
                    'Obtenemos las propiedades de las entradas que nos interesan
                    CodMaq = ExtraeCampo(dr("NMaquina"))
                    ID = ExtraeCampo(dr("IDEntrada"))

                    Select Case ExtraeCampo(dr("TipoSeñal"))
                        Case SeñalesEntrada.EstadoMaquina   'Señal de estado de la máquina

                            Dim Estado As Boolean = EstadoEntradas(ID)

                            ' The database is written only on a state change. The cached state is
                            ' updated after both writes.
                            If TerminalProduccion.Maquinas(ObtenerIDMatrizMaquinas(CodMaq)).Estado <> Estado Then

                                clsMaquina.EstablecerEstadoMaquina(CodMaq, Estado, ConexionHilo)
                                clsOrdenProduccion.RegistrarEstadoMaquina(CodMaq, ConexionHilo)

                                TerminalProduccion.Maquinas(ObtenerIDMatrizMaquinas(CodMaq)).Estado = Estado
                            End If

                        Case SeñalesEntrada.ValidaciónOK  'Señal de incrementar el OK
                            'Obtenemos el valor absoluto del contador
                            Dim valor As Integer = ObtenerValorContador(ID)

                            ' The counter is cleared as soon as it is read, and its units are kept as
                            ' pending until they have been recorded.
                            If valor > 0 Then
                                BorrarContador(ID)
                                UnidadesPendientes(ID) += valor
                            End If
                            If UnidadesPendientes(ID) > 0 Then
                                TerminalProduccion.Maquinas(ObtenerIDMatrizMaquinas(CodMaq)).InsertarUnidades(UnidadesPendientes(ID), True, ConexionHilo)
                                UnidadesPendientes(ID) = 0
                            End If

                        Case SeñalesEntrada.ValidacionSaldo  'Señal de incrementar el KO
                            'Obtenemos el valor absoluto del contador
                            Dim valor As Integer = ObtenerValorContador(ID)

                            If valor > 0 Then
                                BorrarContador(ID)
                                UnidadesPendientes(ID) += valor
                            End If
                            If UnidadesPendientes(ID) > 0 Then
                                TerminalProduccion.Maquinas(ObtenerIDMatrizMaquinas(CodMaq)).InsertarUnidades(UnidadesPendientes(ID), False, ConexionHilo)
                                UnidadesPendientes(ID) = 0
                            End If
                    End Select
                Next
                Catch ex As Exception
                    ' The cycle is retried on the next pass; pending units and cached states are kept.
                End Try

                ' One polling cycle per second.
                Threading.Thread.Sleep(1000)
            End While
' A failed Modbus read jumps here, and the outer loop reconnects to the module.
Recon:
        End While
    End Sub
    ''' <summary>
    ''' The search starts at index 1, so slot 0 is never matched. Returns 0 when no machine has that
    ''' code.
    ''' </summary>
    Private Function ObtenerIDMatrizMaquinas(ByVal NMaquina As Integer) As Integer
        For i As Integer = 1 To (TerminalProduccion.Maquinas.Length - 1)
            If TerminalProduccion.Maquinas(i).Codigo = NMaquina Then
                Return i
            End If
        Next
    End Function
    Private Function ObtenerValorContador(ByVal IDEntrada As Integer) As Integer
        Dim Valor As Double

        ' Example: low register 5 and high register 1 give 1*65536+5 = 65541. CInt throws above
        ' 2147483647.
        Valor = CDbl(EstadoContadores(IDEntrada * 2 + 1)) * &H10000 + CDbl(EstadoContadores(IDEntrada * 2))

        Return CInt(Valor)
    End Function
    Private Sub BorrarContador(ByVal IDEntrada As Integer)
        ' The coil for input ID is at 34+ID*4, e.g. ID 2 gives coil 42.
        If Not AdamTCP.Modbus().ForceSingleCoil(34 + IDEntrada * 4, CInt(1)) Then
            Throw New ApplicationException("No se pudo borrar el contador " & IDEntrada)
        End If
    End Sub

End Class
