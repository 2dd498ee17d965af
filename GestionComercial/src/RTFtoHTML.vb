Imports System.Text
Imports System.Net

''' <summary>
''' Turns the RTF of an article's long web description (DescripcionLargaWeb) into HTML for the
''' shop export: set rtf, read html. Bold, italic, underline, colour and line breaks are kept;
''' the text is HTML-encoded.
''' </summary>
Public Class RTFtoHTML
    ''' <summary>
    ''' Starts empty, so reading html before rtf is set gives "": the empty text has no characters
    ''' and the loop below never runs.
    ''' </summary>
    Private TextoRtf As String = ""

    Public Property rtf() As String
        Get
            Return TextoRtf
        End Get
        Set(ByVal value As String)
            TextoRtf = value
        End Set
    End Property

    ''' <summary>
    ''' Each read builds a new RichTextBox and converts the whole text again. Nothing is cached, so
    ''' read the value once when it is needed more than once.
    ''' </summary>
    Public ReadOnly Property html() As String
        Get
            Using Caja As New RichTextBox
                ' Plain text (not RTF) is taken as it is.
                If TextoRtf.TrimStart.StartsWith("{\rtf") Then Caja.Rtf = TextoRtf Else Caja.Text = TextoRtf
                Dim Resultado As New StringBuilder
                ' Style starts plain and black. Black text therefore never gets a font tag, and
                ' the first character opens tags only if it is styled.
                Dim Negrita, Cursiva, Subrayado As Boolean
                Dim ColorActual As Color = Color.Black
                For i As Integer = 0 To Caja.TextLength - 1
                    ' One character is selected at a time, so SelectionFont and SelectionColor
                    ' describe exactly that character.
                    Caja.Select(i, 1)
                    Dim Fuente As Font = Caja.SelectionFont
                    ' A Nothing font counts as not bold, not italic and not underlined.
                    Dim b As Boolean = Fuente IsNot Nothing AndAlso Fuente.Bold
                    Dim it As Boolean = Fuente IsNot Nothing AndAlso Fuente.Italic
                    Dim u As Boolean = Fuente IsNot Nothing AndAlso Fuente.Underline
                    Dim c As Color = Caja.SelectionColor
                    ' Tags close in reverse order before the style changes, then reopen.
                    If b <> Negrita Or it <> Cursiva Or u <> Subrayado Or c.ToArgb <> ColorActual.ToArgb Then
                        If Subrayado Then Resultado.Append("</u>")
                        If Cursiva Then Resultado.Append("</i>")
                        If Negrita Then Resultado.Append("</b>")
                        If ColorActual.ToArgb <> Color.Black.ToArgb Then Resultado.Append("</font>")
                        ' And &HFFFFFF drops the alpha byte. Red has ToArgb &HFFFF0000, which
                        ' becomes &HFF0000, "X6" prints it as FF0000, and the tag is <font
                        ' color="#FF0000">.
                        If c.ToArgb <> Color.Black.ToArgb Then Resultado.Append("<font color=""#" & (c.ToArgb And &HFFFFFF).ToString("X6") & """>")
                        If b Then Resultado.Append("<b>")
                        If it Then Resultado.Append("<i>")
                        If u Then Resultado.Append("<u>")
                        ' Recording the new style lets the next change close exactly the tags
                        ' opened here.
                        Negrita = b : Cursiva = it : Subrayado = u : ColorActual = c
                    End If
                    Dim Caracter As Char = Caja.Text(i)
                    ' The RichTextBox gives line breaks as LF. A CR is skipped, so a CR+LF pair
                    ' still yields a single <br>.
                    If Caracter = vbLf Then
                        Resultado.Append("<br>")
                    ElseIf Caracter <> vbCr Then
                        Resultado.Append(WebUtility.HtmlEncode(Caracter.ToString))
                    End If
                Next
                ' Closes whatever the last character left open, in the same order as inside the
                ' loop, so every opened tag has its end tag.
                If Subrayado Then Resultado.Append("</u>")
                If Cursiva Then Resultado.Append("</i>")
                If Negrita Then Resultado.Append("</b>")
                If ColorActual.ToArgb <> Color.Black.ToArgb Then Resultado.Append("</font>")
                Return Resultado.ToString
            End Using
        End Get
    End Property
End Class
