Imports System.IO
Imports System.Net.Mail

Namespace SendFileTo

    ''' <summary>
    ''' Sends documents by mail from the print and order windows. It stands where the Windows
    ''' MAPI mail window was: the callers add attachments, then SendMailPopup asks for the
    ''' recipient and sends the mail through the company's own SMTP settings
    ''' (ConfiguracionCorreos), as EnvioCorreoConfirmacion does.
    ''' </summary>
    Public Class MAPI
        Private Adjuntos As New List(Of String)

        Public Sub AddAttachment(ByVal Ruta As String)
            Adjuntos.Add(Ruta)
        End Sub

        ''' <summary>
        ''' Asks for the recipient (and the subject when none is given) and sends the mail with
        ''' every attachment added. Returns False when nothing is sent.
        ''' </summary>
        Public Function SendMailPopup(ByVal Asunto As String, ByVal Cuerpo As String) As Boolean
            Dim Configuracion As New DataTable
            ConsultaSQL("SELECT * FROM ConfiguracionCorreos", Configuracion, -1)
            If Configuracion.Rows.Count = 0 Then
                MsgBox("No se ha configurado el envío de correos electrónicos.", MsgBoxStyle.Information)
                Return False
            End If
            Dim Destinatario As String = InputBox("Dirección de correo del destinatario:", "Enviar por correo electrónico")
            If Destinatario.Trim = "" Then Return False
            If Asunto = "" Then Asunto = InputBox("Asunto:", "Enviar por correo electrónico", String.Join(", ", Adjuntos.ConvertAll(Function(a) Path.GetFileNameWithoutExtension(a)).ToArray))
            Dim Fila As DataRow = Configuracion.Rows(0)
            Try
                Using Mensaje As New MailMessage()
                    Mensaje.From = New MailAddress(CStr(ExtraeCampo(Fila("Direccion"), "")))
                    For Each Direccion As String In Destinatario.Split(New Char() {";"c, ","c}, StringSplitOptions.RemoveEmptyEntries)
                        Mensaje.To.Add(Direccion.Trim)
                    Next
                    Mensaje.Subject = Asunto
                    Mensaje.Body = Cuerpo
                    For Each Ruta As String In Adjuntos
                        If File.Exists(Ruta) Then Mensaje.Attachments.Add(New Attachment(Ruta))
                    Next
                    Dim Smtp As New SmtpClient(CStr(ExtraeCampo(Fila("SMTP"), "")), CInt(TextoNumerico(ExtraeCampo(Fila("PuertoSMTP"), 25), 25)))
                    Smtp.EnableSsl = CBool(ExtraeCampo(Fila("HabilitarSSL"), False))
                    If CBool(ExtraeCampo(Fila("RequerirAutentificacion"), False)) Then
                        Smtp.Credentials = New System.Net.NetworkCredential(CStr(ExtraeCampo(Fila("Usuario"), "")), CStr(ExtraeCampo(Fila("Contraseña"), "")))
                    End If
                    Smtp.Send(Mensaje)
                End Using
            Catch ex As Exception
                MsgBox("No se ha podido enviar el correo: " & ex.Message, MsgBoxStyle.Exclamation)
                Return False
            End Try
            Return True
        End Function
    End Class

End Namespace
