' Converts three EANCOM segments, CUX, DAM and DFN, between separate data-element values and
' segment text. Each Write method builds the text by prefixing the four-character tag and passing
' values through TratarTexto, DESimp and DEComp, then closes it with the apostrophe segment
' terminator and passes it to EscribeSegmento. Each Read method is the reverse: it drops the first
' four characters, splits the remainder on the caller's Delimiter, and copies the pieces into its
' ByRef arguments by position.
Partial Public Class clsEANCOMSegmentsD01BS3

    Public Sub SegmentCUXWrite(ByRef DE6347 As String, ByRef DE6345 As String, ByRef DE6343 As String, ByRef DE6348 As String, ByRef DE6347_1 As String, ByRef DE6345_1 As String, ByRef DE6343_1 As String, ByRef DE6348_1 As String, ByRef DE5402 As String, ByRef DE6341 As String)

        Dim Segment As String
        ' CUX has no guard and is written even when every value is empty. Each DEComp call takes
        ' four real components followed by six empty slots.
        Segment = "CUX+" _
                & DEComp(Me.TratarTexto(DE6347, 3), Me.TratarTexto(DE6345, 3), Me.TratarTexto(DE6343, 3), DE6348, "", "", "", "", "", "") _
                       & DEComp(TratarTexto(DE6347_1, 3), Me.TratarTexto(DE6345_1, 3), Me.TratarTexto(DE6343_1, 3), DE6348_1, "", "", "", "", "", "") _
                       & DESimp(DE5402) _
                       & DESimp(TratarTexto(DE6341, 3)) _
                       & "'"

        ' Only the finished string, terminator included, is handed on.
        EscribeSegmento(Segment)

    End Sub

    Public Sub SegmentCUXRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6347 As String, ByRef DE6345 As String, ByRef DE6343 As String, ByRef DE6348 As String, ByRef DE6347_1 As String, ByRef DE6345_1 As String, ByRef DE6343_1 As String, ByRef DE6348_1 As String, ByRef DE5402 As String, ByRef DE6341 As String)

        Dim Datos As String
        Dim DatosSplit
        ' Segment must be at least four characters long, because a negative length makes Right
        ' throw. The trailing apostrophe is not removed, so it stays on whichever field comes
        ' last.
        Datos = Right(Segment, Len(Segment) - 4)
        DatosSplit = Split(Datos, Delimiter)
        ' Fields are mapped by position across one delimiter, so the segment is treated as a flat
        ' list. With "+" as Delimiter, "CUX+2:EUR:4'" yields only index 0, and DE6347 receives
        ' "2:EUR:4'". Arguments beyond the last index present keep the values they had before the
        ' call.
        If UBound(DatosSplit) >= 0 Then DE6347 = DatosSplit(0)
        If UBound(DatosSplit) >= 1 Then DE6345 = DatosSplit(1)
        If UBound(DatosSplit) >= 2 Then DE6343 = DatosSplit(2)
        If UBound(DatosSplit) >= 3 Then DE6348 = DatosSplit(3)
        If UBound(DatosSplit) >= 4 Then DE6347_1 = DatosSplit(4)
        If UBound(DatosSplit) >= 5 Then DE6345_1 = DatosSplit(5)
        If UBound(DatosSplit) >= 6 Then DE6343_1 = DatosSplit(6)
        If UBound(DatosSplit) >= 7 Then DE6348_1 = DatosSplit(7)
        If UBound(DatosSplit) >= 8 Then DE5402 = DatosSplit(8)
        If UBound(DatosSplit) >= 9 Then DE6341 = DatosSplit(9)

    End Sub

    Public Sub SegmentDAMWrite(ByRef DE7493 As String, ByRef DE7501 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7500 As String, ByRef DE7503 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7502 As String, ByRef DE7509 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7508 As String, ByRef DE1229 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE1228 As String)

        Dim Segment As String

        ' DAM is skipped completely when DE7493 is empty, even if the other values are filled.
        If DE7493 <> "" Then
            ' The numbers passed to TratarTexto follow the same pattern in all four composites: 3,
            ' 17, 3, 35. The one exception is the first component of the second composite, which
            ' gets 4.
            Segment = "DAM+" _
                   & DESimp(Me.TratarTexto(DE7493, 3)) _
                   & DEComp(Me.TratarTexto(DE7501, 3), Me.TratarTexto(DE1131, 17), Me.TratarTexto(DE3055, 3), Me.TratarTexto(DE7500, 35), "", "", "", "", "", "") _
                   & DEComp(Me.TratarTexto(DE7503, 4), Me.TratarTexto(DE1131_1, 17), Me.TratarTexto(DE3055_1, 3), Me.TratarTexto(DE7502, 35), "", "", "", "", "", "") _
                   & DEComp(Me.TratarTexto(DE7509, 3), Me.TratarTexto(DE1131_2, 17), Me.TratarTexto(DE3055_2, 3), Me.TratarTexto(DE7508, 35), "", "", "", "", "", "") _
                   & DEComp(Me.TratarTexto(DE1229, 3), Me.TratarTexto(DE1131_3, 17), Me.TratarTexto(DE3055_3, 3), Me.TratarTexto(DE1228, 35), "", "", "", "", "", "") _
                   & "'"
            EscribeSegmento(Segment)
        End If
    End Sub

    Public Sub SegmentDAMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7493 As String, ByRef DE7501 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7500 As String, ByRef DE7503 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7502 As String, ByRef DE7509 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7508 As String, ByRef DE1229 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE1228 As String)

        Dim Datos As String
        Dim DatosSplit
        Datos = Right(Segment, Len(Segment) - 4)
        DatosSplit = Split(Datos, Delimiter)
        ' Indices 0 to 16 run in the parameter order. Each composite therefore spans four
        ' consecutive slots after the simple element at index 0. For example, DE1229 is at index
        ' 13.
        If UBound(DatosSplit) >= 0 Then DE7493 = DatosSplit(0)
        If UBound(DatosSplit) >= 1 Then DE7501 = DatosSplit(1)
        If UBound(DatosSplit) >= 2 Then DE1131 = DatosSplit(2)
        If UBound(DatosSplit) >= 3 Then DE3055 = DatosSplit(3)
        If UBound(DatosSplit) >= 4 Then DE7500 = DatosSplit(4)
        If UBound(DatosSplit) >= 5 Then DE7503 = DatosSplit(5)
        If UBound(DatosSplit) >= 6 Then DE1131_1 = DatosSplit(6)
        If UBound(DatosSplit) >= 7 Then DE3055_1 = DatosSplit(7)
        If UBound(DatosSplit) >= 8 Then DE7502 = DatosSplit(8)
        If UBound(DatosSplit) >= 9 Then DE7509 = DatosSplit(9)
        If UBound(DatosSplit) >= 10 Then DE1131_2 = DatosSplit(10)
        If UBound(DatosSplit) >= 11 Then DE3055_2 = DatosSplit(11)
        If UBound(DatosSplit) >= 12 Then DE7508 = DatosSplit(12)
        If UBound(DatosSplit) >= 13 Then DE1229 = DatosSplit(13)
        If UBound(DatosSplit) >= 14 Then DE1131_3 = DatosSplit(14)
        If UBound(DatosSplit) >= 15 Then DE3055_3 = DatosSplit(15)
        If UBound(DatosSplit) >= 16 Then DE1228 = DatosSplit(16)

    End Sub

    Public Sub SegmentDFNWrite(ByRef DE9023 As String, ByRef DE9025 As String, ByRef DE4519 As String)

        Dim Segment As String

        ' Like DAM, DFN is written only when its first element, DE9023, is not empty.
        If DE9023 <> "" Then
            Segment = "DFN+" _
                    & DESimp(Me.TratarTexto(DE9023, 3)) _
                    & DESimp(Me.TratarTexto(DE9025, 3)) _
                    & DESimp(Me.TratarTexto(DE4519, 35)) _
                    & "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    Public Sub SegmentDFNRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9023 As String, ByRef DE9025 As String, ByRef DE4519 As String)

        Dim Datos As String
        Dim DatosSplit
        ' With "+" as Delimiter, "DFN+A+B+C'" becomes "A+B+C'". That gives DE9023 = "A", DE9025 =
        ' "B" and DE4519 = "C'".
        Datos = Right(Segment, Len(Segment) - 4)
        DatosSplit = Split(Datos, Delimiter)
        If UBound(DatosSplit) >= 0 Then DE9023 = DatosSplit(0)
        If UBound(DatosSplit) >= 1 Then DE9025 = DatosSplit(1)
        If UBound(DatosSplit) >= 2 Then DE4519 = DatosSplit(2)

    End Sub

End Class
