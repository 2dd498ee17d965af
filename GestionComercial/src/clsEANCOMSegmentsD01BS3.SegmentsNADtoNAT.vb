' Builds and parses the NAD and NAT segments of an EANCOM message. Each Write method passes every
' data element through TratarTexto with a per-element length and groups the results with DESimp
' and DEComp. It then hands the finished text to EscribeSegmento. Each Read method works in
' reverse by position: it drops the four-character tag, splits the rest on the caller's delimiter
' and copies the pieces into its ByRef arguments in Write's argument order.
Option Strict Off
Option Explicit On


Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' Nothing is written when DE3035 is empty, so that value switches the whole segment on or off.
    ''' The 26 values form nine groups in argument order: DE3035 alone, then groups of three, five,
    ''' six and four values, then DE3164 alone, then a group of four, then DE3251 and DE3207 alone.
    ''' </summary>
    Public Sub SegmentNADWrite(ByRef DE3035 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3124 As String, ByRef DE3124_1 As String, ByRef DE3124_2 As String, ByRef DE3124_3 As String, ByRef DE3124_4 As String, ByRef DE3036 As String, ByRef DE3036_1 As String, ByRef DE3036_2 As String, ByRef DE3036_3 As String, ByRef DE3036_4 As String, ByRef DE3045 As String, ByRef DE3042 As String, ByRef DE3042_1 As String, ByRef DE3042_2 As String, ByRef DE3042_3 As String, ByRef DE3164 As String, ByRef DE3229 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3228 As String, ByRef DE3251 As String, ByRef DE3207 As String)
        Dim Segmento As String
        If Not DE3035 = "" Then
            ' The number beside each value is the length handed to TratarTexto, for example 35 for
            ' the name and street lines and 70 for DE3228. The apostrophe closes the segment.
            Segmento = "NAD+" & DESimp(TratarTexto(DE3035, 3)) & DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3)) & DEComp(TratarTexto(DE3124, 35), TratarTexto(DE3124_1, 35), TratarTexto(DE3124_2, 35), TratarTexto(DE3124_3, 35), TratarTexto(DE3124_4, 35)) & DEComp(TratarTexto(DE3036, 35), TratarTexto(DE3036_1, 35), TratarTexto(DE3036_2, 35), TratarTexto(DE3036_3, 35), TratarTexto(DE3036_4, 35), TratarTexto(DE3045, 3)) & DEComp(TratarTexto(DE3042, 35), TratarTexto(DE3042_1, 35), TratarTexto(DE3042_2, 35), TratarTexto(DE3042_3, 35)) & DESimp(TratarTexto(DE3164, 35)) & DEComp(TratarTexto(DE3229, 9), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE3228, 70)) & DESimp(TratarTexto(DE3251, 17)) & DESimp(TratarTexto(DE3207, 3)) & "'"
            EscribeSegmento(Segmento)
        End If

    End Sub

    ''' <summary>
    ''' Segment must be at least four characters long, otherwise Right receives a negative length
    ''' and throws.
    ''' </summary>
    Public Sub SegmentNADRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3035 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3124 As String, ByRef DE3124_1 As String, ByRef DE3124_2 As String, ByRef DE3124_3 As String, ByRef DE3124_4 As String, ByRef DE3036 As String, ByRef DE3036_1 As String, ByRef DE3036_2 As String, ByRef DE3036_3 As String, ByRef DE3036_4 As String, ByRef DE3045 As String, ByRef DE3042 As String, ByRef DE3042_1 As String, ByRef DE3042_2 As String, ByRef DE3042_3 As String, ByRef DE3164 As String, ByRef DE3229 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3228 As String, ByRef DE3251 As String, ByRef DE3207 As String)
        Dim Elementos As Object
        ' Pieces are mapped flatly by index, so index 0 goes to DE3035 and index 25 to DE3207.
        Elementos = Split(Right(Segment, Len(Segment) - 4), Delimiter)
        ' Each argument is set only if the split reached its index. Arguments past the last piece
        ' keep whatever value the caller passed in, so reused variables should be cleared first.
        If UBound(Elementos) >= 0 Then DE3035 = Elementos(0)
        If UBound(Elementos) >= 1 Then DE3039 = Elementos(1)
        If UBound(Elementos) >= 2 Then DE1131 = Elementos(2)
        If UBound(Elementos) >= 3 Then DE3055 = Elementos(3)
        If UBound(Elementos) >= 4 Then DE3124 = Elementos(4)
        If UBound(Elementos) >= 5 Then DE3124_1 = Elementos(5)
        If UBound(Elementos) >= 6 Then DE3124_2 = Elementos(6)
        If UBound(Elementos) >= 7 Then DE3124_3 = Elementos(7)
        If UBound(Elementos) >= 8 Then DE3124_4 = Elementos(8)
        If UBound(Elementos) >= 9 Then DE3036 = Elementos(9)
        If UBound(Elementos) >= 10 Then DE3036_1 = Elementos(10)
        If UBound(Elementos) >= 11 Then DE3036_2 = Elementos(11)
        If UBound(Elementos) >= 12 Then DE3036_3 = Elementos(12)
        If UBound(Elementos) >= 13 Then DE3036_4 = Elementos(13)
        If UBound(Elementos) >= 14 Then DE3045 = Elementos(14)
        If UBound(Elementos) >= 15 Then DE3042 = Elementos(15)
        If UBound(Elementos) >= 16 Then DE3042_1 = Elementos(16)
        If UBound(Elementos) >= 17 Then DE3042_2 = Elementos(17)
        If UBound(Elementos) >= 18 Then DE3042_3 = Elementos(18)
        If UBound(Elementos) >= 19 Then DE3164 = Elementos(19)
        If UBound(Elementos) >= 20 Then DE3229 = Elementos(20)
        If UBound(Elementos) >= 21 Then DE1131_1 = Elementos(21)
        If UBound(Elementos) >= 22 Then DE3055_1 = Elementos(22)
        If UBound(Elementos) >= 23 Then DE3228 = Elementos(23)
        If UBound(Elementos) >= 24 Then DE3251 = Elementos(24)
        If UBound(Elementos) >= 25 Then DE3207 = Elementos(25)
    End Sub

    Public Sub SegmentNATWrite(ByRef DE3493 As String, ByRef DE3293 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3292 As String)
        Dim Segmento As String
        ' An empty DE3493 suppresses the segment entirely.
        If Not DE3493 = "" Then
            ' DE3493 forms the first group, and the other four values form one group with lengths
            ' 3, 17, 3 and 35.
            Segmento = "NAT+" & DESimp(TratarTexto(DE3493, 3)) & DEComp(TratarTexto(DE3293, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE3292, 35)) & "'"
            EscribeSegmento(Segmento)
        End If

    End Sub

    Public Sub SegmentNATRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3493 As String, ByRef DE3293 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3292 As String)
        Dim Elementos As Object
        ' For example, Segment "NAT+1:ES" with Delimiter ":" becomes "1:ES" and splits into two
        ' pieces. DE3493 gets "1", DE3293 gets "ES", and the last three arguments stay unchanged.
        Elementos = Split(Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(Elementos) >= 0 Then DE3493 = Elementos(0)
        If UBound(Elementos) >= 1 Then DE3293 = Elementos(1)
        If UBound(Elementos) >= 2 Then DE1131 = Elementos(2)
        If UBound(Elementos) >= 3 Then DE3055 = Elementos(3)
        If UBound(Elementos) >= 4 Then DE3292 = Elementos(4)

    End Sub

End Class
