' Builds and parses the ASI, ATT, AUT, BAS and BGM segments, with one Write and one Read routine
' for each tag. Each Write routine starts from the three-letter tag and a plus sign and appends
' the values in order, each passed through TratarTexto and wrapped in DEComp for grouped values or
' DESimp for single ones. It then closes the line with an apostrophe and hands it to
' EscribeSegmento. Each Read routine works by position: it drops the first four characters, splits
' the rest on the caller's delimiter and copies the pieces into its ByRef parameters in their
' declared order. The routines keep no state of their own.
Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' Writes nothing when DE9428 is empty, so a missing first value suppresses the whole segment;
    ''' the other six values may be empty. Every DEComp call gets ten arguments, with the unused
    ''' trailing ones passed as empty strings.
    ''' </summary>
    Sub SegmentASIWrite(ByRef DE9428 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)
        If DE9428 <> "" Then
            Dim vStrLinea As String
            vStrLinea = "ASI+"
            vStrLinea = vStrLinea & DEComp(TratarTexto(DE9428, 35), TratarTexto(DE7405, 3), "", "", "", "", "", "", "", "")
            vStrLinea = vStrLinea & DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "")
            vStrLinea = vStrLinea & DESimp(TratarTexto(DE4405, 3))
            vStrLinea = vStrLinea & DESimp(TratarTexto(DE4513, 3))

            ' The apostrophe closes the segment, so it must stay after the last appended element.
            vStrLinea = vStrLinea & "'"
            EscribeSegmento(vStrLinea)
        End If
    End Sub
    ''' <summary>
    ''' Parameter n gets piece n of the split. A segment with fewer pieces leaves the later
    ''' parameters holding whatever the caller passed in.
    ''' </summary>
    Sub SegmentASIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9428 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)

        Dim arrCampos
        Dim vStrLinea As String

        ' Drops a four-character prefix such as "ASI+" without checking the tag. A Segment shorter
        ' than four characters gives a negative length, which Right rejects with an exception.
        vStrLinea = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        ' With Delimiter "+" and Segment "ASI+X+Y", the remainder "X+Y" splits into two pieces.
        ' DE9428 becomes "X", DE7405 becomes "Y", and DE3039 through DE4513 keep their prior
        ' values.
        arrCampos = Split(vStrLinea, Delimiter)

        ' Split returns at least one piece even for an empty remainder, so this first test always
        ' passes and DE9428 is always overwritten, possibly with an empty string.
        If UBound(arrCampos) >= 0 Then DE9428 = arrCampos(0)
        If UBound(arrCampos) >= 1 Then DE7405 = arrCampos(1)
        If UBound(arrCampos) >= 2 Then DE3039 = arrCampos(2)
        If UBound(arrCampos) >= 3 Then DE1131 = arrCampos(3)
        If UBound(arrCampos) >= 4 Then DE3055 = arrCampos(4)
        If UBound(arrCampos) >= 5 Then DE4405 = arrCampos(5)
        If UBound(arrCampos) >= 6 Then DE4513 = arrCampos(6)

    End Sub
    ''' <summary>
    ''' Skipped entirely when DE9017 is empty. The suffixed DE1131_1 and DE3055_1 feed the second
    ''' DEComp group, so the two groups never share a value.
    ''' </summary>
    Sub SegmentATTWrite(ByRef DE9017 As String, ByRef DE9021 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9020 As String, ByRef DE9019 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9018 As String)
        If DE9017 <> "" Then
            Dim vStrLinea As String
            vStrLinea = "ATT+"
            vStrLinea = vStrLinea & DESimp(TratarTexto(DE9017, 3))
            vStrLinea = vStrLinea & DEComp(TratarTexto(DE9021, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE9020, 70), "", "", "", "", "", "")
            vStrLinea = vStrLinea & DEComp(TratarTexto(DE9019, 17), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE9018, 256), "", "", "", "", "", "")
            vStrLinea = vStrLinea & "'"
            EscribeSegmento(vStrLinea)
        End If
    End Sub
    ''' <summary>
    ''' Same positional scheme as the ASI reader with up to nine pieces; DE1131_1 and DE3055_1 take
    ''' zero-based pieces 6 and 7.
    ''' </summary>
    Sub SegmentATTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9017 As String, ByRef DE9021 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9020 As String, ByRef DE9019 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9018 As String)

        Dim arrCampos
        Dim vStrLinea As String

        vStrLinea = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        arrCampos = Split(vStrLinea, Delimiter)

        If UBound(arrCampos) >= 0 Then DE9017 = arrCampos(0)
        If UBound(arrCampos) >= 1 Then DE9021 = arrCampos(1)
        If UBound(arrCampos) >= 2 Then DE1131 = arrCampos(2)
        If UBound(arrCampos) >= 3 Then DE3055 = arrCampos(3)
        If UBound(arrCampos) >= 4 Then DE9020 = arrCampos(4)
        If UBound(arrCampos) >= 5 Then DE9019 = arrCampos(5)
        If UBound(arrCampos) >= 6 Then DE1131_1 = arrCampos(6)
        If UBound(arrCampos) >= 7 Then DE3055_1 = arrCampos(7)
        If UBound(arrCampos) >= 8 Then DE9018 = arrCampos(8)
    End Sub
    ''' <summary>
    ''' Nothing is written when DE9280 is empty, even if DE9282 holds text.
    ''' </summary>
    Sub SegmentAUTWrite(ByRef DE9280 As String, ByRef DE9282 As String)
        If DE9280 <> "" Then
            Dim vStrLinea As String
            vStrLinea = "AUT+" & DESimp(TratarTexto(DE9280, 35)) & DESimp(TratarTexto(DE9282, 35))
            vStrLinea = vStrLinea & "'"
            EscribeSegmento(vStrLinea)
        End If
    End Sub
    ''' <summary>
    ''' Reads at most two pieces; any further pieces are ignored.
    ''' </summary>
    Sub SegmentAUTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9280 As String, ByRef DE9282 As String)

        Dim arrCampos
        Dim vStrLinea As String

        vStrLinea = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        arrCampos = Split(vStrLinea, Delimiter)

        If UBound(arrCampos) >= 0 Then DE9280 = arrCampos(0)
        If UBound(arrCampos) >= 1 Then DE9282 = arrCampos(1)
    End Sub

    ''' <summary>
    ''' Skipped when DE9045 is empty; the remaining four values form a single DEComp group.
    ''' </summary>
    Sub SegmentBASWrite(ByRef DE9045 As String, ByRef DE9047 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9046 As String)
        If DE9045 <> "" Then
            Dim vStrLinea As String
            vStrLinea = "BAS+" & DESimp(TratarTexto(DE9045, 3))
            vStrLinea = vStrLinea & DEComp(TratarTexto(DE9047, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE9046, 35), "", "", "", "", "", "")
            vStrLinea = vStrLinea & "'"
            EscribeSegmento(vStrLinea)
        End If
    End Sub
    ''' <summary>
    ''' Up to five pieces, taken in the order SegmentBASWrite appends them.
    ''' </summary>
    Sub SegmentBASRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9045 As String, ByRef DE9047 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9046 As String)

        Dim arrCampos
        Dim vStrLinea As String

        vStrLinea = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        arrCampos = Split(vStrLinea, Delimiter)

        If UBound(arrCampos) >= 0 Then DE9045 = arrCampos(0)
        If UBound(arrCampos) >= 1 Then DE9047 = arrCampos(1)
        If UBound(arrCampos) >= 2 Then DE1131 = arrCampos(2)
        If UBound(arrCampos) >= 3 Then DE3055 = arrCampos(3)
        If UBound(arrCampos) >= 4 Then DE9046 = arrCampos(4)
    End Sub
    'Beginning of Message Segment
    Sub SegmentBGMWrite(ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE1004 As String, ByRef DE1056 As String, ByRef DE1060 As String, ByRef DE1225 As String, ByRef DE4343 As String)
        ' Unlike the other writers this one has no guard, so a BGM segment is emitted on every
        ' call, even when all nine values are empty.
        Dim vStrLinea As String
        vStrLinea = "BGM+"
        vStrLinea = vStrLinea & DEComp(TratarTexto(DE1001, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE1000, 35), "", "", "", "", "", "") '  S1 Composite C002
        vStrLinea = vStrLinea & DEComp(TratarTexto(DE1004, 35), TratarTexto(DE1056, 9), TratarTexto(DE1060, 6), "", "", "", "", "", "", "") 'S2 Composite C106
        vStrLinea = vStrLinea & DESimp(TratarTexto(DE1225, 3))
        vStrLinea = vStrLinea & DESimp(TratarTexto(DE4343, 3))
        vStrLinea = vStrLinea & "'"
        EscribeSegmento(vStrLinea)
    End Sub
    ''' <summary>
    ''' The nine pieces cover the four values of the first group, the three of the second group and
    ''' then the two single values, in that order.
    ''' </summary>
    Sub SegmentBGMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE1004 As String, ByRef DE1056 As String, ByRef DE1060 As String, ByRef DE1225 As String, ByRef DE4343 As String)

        Dim arrCampos
        Dim vStrLinea As String

        vStrLinea = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        arrCampos = Split(vStrLinea, Delimiter)

        If UBound(arrCampos) >= 0 Then DE1001 = arrCampos(0)
        If UBound(arrCampos) >= 1 Then DE1131 = arrCampos(1)
        If UBound(arrCampos) >= 2 Then DE3055 = arrCampos(2)
        If UBound(arrCampos) >= 3 Then DE1000 = arrCampos(3)
        If UBound(arrCampos) >= 4 Then DE1004 = arrCampos(4)
        If UBound(arrCampos) >= 5 Then DE1056 = arrCampos(5)
        If UBound(arrCampos) >= 6 Then DE1060 = arrCampos(6)
        If UBound(arrCampos) >= 7 Then DE1225 = arrCampos(7)
        If UBound(arrCampos) >= 8 Then DE4343 = arrCampos(8)
    End Sub
End Class
