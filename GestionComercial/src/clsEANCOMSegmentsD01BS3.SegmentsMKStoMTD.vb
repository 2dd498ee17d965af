' Builds and parses the segments tagged MKS, MOA, MSG and MTD as Write and Read routine pairs on a
' partial class. Each Write routine passes its values through TratarTexto with a per-element
' number, wraps them with DESimp or DEComp, puts the three-letter tag and a plus sign in front,
' appends an apostrophe and hands the text to EscribeSegmento. Each Read routine drops the
' four-character prefix, splits the rest on one caller-supplied delimiter and copies the pieces
' into its ByRef arguments by position. The Write and Read routines never call each other.
Partial Public Class clsEANCOMSegmentsD01BS3

    Sub SegmentMKSWrite(ByRef DE7293 As String, ByRef DE3496 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1229 As String)

        ' Both the first value and the first component of the composite must be non-empty;
        ' otherwise nothing is written.
        If DE7293 <> "" And DE3496 <> "" Then

            Dim strData As String
            ' DE7293 and DE1229 go out as simple elements, while DE3496, DE1131 and DE3055 share
            ' one composite padded with empty slots.
            strData = "MKS+" & DESimp(TratarTexto(DE7293, 3)) & DEComp(TratarTexto(DE3496, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DESimp(TratarTexto(DE1229, 3)) & "'"
            EscribeSegmento(strData)

        End If

    End Sub
    Sub SegmentMKSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7293 As String, ByRef DE3496 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1229 As String)

        Dim aux As Object

        ' Segment needs at least four characters, because Right throws on a negative length. A
        ' segment of exactly four characters splits into one empty piece, so DE7293 becomes "".
        aux = Split(Right(Segment, Len(Segment) - 4), Delimiter)

        ' Each argument is set only if its index exists, so trailing arguments missing from the
        ' input keep whatever the caller passed in.
        If UBound(aux) >= 0 Then DE7293 = aux(0)
        If UBound(aux) >= 1 Then DE3496 = aux(1)
        If UBound(aux) >= 2 Then DE1131 = aux(2)
        If UBound(aux) >= 3 Then DE3055 = aux(3)
        If UBound(aux) >= 4 Then DE1229 = aux(4)

    End Sub
    Sub SegmentMOAWrite(ByRef DE5025 As String, ByRef DE5004 As String, ByRef DE6345 As String, ByRef DE6343 As String, ByRef DE4405 As String)

        ' The segment is written only when DE5025 is non-empty.
        If DE5025 <> "" Then

            Dim strData As String
            ' DE5004 goes into the composite as given, without the TratarTexto call the other four
            ' values get.
            strData = "MOA+" & DEComp(TratarTexto(DE5025, 3), DE5004, TratarTexto(DE6345, 3), TratarTexto(DE6343, 3), TratarTexto(DE4405, 3), "", "", "", "", "") & "'"
            EscribeSegmento(strData)

        End If

    End Sub
    Sub SegmentMOARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5025 As String, ByRef DE5004 As String, ByRef DE6345 As String, ByRef DE6343 As String, ByRef DE4405 As String)

        Dim aux As Object

        aux = Split(Right(Segment, Len(Segment) - 4), Delimiter)

        If UBound(aux) >= 0 Then DE5025 = aux(0)
        If UBound(aux) >= 1 Then DE5004 = aux(1)
        If UBound(aux) >= 2 Then DE6345 = aux(2)
        If UBound(aux) >= 3 Then DE6343 = aux(3)
        If UBound(aux) >= 4 Then DE4405 = aux(4)

    End Sub
    Sub SegmentMSGWrite(ByRef DE1475 As String, ByRef DE1056 As String, ByRef DE1058 As String, ByRef DE1476 As String, ByRef DE1523 As String, ByRef DE1060 As String, ByRef DE1373 As String, ByRef DE1507 As String, ByRef DE4513 As String, ByRef DE9143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9142 As String)

        ' The segment is written only when DE1475 is non-empty.
        If DE1475 <> "" Then

            Dim strData As String
            ' There are four groups: a seven-value composite, two simple elements, then a
            ' four-value composite.
            strData = "MSG+" & DEComp(TratarTexto(DE1475, 6), TratarTexto(DE1056, 9), TratarTexto(DE1058, 9), TratarTexto(DE1476, 2), TratarTexto(DE1523, 6), TratarTexto(DE1060, 6), TratarTexto(DE1373, 3), "", "", "") & DESimp(TratarTexto(DE1507, 3)) & DESimp(TratarTexto(DE4513, 3)) & DEComp(TratarTexto(DE9143, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE9142, 35), "", "", "", "", "", "") & "'"
            EscribeSegmento(strData)

        End If

    End Sub
    Sub SegmentMSGRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1475 As String, ByRef DE1056 As String, ByRef DE1058 As String, ByRef DE1476 As String, ByRef DE1523 As String, ByRef DE1060 As String, ByRef DE1373 As String, ByRef DE1507 As String, ByRef DE4513 As String, ByRef DE9143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9142 As String)

        Dim aux As Object

        aux = Split(Right(Segment, Len(Segment) - 4), Delimiter)

        ' The pieces are indexed as one flat list. For example, index 7 is DE1507 and index 12 is
        ' DE9142.
        If UBound(aux) >= 0 Then DE1475 = aux(0)
        If UBound(aux) >= 1 Then DE1056 = aux(1)
        If UBound(aux) >= 2 Then DE1058 = aux(2)
        If UBound(aux) >= 3 Then DE1476 = aux(3)
        If UBound(aux) >= 4 Then DE1523 = aux(4)
        If UBound(aux) >= 5 Then DE1060 = aux(5)
        If UBound(aux) >= 6 Then DE1373 = aux(6)
        If UBound(aux) >= 7 Then DE1507 = aux(7)
        If UBound(aux) >= 8 Then DE4513 = aux(8)
        If UBound(aux) >= 9 Then DE9143 = aux(9)
        If UBound(aux) >= 10 Then DE1131 = aux(10)
        If UBound(aux) >= 11 Then DE3055 = aux(11)
        If UBound(aux) >= 12 Then DE9142 = aux(12)

    End Sub
    Sub SegmentMTDWrite(ByRef DE7495 As String, ByRef DE4513 As String, ByRef DE3005 As String, ByRef DE3009 As String)

        ' The segment is written only when DE7495 is non-empty; its four values are all simple
        ' elements.
        If DE7495 <> "" Then

            Dim strData As String
            strData = "MTD+" & DESimp(TratarTexto(DE7495, 3)) & DESimp(TratarTexto(DE4513, 3)) & DESimp(TratarTexto(DE3005, 3)) & DESimp(TratarTexto(DE3009, 3)) & "'"
            EscribeSegmento(strData)

        End If

    End Sub
    Sub SegmentMTDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7495 As String, ByRef DE4513 As String, ByRef DE3005 As String, ByRef DE3009 As String)

        Dim aux As Object

        ' For example, Segment "MTD+A:B" with Delimiter ":" gives {"A","B"}. UBound is 1, so
        ' DE7495="A" and DE4513="B", and DE3005 and DE3009 stay unchanged.
        aux = Split(Right(Segment, Len(Segment) - 4), Delimiter)

        If UBound(aux) >= 0 Then DE7495 = aux(0)
        If UBound(aux) >= 1 Then DE4513 = aux(1)
        If UBound(aux) >= 2 Then DE3005 = aux(2)
        If UBound(aux) >= 3 Then DE3009 = aux(3)

    End Sub

End Class
