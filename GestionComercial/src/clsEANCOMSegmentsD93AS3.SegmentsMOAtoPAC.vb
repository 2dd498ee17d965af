' Converts three EANCOM segments between delimited text and separate string fields. MOA and NAD
' are read from text, and NAD and PAC are written. The read routines take off the four-character
' segment prefix, split the rest on the caller's delimiter, and copy the pieces into the ByRef
' fields in order. The write routines pass each field through DESimp or DEComp, adding TratarTexto
' with a per-field length where it is used. They end the text with an apostrophe and hand it to
' EscribeSegment.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class clsEANCOMSegmentsD93AS3



    'MOA    Monetary amount                                             A        1      999999
    'Usage: To specify a monetary amount.
    Public Sub SegmentMOARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5025 As String, ByRef DE5004 As String, ByRef DE6345 As String, ByRef DE6343 As String, ByRef DE4405 As String)

        'Observaciones:
        'Se desarma el segmento y se rellenan las variables DE5025, DE5004, DE6345, DE6343, DE4405

        Dim VarTemp
        Dim SegmentoTmp As String

        ' Drops the first four characters, such as "MOA+", so that piece zero is the first data
        ' element. A segment shorter than four characters makes the length negative, and VB.Right
        ' then raises an ArgumentException.
        SegmentoTmp = VB.Right(Segment, Len(Segment) - 4)

        ' Splits on a single delimiter, so every piece fills the next parameter by position. For
        ' "MOA+203:150.00" with ":" as delimiter, the rest "203:150.00" gives DE5025 "203" and
        ' DE5004 "150.00".
        VarTemp = Split(SegmentoTmp, Delimiter)
        ' Each guard checks the array bound first. Any element missing from the end of the segment
        ' leaves the caller's ByRef value untouched instead of clearing it.
        If UBound(VarTemp) >= 0 Then DE5025 = VarTemp(0)
        If UBound(VarTemp) >= 1 Then DE5004 = VarTemp(1)
        If UBound(VarTemp) >= 2 Then DE6345 = VarTemp(2)
        If UBound(VarTemp) >= 3 Then DE6343 = VarTemp(3)
        If UBound(VarTemp) >= 4 Then DE4405 = VarTemp(4)

    End Sub

    '-------------------------------------------------------------------------
    Public Sub SegmentNADWrite(ByRef DE3035 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3124 As String, ByRef DE3124_1 As String, ByRef DE3124_2 As String, ByRef DE3124_3 As String, ByRef DE3124_4 As String, ByRef DE3036 As String, ByRef DE3036_1 As String, ByRef DE3036_2 As String, ByRef DE3036_3 As String, ByRef DE3036_4 As String, ByRef DE3045 As String, ByRef DE3042 As String, ByRef DE3042_1 As String, ByRef DE3042_2 As String, ByRef DE3164 As String, ByRef DE3229 As String, ByRef DE3251 As String, ByRef DE3207 As String)

        Dim Salida As String
        ' A NAD segment is only written when DE3035 has a value. An empty first element means
        ' nothing is written.
        If DE3035 <> "" Then
            ' Every DEComp call takes ten slots, and unused ones are filled with "". Lengths go
            ' with each field: 3 for codes, 17 for the party id, 35 for name and address lines,
            ' and 9 for DE3229 and DE3251.
            Salida = "NAD+" & DESimp(TratarTexto(DE3035, 3)) & _
                             DEComp(TratarTexto(DE3039, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & _
                             DEComp(TratarTexto(DE3124, 35), TratarTexto(DE3124_1, 35), TratarTexto(DE3124_2, 35), TratarTexto(DE3124_3, 35), TratarTexto(DE3124_4, 35), "", "", "", "", "") & _
                             DEComp(TratarTexto(DE3036, 35), TratarTexto(DE3036_1, 35), TratarTexto(DE3036_2, 35), TratarTexto(DE3036_3, 35), TratarTexto(DE3036_4, 35), TratarTexto(DE3045, 3), "", "", "", "") & _
                             DEComp(TratarTexto(DE3042, 35), TratarTexto(DE3042_1, 35), TratarTexto(DE3042_2, 35), "", "", "", "", "", "", "") & _
                             DESimp(TratarTexto(DE3164, 35)) & _
                             DESimp(TratarTexto(DE3229, 9)) & _
                             DESimp(TratarTexto(DE3251, 9)) & _
                             DESimp(TratarTexto(DE3207, 3)) & _
                             "'"

            ' The finished segment, ending in "'", is passed to EscribeSegmento in the order of
            ' these calls. Callers must therefore write segments in the order the message needs.
            EscribeSegmento(Salida)
        End If

    End Sub

    Public Sub SegmentNADRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3035 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3124 As String, ByRef DE3124_1 As String, ByRef DE3124_2 As String, ByRef DE3124_3 As String, ByRef DE3124_4 As String, ByRef DE3036 As String, ByRef DE3036_1 As String, ByRef DE3036_2 As String, ByRef DE3036_3 As String, ByRef DE3036_4 As String, ByRef DE3045 As String, ByRef DE3042 As String, ByRef DE3042_1 As String, ByRef DE3042_2 As String, ByRef DE3164 As String, ByRef DE3229 As String, ByRef DE3251 As String, ByRef DE3207 As String)

        Dim VarTemp
        Dim SegmentoTmp As String

        ' Same prefix removal as the MOA read, so a segment such as "NAD+BY:..." starts at DE3035.
        SegmentoTmp = VB.Right(Segment, Len(Segment) - 4)

        ' The pieces map flatly onto 22 parameters. Index 0 is DE3035 and index 21 is DE3207, so a
        ' missing middle field shifts every later value.
        VarTemp = Split(SegmentoTmp, Delimiter)

        If UBound(VarTemp) >= 0 Then DE3035 = VarTemp(0)
        If UBound(VarTemp) >= 1 Then DE3039 = VarTemp(1)
        If UBound(VarTemp) >= 2 Then DE1131 = VarTemp(2)
        If UBound(VarTemp) >= 3 Then DE3055 = VarTemp(3)
        If UBound(VarTemp) >= 4 Then DE3124 = VarTemp(4)
        If UBound(VarTemp) >= 5 Then DE3124_1 = VarTemp(5)
        If UBound(VarTemp) >= 6 Then DE3124_2 = VarTemp(6)
        If UBound(VarTemp) >= 7 Then DE3124_3 = VarTemp(7)
        If UBound(VarTemp) >= 8 Then DE3124_4 = VarTemp(8)
        If UBound(VarTemp) >= 9 Then DE3036 = VarTemp(9)
        If UBound(VarTemp) >= 10 Then DE3036_1 = VarTemp(10)
        If UBound(VarTemp) >= 11 Then DE3036_2 = VarTemp(11)
        If UBound(VarTemp) >= 12 Then DE3036_3 = VarTemp(12)
        If UBound(VarTemp) >= 13 Then DE3036_4 = VarTemp(13)

        ' Indexes 14 to 21 go on past the five 3036 name lines, in the same order the NAD write
        ' builds them.
        If UBound(VarTemp) >= 14 Then DE3045 = VarTemp(14)
        If UBound(VarTemp) >= 15 Then DE3042 = VarTemp(15)
        If UBound(VarTemp) >= 16 Then DE3042_1 = VarTemp(16)
        If UBound(VarTemp) >= 17 Then DE3042_2 = VarTemp(17)
        If UBound(VarTemp) >= 18 Then DE3164 = VarTemp(18)
        If UBound(VarTemp) >= 19 Then DE3229 = VarTemp(19)
        If UBound(VarTemp) >= 20 Then DE3251 = VarTemp(20)
        If UBound(VarTemp) >= 21 Then DE3207 = VarTemp(21)


    End Sub
    '-------------------------------------------------------------------------

    Public Sub SegmentPACWrite(ByRef DE7224 As String, ByRef DE7075 As String, ByRef DE7233 As String, ByRef DE7073 As String, ByRef DE7065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7064 As String, ByRef DE7077 As String, ByRef DE7064_1 As String, ByRef DE7143 As String, ByRef DE7064_2 As String, ByRef DE7143_1 As String, ByRef DE8395 As String, ByRef DE8393 As String)

        Dim Salida As String

        ' PAC is written with no empty-value check. DE7224 is the only field passed straight to
        ' DESimp without TratarTexto.
        Salida = "PAC+" & DESimp(DE7224) & _
                            DEComp(TratarTexto(DE7075, 3), TratarTexto(DE7233, 3), TratarTexto(DE7073, 3), "", "", "", "", "", "", "") & _
                            DEComp(TratarTexto(DE7065, 7), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7064, 35), "", "", "", "", "", "") & _
                            DEComp(TratarTexto(DE7077, 3), TratarTexto(DE7064_1, 35), TratarTexto(DE7143, 3), TratarTexto(DE7064_2, 35), TratarTexto(DE7143_1, 3), "", "", "", "", "") & _
                            DEComp(TratarTexto(DE8395, 3), TratarTexto(DE8393, 3), "", "", "", "", "", "", "", "") & _
                            "'"

        ' EscribeSegmento is called every time for PAC, even when all its fields are empty.
        EscribeSegmento(Salida)

    End Sub

End Class
