Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' Builds the MEA segment from eleven fields and writes it. Each component group passes exactly
    ''' ten values to DEComp, padded with empty strings.
    ''' </summary>
    Public Sub SegmentMEAWrite(ByRef DE6311 As String, ByRef DE6313 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE6154 As String, ByRef DE6411 As String, ByRef DE6314 As String, ByRef DE6162 As String, ByRef DE6152 As String, ByRef DE6432 As String, ByRef DE7383 As String)

        Dim Segment As String

        ' Nothing is written when the first field is empty, even if other fields hold values.
        If DE6311 <> "" Then
            ' The number passed to TratarTexto with each field is its maximum length. Component
            ' order must match the read mapping in SegmentMEARead.
            Segment = "MEA+" & DESimp(TratarTexto(DE6311, 3)) & "+" & DEComp(TratarTexto(DE6313, 3), TratarTexto(DE6321, 3), TratarTexto(DE6155, 17), TratarTexto(DE6154, 70), "", "", "", "", "", "") & "+" & DEComp(TratarTexto(DE6411, 3), TratarTexto(DE6314, 18), DE6162, DE6152, DE6432, "", "", "", "", "") & "+" & DESimp(TratarTexto(DE7383, 3)) & "'"
            EscribeSegmento(Segment)
        End If
    End Sub

    ''' <summary>
    ''' Reads an MEA segment into the eleven ByRef fields, matched by position after splitting on
    ''' Delimiter.
    ''' </summary>
    Public Sub SegmentMEARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6311 As String, ByRef DE6313 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE6154 As String, ByRef DE6411 As String, ByRef DE6314 As String, ByRef DE6162 As String, ByRef DE6152 As String, ByRef DE6432 As String, ByRef DE7383 As String)

        Dim Delimiter1 As Object, Dat As String
        ' Drops the four-character tag, such as "MEA+". A Segment shorter than four characters
        ' makes Right fail with a negative length.
        Dat = Right(Segment, Len(Segment) - 4)

        Delimiter1 = Split(Dat, Delimiter)

        ' Fields past the last piece are not assigned and keep whatever the caller passed in. For
        ' example, "MEA+AAE+X" split on "+" sets DE6311 = "AAE" and DE6313 = "X", and leaves the
        ' other nine unchanged.
        If UBound(Delimiter1) >= 0 Then DE6311 = Delimiter1(0)
        If UBound(Delimiter1) >= 1 Then DE6313 = Delimiter1(1)
        If UBound(Delimiter1) >= 2 Then DE6321 = Delimiter1(2)
        If UBound(Delimiter1) >= 3 Then DE6155 = Delimiter1(3)
        If UBound(Delimiter1) >= 4 Then DE6154 = Delimiter1(4)
        If UBound(Delimiter1) >= 5 Then DE6411 = Delimiter1(5)
        If UBound(Delimiter1) >= 6 Then DE6314 = Delimiter1(6)
        If UBound(Delimiter1) >= 7 Then DE6162 = Delimiter1(7)
        If UBound(Delimiter1) >= 8 Then DE6152 = Delimiter1(8)
        If UBound(Delimiter1) >= 9 Then DE6432 = Delimiter1(9)
        If UBound(Delimiter1) >= 10 Then DE7383 = Delimiter1(10)
    End Sub

    ''' <summary>
    ''' Builds the MEM segment from 28 fields in five component groups. The fourth group uses all
    ''' ten DEComp slots.
    ''' </summary>
    Public Sub SegmentMEMWrite(ByRef DE7449 As String, ByRef DE7451 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7450 As String, ByRef DE7453 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7452 As String, ByRef DE7455 As String, ByRef DE7457 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7456 As String, ByRef DE5243 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5275_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4295 As String, ByRef DE1131_6 As String, ByRef DE3055_6 As String, ByRef DE4294 As String)

        Dim Segment As String

        ' Nothing is written unless DE7449 is filled.
        If DE7449 <> "" Then
            ' Group order and lengths must stay aligned with the index mapping in SegmentMEMRead.
            Segment = "MEM+" & DESimp(TratarTexto(DE7449, 3)) & "+" & DEComp(TratarTexto(DE7451, 4), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE7450, 35), "", "", "", "", "", "") & "+" & DEComp(TratarTexto(DE7453, 3), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE7452, 35), "", "", "", "", "", "") & "+" & DEComp(TratarTexto(DE7455, 3), TratarTexto(DE7457, 9), TratarTexto(DE1131_2, 17), TratarTexto(DE3055_2, 3), TratarTexto(DE7456, 35), "", "", "", "", "") & "+" & DEComp(TratarTexto(DE5243, 9), TratarTexto(DE1131_3, 17), TratarTexto(DE3055_3, 3), TratarTexto(DE5242, 35), TratarTexto(DE5275, 6), TratarTexto(DE1131_4, 17), TratarTexto(DE3055_4, 3), TratarTexto(DE5275_1, 6), TratarTexto(DE1131_5, 17), TratarTexto(DE3055_5, 3)) & "+" & DEComp(TratarTexto(DE4295, 3), TratarTexto(DE1131_6, 17), TratarTexto(DE3055_6, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "") & "'"
            EscribeSegmento(Segment)
        End If
    End Sub


    ''' <summary>
    ''' Reads an MEM segment into 28 fields by position. Pieces 0 to 27 map in the same order as the
    ''' parameters.
    ''' </summary>
    Public Sub SegmentMEMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7449 As String, ByRef DE7451 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7450 As String, ByRef DE7453 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7452 As String, ByRef DE7455 As String, ByRef DE7457 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7456 As String, ByRef DE5243 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5275_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4295 As String, ByRef DE1131_6 As String, ByRef DE3055_6 As String, ByRef DE4294 As String)

        Dim Delimiter1 As Object, Dat As String
        ' Drops the four-character tag. Segment must be at least four characters long.
        Dat = Right(Segment, Len(Segment) - 4)

        Delimiter1 = Split(Dat, Delimiter)

        ' Fields with no matching piece keep their previous values, so callers reusing variables
        ' should clear them first.
        If UBound(Delimiter1) >= 0 Then DE7449 = Delimiter1(0)
        If UBound(Delimiter1) >= 1 Then DE7451 = Delimiter1(1)
        If UBound(Delimiter1) >= 2 Then DE1131 = Delimiter1(2)
        If UBound(Delimiter1) >= 3 Then DE3055 = Delimiter1(3)
        If UBound(Delimiter1) >= 4 Then DE7450 = Delimiter1(4)
        If UBound(Delimiter1) >= 5 Then DE7453 = Delimiter1(5)
        If UBound(Delimiter1) >= 6 Then DE1131_1 = Delimiter1(6)
        If UBound(Delimiter1) >= 7 Then DE3055_1 = Delimiter1(7)
        If UBound(Delimiter1) >= 8 Then DE7452 = Delimiter1(8)
        If UBound(Delimiter1) >= 9 Then DE7455 = Delimiter1(9)
        If UBound(Delimiter1) >= 10 Then DE7457 = Delimiter1(10)
        If UBound(Delimiter1) >= 11 Then DE1131_2 = Delimiter1(11)
        If UBound(Delimiter1) >= 12 Then DE3055_2 = Delimiter1(12)
        If UBound(Delimiter1) >= 13 Then DE7456 = Delimiter1(13)
        If UBound(Delimiter1) >= 14 Then DE5243 = Delimiter1(14)
        If UBound(Delimiter1) >= 15 Then DE1131_3 = Delimiter1(15)
        If UBound(Delimiter1) >= 16 Then DE3055_3 = Delimiter1(16)
        If UBound(Delimiter1) >= 17 Then DE5242 = Delimiter1(17)
        If UBound(Delimiter1) >= 18 Then DE5275 = Delimiter1(18)
        If UBound(Delimiter1) >= 19 Then DE1131_4 = Delimiter1(19)
        If UBound(Delimiter1) >= 20 Then DE3055_4 = Delimiter1(20)
        If UBound(Delimiter1) >= 21 Then DE5275_1 = Delimiter1(21)
        If UBound(Delimiter1) >= 22 Then DE1131_5 = Delimiter1(22)
        If UBound(Delimiter1) >= 23 Then DE3055_5 = Delimiter1(23)
        If UBound(Delimiter1) >= 24 Then DE4295 = Delimiter1(24)
        If UBound(Delimiter1) >= 25 Then DE1131_6 = Delimiter1(25)
        If UBound(Delimiter1) >= 26 Then DE3055_6 = Delimiter1(26)
        If UBound(Delimiter1) >= 27 Then DE4294 = Delimiter1(27)
    End Sub

End Class
