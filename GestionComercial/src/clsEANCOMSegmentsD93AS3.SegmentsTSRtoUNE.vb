' Builds and parses the UNA, UNB and UNE segments and parses the TSR segment of an EDIFACT-style
' message. Each Write method checks that its required data elements are non-empty and passes each
' element through TratarTexto, DESimp or DEComp. It then joins the results after a tag such as
' "UNB+", adds a closing apostrophe and hands the text to EscribeSegmento; if a required element
' is empty, nothing is written. Each Read method works by position: it drops the first four
' characters, splits the rest on the caller's delimiter and copies the pieces into its ByRef
' outputs in parameter order.
Partial Public Class clsEANCOMSegmentsD93AS3


    Public Sub SegmentTSRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7273 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7273_1 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE4219 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7085 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)
        Dim Values As Object
        ' Right with Len - 4 drops the three-letter tag and the character after it, so Segment
        ' must be at least four characters long; a shorter one gives a negative length and Right
        ' raises an exception.
        Dim SegmentWOCode = Right(Segment, Len(Segment) - 4)
        ' A segment with nothing after the tag still splits into one empty piece, so DE4065
        ' becomes an empty string. A terminator left on Segment stays attached to the last piece.
        Values = Split(SegmentWOCode, Delimiter)

        ' Each guard assigns only when that index exists, so outputs beyond the last piece keep
        ' whatever the caller passed in. For example, with three pieces UBound is 2 and only
        ' DE4065, DE1131 and DE3055 change.
        If UBound(Values) >= 0 Then DE4065 = Values(0)
        If UBound(Values) >= 1 Then DE1131 = Values(1)
        If UBound(Values) >= 2 Then DE3055 = Values(2)
        If UBound(Values) >= 3 Then DE7273 = Values(3)
        If UBound(Values) >= 4 Then DE1131_1 = Values(4)
        If UBound(Values) >= 5 Then DE3055_1 = Values(5)
        If UBound(Values) >= 6 Then DE7273_1 = Values(6)
        If UBound(Values) >= 7 Then DE1131_2 = Values(7)
        If UBound(Values) >= 8 Then DE3055_2 = Values(8)
        If UBound(Values) >= 9 Then DE4219 = Values(9)
        If UBound(Values) >= 10 Then DE1131_3 = Values(10)
        If UBound(Values) >= 11 Then DE3055_3 = Values(11)
        If UBound(Values) >= 12 Then DE7085 = Values(12)
        If UBound(Values) >= 13 Then DE1131_4 = Values(13)
        If UBound(Values) >= 14 Then DE3055_4 = Values(14)
    End Sub


    Public Sub SegmentUNAWrite(ByRef DEUNA1 As String, ByRef DEUNA2 As String, ByRef DEUNA3 As String, ByRef DEUNA4 As String, ByRef DEUNA5 As String, ByRef DEUNA6 As String)
        ' All six values are required; if any one is empty the whole segment is skipped and
        ' EscribeSegmento is never called.
        If DEUNA1 <> "" And DEUNA2 <> "" And DEUNA3 <> "" And DEUNA4 <> "" And DEUNA5 <> "" And DEUNA6 <> "" Then
            Dim SegmentCode As String = ""
            Dim CompositeCode As String = ""

            SegmentCode = "UNA+"
            CompositeCode = DESimp(TratarTexto(DEUNA1, 1))
            CompositeCode = CompositeCode & DESimp(TratarTexto(DEUNA2, 1))
            CompositeCode = CompositeCode & DESimp(TratarTexto(DEUNA3, 1))
            CompositeCode = CompositeCode & DESimp(TratarTexto(DEUNA4, 1))
            CompositeCode = CompositeCode & DESimp(TratarTexto(DEUNA5, 1))
            CompositeCode = CompositeCode & DESimp(TratarTexto(DEUNA6, 1))

            ' The apostrophe closes the segment text before it is handed to EscribeSegmento.
            Dim Segment As String = SegmentCode & CompositeCode & "'"
            Call EscribeSegmento(Segment)
        End If
    End Sub

    Public Sub SegmentUNARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DEUNA1 As String, ByRef DEUNA2 As String, ByRef DEUNA3 As String, ByRef DEUNA4 As String, ByRef DEUNA5 As String, ByRef DEUNA6 As String)
        Dim Values As Object
        Dim SegmentWOCode = Right(Segment, Len(Segment) - 4)
        Values = Split(SegmentWOCode, Delimiter)

        ' The same positional mapping as the other readers applies: piece n goes to DEUNA(n+1),
        ' and missing pieces leave their outputs unchanged.
        If UBound(Values) >= 0 Then DEUNA1 = Values(0)
        If UBound(Values) >= 1 Then DEUNA2 = Values(1)
        If UBound(Values) >= 2 Then DEUNA3 = Values(2)
        If UBound(Values) >= 3 Then DEUNA4 = Values(3)
        If UBound(Values) >= 4 Then DEUNA5 = Values(4)
        If UBound(Values) >= 5 Then DEUNA6 = Values(5)
    End Sub

    Public Sub SegmentUNBWrite(ByRef DE0001 As String, ByRef DE0002 As String, ByRef DE0004 As String, ByRef DE0007 As String, ByRef DE0008 As String, ByRef DE0010 As String, ByRef DE0007_1 As String, ByRef DE0014 As String, ByRef DE0017 As String, ByRef DE0019 As String, ByRef DE0020 As String, ByRef DE0022 As String, ByRef DE0025 As String, ByRef DE0026 As String, ByRef DE0029 As String, ByRef DE0031 As String, ByRef DE0032 As String, ByRef DE0035 As String)
        ' Only DE0001, DE0002, DE0004, DE0010, DE0017, DE0019 and DE0020 are required; the other
        ' elements may be empty and still go through DEComp or DESimp.
        If DE0001 <> "" And DE0002 <> "" And DE0004 <> "" And DE0010 <> "" And DE0017 <> "" And DE0019 <> "" And DE0020 <> "" Then
            Dim SegmentCode As String = ""
            Dim ElementCode As String = ""
            Dim CompositeCode As String = ""
            Dim EscDE0020 As String = ""
            Dim EscDE0022 As String = ""
            Dim EscDE0026 As String = ""
            Dim EscDE0029 As String = ""
            Dim EscDE0031 As String = ""
            Dim EscDE0032 As String = ""
            Dim EscDE0035 As String = ""
            SegmentCode = "UNB+"

            ' DEComp always receives ten arguments, with unused slots filled by empty strings.
            ' Related elements are grouped into one call each, such as DE0001 with DE0002, or
            ' DE0004 with DE0007 and DE0008.
            CompositeCode = DEComp(TratarTexto(DE0001, 4), DE0002, "", "", "", "", "", "", "", "")
            ElementCode = DEComp(TratarTexto(DE0004, 35), TratarTexto(DE0007, 4), TratarTexto(DE0008, 14), "", "", "", "", "", "", "")
            CompositeCode = CompositeCode & ElementCode
            ElementCode = DEComp(TratarTexto(DE0010, 35), TratarTexto(DE0007_1, 4), TratarTexto(DE0014, 14), "", "", "", "", "", "", "")
            CompositeCode = CompositeCode & ElementCode
            ElementCode = DEComp(DE0017, DE0019, "", "", "", "", "", "", "", "")
            CompositeCode = CompositeCode & ElementCode
            EscDE0020 = DESimp(TratarTexto(DE0020, 14))
            CompositeCode = CompositeCode & EscDE0020
            EscDE0022 = DEComp(TratarTexto(DE0022, 14), TratarTexto(DE0025, 2), "", "", "", "", "", "", "", "")
            CompositeCode = CompositeCode & EscDE0022
            EscDE0026 = DESimp(TratarTexto(DE0026, 14))
            CompositeCode = CompositeCode & EscDE0026
            EscDE0029 = DESimp(TratarTexto(DE0029, 1))
            CompositeCode = CompositeCode & EscDE0029
            ' DE0031 and DE0035 go straight to DESimp without TratarTexto, unlike the other simple
            ' elements in this segment.
            EscDE0031 = DESimp(DE0031)
            CompositeCode = CompositeCode & EscDE0031
            EscDE0032 = DESimp(TratarTexto(DE0032, 35))
            CompositeCode = CompositeCode & EscDE0032
            EscDE0035 = DESimp(DE0035)
            CompositeCode = CompositeCode & EscDE0035


            Dim Segment As String = SegmentCode & CompositeCode & "'"
            Call EscribeSegmento(Segment)
        End If
    End Sub

    Public Sub SegmentUNBRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0001 As String, ByRef DE0002 As String, ByRef DE0004 As String, ByRef DE0007 As String, ByRef DE0008 As String, ByRef DE0010 As String, ByRef DE0007_1 As String, ByRef DE0014 As String, ByRef DE0017 As String, ByRef DE0019 As String, ByRef DE0020 As String, ByRef DE0022 As String, ByRef DE0025 As String, ByRef DE0026 As String, ByRef DE0029 As String, ByRef DE0031 As String, ByRef DE0032 As String, ByRef DE0035 As String)
        Dim Values As Object
        Dim SegmentWOCode = Right(Segment, Len(Segment) - 4)
        Values = Split(SegmentWOCode, Delimiter)

        ' Outputs are filled in the same order as the writer's parameters, one piece per data
        ' element. Composites are not split separately here, so which piece lands in which output
        ' depends entirely on the Delimiter passed in.
        If UBound(Values) >= 0 Then DE0001 = Values(0)
        If UBound(Values) >= 1 Then DE0002 = Values(1)
        If UBound(Values) >= 2 Then DE0004 = Values(2)
        If UBound(Values) >= 3 Then DE0007 = Values(3)
        If UBound(Values) >= 4 Then DE0008 = Values(4)
        If UBound(Values) >= 5 Then DE0010 = Values(5)
        If UBound(Values) >= 6 Then DE0007_1 = Values(6)
        If UBound(Values) >= 7 Then DE0014 = Values(7)
        If UBound(Values) >= 8 Then DE0017 = Values(8)
        If UBound(Values) >= 9 Then DE0019 = Values(9)
        If UBound(Values) >= 10 Then DE0020 = Values(10)
        If UBound(Values) >= 11 Then DE0022 = Values(11)
        If UBound(Values) >= 12 Then DE0025 = Values(12)
        If UBound(Values) >= 13 Then DE0026 = Values(13)
        If UBound(Values) >= 14 Then DE0029 = Values(14)
        If UBound(Values) >= 15 Then DE0031 = Values(15)
        If UBound(Values) >= 16 Then DE0032 = Values(16)
        If UBound(Values) >= 17 Then DE0035 = Values(17)
    End Sub


    Public Sub SegmentUNEWrite(ByRef DE0060 As String, ByRef DE0048 As String)
        ' Both elements are required, and an empty one suppresses the whole segment.
        If DE0060 <> "" And DE0048 <> "" Then
            Dim EscDE0060 As String = ""
            Dim EscDE0048 As String = ""

            EscDE0060 = DESimp(DE0060)
            EscDE0048 = DESimp(TratarTexto(DE0048, 14))

            ' Unlike the other writers, the tag is inlined here and joined with +; with String
            ' operands this gives the same result as &.
            Dim Segment As String = "UNE+" + EscDE0060 + EscDE0048 + "'"
            Call EscribeSegmento(Segment)
        End If
    End Sub

    Public Sub SegmentUNERead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0060 As String, ByRef DE0048 As String)
        Dim Values As Object
        Dim SegmentWOCode = Right(Segment, Len(Segment) - 4)
        Values = Split(SegmentWOCode, Delimiter)

        ' For example, Segment "UNE+1+REF" with Delimiter "+" becomes "1+REF" and splits into
        ' {"1","REF"}. UBound is 1, so DE0060 = "1" and DE0048 = "REF".
        If UBound(Values) >= 0 Then DE0060 = Values(0)
        If UBound(Values) >= 1 Then DE0048 = Values(1)
    End Sub


End Class
