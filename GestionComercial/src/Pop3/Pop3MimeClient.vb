Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Net.Mail
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Text

Namespace Pop3

    ''' <summary>
    ''' POP3 client (RFC 1939) that downloads whole messages and reads them as MIME into
    ''' RxMailMessage: USER/PASS login, STAT, RETR, DELE, QUIT; SSL when asked.
    ''' </summary>
    Public Class Pop3MimeClient
        ''' <summary>
        ''' Server, port, SSL choice and credentials are fixed by the constructor and read again on
        ''' every Connect, so one instance can reconnect to the same mailbox.
        ''' </summary>
        Private ReadOnly Servidor As String
        Private ReadOnly Puerto As Integer
        Private ReadOnly UsarSSL As Boolean
        Private ReadOnly Usuario As String
        Private ReadOnly Contraseña As String
        ''' <summary>
        ''' Connect creates these three; Orden writes straight to Flujo while LeerLinea reads
        ''' through Lector over that same stream, so both must come from the same Connect call.
        ''' Flujo is either the bare network stream or the SslStream wrapping it.
        ''' </summary>
        Private Cliente As TcpClient
        Private Flujo As Stream
        Private Lector As StreamReader
        ''' <summary>
        ''' Moves from Disconnected to Authorization to Connected in Connect, and through Closed
        ''' back to Disconnected in Disconnect.
        ''' </summary>
        Private _estado As Pop3ConnectionStateEnum = Pop3ConnectionStateEnum.Disconnected

        ''' <summary>Milliseconds a read waits for the server.</summary>
        Public ReadTimeout As Integer = 60000

        ''' <summary>
        ''' Trace is raised for each command sent, with the password masked, and for each line read;
        ''' Warning is raised when a downloaded message cannot be parsed.
        ''' </summary>
        Public Event Trace As TraceHandler
        Public Event Warning As WarningHandler

        ''' <summary>
        ''' Only stores the settings; nothing touches the network until Connect.
        ''' </summary>
        Public Sub New(ByVal Servidor As String, ByVal Puerto As Integer, ByVal UsarSSL As Boolean, ByVal Usuario As String, ByVal Contraseña As String)
            Me.Servidor = Servidor
            Me.Puerto = Puerto
            Me.UsarSSL = UsarSSL
            Me.Usuario = Usuario
            Me.Contraseña = Contraseña
        End Sub

        ''' <summary>
        ''' Connect does not throw when the server refuses the greeting or the login, so callers
        ''' must check this for Connected afterwards.
        ''' </summary>
        Public ReadOnly Property Pop3ConnectionState() As Pop3ConnectionStateEnum
            Get
                Return _estado
            End Get
        End Property

        ''' <summary>Connects and logs in; the state is Connected when the server accepted the user.</summary>
        Public Sub Connect()
            ' The TcpClient constructor connects at once. ReadTimeout is copied here, so changing
            ' it later does not affect a connection that is already open.
            Cliente = New TcpClient(Servidor, Puerto)
            Cliente.ReceiveTimeout = ReadTimeout
            Flujo = Cliente.GetStream()
            ' The server name is used to validate the certificate. Passing False means that
            ' closing the SslStream also closes the inner network stream.
            If UsarSSL Then
                Dim Ssl As New SslStream(Flujo, False)
                Ssl.AuthenticateAsClient(Servidor)
                Flujo = Ssl
            End If
            ' ISO-8859-1 maps each byte to exactly one char, so the raw bytes of a message survive
            ' ReadLine unchanged; the real charsets are applied later in RxMailMessage.
            Lector = New StreamReader(Flujo, Encoding.GetEncoding("ISO-8859-1"))
            _estado = Pop3ConnectionStateEnum.Authorization
            ' A greeting that is missing or not +OK ends the attempt. The state is already
            ' Authorization, so Disconnect still sends QUIT.
            If Not Correcta(LeerLinea()) Then
                Disconnect()
                Exit Sub
            End If
            ' Because of AndAlso, PASS is sent only after the server accepts USER.
            If Correcta(Orden("USER " & Usuario)) AndAlso Correcta(Orden("PASS " & Contraseña)) Then
                _estado = Pop3ConnectionStateEnum.Connected
            Else
                Disconnect()
            End If
        End Sub

        ''' <summary>Number of messages in the mailbox and their total size in bytes.</summary>
        Public Sub GetMailboxStats(ByRef NumeroMensajes As Integer, ByRef Tamaño As Integer)
            ' For the reply "+OK 2 320", Partes is {"+OK","2","320"}, which gives 2 messages and
            ' 320 bytes. Both values are zeroed first, so a refusal or a short reply yields 0 and
            ' 0.
            Dim Respuesta As String = Orden("STAT")
            NumeroMensajes = 0
            Tamaño = 0
            If Correcta(Respuesta) Then
                Dim Partes() As String = Respuesta.Split(" "c)
                If Partes.Length >= 3 Then
                    NumeroMensajes = CInt(Partes(1))
                    Tamaño = CInt(Partes(2))
                End If
            End If
        End Sub

        ''' <summary>Downloads message Numero (from 1) into Mensaje; False when the server refuses it.</summary>
        Public Function GetEmail(ByVal Numero As Integer, ByRef Mensaje As RxMailMessage) As Boolean
            ' Cleared first so that every False return leaves Mensaje as Nothing.
            Mensaje = Nothing
            ' After +OK, the multi-line body is read until a lone "." line or the end of the
            ' stream. Each line gets its CRLF back, so SepararParte can find the blank line that
            ' ends the headers.
            If Not Correcta(Orden("RETR " & Numero)) Then Return False
            Dim Texto As New StringBuilder
            Do
                Dim Linea As String = LeerLinea()
                If Linea Is Nothing OrElse Linea = "." Then Exit Do
                ' A line starting with a dot has it doubled on the wire.
                If Linea.StartsWith("..") Then Linea = Linea.Substring(1)
                Texto.Append(Linea).Append(vbCrLf)
            Loop
            ' The whole response has already been read, so a parse failure is reported through
            ' Warning rather than thrown, and the session stays in step with the server.
            Try
                Mensaje = RxMailMessage.Leer(Texto.ToString)
            Catch ex As Exception
                Dim Aviso As String = "No se pudo leer el mensaje " & Numero & ": " & ex.Message
                RaiseEvent Warning(Aviso, "")
                Return False
            End Try
            Return True
        End Function

        ''' <summary>Marks message Numero for deletion when the session ends.</summary>
        Public Function DeleteEmail(ByVal Numero As Integer) As Boolean
            ' DELE only marks the message; the server removes it when QUIT is sent from
            ' Disconnect.
            Return Correcta(Orden("DELE " & Numero))
        End Function

        ''' <summary>
        ''' Ends the session (deleting the marked messages) and closes the connection. With Borrar
        ''' False the connection is only closed, so the server keeps every message.
        ''' </summary>
        Public Sub Disconnect(Optional ByVal Borrar As Boolean = True)
            Try
                ' The state is set to Closed before QUIT is sent. Any error from QUIT is swallowed
                ' so that the Finally block still closes the socket.
                If Borrar AndAlso (_estado = Pop3ConnectionStateEnum.Connected OrElse _estado = Pop3ConnectionStateEnum.Authorization) Then
                    _estado = Pop3ConnectionStateEnum.Closed
                    Orden("QUIT")
                End If
            Catch ex As Exception
            Finally
                ' Cliente is Nothing if Connect never ran. The state always ends as Disconnected,
                ' whether or not QUIT succeeded.
                If Not Cliente Is Nothing Then Cliente.Close()
                _estado = Pop3ConnectionStateEnum.Disconnected
            End Try
        End Sub

        Private Function Orden(ByVal Texto As String) As String
            ' Sends one CRLF-terminated command and reads exactly one reply line; multi-line
            ' responses such as RETR bodies are read by the caller afterwards.
            Dim Bytes() As Byte = Encoding.GetEncoding("ISO-8859-1").GetBytes(Texto & vbCrLf)
            Flujo.Write(Bytes, 0, Bytes.Length)
            Flujo.Flush()
            Dim Traza As String = IIf(Texto.StartsWith("PASS "), "PASS ****", Texto)
            RaiseEvent Trace(Traza)
            Return LeerLinea()
        End Function

        ''' <summary>
        ''' ReadLine drops the line ending and returns Nothing at the end of the stream, which
        ''' Correcta treats as a refusal.
        ''' </summary>
        Private Function LeerLinea() As String
            Dim Linea As String = Lector.ReadLine()
            If Not Linea Is Nothing Then RaiseEvent Trace(Linea)
            Return Linea
        End Function

        ''' <summary>
        ''' Only the prefix is checked, so "+OK" followed by any text counts as success; any other
        ''' reply, including "-ERR", counts as failure.
        ''' </summary>
        Private Shared Function Correcta(ByVal Respuesta As String) As Boolean
            Return Not Respuesta Is Nothing AndAlso Respuesta.StartsWith("+OK")
        End Function
    End Class

    ''' <summary>
    ''' A received message read from its MIME text: headers (Subject, From, To), the text body and
    ''' the attachments (each with its Name and its content in a MemoryStream).
    ''' </summary>
    Public Class RxMailMessage
        Inherits MailMessage

        ''' <summary>Parses the full text of a message as downloaded.</summary>
        Public Shared Function Leer(ByVal Texto As String) As RxMailMessage
            ' An address that fails to parse throws FormatException, which is caught and skipped,
            ' so one malformed address does not stop the rest of the message from loading.
            Dim Mensaje As New RxMailMessage
            Dim Cabeceras As Dictionary(Of String, String) = Nothing
            Dim Cuerpo As String = Nothing
            SepararParte(Texto, Cabeceras, Cuerpo)
            Mensaje.Subject = DecodificarCabecera(Valor(Cabeceras, "subject"))
            Try
                Dim De As String = Valor(Cabeceras, "from")
                If De <> "" Then Mensaje.From = New MailAddress(DecodificarCabecera(De))
            Catch ex As FormatException
            End Try
            ' A missing To header gives "", which splits into one empty entry; the Trim check
            ' skips it.
            For Each Destino As String In Valor(Cabeceras, "to").Split(","c)
                Try
                    If Destino.Trim <> "" Then Mensaje.To.Add(New MailAddress(DecodificarCabecera(Destino.Trim)))
                Catch ex As FormatException
                End Try
            Next
            ' Fills the body and the attachments, recursing through the multipart tree.
            LeerParte(Mensaje, Cabeceras, Cuerpo)
            Return Mensaje
        End Function

        Private Shared Sub LeerParte(ByVal Mensaje As RxMailMessage, ByVal Cabeceras As Dictionary(Of String, String), ByVal Cuerpo As String)
            ' A part without a Content-Type is read as text/plain, so it can become the body.
            Dim Tipo As String = Valor(Cabeceras, "content-type")
            If Tipo = "" Then Tipo = "text/plain"
            Dim Frontera As String = Parametro(Tipo, "boundary")
            ' With boundary "b", the body "pre\r\n--b\r\nA\r\n--b\r\nB\r\n--b--" splits into
            ' "pre\r\n", "\r\nA\r\n", "\r\nB\r\n" and "--". Pieces 1 and 2 are parsed as parts,
            ' and piece 3 starts with "--", which stops the loop. Nested multiparts are handled by
            ' the recursive call.
            If Tipo.ToLower.StartsWith("multipart/") AndAlso Frontera <> "" Then
                Dim Trozos() As String = Cuerpo.Split(New String() {"--" & Frontera}, StringSplitOptions.None)
                ' The first piece is the preamble and the one after the closing "--" the epilogue.
                For i As Integer = 1 To Trozos.Length - 1
                    Dim Trozo As String = Trozos(i)
                    If Trozo.StartsWith("--") Then Exit For
                    Dim SubCabeceras As Dictionary(Of String, String) = Nothing
                    Dim SubCuerpo As String = Nothing
                    SepararParte(Trozo.TrimStart(vbCr, vbLf), SubCabeceras, SubCuerpo)
                    LeerParte(Mensaje, SubCabeceras, SubCuerpo)
                Next
                ' Stops here so that the multipart container itself is never treated as a body or
                ' an attachment.
                Exit Sub
            End If

            ' A filename in Content-Disposition takes precedence over the name parameter of
            ' Content-Type.
            Dim Disposicion As String = Valor(Cabeceras, "content-disposition")
            Dim Nombre As String = Parametro(Disposicion, "filename")
            If Nombre = "" Then Nombre = Parametro(Tipo, "name")
            Dim Contenido As Byte() = Decodificar(Cuerpo, Valor(Cabeceras, "content-transfer-encoding"))
            ' A part becomes an attachment when it has any name or an attachment disposition. Its
            ' MIME type is the Content-Type up to the first ";", and "adjunto" is used when it has
            ' no name.
            If Nombre <> "" OrElse Disposicion.ToLower.StartsWith("attachment") Then
                If Nombre = "" Then Nombre = "adjunto"
                Dim Adjunto As New Attachment(New MemoryStream(Contenido), DecodificarCabecera(Nombre), Tipo.Split(";"c)(0).Trim)
                Mensaje.Attachments.Add(Adjunto)
            ElseIf Tipo.ToLower.StartsWith("text/") AndAlso String.IsNullOrEmpty(Mensaje.Body) Then
                Mensaje.Body = CodificacionDe(Tipo).GetString(Contenido)
                Mensaje.IsBodyHtml = Tipo.ToLower.StartsWith("text/html")
            End If
        End Sub

        ''' <summary>
        ''' The headers end at the first blank line, and Fin + 4 skips that CRLFCRLF. Without a
        ''' blank line, the whole text is headers and the body is "". Folded lines starting with a
        ''' space or tab are joined to the previous header with one space. A repeated header
        ''' overwrites the earlier value, lines with no colon after position 0 are dropped, and
        ''' names are matched ignoring case.
        ''' </summary>
        Private Shared Sub SepararParte(ByVal Texto As String, ByRef Cabeceras As Dictionary(Of String, String), ByRef Cuerpo As String)
            Cabeceras = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim Fin As Integer = Texto.IndexOf(vbCrLf & vbCrLf)
            Dim Bloque As String
            If Fin < 0 Then
                Bloque = Texto
                Cuerpo = ""
            Else
                Bloque = Texto.Substring(0, Fin)
                Cuerpo = Texto.Substring(Fin + 4)
            End If
            Dim Ultima As String = Nothing
            For Each Linea As String In Bloque.Split(New String() {vbCrLf}, StringSplitOptions.None)
                If Linea = "" Then Continue For
                If (Linea.StartsWith(" ") OrElse Linea.StartsWith(vbTab)) AndAlso Not Ultima Is Nothing Then
                    Cabeceras(Ultima) &= " " & Linea.Trim
                Else
                    Dim Pos As Integer = Linea.IndexOf(":"c)
                    If Pos > 0 Then
                        Ultima = Linea.Substring(0, Pos).Trim
                        Cabeceras(Ultima) = Linea.Substring(Pos + 1).Trim
                    End If
                End If
            Next
        End Sub

        ''' <summary>
        ''' Returns "" rather than Nothing for a missing header, so callers can compare with "" and
        ''' call ToLower without null checks.
        ''' </summary>
        Private Shared Function Valor(ByVal Cabeceras As Dictionary(Of String, String), ByVal Nombre As String) As String
            Dim Resultado As String = Nothing
            If Cabeceras.TryGetValue(Nombre, Resultado) Then Return Resultado
            Return ""
        End Function

        ''' <summary>Parameter of a header such as boundary="xyz" or filename=a.xml.</summary>
        Private Shared Function Parametro(ByVal Cabecera As String, ByVal Nombre As String) As String
            ' For 'text/plain; charset="utf-8"' and the name charset, the second piece trims to
            ' 'charset="utf-8"', the prefix matches ignoring case, and the quotes are stripped to
            ' give utf-8. The first match wins, and "" is returned when no piece matches.
            For Each Parte As String In Cabecera.Split(";"c)
                Dim p As String = Parte.Trim
                If p.ToLower.StartsWith(Nombre.ToLower & "=") Then
                    Return p.Substring(Nombre.Length + 1).Trim.Trim(""""c)
                End If
            Next
            Return ""
        End Function

        Private Shared Function Decodificar(ByVal Cuerpo As String, ByVal Codificacion As String) As Byte()
            ' Base64 bodies are wrapped over many lines, so all whitespace is removed before
            ' decoding; invalid Base64 throws and reaches the Warning in GetEmail. Any other or
            ' missing encoding maps each char back to its byte, undoing the ISO-8859-1 read.
            Select Case Codificacion.Trim.ToLower
                Case "base64"
                    Dim Limpio As New StringBuilder
                    For Each c As Char In Cuerpo
                        If Not Char.IsWhiteSpace(c) Then Limpio.Append(c)
                    Next
                    Return Convert.FromBase64String(Limpio.ToString)
                Case "quoted-printable"
                    Return DecodificarQP(Cuerpo, False)
                Case Else
                    Return Encoding.GetEncoding("ISO-8859-1").GetBytes(Cuerpo)
            End Select
        End Function

        ''' <summary>
        ''' "caf=E9=\r\n!" decodes to the bytes of "caf", then 0xE9, with the soft break dropped,
        ''' then "!". In headers "_" becomes a space (32), and an "=" that is followed by neither
        ''' two hex digits nor CRLF is kept as a literal byte.
        ''' </summary>
        Private Shared Function DecodificarQP(ByVal Texto As String, ByVal EnCabecera As Boolean) As Byte()
            Dim Salida As New List(Of Byte)
            Dim i As Integer = 0
            While i < Texto.Length
                Dim c As Char = Texto(i)
                If c = "="c AndAlso i + 2 < Texto.Length AndAlso Texto(i + 1) = ChrW(13) AndAlso Texto(i + 2) = ChrW(10) Then
                    ' Soft line break.
                    i += 3
                ElseIf c = "="c AndAlso i + 2 < Texto.Length AndAlso Uri.IsHexDigit(Texto(i + 1)) AndAlso Uri.IsHexDigit(Texto(i + 2)) Then
                    Salida.Add(Convert.ToByte(Texto.Substring(i + 1, 2), 16))
                    i += 3
                ElseIf EnCabecera AndAlso c = "_"c Then
                    Salida.Add(32)
                    i += 1
                Else
                    Salida.Add(CByte(AscW(c) And &HFF))
                    i += 1
                End If
            End While
            Return Salida.ToArray
        End Function

        ''' <summary>
        ''' A missing or unknown charset name falls back to ISO-8859-1.
        ''' </summary>
        Private Shared Function CodificacionDe(ByVal Tipo As String) As Encoding
            Dim Juego As String = Parametro(Tipo, "charset")
            Try
                If Juego <> "" Then Return Encoding.GetEncoding(Juego)
            Catch ex As ArgumentException
            End Try
            Return Encoding.GetEncoding("ISO-8859-1")
        End Function

        ''' <summary>Decodes =?charset?B|Q?text?= words of a header (RFC 2047).</summary>
        Private Shared Function DecodificarCabecera(ByVal Texto As String) As String
            ' Each match captures the charset, B or Q, and the encoded text, and trailing
            ' whitespace is consumed so adjacent encoded words join without a gap.
            ' "=?utf-8?Q?Caf=C3=A9?=" gives the bytes C3 A9 for the last letter and decodes to
            ' "Café". An unknown charset falls back to UTF-8.
            Return Text.RegularExpressions.Regex.Replace(Texto, "=\?([^?]+)\?([BbQq])\?([^?]*)\?=\s*", _
                Function(m)
                    Dim Cod As Encoding
                    Try
                        Cod = Encoding.GetEncoding(m.Groups(1).Value)
                    Catch ex As ArgumentException
                        Cod = Encoding.UTF8
                    End Try
                    If m.Groups(2).Value.ToUpper = "B" Then
                        Return Cod.GetString(Convert.FromBase64String(m.Groups(3).Value))
                    End If
                    Return Cod.GetString(DecodificarQP(m.Groups(3).Value, True))
                End Function)
        End Function
    End Class
End Namespace
