' Builds and parses three EANCOM segments: COT, CPI and CPS. Each Write method passes every value
' through TratarTexto with a per-field number and groups the results with DESimp and DEComp behind
' the four-character tag. It then appends the apostrophe terminator and hands the text to
' EscribeSegmento. Each Read method takes one segment the caller has already isolated, drops the
' tag, splits on one delimiter and copies the pieces by position into its ByRef arguments. Write
' and Read list their elements in the same order, so a position in one matches the same position
' in the other.
Option Explicit On
Partial Public Class clsEANCOMSegmentsD96AS3


    Public Sub SegmentCOTWrite(ByRef DE5047 As String, ByRef DE5049 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5048 As String, ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4400 As String, ByRef DE5243 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5275_1 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE4295 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4294 As String)
        Dim Segmento As String

        ' The whole segment is skipped when DE5047 is empty, whatever the other arguments hold.
        If DE5047 <> "" Then
            ' The layout is one simple element, then four DEComp groups of four, five, ten and
            ' four values. DEComp always takes ten arguments, so unused slots are filled with
            ' empty strings.
            Segmento = "COT+" & DESimp(TratarTexto(DE5047, 3)) & DEComp(TratarTexto(DE5049, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE5048, 35), "", "", "", "", "", "") & DEComp(TratarTexto(DE4403, 3), TratarTexto(DE4401, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE4400, 35), "", "", "", "", "") & DEComp(TratarTexto(DE5243, 9), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), TratarTexto(DE5242, 35), TratarTexto(DE5275, 6), TratarTexto(DE1131_3, 3), TratarTexto(DE3055_3, 3), TratarTexto(DE5275_1, 6), TratarTexto(DE1131_4, 3), TratarTexto(DE3055_4, 3)) & DEComp(TratarTexto(DE4295, 3), TratarTexto(DE1131_5, 3), TratarTexto(DE3055_5, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "") & "'"
            EscribeSegmento(Segmento)
        End If

    End Sub

    Public Sub SegmentCOTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5047 As String, ByRef DE5049 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5048 As String, ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4400 As String, ByRef DE5243 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5275_1 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE4295 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4294 As String)
        Dim TextoSegmento As String
        Dim arrayDatos As Object

        ' Removes the first four characters, which are the tag and its separator. A segment
        ' shorter than four characters gives Right a negative length, which raises an exception.
        TextoSegmento = Right(Segment, Len(Segment) - 4)
        ' One delimiter is used for every break, so the array indices count simple and component
        ' elements together as one flat sequence.
        arrayDatos = Split(TextoSegmento, Delimiter)
        ' Each guard assigns only positions that exist. Arguments past the last piece keep
        ' whatever value the caller passed in, so callers that reuse variables between segments
        ' must clear them first.
        If UBound(arrayDatos) >= 0 Then DE5047 = arrayDatos(0)
        If UBound(arrayDatos) >= 1 Then DE5049 = arrayDatos(1)
        If UBound(arrayDatos) >= 2 Then DE1131 = arrayDatos(2)
        If UBound(arrayDatos) >= 3 Then DE3055 = arrayDatos(3)
        If UBound(arrayDatos) >= 4 Then DE5048 = arrayDatos(4)
        If UBound(arrayDatos) >= 5 Then DE4403 = arrayDatos(5)
        If UBound(arrayDatos) >= 6 Then DE4401 = arrayDatos(6)
        If UBound(arrayDatos) >= 7 Then DE1131_1 = arrayDatos(7)
        If UBound(arrayDatos) >= 8 Then DE3055_1 = arrayDatos(8)
        If UBound(arrayDatos) >= 9 Then DE4400 = arrayDatos(9)
        If UBound(arrayDatos) >= 10 Then DE5243 = arrayDatos(10)
        If UBound(arrayDatos) >= 11 Then DE1131_2 = arrayDatos(11)
        If UBound(arrayDatos) >= 12 Then DE3055_2 = arrayDatos(12)
        If UBound(arrayDatos) >= 13 Then DE5242 = arrayDatos(13)
        If UBound(arrayDatos) >= 14 Then DE5275 = arrayDatos(14)
        If UBound(arrayDatos) >= 15 Then DE1131_3 = arrayDatos(15)
        If UBound(arrayDatos) >= 16 Then DE3055_3 = arrayDatos(16)
        If UBound(arrayDatos) >= 17 Then DE5275_1 = arrayDatos(17)
        If UBound(arrayDatos) >= 18 Then DE1131_4 = arrayDatos(18)
        If UBound(arrayDatos) >= 19 Then DE3055_4 = arrayDatos(19)
        If UBound(arrayDatos) >= 20 Then DE4295 = arrayDatos(20)
        If UBound(arrayDatos) >= 21 Then DE1131_5 = arrayDatos(21)
        If UBound(arrayDatos) >= 22 Then DE3055_5 = arrayDatos(22)
        If UBound(arrayDatos) >= 23 Then DE4294 = arrayDatos(23)

    End Sub

    Public Sub SegmentCPIWrite(ByRef DE5237 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4215 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4237 As String)
        Dim Segmento As String

        ' Unlike COT and CPS, this has no emptiness guard, so a CPI segment is written even when
        ' every argument is empty.
        Segmento = "CPI+" & DEComp(TratarTexto(DE5237, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE4215, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), "", "", "", "", "", "", "") & DESimp(TratarTexto(DE4237, 3)) & "'"
        EscribeSegmento(Segmento)

    End Sub
    Public Sub SegmentCPIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5237 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4215 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4237 As String)
        Dim TextoSegmento As String
        Dim arrayDatos As Object

        ' Nothing here removes a trailing apostrophe. If the caller leaves the terminator on, it
        ' ends up inside the last element that gets assigned.
        TextoSegmento = Right(Segment, Len(Segment) - 4)
        arrayDatos = Split(TextoSegmento, Delimiter)
        If UBound(arrayDatos) >= 0 Then DE5237 = arrayDatos(0)
        If UBound(arrayDatos) >= 1 Then DE1131 = arrayDatos(1)
        If UBound(arrayDatos) >= 2 Then DE3055 = arrayDatos(2)
        If UBound(arrayDatos) >= 3 Then DE4215 = arrayDatos(3)
        If UBound(arrayDatos) >= 4 Then DE1131_1 = arrayDatos(4)
        If UBound(arrayDatos) >= 5 Then DE3055_1 = arrayDatos(5)
        If UBound(arrayDatos) >= 6 Then DE4237 = arrayDatos(6)

    End Sub

    Public Sub SegmentCPSWrite(ByRef DE7164 As String, ByRef DE7166 As String, ByRef DE7075 As String)
        Dim Segmento As String

        ' Output depends only on DE7164: when it is empty, nothing is written, even if DE7166 or
        ' DE7075 hold values.
        If DE7164 <> "" Then
            Segmento = "CPS+" & DESimp(TratarTexto(DE7164, 12)) & DESimp(TratarTexto(DE7166, 12)) & DESimp(TratarTexto(DE7075, 3)) & "'"
            EscribeSegmento(Segmento)
        End If

    End Sub

    Public Sub SegmentCPSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7164 As String, ByRef DE7166 As String, ByRef DE7075 As String)
        Dim TextoSegmento As String
        Dim arrayDatos As Object

        TextoSegmento = Right(Segment, Len(Segment) - 4)
        arrayDatos = Split(TextoSegmento, Delimiter)

        ' For "CPS+1+0+1" with delimiter "+", the text after the tag is "1+0+1". Split gives three
        ' pieces with UBound 2, so all three arguments are set. "CPS+1" would set only DE7164.
        If UBound(arrayDatos) >= 0 Then DE7164 = arrayDatos(0)
        If UBound(arrayDatos) >= 1 Then DE7166 = arrayDatos(1)
        If UBound(arrayDatos) >= 2 Then DE7075 = arrayDatos(2)

    End Sub

End Class
