' Converts the EANCOM segments ELM, ELU, ELV, EMP and EQA between segment text and separate
' data-element strings, as one part of a partial class. Each write method starts from the segment
' tag plus "+". It passes each element through TratarTexto and wraps it with DESimp, or with
' DEComp for composites. It closes the segment with an apostrophe and hands it to EscribeSegmento,
' but only when the first element is non-empty. Each read method drops the four-character tag
' prefix, splits the rest on the caller's delimiter and copies the pieces by position into its
' ByRef arguments.
Partial Public Class clsEANCOMSegmentsD01BS3


    Public Sub SegmentELMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9150 As String, ByRef DE9153 As String, ByRef DE9155 As String, ByRef DE9156 As String, ByRef DE9158 As String, ByRef DE9161 As String, ByRef DE1507 As String, ByRef DE4513 As String, ByRef DE6432 As String)

        Dim DesencadenaTextoArray As Object
        Dim Texto As String

        ' Right with Len minus 4 keeps everything after the tag and its separator, so "ELM+A+B'"
        ' gives "A+B'". The terminator is not stripped here and stays on the last field present. A
        ' segment shorter than four characters makes the length negative, and Right raises
        ' ArgumentException.
        Texto = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        ' Split on an empty Texto returns one empty string, so DE9150 becomes "" and every other
        ' argument keeps its value.
        DesencadenaTextoArray = Split(Texto, Delimiter)


        ' Each guard compares the highest index with the field's position. A segment with fewer
        ' pieces leaves the later ByRef arguments holding whatever the caller passed in. For
        ' example, three pieces give UBound 2 and set only DE9150, DE9153 and DE9155.
        If UBound(DesencadenaTextoArray) >= 0 Then DE9150 = DesencadenaTextoArray(0)
        If UBound(DesencadenaTextoArray) >= 1 Then DE9153 = DesencadenaTextoArray(1)
        If UBound(DesencadenaTextoArray) >= 2 Then DE9155 = DesencadenaTextoArray(2)
        If UBound(DesencadenaTextoArray) >= 3 Then DE9156 = DesencadenaTextoArray(3)
        If UBound(DesencadenaTextoArray) >= 4 Then DE9158 = DesencadenaTextoArray(4)
        If UBound(DesencadenaTextoArray) >= 5 Then DE9161 = DesencadenaTextoArray(5)
        If UBound(DesencadenaTextoArray) >= 6 Then DE1507 = DesencadenaTextoArray(6)
        If UBound(DesencadenaTextoArray) >= 7 Then DE4513 = DesencadenaTextoArray(7)
        If UBound(DesencadenaTextoArray) >= 8 Then DE6432 = DesencadenaTextoArray(8)


    End Sub

    Public Sub SegmentELUWrite(ByRef DE9162 As String, ByRef DE7299 As String, ByRef DE1050 As String, ByRef DE4513 As String, ByRef DE6176 As String, ByRef DE9453 As String, ByRef DE9285 As String, ByRef DE9175 As String)

        Dim Segmento As String

        ' An empty first element suppresses the whole segment, even when the other elements carry
        ' values.
        If DE9162 <> "" Then

            ' DE6176 is the only element here that skips TratarTexto and goes straight to DESimp.
            Segmento = "ELU+" & DESimp(TratarTexto(DE9162, 4)) & DESimp(TratarTexto(DE7299, 3)) & DESimp(TratarTexto(DE1050, 10)) & DESimp(TratarTexto(DE4513, 3)) & DESimp(DE6176) & DESimp(TratarTexto(DE9453, 3)) & DESimp(TratarTexto(DE9285, 3)) & DESimp(TratarTexto(DE9175, 3)) & "'"

            EscribeSegmento(Segmento)

        End If

    End Sub
    Public Sub SegmentELURead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9162 As String, ByRef DE7299 As String, ByRef DE1050 As String, ByRef DE4513 As String, ByRef DE6176 As String, ByRef DE9453 As String, ByRef DE9285 As String, ByRef DE9175 As String)

        Dim DesencadenaTextoArray As Object
        Dim Texto As String

        ' Same prefix removal as the ELM reader: the four-character tag is dropped and any
        ' trailing apostrophe stays in the last piece.
        Texto = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        DesencadenaTextoArray = Split(Texto, Delimiter)


        ' Eight positional fields, from index 0 to 7, follow the order in which SegmentELUWrite
        ' emits them. Missing trailing pieces leave the caller's values unchanged.
        If UBound(DesencadenaTextoArray) >= 0 Then DE9162 = DesencadenaTextoArray(0)
        If UBound(DesencadenaTextoArray) >= 1 Then DE7299 = DesencadenaTextoArray(1)
        If UBound(DesencadenaTextoArray) >= 2 Then DE1050 = DesencadenaTextoArray(2)
        If UBound(DesencadenaTextoArray) >= 3 Then DE4513 = DesencadenaTextoArray(3)
        If UBound(DesencadenaTextoArray) >= 4 Then DE6176 = DesencadenaTextoArray(4)
        If UBound(DesencadenaTextoArray) >= 5 Then DE9453 = DesencadenaTextoArray(5)
        If UBound(DesencadenaTextoArray) >= 6 Then DE9285 = DesencadenaTextoArray(6)
        If UBound(DesencadenaTextoArray) >= 7 Then DE9175 = DesencadenaTextoArray(7)


    End Sub
    Public Sub SegmentELVWrite(ByRef DE9029 As String, ByRef DE9422 As String, ByRef DE7299 As String, ByRef DE4513 As String)

        Dim Segmento As String

        ' The segment is written only when DE9029 is non-empty.
        If DE9029 <> "" Then

            ' DE9422 is the only element given 512 as its TratarTexto number, while the other
            ' three use 3.
            Segmento = "ELV+" & DESimp(TratarTexto(DE9029, 3)) & DESimp(TratarTexto(DE9422, 512)) & DESimp(TratarTexto(DE7299, 3)) & DESimp(TratarTexto(DE4513, 3)) & "'"

            EscribeSegmento(Segmento)

        End If

    End Sub
    Public Sub SegmentELVRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9029 As String, ByRef DE9422 As String, ByRef DE7299 As String, ByRef DE4513 As String)

        Dim DesencadenaTextoArray As Object
        Dim Texto As String

        Texto = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        DesencadenaTextoArray = Split(Texto, Delimiter)


        ' Four positional fields, filled in the order SegmentELVWrite emits them.
        If UBound(DesencadenaTextoArray) >= 0 Then DE9029 = DesencadenaTextoArray(0)
        If UBound(DesencadenaTextoArray) >= 1 Then DE9422 = DesencadenaTextoArray(1)
        If UBound(DesencadenaTextoArray) >= 2 Then DE7299 = DesencadenaTextoArray(2)
        If UBound(DesencadenaTextoArray) >= 3 Then DE4513 = DesencadenaTextoArray(3)


    End Sub
    Public Sub SegmentEMPWrite(ByRef DE9003 As String, ByRef DE9005 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9004 As String, ByRef DE9009 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9008 As String, ByRef DE9008_1 As String, ByRef DE9007 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9006 As String, ByRef DE9006_1 As String, ByRef DE3494 As String, ByRef DE9035 As String)

        Dim Segmento As String

        ' The segment is written only when DE9003 is non-empty.
        If DE9003 <> "" Then

            ' There are three DEComp composites, each with ten slots. The first gets four values
            ' followed by six empty strings. The second and third each get five values followed by
            ' five empty strings.
            Segmento = "EMP+" & DESimp(TratarTexto(DE9003, 3)) & DEComp(TratarTexto(DE9005, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE9004, 35), "", "", "", "", "", "") & DEComp(TratarTexto(DE9009, 3), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE9008, 35), TratarTexto(DE9008_1, 35), "", "", "", "", "") & DEComp(TratarTexto(DE9007, 3), TratarTexto(DE1131_2, 17), TratarTexto(DE3055_2, 3), TratarTexto(DE9006, 35), TratarTexto(DE9006_1, 35), "", "", "", "", "") & DESimp(TratarTexto(DE3494, 35)) & DESimp(TratarTexto(DE9035, 3)) & "'"

            EscribeSegmento(Segmento)

        End If

    End Sub
    Public Sub SegmentEMPRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9003 As String, ByRef DE9005 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9004 As String, ByRef DE9009 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9008 As String, ByRef DE9008_1 As String, ByRef DE9007 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9006 As String, ByRef DE9006_1 As String, ByRef DE3494 As String, ByRef DE9035 As String)

        Dim DesencadenaTextoArray As Object
        Dim Texto As String

        Texto = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        DesencadenaTextoArray = Split(Texto, Delimiter)


        ' Index 0 is DE9003. Indices 1 to 4, 5 to 9 and 10 to 14 take the items of the three
        ' composites built by SegmentEMPWrite. The mapping lines up only when one Delimiter
        ' separates both the elements and their components.
        If UBound(DesencadenaTextoArray) >= 0 Then DE9003 = DesencadenaTextoArray(0)
        If UBound(DesencadenaTextoArray) >= 1 Then DE9005 = DesencadenaTextoArray(1)
        If UBound(DesencadenaTextoArray) >= 2 Then DE1131 = DesencadenaTextoArray(2)
        If UBound(DesencadenaTextoArray) >= 3 Then DE3055 = DesencadenaTextoArray(3)
        If UBound(DesencadenaTextoArray) >= 4 Then DE9004 = DesencadenaTextoArray(4)
        If UBound(DesencadenaTextoArray) >= 5 Then DE9009 = DesencadenaTextoArray(5)
        If UBound(DesencadenaTextoArray) >= 6 Then DE1131_1 = DesencadenaTextoArray(6)
        If UBound(DesencadenaTextoArray) >= 7 Then DE3055_1 = DesencadenaTextoArray(7)
        If UBound(DesencadenaTextoArray) >= 8 Then DE9008 = DesencadenaTextoArray(8)
        If UBound(DesencadenaTextoArray) >= 9 Then DE9008_1 = DesencadenaTextoArray(9)
        If UBound(DesencadenaTextoArray) >= 10 Then DE9007 = DesencadenaTextoArray(10)
        If UBound(DesencadenaTextoArray) >= 11 Then DE1131_2 = DesencadenaTextoArray(11)
        If UBound(DesencadenaTextoArray) >= 12 Then DE3055_2 = DesencadenaTextoArray(12)
        If UBound(DesencadenaTextoArray) >= 13 Then DE9006 = DesencadenaTextoArray(13)
        If UBound(DesencadenaTextoArray) >= 14 Then DE9006_1 = DesencadenaTextoArray(14)
        ' Indices 15 and 16 take the two simple elements that follow the composites, DE3494 and
        ' DE9035.
        If UBound(DesencadenaTextoArray) >= 15 Then DE3494 = DesencadenaTextoArray(15)
        If UBound(DesencadenaTextoArray) >= 16 Then DE9035 = DesencadenaTextoArray(16)


    End Sub
    Public Sub SegmentEQAWrite(ByRef DE8053 As String, ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3207 As String)

        Dim Segmento As String

        ' The segment is written only when DE8053 is non-empty.
        If DE8053 <> "" Then

            ' One DEComp carries four values: DE8260, DE1131, DE3055 and DE3207. Its remaining six
            ' slots are passed as empty strings.
            Segmento = "EQA+" & DESimp(TratarTexto(DE8053, 3)) & DEComp(TratarTexto(DE8260, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE3207, 3), "", "", "", "", "", "") & "'"

            EscribeSegmento(Segmento)

        End If

    End Sub


End Class
