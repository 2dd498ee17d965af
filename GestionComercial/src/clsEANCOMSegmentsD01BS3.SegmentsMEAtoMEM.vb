' Builds and parses MEA and MEM segments for this EANCOM message class. Each write method checks
' its first data element. Only when that element is non-empty does it join the tag, the fields
' grouped through DESimp and DEComp, "+" separators and a closing apostrophe, and pass the text to
' EscribeSegmento. Each read method strips the leading four characters, splits the rest on the
' caller's delimiter and copies the pieces into its ByRef arguments by position. Read and write
' list their fields in the same order.
Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' The arguments are only read here and never assigned, even though they are ByRef.
    ''' </summary>
    Public Sub SegmentMEAWrite(ByRef DE6311 As String, ByRef DE6313 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE6154 As String, ByRef DE6411 As String, ByRef DE6314 As String, ByRef DE6162 As String, ByRef DE6152 As String, ByRef DE6432 As String, ByRef DE7383 As String)

        Dim Segment As String

        ' An empty DE6311 skips the whole segment: no text is built and EscribeSegmento is not
        ' called, even if other arguments hold values.
        If DE6311 <> "" Then
            ' Each value passes through TratarTexto with its own number before grouping, except
            ' DE6162, DE6152 and DE6432, which go to DEComp unchanged. Unused composite slots are
            ' padded with empty strings so that DEComp always receives ten component arguments.
            Segment = "MEA+" & DESimp(TratarTexto(DE6311, 3)) & "+" & DEComp(TratarTexto(DE6313, 3), TratarTexto(DE6321, 3), TratarTexto(DE6155, 17), TratarTexto(DE6154, 70), "", "", "", "", "", "") & "+" & DEComp(TratarTexto(DE6411, 3), TratarTexto(DE6314, 18), DE6162, DE6152, DE6432, "", "", "", "", "") & "+" & DESimp(TratarTexto(DE7383, 3)) & "'"
            EscribeSegmento(Segment)
        End If
    End Sub

    ''' <summary>
    ''' Positions missing from the segment leave the caller's variables as they were passed in, so
    ''' reused variables keep stale values unless the caller clears them first.
    ''' </summary>
    Public Sub SegmentMEARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6311 As String, ByRef DE6313 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE6154 As String, ByRef DE6411 As String, ByRef DE6314 As String, ByRef DE6162 As String, ByRef DE6152 As String, ByRef DE6432 As String, ByRef DE7383 As String)

        Dim Campos As Object, Dat As String
        ' Drops the four-character tag and separator, so "MEA+A+B:C" becomes "A+B:C". A Segment
        ' shorter than four characters makes the length negative, and Right raises an error.
        Dat = Right(Segment, Len(Segment) - 4)

        ' With Delimiter "+", the example splits into {"A", "B:C"}. UBound is 1, so DE6311 = "A",
        ' DE6313 = "B:C" and the rest stay untouched. Each component gets its own index only if
        ' the delimiter also separates components.
        Campos = Split(Dat, Delimiter)

        ' Each guard compares UBound with the index it reads, so a short segment never indexes
        ' past the array.
        If UBound(Campos) >= 0 Then DE6311 = Campos(0)
        If UBound(Campos) >= 1 Then DE6313 = Campos(1)
        If UBound(Campos) >= 2 Then DE6321 = Campos(2)
        If UBound(Campos) >= 3 Then DE6155 = Campos(3)
        If UBound(Campos) >= 4 Then DE6154 = Campos(4)
        If UBound(Campos) >= 5 Then DE6411 = Campos(5)
        If UBound(Campos) >= 6 Then DE6314 = Campos(6)
        If UBound(Campos) >= 7 Then DE6162 = Campos(7)
        If UBound(Campos) >= 8 Then DE6152 = Campos(8)
        If UBound(Campos) >= 9 Then DE6432 = Campos(9)
        If UBound(Campos) >= 10 Then DE7383 = Campos(10)
    End Sub

    ''' <summary>
    ''' The 28 arguments are spread over one simple element and five composites, and, as in the MEA
    ''' writer, none of them is assigned.
    ''' </summary>
    Public Sub SegmentMEMWrite(ByRef DE7449 As String, ByRef DE7451 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7450 As String, ByRef DE7453 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7452 As String, ByRef DE7455 As String, ByRef DE7457 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7456 As String, ByRef DE5243 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5275_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4295 As String, ByRef DE1131_6 As String, ByRef DE3055_6 As String, ByRef DE4294 As String)

        Dim Segment As String

        ' Nothing is emitted when DE7449 is empty.
        If DE7449 <> "" Then
            ' The fourth composite is the only one that fills all ten DEComp slots; the other
            ' composites pad their unused slots with empty strings.
            Segment = "MEM+" & DESimp(TratarTexto(DE7449, 3)) & "+" & DEComp(TratarTexto(DE7451, 4), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE7450, 35), "", "", "", "", "", "") & "+" & DEComp(TratarTexto(DE7453, 3), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE7452, 35), "", "", "", "", "", "") & "+" & DEComp(TratarTexto(DE7455, 3), TratarTexto(DE7457, 9), TratarTexto(DE1131_2, 17), TratarTexto(DE3055_2, 3), TratarTexto(DE7456, 35), "", "", "", "", "") & "+" & DEComp(TratarTexto(DE5243, 9), TratarTexto(DE1131_3, 17), TratarTexto(DE3055_3, 3), TratarTexto(DE5242, 35), TratarTexto(DE5275, 6), TratarTexto(DE1131_4, 17), TratarTexto(DE3055_4, 3), TratarTexto(DE5275_1, 6), TratarTexto(DE1131_5, 17), TratarTexto(DE3055_5, 3)) & "+" & DEComp(TratarTexto(DE4295, 3), TratarTexto(DE1131_6, 17), TratarTexto(DE3055_6, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "") & "'"
            EscribeSegmento(Segment)
        End If
    End Sub


    ''' <summary>
    ''' Maps split pieces 0 to 27 onto the 28 fields in SegmentMEMWrite's order. The same
    ''' four-character strip, short-segment error and leave-unchanged behaviour as in SegmentMEARead
    ''' apply.
    ''' </summary>
    Public Sub SegmentMEMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7449 As String, ByRef DE7451 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7450 As String, ByRef DE7453 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7452 As String, ByRef DE7455 As String, ByRef DE7457 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7456 As String, ByRef DE5243 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5275_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4295 As String, ByRef DE1131_6 As String, ByRef DE3055_6 As String, ByRef DE4294 As String)

        Dim Campos As Object, Dat As String
        Dat = Right(Segment, Len(Segment) - 4)

        Campos = Split(Dat, Delimiter)

        If UBound(Campos) >= 0 Then DE7449 = Campos(0)
        If UBound(Campos) >= 1 Then DE7451 = Campos(1)
        If UBound(Campos) >= 2 Then DE1131 = Campos(2)
        If UBound(Campos) >= 3 Then DE3055 = Campos(3)
        If UBound(Campos) >= 4 Then DE7450 = Campos(4)
        If UBound(Campos) >= 5 Then DE7453 = Campos(5)
        If UBound(Campos) >= 6 Then DE1131_1 = Campos(6)
        If UBound(Campos) >= 7 Then DE3055_1 = Campos(7)
        If UBound(Campos) >= 8 Then DE7452 = Campos(8)
        If UBound(Campos) >= 9 Then DE7455 = Campos(9)
        If UBound(Campos) >= 10 Then DE7457 = Campos(10)
        If UBound(Campos) >= 11 Then DE1131_2 = Campos(11)
        If UBound(Campos) >= 12 Then DE3055_2 = Campos(12)
        If UBound(Campos) >= 13 Then DE7456 = Campos(13)
        If UBound(Campos) >= 14 Then DE5243 = Campos(14)
        If UBound(Campos) >= 15 Then DE1131_3 = Campos(15)
        If UBound(Campos) >= 16 Then DE3055_3 = Campos(16)
        If UBound(Campos) >= 17 Then DE5242 = Campos(17)
        If UBound(Campos) >= 18 Then DE5275 = Campos(18)
        If UBound(Campos) >= 19 Then DE1131_4 = Campos(19)
        If UBound(Campos) >= 20 Then DE3055_4 = Campos(20)
        If UBound(Campos) >= 21 Then DE5275_1 = Campos(21)
        If UBound(Campos) >= 22 Then DE1131_5 = Campos(22)
        If UBound(Campos) >= 23 Then DE3055_5 = Campos(23)
        If UBound(Campos) >= 24 Then DE4295 = Campos(24)
        If UBound(Campos) >= 25 Then DE1131_6 = Campos(25)
        If UBound(Campos) >= 26 Then DE3055_6 = Campos(26)
        ' Index 27 is the last piece read, and any further pieces from the split are ignored.
        If UBound(Campos) >= 27 Then DE4294 = Campos(27)
    End Sub

End Class
