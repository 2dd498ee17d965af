' Converts EANCOM segment text to and from individual data element values for the TOD, TPL, TSR
' and UNA segments. Each Read method drops the first four characters of the segment, splits the
' remainder on the caller's Delimiter, and copies the pieces by position into the ByRef arguments.
' Each Write method passes every value through TratarTexto and then DEComp or DESimp, adds the tag
' in front and an apostrophe at the end, and hands the result to EscribeSegmento. Read and Write
' share no state, so they can be called in any order.
Partial Public Class clsEANCOMSegmentsD96AS3
    'TERMS OF DELIVERY OR TRANSPORT
    Public Sub SegmentTODRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4055 As String, ByRef DE4215 As String, ByRef DE4053 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4052 As String, ByRef DE4052_1 As String)
        Dim Buffer As String
        Dim pars As Object
        ' Right with a negative length raises an ArgumentException, so Segment must be at least
        ' four characters long. If it is exactly four, Buffer is empty and Split returns one empty
        ' element, which sets DE4055 to "".
        Buffer = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        pars = Split(Buffer, Delimiter)
        ' Each assignment is guarded by UBound, so when the segment has fewer pieces, the
        ' remaining arguments keep whatever value the caller passed in.
        If UBound(pars) >= 0 Then DE4055 = pars(0)
        If UBound(pars) >= 1 Then DE4215 = pars(1)
        If UBound(pars) >= 2 Then DE4053 = pars(2)
        If UBound(pars) >= 3 Then DE1131 = pars(3)
        If UBound(pars) >= 4 Then DE3055 = pars(4)
        If UBound(pars) >= 5 Then DE4052 = pars(5)
        If UBound(pars) >= 6 Then DE4052_1 = pars(6)
    End Sub
    'TRANSPORT PLACEMENT
    Public Sub SegmentTPLWrite(ByRef DE8213 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE8212 As String, ByRef DE8453 As String)
        Dim Buffer As String
        ' DEComp is always called with ten arguments, and the unused slots are filled with "". The
        ' second argument of TratarTexto changes per element: 9, 3, 3, 35, 3.
        Buffer = "TPL" & "+" & DEComp(TratarTexto(DE8213, 9), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE8212, 35), TratarTexto(DE8453, 3), "", "", "", "", "") & "'"
        EscribeSegmento(Buffer)
    End Sub
    Public Sub SegmentTPLRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8213 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE8212 As String, ByRef DE8453 As String)
        Dim Buffer As String
        Dim pars As Object
        Buffer = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        pars = Split(Buffer, Delimiter)
        ' For example, Segment "TPL+A:B" with Delimiter ":" leaves "A:B" and splits into two
        ' pieces. UBound is 1, so DE8213 becomes "A", DE1131 becomes "B", and DE3055, DE8212 and
        ' DE8453 are left untouched.
        If UBound(pars) >= 0 Then DE8213 = pars(0)
        If UBound(pars) >= 1 Then DE1131 = pars(1)
        If UBound(pars) >= 2 Then DE3055 = pars(2)
        If UBound(pars) >= 3 Then DE8212 = pars(3)
        If UBound(pars) >= 4 Then DE8453 = pars(4)
    End Sub
    'TRANSPORT SERVICE REQUIREMENTS
    Public Sub SegmentTSRWrite(ByRef DE4065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7273 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7273_1 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE4219 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7085 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)
        Dim Buffer As String
        ' Four DEComp results are joined in this order. The second group carries six values and
        ' the other groups carry three each, which gives the fifteen positions that SegmentTSRRead
        ' expects.
        Buffer = "TSR" & "+" & DEComp(TratarTexto(DE4065, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE7273, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE7273_1, 3), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), "", "", "", "") & DEComp(TratarTexto(DE4219, 3), TratarTexto(DE1131_3, 3), TratarTexto(DE3055_3, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE7085, 3), TratarTexto(DE1131_4, 3), TratarTexto(DE3055_4, 3), "", "", "", "", "", "", "") & "'"
        EscribeSegmento(Buffer)
    End Sub
    Public Sub SegmentTSRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7273 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7273_1 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE4219 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7085 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)
        Dim Buffer As String
        Dim pars As Object
        Buffer = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        pars = Split(Buffer, Delimiter)
        ' Indexes run straight through all groups with no break between them. This means DE7273 is
        ' only filled from pars(3) if the first group produced exactly three pieces; if it did
        ' not, every later field is shifted.
        If UBound(pars) >= 0 Then DE4065 = pars(0)
        If UBound(pars) >= 1 Then DE1131 = pars(1)
        If UBound(pars) >= 2 Then DE3055 = pars(2)
        If UBound(pars) >= 3 Then DE7273 = pars(3)
        If UBound(pars) >= 4 Then DE1131_1 = pars(4)
        If UBound(pars) >= 5 Then DE3055_1 = pars(5)
        If UBound(pars) >= 6 Then DE7273_1 = pars(6)
        If UBound(pars) >= 7 Then DE1131_2 = pars(7)
        If UBound(pars) >= 8 Then DE3055_2 = pars(8)
        If UBound(pars) >= 9 Then DE4219 = pars(9)
        If UBound(pars) >= 10 Then DE1131_3 = pars(10)
        If UBound(pars) >= 11 Then DE3055_3 = pars(11)
        If UBound(pars) >= 12 Then DE7085 = pars(12)
        If UBound(pars) >= 13 Then DE1131_4 = pars(13)
        If UBound(pars) >= 14 Then DE3055_4 = pars(14)
    End Sub
    'SERVICE STRING ADVICE
    Public Sub SegmentUNAWrite(ByRef DEUNA1 As String, ByRef DEUNA2 As String, ByRef DEUNA3 As String, ByRef DEUNA4 As String, ByRef DEUNA5 As String, ByRef DEUNA6 As String)
        Dim Buffer As String
        ' Nothing is written unless all six values are non-empty, so a single blank value means
        ' the segment is silently skipped.
        If DEUNA1 <> "" And DEUNA2 <> "" And DEUNA3 <> "" And DEUNA4 <> "" And DEUNA5 <> "" And DEUNA6 <> "" Then
            ' Each value is passed through TratarTexto with a length argument of 1 and then
            ' DESimp, and there is no DEComp grouping as in the other Write methods.
            Buffer = "UNA" & "+" & DESimp(TratarTexto(DEUNA1, 1)) & DESimp(TratarTexto(DEUNA2, 1)) & DESimp(TratarTexto(DEUNA3, 1)) & DESimp(TratarTexto(DEUNA4, 1)) & DESimp(TratarTexto(DEUNA5, 1)) & DESimp(TratarTexto(DEUNA6, 1)) & "'"
            EscribeSegmento(Buffer)
        End If
    End Sub
    Public Sub SegmentUNARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DEUNA1 As String, ByRef DEUNA2 As String, ByRef DEUNA3 As String, ByRef DEUNA4 As String, ByRef DEUNA5 As String, ByRef DEUNA6 As String)
        Dim Buffer As String
        Dim pars As Object
        ' The same four-character strip and positional split used by the other readers is applied
        ' here, so up to six pieces fill DEUNA1 to DEUNA6 in order.
        Buffer = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        pars = Split(Buffer, Delimiter)
        If UBound(pars) >= 0 Then DEUNA1 = pars(0)
        If UBound(pars) >= 1 Then DEUNA2 = pars(1)
        If UBound(pars) >= 2 Then DEUNA3 = pars(2)
        If UBound(pars) >= 3 Then DEUNA4 = pars(3)
        If UBound(pars) >= 4 Then DEUNA5 = pars(4)
        If UBound(pars) >= 5 Then DEUNA6 = pars(5)
    End Sub

End Class
