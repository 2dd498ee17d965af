Imports Microsoft.VisualBasic
Imports System

Partial Public Class clsEANCOMSegmentsD93AS3

    ''' <summary>
    ''' Copies the TEM segment's fields, in order, into twelve ByRef outputs. The segment must be at
    ''' least four characters long, because a shorter one gives Right a negative length, which
    ''' raises an error.
    ''' </summary>
    Public Sub SegmentTEMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4415 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4416 As String, ByRef DE4419 As String, ByRef DE3077 As String, ByRef DE6311 As String, ByRef DE7188 As String, ByRef DE4425 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4424 As String)

        Dim Segment1() As String
        ' Dropping the first four characters removes the tag and its separator, such as "TEM+".
        ' Splitting the rest on the caller's Delimiter gives the positional pieces: with "+",
        ' "TEM+A+B" yields {"A","B"}.
        Segment1 = Split(Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4), Delimiter)

        ' Each UBound guard assigns only positions that exist, so outputs past the last piece keep
        ' whatever the caller held, and pieces past index 11 are ignored. If nothing follows the
        ' tag, Split returns a single empty piece, so DE4415 becomes "" and the rest stay
        ' unchanged.
        If UBound(Segment1) >= 0 Then DE4415 = Segment1(0)
        If UBound(Segment1) >= 1 Then DE1131 = Segment1(1)
        If UBound(Segment1) >= 2 Then DE3055 = Segment1(2)
        If UBound(Segment1) >= 3 Then DE4416 = Segment1(3)
        If UBound(Segment1) >= 4 Then DE4419 = Segment1(4)
        If UBound(Segment1) >= 5 Then DE3077 = Segment1(5)
        If UBound(Segment1) >= 6 Then DE6311 = Segment1(6)
        If UBound(Segment1) >= 7 Then DE7188 = Segment1(7)
        If UBound(Segment1) >= 8 Then DE4425 = Segment1(8)
        If UBound(Segment1) >= 9 Then DE1131_1 = Segment1(9)
        If UBound(Segment1) >= 10 Then DE3055_1 = Segment1(10)
        If UBound(Segment1) >= 11 Then DE4424 = Segment1(11)

    End Sub
    ''' <summary>
    ''' Builds TMD by joining five slots with no separator: the tag, a composite of DE8335 and
    ''' DE8334, two simple elements, and the closing apostrophe. The finished text then goes to
    ''' EscribeSegmento.
    ''' </summary>
    Public Sub SegmentTMDWrite(ByRef DE8335 As String, ByRef DE8334 As String, ByRef DE8332 As String, ByRef DE8341 As String)

        Dim StrSegment As String
        Dim Segment(4) As String
        Segment(0) = "TMD+"
        ' Only the first two of DEComp's ten arguments carry data, and the other eight are passed
        ' as empty strings.
        Segment(1) = DEComp(TratarTexto(DE8335, 3), TratarTexto(DE8334, 35), "", "", "", "", "", "", "", "")
        Segment(2) = DESimp(TratarTexto(DE8332, 26))
        Segment(3) = DESimp(TratarTexto(DE8341, 3))
        Segment(4) = "'"
        StrSegment = Join(Segment, "")
        Call EscribeSegmento(StrSegment)

    End Sub
    ''' <summary>
    ''' Uses the same strip, split and guard steps as SegmentTEMRead, filling four positions in
    ''' order.
    ''' </summary>
    Public Sub SegmentTMDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8335 As String, ByRef DE8334 As String, ByRef DE8332 As String, ByRef DE8341 As String)

        Dim Segment1() As String

        Segment1 = Split(Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4), Delimiter)

        If UBound(Segment1) >= 0 Then DE8335 = Segment1(0)
        If UBound(Segment1) >= 1 Then DE8334 = Segment1(1)
        If UBound(Segment1) >= 2 Then DE8332 = Segment1(2)
        If UBound(Segment1) >= 3 Then DE8341 = Segment1(3)

    End Sub
    ''' <summary>
    ''' Emits nothing unless DE6245 is non-empty, so with an empty DE6245 EscribeSegmento is never
    ''' called.
    ''' </summary>
    Public Sub SegmentTMPWrite(ByRef DE6245 As String, ByRef DE6246 As String, ByRef DE6411 As String)
        Dim StrSegment As String

        If DE6245 <> "" Then
            ' Concatenates the same tag, elements and apostrophe inline instead of joining an
            ' array.
            StrSegment = "TMP+" & DESimp(TratarTexto(DE6245, 3)) & DEComp(DE6246, TratarTexto(DE6411, 3), "", "", "", "", "", "", "", "") & "'"
            EscribeSegmento(StrSegment)
        End If


    End Sub
    ''' <summary>
    ''' Fills three positions. With Delimiter "+", "TMP+X+Y" sets DE6245 to "X" and DE6246 to "Y",
    ''' and leaves DE6411 untouched.
    ''' </summary>
    Public Sub SegmentTMPRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6245 As String, ByRef DE6246 As String, ByRef DE6411 As String)

        Dim Segment1() As String
        Segment1 = Split(Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4), Delimiter)

        If UBound(Segment1) >= 0 Then DE6245 = Segment1(0)
        If UBound(Segment1) >= 1 Then DE6246 = Segment1(1)
        If UBound(Segment1) >= 2 Then DE6411 = Segment1(2)


    End Sub
    ''' <summary>
    ''' Writes two simple elements followed by one five-component composite. The two DE4052 values
    ''' are passed to TratarTexto with 70, while every other element here gets 3.
    ''' </summary>
    Public Sub SegmentTODWrite(ByRef DE4055 As String, ByRef DE4215 As String, ByRef DE4053 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4052 As String, ByRef DE4052_1 As String)

        Dim StrSegment As String
        Dim Segment(4) As String
        Segment(0) = "TOD+"
        Segment(1) = DESimp(TratarTexto(DE4055, 3))
        Segment(2) = DESimp(TratarTexto(DE4215, 3))
        Segment(3) = DEComp(TratarTexto(DE4053, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4052, 70), TratarTexto(DE4052_1, 70), "", "", "", "", "")
        Segment(4) = "'"
        StrSegment = Join(Segment, "")
        Call EscribeSegmento(StrSegment)

    End Sub
    ''' <summary>
    ''' Fills seven positions in the same order SegmentTODWrite takes its arguments. A segment with
    ''' fewer pieces leaves the trailing outputs as the caller passed them.
    ''' </summary>
    Public Sub SegmentTODRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4055 As String, ByRef DE4215 As String, ByRef DE4053 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4052 As String, ByRef DE4052_1 As String)

        Dim Segment1() As String
        Segment1 = Split(Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4), Delimiter)

        If UBound(Segment1) >= 0 Then DE4055 = Segment1(0)
        If UBound(Segment1) >= 1 Then DE4215 = Segment1(1)
        If UBound(Segment1) >= 2 Then DE4053 = Segment1(2)
        If UBound(Segment1) >= 3 Then DE1131 = Segment1(3)
        If UBound(Segment1) >= 4 Then DE3055 = Segment1(4)
        If UBound(Segment1) >= 5 Then DE4052 = Segment1(5)
        If UBound(Segment1) >= 6 Then DE4052_1 = Segment1(6)

    End Sub
    ''' <summary>
    ''' TPL holds a single composite of five components, built inline between the tag and the
    ''' apostrophe.
    ''' </summary>
    Public Sub SegmentTPLWrite(ByRef DE8213 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE8212 As String, ByRef DE8453 As String)

        Dim StrSegment As String
        StrSegment = "TPL+" & DEComp(TratarTexto(DE8213, 9), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE8212, 17), TratarTexto(DE8453, 3), "", "", "", "", "") & "'"
        Call EscribeSegmento(StrSegment)


    End Sub
    ''' <summary>
    ''' Fills five positions, DE8213 through DE8453, using the guarded-assignment pattern.
    ''' </summary>
    Public Sub SegmentTPLRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8213 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE8212 As String, ByRef DE8453 As String)

        Dim Segment1() As String
        Segment1 = Split(Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4), Delimiter)

        If UBound(Segment1) >= 0 Then DE8213 = Segment1(0)
        If UBound(Segment1) >= 1 Then DE1131 = Segment1(1)
        If UBound(Segment1) >= 2 Then DE3055 = Segment1(2)
        If UBound(Segment1) >= 3 Then DE8212 = Segment1(3)
        If UBound(Segment1) >= 4 Then DE8453 = Segment1(4)

    End Sub
    ''' <summary>
    ''' Joins six slots: the tag, four composites and the apostrophe. The second composite packs two
    ''' DE7273 triples, each with its own DE1131 and DE3055 values, into six components, while the
    ''' other three composites carry three components each.
    ''' </summary>
    Public Sub SegmentTSRWrite(ByRef DE4065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7273 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7273_1 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE4219 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7085 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)

        Dim StrSegment As String
        Dim Segment(5) As String

        Segment(0) = "TSR+"
        Segment(1) = DEComp(TratarTexto(DE4065, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "")
        Segment(2) = DEComp(TratarTexto(DE7273, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE7273_1, 3), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), "", "", "", "")
        Segment(3) = DEComp(TratarTexto(DE4219, 3), TratarTexto(DE1131_3, 3), TratarTexto(DE3055_3, 3), "", "", "", "", "", "", "")
        Segment(4) = DEComp(TratarTexto(DE7085, 3), TratarTexto(DE1131_4, 3), TratarTexto(DE3055_4, 3), "", "", "", "", "", "", "")
        Segment(5) = "'"
        StrSegment = Join(Segment, "")
        Call EscribeSegmento(StrSegment)

    End Sub


End Class
