' Builds and parses four kinds of text segments, DLM, DMS, DOC and DRD, each with a Write and a
' Read method. Each Write method passes most arguments through TratarTexto and wraps them with
' DESimp or DEComp. It puts them after a four-character tag ending in "+", closes with "'",
' concatenates the pieces and hands the result to EscribeSegmento. Each Read method drops the
' first four characters of a segment, splits the rest on a caller-given delimiter and copies the
' pieces, by position, into its ByRef arguments. Every Read method lists its fields in the same
' order as the matching Write method, so a field's index in the split result equals its place in
' the Write argument list.
Partial Public Class clsEANCOMSegmentsD01BS3

    Public Sub SegmentDLMWrite(ByRef DE4455 As String, ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4400 As String, ByRef DE7161 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7160 As String, ByRef DE7160_1 As String, ByRef DE4457 As String)
        Dim Segment As String
        ' One slot per piece: the tag, four data elements and the terminator, six in all, so
        ' adding an element means growing the array and moving the index that holds "'".
        Dim ElementosSegmentos(5) As String

        ElementosSegmentos(0) = "DLM+"
        ElementosSegmentos(1) = DESimp(TratarTexto(DE4455, 3))

        ' DEComp always receives ten arguments; unused trailing positions are filled with empty
        ' strings, here five real components followed by five blanks.
        ElementosSegmentos(2) = DEComp(TratarTexto(DE4403, 3), TratarTexto(DE4401, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE4400, 35), "", "", "", "", "")

        ElementosSegmentos(3) = DEComp(TratarTexto(DE7161, 3), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE7160, 35), TratarTexto(DE7160_1, 35), "", "", "", "", "")

        ElementosSegmentos(4) = DESimp(TratarTexto(DE4457, 3))


        ElementosSegmentos(5) = "'"

        ' String.Concat puts nothing between the pieces, so any separators in the final text come
        ' only from what DESimp and DEComp return.
        Segment = String.Concat(ElementosSegmentos)
        EscribeSegmento(Segment)
    End Sub

    Public Sub SegmentDLMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4455 As String, ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4400 As String, ByRef DE7161 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7160 As String, ByRef DE7160_1 As String, ByRef DE4457 As String)

        Dim SegmentTrunc As String
        Dim ArrayValues

        ' Cutting four characters assumes the segment starts with a three-letter tag and its "+".
        ' Segment must be at least four characters long, because a shorter one gives Right a
        ' negative length and raises an error.
        SegmentTrunc = Right(Segment, Len(Segment) - 4)

        ArrayValues = Split(SegmentTrunc, Delimiter)
        ' Each output is assigned only when the split produced that index. Any argument beyond the
        ' last piece keeps the value the caller passed in, so callers should not rely on it being
        ' cleared.
        If UBound(ArrayValues) >= 0 Then DE4455 = ArrayValues(0)
        If UBound(ArrayValues) >= 1 Then DE4403 = ArrayValues(1)
        If UBound(ArrayValues) >= 2 Then DE4401 = ArrayValues(2)
        If UBound(ArrayValues) >= 3 Then DE1131 = ArrayValues(3)
        If UBound(ArrayValues) >= 4 Then DE3055 = ArrayValues(4)
        If UBound(ArrayValues) >= 5 Then DE4400 = ArrayValues(5)
        If UBound(ArrayValues) >= 6 Then DE7161 = ArrayValues(6)
        If UBound(ArrayValues) >= 7 Then DE1131_1 = ArrayValues(7)
        If UBound(ArrayValues) >= 8 Then DE3055_1 = ArrayValues(8)
        If UBound(ArrayValues) >= 9 Then DE7160 = ArrayValues(9)
        If UBound(ArrayValues) >= 10 Then DE7160_1 = ArrayValues(10)
        If UBound(ArrayValues) >= 11 Then DE4457 = ArrayValues(11)

    End Sub

    Public Sub SegmentDMSWrite(ByRef DE1004 As String, ByRef DE1056 As String, ByRef DE1060 As String, ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE7240 As String)
        Dim Segment As String
        ' Tag, three data elements and terminator give five slots, indexes 0 to 4.
        Dim ElementosSegmentos(4) As String

        ElementosSegmentos(0) = "DMS+"
        ElementosSegmentos(1) = DEComp(TratarTexto(DE1004, 35), TratarTexto(DE1056, 9), TratarTexto(DE1060, 6), "", "", "", "", "", "", "")
        ElementosSegmentos(2) = DEComp(TratarTexto(DE1001, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE1000, 35), "", "", "", "", "", "")
        ' DE7240 reaches DESimp as given, without the TratarTexto call that every other DMS field
        ' gets.
        ElementosSegmentos(3) = DESimp(DE7240)

        ElementosSegmentos(4) = "'"

        Segment = String.Concat(ElementosSegmentos)
        EscribeSegmento(Segment)
    End Sub

    Public Sub SegmentDMSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1004 As String, ByRef DE1056 As String, ByRef DE1060 As String, ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE7240 As String)

        Dim SegmentTrunc As String
        Dim ArrayValues

        SegmentTrunc = Right(Segment, Len(Segment) - 4)

        ArrayValues = Split(SegmentTrunc, Delimiter)
        ' Index 0 maps to DE1004 and index 7 to DE7240, the same order in which SegmentDMSWrite
        ' consumes its arguments. Changing one method's order requires the same change in the
        ' other.
        If UBound(ArrayValues) >= 0 Then DE1004 = ArrayValues(0)
        If UBound(ArrayValues) >= 1 Then DE1056 = ArrayValues(1)
        If UBound(ArrayValues) >= 2 Then DE1060 = ArrayValues(2)
        If UBound(ArrayValues) >= 3 Then DE1001 = ArrayValues(3)
        If UBound(ArrayValues) >= 4 Then DE1131 = ArrayValues(4)
        If UBound(ArrayValues) >= 5 Then DE3055 = ArrayValues(5)
        If UBound(ArrayValues) >= 6 Then DE1000 = ArrayValues(6)
        If UBound(ArrayValues) >= 7 Then DE7240 = ArrayValues(7)

    End Sub

    Public Sub SegmentDOCWrite(ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE1004 As String, ByRef DE1373 As String, ByRef DE1366 As String, ByRef DE3453 As String, ByRef DE1056 As String, ByRef DE1060 As String, ByRef DE3153 As String, ByRef DE1220 As String, ByRef DE1218 As String)
        Dim Segment As String
        ' Tag, five data elements and terminator give seven slots.
        Dim ElementosSegmentos(6) As String

        ElementosSegmentos(0) = "DOC+"
        ElementosSegmentos(1) = DEComp(TratarTexto(DE1001, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE1000, 35), "", "", "", "", "", "")
        ElementosSegmentos(2) = DEComp(TratarTexto(DE1004, 35), TratarTexto(DE1373, 3), TratarTexto(DE1366, 70), TratarTexto(DE3453, 3), TratarTexto(DE1056, 9), TratarTexto(DE1060, 6), "", "", "", "")
        ElementosSegmentos(3) = DESimp(TratarTexto(DE3153, 3))
        ' DE1220 and DE1218 skip TratarTexto and are wrapped exactly as the caller supplied them.
        ElementosSegmentos(4) = DESimp(DE1220)
        ElementosSegmentos(5) = DESimp(DE1218)
        ElementosSegmentos(6) = "'"

        Segment = String.Concat(ElementosSegmentos)
        EscribeSegmento(Segment)
    End Sub

    Public Sub SegmentDOCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE1004 As String, ByRef DE1373 As String, ByRef DE1366 As String, ByRef DE3453 As String, ByRef DE1056 As String, ByRef DE1060 As String, ByRef DE3153 As String, ByRef DE1220 As String, ByRef DE1218 As String)

        Dim SegmentTrunc As String
        Dim ArrayValues

        SegmentTrunc = Right(Segment, Len(Segment) - 4)

        ArrayValues = Split(SegmentTrunc, Delimiter)
        ' Thirteen outputs are filled from indexes 0 to 12, following the parameter order of
        ' SegmentDOCWrite.
        If UBound(ArrayValues) >= 0 Then DE1001 = ArrayValues(0)
        If UBound(ArrayValues) >= 1 Then DE1131 = ArrayValues(1)
        If UBound(ArrayValues) >= 2 Then DE3055 = ArrayValues(2)
        If UBound(ArrayValues) >= 3 Then DE1000 = ArrayValues(3)
        If UBound(ArrayValues) >= 4 Then DE1004 = ArrayValues(4)
        If UBound(ArrayValues) >= 5 Then DE1373 = ArrayValues(5)
        If UBound(ArrayValues) >= 6 Then DE1366 = ArrayValues(6)
        If UBound(ArrayValues) >= 7 Then DE3453 = ArrayValues(7)
        If UBound(ArrayValues) >= 8 Then DE1056 = ArrayValues(8)
        If UBound(ArrayValues) >= 9 Then DE1060 = ArrayValues(9)
        If UBound(ArrayValues) >= 10 Then DE3153 = ArrayValues(10)
        If UBound(ArrayValues) >= 11 Then DE1220 = ArrayValues(11)
        If UBound(ArrayValues) >= 12 Then DE1218 = ArrayValues(12)

    End Sub

    Public Sub SegmentDRDWrite(ByRef DE7512 As String, ByRef DE7515 As String, ByRef DE9169 As String, ByRef DE6174 As String)
        Dim Segment As String
        ' Tag, four simple elements and terminator give six slots; no composite element is built
        ' for DRD.
        Dim ElementosSegmentos(5) As String

        ElementosSegmentos(0) = "DRD+"
        ElementosSegmentos(1) = DESimp(TratarTexto(DE7512, 35))
        ElementosSegmentos(2) = DESimp(TratarTexto(DE7515, 3))
        ElementosSegmentos(3) = DESimp(TratarTexto(DE9169, 3))
        ' DE6174 is not passed through TratarTexto, unlike the three fields before it.
        ElementosSegmentos(4) = DESimp(DE6174)
        ElementosSegmentos(5) = "'"

        Segment = String.Concat(ElementosSegmentos)
        EscribeSegmento(Segment)
    End Sub

    Public Sub SegmentDRDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7512 As String, ByRef DE7515 As String, ByRef DE9169 As String, ByRef DE6174 As String)

        Dim SegmentTrunc As String
        Dim ArrayValues

        ' The same four-character minimum applies here as in the other Read methods.
        SegmentTrunc = Right(Segment, Len(Segment) - 4)

        ArrayValues = Split(SegmentTrunc, Delimiter)
        ' For example, with Delimiter "+", the segment "DRD+A+B" is cut to "A+B" and split into
        ' two pieces with UBound 1. Only DE7512 becomes "A" and DE7515 becomes "B", while DE9169
        ' and DE6174 keep their prior values.
        If UBound(ArrayValues) >= 0 Then DE7512 = ArrayValues(0)
        If UBound(ArrayValues) >= 1 Then DE7515 = ArrayValues(1)
        If UBound(ArrayValues) >= 2 Then DE9169 = ArrayValues(2)
        If UBound(ArrayValues) >= 3 Then DE6174 = ArrayValues(3)

    End Sub


End Class
