' Reads and writes two EANCOM segments, GID and GIN, held as flat text lines. The read methods
' drop the first four characters of the segment and split the rest on the caller's delimiter. They
' then copy the pieces, in order, into ByRef outputs. The write method builds one GIN line through
' DESimp, DEComp and TratarTexto and passes it to EscribeSegmento. The methods share no fields, so
' they can be called in any order.
Partial Public Class clsEANCOMSegmentsD01BS3


    'GIDSegment GROUP Identify an Item Data (Dimensions)
    Public Sub SegmentGIDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1496 As String, ByRef DE7224 As String, ByRef DE7065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7064 As String, _
        ByRef DE7233 As String, ByRef DE7224_1 As String, ByRef DE7065_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7064_1 As String, ByRef DE7233_1 As String, ByRef DE7224_2 As String, ByRef DE7065_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7064_2 As String, _
        ByRef DE7233_2 As String, ByRef DE7224_3 As String, ByRef DE7065_3 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7064_3 As String, ByRef DE7233_3 As String, ByRef DE7224_4 As String, ByRef DE7065_4 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE7064_4 As String, _
        ByRef DE7233_4 As String)

        Dim Temp As String
        Dim vec

        ' Right with Len - 4 keeps everything after the first four characters, so "GID+1+5:CT"
        ' becomes "1+5:CT". A segment shorter than four characters gives a negative length, and
        ' Right then raises an error.
        Temp = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        ' Only the one delimiter splits the text, so with "+" the piece "5:CT" stays whole. Pieces
        ' are assigned by position alone, with no check of which data element they belong to.
        vec = Split(Temp, Delimiter)

        ' Each output is written only when its index exists. Outputs past the last piece keep
        ' whatever value the caller passed in, so a reused variable can carry over data from an
        ' earlier segment.
        If UBound(vec) >= 0 Then DE1496 = vec(0)
        If UBound(vec) >= 1 Then DE7224 = vec(1)
        If UBound(vec) >= 2 Then DE7065 = vec(2)
        If UBound(vec) >= 3 Then DE1131 = vec(3)
        If UBound(vec) >= 4 Then DE3055 = vec(4)
        If UBound(vec) >= 5 Then DE7064 = vec(5)
        If UBound(vec) >= 6 Then DE7233 = vec(6)

        ' Pieces 7 to 30 form four more groups of six, in the same order as pieces 1 to 6. Group k
        ' starts at index 1 + 6k, so the _3 group starts at 19.
        If UBound(vec) >= 7 Then DE7224_1 = vec(7)
        If UBound(vec) >= 8 Then DE7065_1 = vec(8)
        If UBound(vec) >= 9 Then DE1131_1 = vec(9)
        If UBound(vec) >= 10 Then DE3055_1 = vec(10)
        If UBound(vec) >= 11 Then DE7064_1 = vec(11)
        If UBound(vec) >= 12 Then DE7233_1 = vec(12)

        If UBound(vec) >= 13 Then DE7224_2 = vec(13)
        If UBound(vec) >= 14 Then DE7065_2 = vec(14)
        If UBound(vec) >= 15 Then DE1131_2 = vec(15)
        If UBound(vec) >= 16 Then DE3055_2 = vec(16)
        If UBound(vec) >= 17 Then DE7064_2 = vec(17)
        If UBound(vec) >= 18 Then DE7233_2 = vec(18)

        If UBound(vec) >= 19 Then DE7224_3 = vec(19)
        If UBound(vec) >= 20 Then DE7065_3 = vec(20)
        If UBound(vec) >= 21 Then DE1131_3 = vec(21)
        If UBound(vec) >= 22 Then DE3055_3 = vec(22)
        If UBound(vec) >= 23 Then DE7064_3 = vec(23)
        If UBound(vec) >= 24 Then DE7233_3 = vec(24)

        If UBound(vec) >= 25 Then DE7224_4 = vec(25)
        If UBound(vec) >= 26 Then DE7065_4 = vec(26)
        If UBound(vec) >= 27 Then DE1131_4 = vec(27)
        If UBound(vec) >= 28 Then DE3055_4 = vec(28)
        If UBound(vec) >= 29 Then DE7064_4 = vec(29)
        If UBound(vec) >= 30 Then DE7233_4 = vec(30)

    End Sub


    'GINSegment GROUP Number identification
    Public Sub SegmentGINWrite(ByRef DE7405 As String, ByRef DE7402 As String, ByRef DE7402_1 As String, ByRef DE7402_2 As String, ByRef DE7402_3 As String, ByRef DE7402_4 As String, ByRef DE7402_5 As String, ByRef DE7402_6 As String, ByRef DE7402_7 As String, ByRef DE7402_8 As String, ByRef DE7402_9 As String)
        ' The ten number values are taken two at a time into five DEComp calls. Each call pads the
        ' other eight slots with empty strings.
        Dim strLine As String

        ' Nothing is emitted unless both the qualifier and the first number are non-empty. Later
        ' number pairs alone never produce a GIN line.
        If DE7405 <> "" And DE7402 <> "" Then

            'GIN  <- Id Segmento
            '+30<- DE7405  Qualifier of the number in  1367
            'VS<- DE7402  2396
            ':1<- DE7402_1  1373
            ':7<- DE7402_2
            ':8<- DE7402_3  C206
            '<-DE7402_4
            '<-DE7402_5
            '<-DE7402_6
            '<-DE7402_7
            '<-DE7402_8   C206
            '<-DE7402_9   C206


            strLine = "GIN+" _
                        & DESimp(TratarTexto(DE7405, 3)) _
                        & DEComp(TratarTexto(DE7402, 35), TratarTexto(DE7402_1, 35), "", "", "", "", "", "", "", "") _
                        & DEComp(TratarTexto(DE7402_2, 35), TratarTexto(DE7402_3, 35), "", "", "", "", "", "", "", "") _
                        & DEComp(TratarTexto(DE7402_4, 35), TratarTexto(DE7402_5, 35), "", "", "", "", "", "", "", "") _
                        & DEComp(TratarTexto(DE7402_6, 35), TratarTexto(DE7402_7, 35), "", "", "", "", "", "", "", "") _
                        & DEComp(TratarTexto(DE7402_8, 35), TratarTexto(DE7402_9, 35), "", "", "", "", "", "", "", "") _
                        & "'"

            ' The extra parentheses make strLine an expression, so EscribeSegmento gets a copy and
            ' cannot change strLine even through a ByRef parameter.
            EscribeSegmento((strLine))

        End If


    End Sub
    ''' <summary>
    ''' Index 0 is the qualifier and indexes 1 to 10 are the ten numbers, in the order the write
    ''' method uses. This matches only when Delimiter also separates the composite parts. With "+"
    ''' alone, "30+VS:1" gives DE7405 "30" and DE7402 "VS:1".
    ''' </summary>
    Public Sub SegmentGINRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7405 As String, ByRef DE7402 As String, ByRef DE7402_1 As String, ByRef DE7402_2 As String, ByRef DE7402_3 As String, ByRef DE7402_4 As String, ByRef DE7402_5 As String, ByRef DE7402_6 As String, ByRef DE7402_7 As String, ByRef DE7402_8 As String, ByRef DE7402_9 As String)

        Dim Temp As String
        Dim vec

        Temp = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        vec = Split(Temp, Delimiter)

        ' As in the GID reader, any output without a matching piece keeps the value it came in
        ' with.
        If UBound(vec) >= 0 Then DE7405 = vec(0)
        If UBound(vec) >= 1 Then DE7402 = vec(1)
        If UBound(vec) >= 2 Then DE7402_1 = vec(2)
        If UBound(vec) >= 3 Then DE7402_2 = vec(3)
        If UBound(vec) >= 4 Then DE7402_3 = vec(4)
        If UBound(vec) >= 5 Then DE7402_4 = vec(5)
        If UBound(vec) >= 6 Then DE7402_5 = vec(6)
        If UBound(vec) >= 7 Then DE7402_6 = vec(7)
        If UBound(vec) >= 8 Then DE7402_7 = vec(8)
        If UBound(vec) >= 9 Then DE7402_8 = vec(9)
        If UBound(vec) >= 10 Then DE7402_9 = vec(10)


    End Sub


End Class
