' Declares Ezttnt.dll entry points and opens TCP connections with a caller-given timeout. Com
' calls Ciclo once a second in an endless loop, so it occupies its calling thread. ConnectToserver
' keeps its socket in the shared field s, replacing any earlier one.
Imports GestionComercial.Constantes
Imports GestionComercial.clasificacion
Imports GestionComercial.clases

Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Public Class ComunicacionEtiquetadora

    Private Declare Sub openport Lib "Ezttnt.dll" (ByRef no As String)
    Private Declare Sub sendcommand Lib "Ezttnt.dll" (ByRef command As String)
    Private Declare Sub closeport Lib "Ezttnt.dll" ()
    Private Declare Function isready Lib "Ezttnt.dll" () As Integer
    Public indice As Integer
    Public Structure Caracteristica
        Dim NombreVariable As String
        Dim Valor As String
    End Structure
    Private s As Socket
    Private dirIP As Net.IPAddress

    Sub Com()
        While True
            Ciclo()
            Threading.Thread.Sleep(1000)
        End While
    End Sub

    Public Function ConnectToserver(ByVal endPoint As IPEndPoint, ByVal timeoutMs As Integer) As Boolean

        s = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)

        Try
            ' get the general socket to be non blocking
            s.Blocking = False
            ' A connect that completes at once raises nothing and returns with the socket still
            ' non-blocking.
            s.Connect(endPoint)
            Return True
        Catch ex As SocketException
            ' Any error other than would-block fails immediately.
            If ex.ErrorCode <> 10035 Then ' 10035 == WSAEWOULDBLOCK
                s.Close()
                Return False
            End If

            ' Poll takes microseconds, so 2000 ms becomes 2000000.
            Dim ctr As Integer = timeoutMs * 1000

            ' Writability within the timeout is taken as a finished connection, and blocking mode
            ' is restored for later use.
            If Not s.Poll(ctr, SelectMode.SelectWrite) Then
                s.Close()
                Return False
            Else
                s.Blocking = True
                Return True
            End If
        End Try
    End Function
    Private Function Conectar() As Boolean

    End Function
    Private Sub Ciclo()

    End Sub
    Sub ImprimirArticulo(ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal FicheroEtiquetas As String, ByVal Copias As Integer)

    End Sub


End Class
