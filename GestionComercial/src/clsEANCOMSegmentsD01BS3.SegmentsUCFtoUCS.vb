' Builds and parses four EANCOM service segments: UCF, UCI and UCM, plus the short UCS. Each Write
' method first checks that certain arguments are non-empty. It then builds the segment text from
' its tag, from elements produced by DESimp and DEComp, and a closing apostrophe, and passes that
' text to EscribeSegmento. If a checked argument is empty, nothing is emitted. Each Read method
' drops the first four characters of the segment, splits the rest on the caller's delimiter and
' copies the pieces by position into its ByRef arguments; UCS has a Write method only.
Partial Public Class clsEANCOMSegmentsD01BS3

    Public Sub SegmentUCFWrite(ByRef DE0048 As String, _
                                 ByRef DE0040 As String, _
                                     ByRef DE0007 As String, _
                                     ByRef DE0044 As String, _
                                     ByRef DE0007_1 As String, _
                                     ByRef DE0083 As String, _
                                     ByRef DE0085 As String, _
                                     ByRef DE0013 As String, _
                                     ByRef DE0098 As String, _
                                     ByRef DE0104 As String)
        Dim Segment As String

        ' Only DE0048, DE0040, DE0044 and DE0083 are required. Because And is used rather than
        ' AndAlso, all four tests are evaluated. If any of them is empty, the sub ends without
        ' writing and gives the caller no sign that the segment was skipped.
        If DE0048 <> "" And DE0040 <> "" And DE0044 <> "" And DE0083 <> "" Then
            ' Each text argument goes through TratarTexto with its own limit (14, 35, 4 or 3),
            ' while DE0098 and DE0104 reach DEComp unprocessed. Each composite fills its unused
            ' component slots with empty strings, so only the first two slots carry values here.
            Segment = "UCF+" & _
                            DESimp(TratarTexto(DE0048, 14)) & _
                            DEComp(TratarTexto(DE0040, 35), TratarTexto(DE0007, 4), "", "", "", "", "", "", "", "") & _
                            DEComp(TratarTexto(DE0044, 35), TratarTexto(DE0007_1, 4), "", "", "", "", "", "", "", "") & _
                            DESimp(TratarTexto(DE0083, 3)) & _
                            DESimp(TratarTexto(DE0085, 3)) & _
                            DESimp(TratarTexto(DE0013, 3)) & _
                            DEComp(DE0098, DE0104, "", "", "", "", "", "", "", "") & _
                            "'"

            EscribeSegmento(Segment)
        End If

    End Sub

    Public Sub SegmentUCFRead(ByRef Segment As String, ByRef Delimiter As String, _
                                 ByRef DE0048 As String, _
                                     ByRef DE0040 As String, _
                                     ByRef DE0007 As String, _
                                     ByRef DE0044 As String, _
                                     ByRef DE0007_1 As String, _
                                     ByRef DE0083 As String, _
                                     ByRef DE0085 As String, _
                                     ByRef DE0013 As String, _
                                     ByRef DE0098 As String, _
                                     ByRef DE0104 As String)
        Dim CleanSegment As String, SplitSegment As Object
        ' Segment must be at least four characters long; otherwise the length given to
        ' Strings.Right is negative and the call throws. The first four characters are dropped
        ' unchecked, so the input is expected to start with the tag and its separator, as in
        ' "UCF+".
        CleanSegment = Strings.Right(Segment, Len(Segment) - 4)

        ' Splitting empty text returns a single empty element, so UBound is at least 0 and DE0048
        ' is always assigned.
        SplitSegment = Split(CleanSegment, Delimiter)

        ' Each guard assigns only when that slot exists, so arguments past the end of the split
        ' keep the values the caller passed in. For example, "UCF+A+B+C" with Delimiter "+" gives
        ' ["A","B","C"] and UBound 2, so DE0048="A", DE0040="B", DE0007="C", and the other seven
        ' arguments stay unchanged.
        If UBound(SplitSegment) >= 0 Then DE0048 = SplitSegment(0)
        If UBound(SplitSegment) >= 1 Then DE0040 = SplitSegment(1)
        ' Slots are counted as one flat list, so the component DE0007 takes slot 2 right after
        ' DE0040. Text that uses different separators for elements and components will not line up
        ' with a single Delimiter.
        If UBound(SplitSegment) >= 2 Then DE0007 = SplitSegment(2)
        If UBound(SplitSegment) >= 3 Then DE0044 = SplitSegment(3)
        If UBound(SplitSegment) >= 4 Then DE0007_1 = SplitSegment(4)
        If UBound(SplitSegment) >= 5 Then DE0083 = SplitSegment(5)
        If UBound(SplitSegment) >= 6 Then DE0085 = SplitSegment(6)
        If UBound(SplitSegment) >= 7 Then DE0013 = SplitSegment(7)
        If UBound(SplitSegment) >= 8 Then DE0098 = SplitSegment(8)
        If UBound(SplitSegment) >= 9 Then DE0104 = SplitSegment(9)
    End Sub

    Public Sub SegmentUCIWrite(ByRef DE0020 As String, _
                                 ByRef DE0004 As String, _
                                     ByRef DE0007 As String, _
                                     ByRef DE0008 As String, _
                                     ByRef DE0010 As String, _
                                     ByRef DE0007_1 As String, _
                                     ByRef DE0014 As String, _
                                     ByRef DE0083 As String, _
                                     ByRef DE0085 As String, _
                                     ByRef DE0013 As String, _
                                     ByRef DE0098 As String, _
                                     ByRef DE0104 As String)
        Dim Segment As String

        ' Here the required set is DE0020, DE0004, DE0010 and DE0083. An empty DE0007, DE0008,
        ' DE0014, DE0085 or DE0013 does not stop the write.
        If DE0020 <> "" And DE0004 <> "" And DE0010 <> "" And DE0083 <> "" Then
            Segment = "UCI+" & _
                            DESimp(TratarTexto(DE0020, 14)) & _
                            DEComp(TratarTexto(DE0004, 35), TratarTexto(DE0007, 4), TratarTexto(DE0008, 14), "", "", "", "", "", "", "") & _
                            DEComp(TratarTexto(DE0010, 35), TratarTexto(DE0007_1, 4), TratarTexto(DE0014, 14), "", "", "", "", "", "", "") & _
                            DESimp(TratarTexto(DE0083, 3)) & _
                            DESimp(TratarTexto(DE0085, 3)) & _
                            DESimp(TratarTexto(DE0013, 3)) & _
                            DEComp(DE0098, DE0104, "", "", "", "", "", "", "", "") & _
                            "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    Public Sub SegmentUCIRead(ByRef Segment As String, ByRef Delimiter As String, _
                                 ByRef DE0020 As String, _
                                 ByRef DE0004 As String, _
                                 ByRef DE0007 As String, _
                                 ByRef DE0008 As String, _
                                 ByRef DE0010 As String, _
                                 ByRef DE0007_1 As String, _
                                 ByRef DE0014 As String, _
                                 ByRef DE0083 As String, _
                                 ByRef DE0085 As String, _
                                 ByRef DE0013 As String, _
                                 ByRef DE0098 As String, _
                                 ByRef DE0104 As String)
        Dim CleanSegment As String, SplitSegment As Object

        ' This read has the same four-character minimum and tag assumption as SegmentUCFRead.
        CleanSegment = Strings.Right(Segment, Len(Segment) - 4)

        SplitSegment = Split(CleanSegment, Delimiter)

        ' Twelve slots are read in flat order. DE0007 and DE0008 fill slots 2 and 3 between DE0004
        ' and DE0010, and DE0014 fills slot 6, which moves DE0083 to slot 7. Any slot missing from
        ' the input leaves the matching argument as the caller passed it.
        If UBound(SplitSegment) >= 0 Then DE0020 = SplitSegment(0)
        If UBound(SplitSegment) >= 1 Then DE0004 = SplitSegment(1)
        If UBound(SplitSegment) >= 2 Then DE0007 = SplitSegment(2)
        If UBound(SplitSegment) >= 3 Then DE0008 = SplitSegment(3)
        If UBound(SplitSegment) >= 4 Then DE0010 = SplitSegment(4)
        If UBound(SplitSegment) >= 5 Then DE0007_1 = SplitSegment(5)
        If UBound(SplitSegment) >= 6 Then DE0014 = SplitSegment(6)
        If UBound(SplitSegment) >= 7 Then DE0083 = SplitSegment(7)
        If UBound(SplitSegment) >= 8 Then DE0085 = SplitSegment(8)
        If UBound(SplitSegment) >= 9 Then DE0013 = SplitSegment(9)
        If UBound(SplitSegment) >= 10 Then DE0098 = SplitSegment(10)
        If UBound(SplitSegment) >= 11 Then DE0104 = SplitSegment(11)

    End Sub

    Public Sub SegmentUCMWrite(ByRef DE0062 As String, _
                                 ByRef DE0065 As String, _
                                     ByRef DE0052 As String, _
                                     ByRef DE0054 As String, _
                                     ByRef DE0051 As String, _
                                     ByRef DE0057 As String, _
                                     ByRef DE0083 As String, _
                                     ByRef DE0085 As String, _
                                     ByRef DE0013 As String, _
                                     ByRef DE0098 As String, _
                                     ByRef DE0104 As String)
        Dim Segment As String

        ' UCM has six required arguments: DE0062, DE0065, DE0052, DE0054, DE0051 and DE0083.
        ' DE0057, DE0085 and DE0013 may be empty.
        If DE0062 <> "" And DE0065 <> "" And DE0052 <> "" And DE0054 <> "" And DE0051 <> "" And DE0083 <> "" Then
            Segment = "UCM+" & _
                            DESimp(TratarTexto(DE0062, 14)) & _
                            DEComp(TratarTexto(DE0065, 6), TratarTexto(DE0052, 3), TratarTexto(DE0054, 3), TratarTexto(DE0051, 2), TratarTexto(DE0057, 6), "", "", "", "", "") & _
                            DESimp(TratarTexto(DE0083, 3)) & _
                            DESimp(TratarTexto(DE0085, 3)) & _
                            DESimp(TratarTexto(DE0013, 3)) & _
                            DEComp(DE0098, DE0104, "", "", "", "", "", "", "", "") & _
                            "'"
            EscribeSegmento(Segment)
        End If
    End Sub

    Public Sub SegmentUCMRead(ByRef Segment As String, ByRef Delimiter As String, _
                                 ByRef DE0062 As String, _
                                     ByRef DE0065 As String, _
                                     ByRef DE0052 As String, _
                                     ByRef DE0054 As String, _
                                     ByRef DE0051 As String, _
                                     ByRef DE0057 As String, _
                                     ByRef DE0083 As String, _
                                     ByRef DE0085 As String, _
                                     ByRef DE0013 As String, _
                                     ByRef DE0098 As String, _
                                     ByRef DE0104 As String)
        Dim CleanSegment As String, SplitSegment As Object

        ' An input shorter than four characters makes Strings.Right throw here, just as in the
        ' other Read methods.
        CleanSegment = Strings.Right(Segment, Len(Segment) - 4)
        SplitSegment = Split(CleanSegment, Delimiter)

        ' Eleven slots are read. The five components of the single composite fill slots 1 to 5, so
        ' DE0083 falls at slot 6 and DE0104 at slot 10.
        If UBound(SplitSegment) >= 0 Then DE0062 = SplitSegment(0)
        If UBound(SplitSegment) >= 1 Then DE0065 = SplitSegment(1)
        If UBound(SplitSegment) >= 2 Then DE0052 = SplitSegment(2)
        If UBound(SplitSegment) >= 3 Then DE0054 = SplitSegment(3)
        If UBound(SplitSegment) >= 4 Then DE0051 = SplitSegment(4)
        If UBound(SplitSegment) >= 5 Then DE0057 = SplitSegment(5)
        If UBound(SplitSegment) >= 6 Then DE0083 = SplitSegment(6)
        If UBound(SplitSegment) >= 7 Then DE0085 = SplitSegment(7)
        If UBound(SplitSegment) >= 8 Then DE0013 = SplitSegment(8)
        If UBound(SplitSegment) >= 9 Then DE0098 = SplitSegment(9)
        If UBound(SplitSegment) >= 10 Then DE0104 = SplitSegment(10)
    End Sub

    Public Sub SegmentUCSWrite(ByRef DE0096 As String, _
                                     ByRef DE0085 As String)
        Dim Segment As String

        ' DE0096 is the only required argument, and it reaches DESimp without going through
        ' TratarTexto. DE0085 is limited to 3, and an empty DE0085 is still written as an element.
        If DE0096 <> "" Then
            Segment = "UCS+" & _
                DESimp(DE0096) & _
                DESimp(TratarTexto(DE0085, 3)) & _
                "'"
            EscribeSegmento(Segment)
        End If
    End Sub


End Class
