' Builds and parses three EANCOM segments: STC, STG and STS. Each Write method passes its values
' through TratarTexto with a length per field, then joins them after the tag. DEComp forms
' composite elements and DESimp simple ones. The result ends with an apostrophe and goes to
' EscribeSegmento. Each Read method drops the four-character tag prefix, splits the rest on the
' caller's delimiter and copies the pieces into its ByRef arguments by position.
Partial Public Class clsEANCOMSegmentsD96AS3
    Public Sub SegmentSTCWrite(ByRef DE6434 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)

        ' An empty DE6434 writes nothing at all, so the other six values are ignored.
        If DE6434 <> "" Then

            Dim Segment As String

            Segment = "STC+" & _
            DEComp(TratarTexto(DE6434, 35), TratarTexto(DE7405, 3), "", "", "", "", "", "", "", "") & _
            DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & _
            DESimp(TratarTexto(DE4405, 3)) & _
            DESimp(TratarTexto(DE4513, 3)) & _
            "'"

            EscribeSegmento(Segment)

        End If

    End Sub
    Public Sub SegmentSTCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6434 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)

        Dim NewSegment As String
        Dim Elements As Object

        ' This drops the tag and its separator, for example "STC+". The segment must be at least
        ' four characters long, or Right raises an error on the negative length.
        NewSegment = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        ' All pieces are assigned by index. For "STC+A+B+C" split on "+", the pieces are "A", "B"
        ' and "C", which fill DE6434, DE7405 and DE3039.
        Elements = Split(NewSegment, Delimiter)

        ' Each check guards against a short segment. Arguments beyond the last piece keep whatever
        ' value the caller passed in.
        If UBound(Elements) >= 0 Then DE6434 = Elements(0)
        If UBound(Elements) >= 1 Then DE7405 = Elements(1)
        If UBound(Elements) >= 2 Then DE3039 = Elements(2)
        If UBound(Elements) >= 3 Then DE1131 = Elements(3)
        If UBound(Elements) >= 4 Then DE3055 = Elements(4)
        If UBound(Elements) >= 5 Then DE4405 = Elements(5)
        If UBound(Elements) >= 6 Then DE4513 = Elements(6)

    End Sub
    Public Sub SegmentSTGWrite(ByRef DE9421 As String, ByRef DE6426 As String, ByRef DE6428 As String)

        ' An empty DE9421 skips the segment entirely.
        If DE9421 <> "" Then

            Dim Segment As String

            Segment = "STG+" & _
            DESimp(TratarTexto(DE9421, 3)) & _
            DESimp(DE6426) & _
            DESimp(DE6428) & _
            "'"

            EscribeSegmento(Segment)

        End If

    End Sub
    Public Sub SegmentSTGRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9421 As String, ByRef DE6426 As String, ByRef DE6428 As String)

        Dim NewSegment As String
        Dim Elements As Object

        ' Any text after the last delimiter ends up in the last field filled, including a
        ' terminator if one is still present.
        NewSegment = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        Elements = Split(NewSegment, Delimiter)

        If UBound(Elements) >= 0 Then DE9421 = Elements(0)
        If UBound(Elements) >= 1 Then DE6426 = Elements(1)
        If UBound(Elements) >= 2 Then DE6428 = Elements(2)

    End Sub
    Public Sub SegmentSTSWrite(ByRef DE9015 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9011 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9010 As String, ByRef DE9013 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9012 As String, ByRef DE9013_1 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE9012_1 As String, ByRef DE9013_2 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE9012_2 As String, ByRef DE9013_3 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE9012_3 As String, ByRef DE9013_4 As String, ByRef DE1131_6 As String, ByRef DE3055_6 As String, ByRef DE9012_4 As String)

        Dim Segment As String

        ' Unlike STC and STG, this segment is always written, even when every value is empty. It
        ' has seven composite elements: the first pairs DE9015 with its code-list qualifiers, and
        ' the next six each take a code, two qualifiers and a 35-length text.
        Segment = "STS+" & _
        DEComp(TratarTexto(DE9015, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & _
        DEComp(TratarTexto(DE9011, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE9010, 35), "", "", "", "", "", "") & _
        DEComp(TratarTexto(DE9013, 3), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), TratarTexto(DE9012, 35), "", "", "", "", "", "") & _
        DEComp(TratarTexto(DE9013_1, 3), TratarTexto(DE1131_3, 3), TratarTexto(DE3055_3, 3), TratarTexto(DE9012_1, 35), "", "", "", "", "", "") & _
        DEComp(TratarTexto(DE9013_2, 3), TratarTexto(DE1131_4, 3), TratarTexto(DE3055_4, 3), TratarTexto(DE9012_2, 35), "", "", "", "", "", "") & _
        DEComp(TratarTexto(DE9013_3, 3), TratarTexto(DE1131_5, 3), TratarTexto(DE3055_5, 3), TratarTexto(DE9012_3, 35), "", "", "", "", "", "") & _
        DEComp(TratarTexto(DE9013_4, 3), TratarTexto(DE1131_6, 3), TratarTexto(DE3055_6, 3), TratarTexto(DE9012_4, 35), "", "", "", "", "", "") & _
        "'"

        EscribeSegmento(Segment)

    End Sub
End Class
