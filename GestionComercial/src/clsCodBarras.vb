Option Strict Off
Option Explicit On

''' <summary>
''' Barcode texts for the label designs: the characters an EAN-13 barcode font draws as the bars
''' of a code.
''' </summary>
Public Class clsCodBarras

    ''' <summary>
    ''' Text for an EAN-13 barcode font: the first digit, the left half in sets A/B chosen by the
    ''' first digit, the centre guard "*", the right half in set C and the end guard "+". Takes 12
    ''' digits (the check digit is added) or 13; anything else gives "".
    ''' </summary>
    Public Shared Function Ean13(ByVal Codigo As String) As String
        If Codigo Is Nothing Then Return ""
        Codigo = Codigo.Trim
        If Codigo.Length = 12 AndAlso IsNumeric(Codigo) Then Codigo &= CalculaDigitoEAN13(Codigo)
        If Codigo.Length <> 13 OrElse Not Codigo.All(Function(c) Char.IsDigit(c)) Then Return ""

        Dim Primero As Integer = Val(Codigo.Chars(0))
        ' Parity of digits 2 to 7 for each first digit: A set (True) or B set (False).
        Dim Paridades() As String = {"AAAAAA", "AABABB", "AABBAB", "AABBBA", "ABAABB", "ABBAAB", "ABBBAA", "ABABAB", "ABABBA", "ABBABA"}
        Dim Texto As New System.Text.StringBuilder
        Texto.Append(Codigo.Chars(0))
        For i As Integer = 1 To 6
            Dim d As Integer = Val(Codigo.Chars(i))
            Texto.Append(Chr(IIf(Paridades(Primero).Chars(i - 1) = "A"c, 65, 75) + d))
        Next
        Texto.Append("*"c)
        For i As Integer = 7 To 12
            Texto.Append(Chr(97 + Val(Codigo.Chars(i))))
        Next
        Texto.Append("+"c)
        Return Texto.ToString
    End Function
End Class
