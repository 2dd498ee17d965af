' Polls a production scale over a serial port on a background thread and keeps the latest reading
' in Peso and the link condition in Estado. The constructor reads the port settings from the first
' BasculaProduccion row of the local data. Only when that row is enabled does it start a thread
' running Comunicacion. That loop opens the port, then repeatedly reads whatever has arrived,
' extracts the weight from the frame that starts at '=', and reopens the port after any failed
' read. Finalizar stops the thread and closes the port.
Imports System.IO.Ports
Public Class clsBasculaProduccion
    Public Enum EstadosBascula
        Inicializando = 0
        Marcha = 1
        Fallo = 2
    End Enum
    Public TramaLecturaPeso As String = Chr(&H81) & "N" & Chr(&H4)
    Public TramaSeleccionPesoNeto As String = Chr(&H81) & "CN" & Chr(&H4)
    Public TramaTaraBascula As String = Chr(&H81) & "AA" & Chr(&H4)
    Public Activado As Boolean = False
    Public Tarar As Boolean
    Public Peso As Decimal

    ''' <summary>
    ''' Any failed configuration, open or read sets this to Fallo, and each valid frame sets it back
    ''' to Marcha; the polling thread writes it, as it does Peso.
    ''' </summary>
    Public Estado As EstadosBascula
    Dim Hilo As System.Threading.Thread

    Public Sub New()
        InitializeComponent()
        InicializarPuerto()


        ' Activado is only known after InicializarPuerto, so the thread exists only for an enabled
        ' scale; Finalizar relies on the same flag to know Hilo was created.
        If Activado Then
            Hilo = New System.Threading.Thread(AddressOf Comunicacion)
            Hilo.Start()
        End If
    End Sub

#Region "Inicializar Puerto"
    Private Sub InicializarPuerto()
        Estado = EstadosBascula.Inicializando
        Dim DatosLocales As New clsDatosLocales

        Activado = DatosLocales.DatosLocales.BasculaProduccion(0).Activado

        If Activado Then
            Try
                Me.PuertoSerie.PortName = DatosLocales.DatosLocales.BasculaProduccion(0).Puerto
                Me.PuertoSerie.BaudRate = DatosLocales.DatosLocales.BasculaProduccion(0).Velocidad

                ' Values outside the listed cases leave the port's existing stop-bit setting
                ' unchanged; the same holds for parity below.
                Select Case DatosLocales.DatosLocales.BasculaProduccion(0).Parada
                    Case "0"
                        ' The port does not accept StopBits.None; its default of one stop bit is used.
                        Me.PuertoSerie.StopBits = StopBits.One
                    Case "1"
                        Me.PuertoSerie.StopBits = StopBits.One
                    Case "1.5"
                        Me.PuertoSerie.StopBits = StopBits.OnePointFive
                    Case "2"
                        Me.PuertoSerie.StopBits = StopBits.Two
                End Select

                Me.PuertoSerie.DataBits = DatosLocales.DatosLocales.BasculaProduccion(0).Datos

                Select Case DatosLocales.DatosLocales.BasculaProduccion(0).Paridad
                    Case "Par"
                        Me.PuertoSerie.Parity = Parity.Even
                    Case "Marca"
                        Me.PuertoSerie.Parity = Parity.Mark
                    Case "Ninguna"
                        Me.PuertoSerie.Parity = Parity.None
                    Case "Espacio"
                        Me.PuertoSerie.Parity = Parity.Space
                    Case "Impar"
                        Me.PuertoSerie.Parity = Parity.Odd
                End Select

            Catch ex As Exception
                ' A bad setting marks Fallo but leaves Activado True, so the thread still starts
                ' and keeps retrying Open every 200 ms.
                Estado = EstadosBascula.Fallo
            End Try
        End If
    End Sub
#End Region

#Region "Comunicación"
    Private Sub Comunicacion()
        Dim Fallo As Boolean = True
        Do
            ' Fallo starts True, so the first pass opens the port; a failed read sets it again, so
            ' the next pass closes and reopens the port before reading.
            If Fallo Then
                Fallo = Not InicializarComunicacion()
            Else : Fallo = Not LecturaBascula()
            End If
            Threading.Thread.Sleep(200)
        Loop While True
    End Sub

    Public Function LecturaBascula() As Boolean
        Try
            Dim TramaRecibida As String
            Dim Posicion As Integer

            ' ReadExisting returns only what is already buffered, which may be several frames or a
            ' partial one; only the first '=' found is used.
            TramaRecibida = Me.PuertoSerie.ReadExisting

            Posicion = InStr(TramaRecibida, "=")

            ' InStr gives 0 when no '=' arrived, and Mid raises an exception for a start of 0,
            ' which the Catch turns into Fallo.
            If ComprobarTrama(Mid(TramaRecibida, Posicion, 7)) Then
                Return True
            Else
                Estado = EstadosBascula.Fallo
                Return False
            End If

        Catch ex As Exception
            Estado = EstadosBascula.Fallo
            Return False
        End Try
    End Function

    Private Function ComprobarTrama(ByVal TramaRecibida As String) As Boolean
        If Len(TramaRecibida) < 7 Then 'Por un problema de código solo se permite comprobar si se reciben 7 digitos en la trama
            Estado = EstadosBascula.Fallo
            Return False
        Else
            'En el 1 hay un =, Del 2 al 7 el peso y en el 8 un radio para "mirar si se ha quedado quieto"

            If Mid(TramaRecibida, 1, 1) = "=" Then
                ' Example: for the slice '=05.210' the dot becomes a comma, characters 2 to 7 give
                ' '05,210', and reversing yields '012,50'; how this converts then depends on the
                ' current culture's number format.
                Dim TotalPeso As String = StrReverse(Mid(TramaRecibida.Replace(".", _
                                                    ","), 2, 6))
                If IsNumeric(TotalPeso) Then
                    Peso = CType(TotalPeso, Decimal)
                    Estado = EstadosBascula.Marcha
                    Return True
                Else
                    Estado = EstadosBascula.Fallo
                    Return False
                End If
            Else
                Estado = EstadosBascula.Fallo
                Return False
            End If
        End If
    End Function

    Private Function InicializarComunicacion() As Boolean
        Try
            ' Closing first lets this method also serve as a reconnect after a failed read; a
            ' missing or busy port makes Open throw, and the method returns False.
            If Me.PuertoSerie.IsOpen Then Me.PuertoSerie.Close()
            Me.PuertoSerie.Open()
            Return True
        Catch ex As Exception
            Estado = EstadosBascula.Fallo
            Return False
        End Try
    End Function
#End Region

    Public Sub Finalizar()
        If Activado Then
            Try
                ' Hilo exists only when Activado was True at construction; any exception here is
                ' ignored so shutdown continues.
                If Hilo.IsAlive Then Hilo.Abort()
                If Me.PuertoSerie.IsOpen Then Me.PuertoSerie.Close()
            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
