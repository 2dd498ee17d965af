' Builds and parses the EDIFACT service segments UNG, UNH, UNS, UNT and UNZ as plain strings. Each
' Write method checks its mandatory values and assembles the tag, simple and composite elements
' from DESimp and DEComp, and a closing apostrophe. It then hands the text to EscribeSegmento.
' Each Read method strips the four-character tag prefix, splits the rest on a caller-supplied
' delimiter and copies the pieces by position into its ByRef arguments. UNH and UNZ writers also
' manage numsegmentos.dat in the application folder, so UNH must come before the message body and
' UNZ must be the last write.
Partial Public Class clsEANCOMSegmentsD01BS3

    Public Sub SegmentUNGWrite(ByRef DE0038 As String, ByRef DE0040 As String, ByRef DE0007 As String, ByRef DE0044 As String, ByRef DE0007_1 As String, ByRef DE0017 As String, ByRef DE0019 As String, ByRef DE0048 As String, ByRef DE0051 As String, ByRef DE0052 As String, ByRef DE0054 As String, ByRef DE0057 As String, ByRef DE0058 As String)

        ' Only the values tested here are mandatory, so DE0007, DE0007_1, DE0057 and DE0058 may be
        ' empty and a segment is still written. If any tested value is empty, nothing is written
        ' and no error is raised.
        If DE0038 <> "" And DE0040 <> "" And DE0044 <> "" And DE0017 <> "" And DE0019 <> "" And DE0048 <> "" And DE0051 <> "" And DE0052 <> "" And DE0054 <> "" Then

            Dim Segment As String

            ' DE0017 and DE0019 go into their composite unchanged, while every other value passes
            ' through TratarTexto with a size argument. Each DEComp call always receives ten
            ' components, padded with empty strings.
            Segment = "UNG+" & _
            DESimp(TratarTexto(DE0038, 6)) & _
            DEComp(TratarTexto(DE0040, 35), TratarTexto(DE0007, 4), "", "", "", "", "", "", "", "") & _
            DEComp(TratarTexto(DE0044, 35), TratarTexto(DE0007_1, 4), "", "", "", "", "", "", "", "") & _
            DEComp(DE0017, DE0019, "", "", "", "", "", "", "", "") & _
            DESimp(TratarTexto(DE0048, 14)) & _
            DESimp(TratarTexto(DE0051, 2)) & _
            DEComp(TratarTexto(DE0052, 3), TratarTexto(DE0054, 3), TratarTexto(DE0057, 6), "", "", "", "", "", "", "") & _
            DESimp(TratarTexto(DE0058, 14)) & "'"

            Call EscribeSegmento(Segment)

        End If

    End Sub

    ''' <summary>
    ''' Unlike the writer, this reader enforces no mandatory values or sizes.
    ''' </summary>
    Public Sub SegmentUNGRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0038 As String, ByRef DE0040 As String, ByRef DE0007 As String, ByRef DE0044 As String, ByRef DE0007_1 As String, ByRef DE0017 As String, ByRef DE0019 As String, ByRef DE0048 As String, ByRef DE0051 As String, ByRef DE0052 As String, ByRef DE0054 As String, ByRef DE0057 As String, ByRef DE0058 As String)

        Dim arraySegment As Object
        Dim SegmentTrimmed As String

        ' Drops the first four characters, the tag and its separator such as "UNG+". A segment
        ' shorter than four characters gives Right$ a negative length and raises an error.
        SegmentTrimmed = Right$(Segment, Len(Segment) - 4)
        arraySegment = Split(SegmentTrimmed, Delimiter)

        ' Fields are taken by position. When the split yields fewer pieces, the remaining ByRef
        ' arguments keep the values the caller passed in, and surplus pieces are ignored. For
        ' "UNG+A+B" with Delimiter "+", only DE0038="A" and DE0040="B" are set.
        If UBound(arraySegment) >= 0 Then DE0038 = arraySegment(0)
        If UBound(arraySegment) >= 1 Then DE0040 = arraySegment(1)
        If UBound(arraySegment) >= 2 Then DE0007 = arraySegment(2)
        If UBound(arraySegment) >= 3 Then DE0044 = arraySegment(3)
        If UBound(arraySegment) >= 4 Then DE0007_1 = arraySegment(4)
        If UBound(arraySegment) >= 5 Then DE0017 = arraySegment(5)
        If UBound(arraySegment) >= 6 Then DE0019 = arraySegment(6)
        If UBound(arraySegment) >= 7 Then DE0048 = arraySegment(7)
        If UBound(arraySegment) >= 8 Then DE0051 = arraySegment(8)
        If UBound(arraySegment) >= 9 Then DE0052 = arraySegment(9)
        If UBound(arraySegment) >= 10 Then DE0054 = arraySegment(10)
        If UBound(arraySegment) >= 11 Then DE0057 = arraySegment(11)
        If UBound(arraySegment) >= 12 Then DE0058 = arraySegment(12)

    End Sub

    Public Sub SegmentUNHWrite(ByRef DE0062 As String, ByRef DE0065 As String, ByRef DE0052 As String, ByRef DE0054 As String, ByRef DE0051 As String, ByRef DE0057 As String, ByRef DE0068 As String, ByRef DE0070 As String, ByRef DE0073 As String)

        ' DE0057, DE0068, DE0070 and DE0073 are optional, and the other five must be non-empty for
        ' the segment to be written.
        If DE0062 <> "" And DE0065 <> "" And DE0052 <> "" And DE0054 <> "" And DE0051 <> "" Then

            Dim Segment As String

            Segment = "UNH+" & _
            DESimp(TratarTexto(DE0062, 14)) & _
            DEComp(TratarTexto(DE0065, 6), TratarTexto(DE0052, 3), TratarTexto(DE0054, 3), TratarTexto(DE0051, 2), TratarTexto(DE0057, 6), "", "", "", "", "") & _
            DESimp(TratarTexto(DE0068, 35)) & _
            DEComp(DE0070, TratarTexto(DE0073, 1), "", "", "", "", "", "", "", "") & "'"


            Call EscribeSegmento(Segment)

        End If

        FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Output)
        PrintLine(13, 1)
        FileClose(13)

    End Sub

    Public Sub SegmentUNHRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0062 As String, ByRef DE0065 As String, ByRef DE0052 As String, ByRef DE0054 As String, ByRef DE0051 As String, ByRef DE0057 As String, ByRef DE0068 As String, ByRef DE0070 As String, ByRef DE0073 As String)

        Dim arraySegment As Object
        Dim SegmentTrimmed As String

        SegmentTrimmed = Right$(Segment, Len(Segment) - 4)
        arraySegment = Split(SegmentTrimmed, Delimiter)

        If UBound(arraySegment) >= 0 Then DE0062 = arraySegment(0)
        If UBound(arraySegment) >= 1 Then DE0065 = arraySegment(1)
        If UBound(arraySegment) >= 2 Then DE0052 = arraySegment(2)
        If UBound(arraySegment) >= 3 Then DE0054 = arraySegment(3)
        If UBound(arraySegment) >= 4 Then DE0051 = arraySegment(4)
        If UBound(arraySegment) >= 5 Then DE0057 = arraySegment(5)
        If UBound(arraySegment) >= 6 Then DE0068 = arraySegment(6)
        If UBound(arraySegment) >= 7 Then DE0070 = arraySegment(7)
        If UBound(arraySegment) >= 8 Then DE0073 = arraySegment(8)

    End Sub

    Public Sub SegmentUNSWrite(ByRef DE0081 As String)

        ' An empty DE0081 writes nothing.
        If DE0081 <> "" Then

            Dim Segment As String

            Segment = "UNS+" & _
            DESimp(TratarTexto(DE0081, 1)) & "'"

            Call EscribeSegmento(Segment)

        End If

    End Sub

    Public Sub SegmentUNSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0081 As String)

        Dim arraySegment As Object
        Dim SegmentTrimmed As String

        SegmentTrimmed = Right$(Segment, Len(Segment) - 4)
        arraySegment = Split(SegmentTrimmed, Delimiter)

        ' With no pieces the sub returns and DE0081 keeps its incoming value.
        If UBound(arraySegment) < 0 Then Exit Sub
        DE0081 = arraySegment(0)

    End Sub

    Public Sub SegmentUNTWrite(ByRef DE0074 As String, ByRef DE0062 As String)

        If DE0074 <> "" And DE0062 <> "" Then

            Dim Segment As String

            ' DE0074 is emitted as given, without TratarTexto, unlike the reference in DE0062.
            Segment = "UNT+" & _
            DESimp(DE0074) & _
            DESimp(TratarTexto(DE0062, 14)) & "'"

            Call EscribeSegmento(Segment)

        End If

    End Sub

    Public Sub SegmentUNTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0074 As String, ByRef DE0062 As String)

        Dim arraySegment As Object
        Dim SegmentTrimmed As String

        SegmentTrimmed = Right$(Segment, Len(Segment) - 4)
        arraySegment = Split(SegmentTrimmed, Delimiter)

        ' Pieces keep any terminator. For "UNT+12+ABC'" with Delimiter "+", DE0074 becomes "12"
        ' and DE0062 becomes "ABC'" unless the caller removed the apostrophe first.
        If UBound(arraySegment) >= 0 Then DE0074 = arraySegment(0)
        If UBound(arraySegment) >= 1 Then DE0062 = arraySegment(1)

    End Sub

    Public Sub SegmentUNZWrite(ByRef DE0036 As String, ByRef DE0020 As String)

        ' Both values are required. DE0036 is emitted as given, while DE0020 passes through
        ' TratarTexto.
        If DE0036 <> "" And DE0020 <> "" Then

            Dim Segment As String

            Segment = "UNZ+" & _
            DESimp(DE0036) & _
            DESimp(TratarTexto(DE0020, 14)) & "'"

            Call EscribeSegmento(Segment)

        End If

        ' Closes file number 1 and deletes numsegmentos.dat even when the UNZ segment itself was
        ' skipped because of an empty value.
        FileClose(1)
        BorraFichero(My.Application.Info.DirectoryPath & "\numsegmentos.dat")

    End Sub

    Public Sub SegmentUNZRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0036 As String, ByRef DE0020 As String)

        Dim arraySegment As Object
        Dim SegmentTrimmed As String

        SegmentTrimmed = Right$(Segment, Len(Segment) - 4)
        arraySegment = Split(SegmentTrimmed, Delimiter)

        ' Follows the same positional rule as the other readers, so a missing second piece leaves
        ' DE0020 unchanged.
        If UBound(arraySegment) >= 0 Then DE0036 = arraySegment(0)
        If UBound(arraySegment) >= 1 Then DE0020 = arraySegment(1)

    End Sub

End Class
