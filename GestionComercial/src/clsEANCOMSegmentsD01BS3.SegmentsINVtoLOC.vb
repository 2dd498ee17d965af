' Builds and parses the EANCOM segments INV, IRQ, LAN, LIN and LOC. Each Write method passes its
' values through TratarTexto and groups them with DESimp and DEComp. It then appends the "'"
' terminator and hands the text to EscribeSegmento; INV has only a reader. Each Read method drops
' the first four characters, splits the rest on the caller's delimiter and assigns the pieces by
' position to its ByRef arguments. For every tag, the reader's parameter order matches the
' writer's, so values read back line up with those written.
Partial Public Class clsEANCOMSegmentsD01BS3

    'INV: Inventory
    '----------------------------------------------------------------------------------
    Public Sub SegmentINVRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4501 As String, ByRef DE7491 As String, ByRef DE4499 As String, ByRef DE4503 As String, ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4400 As String)
        ' Dropping four characters removes the tag and its separator, so "INV+A:B" becomes "A:B".
        ' A segment shorter than four characters gives Right a negative length, which raises an
        ' exception.
        Dim Segmentv As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Dim Fields As Object = Split(Segmentv, Delimiter)
        ' Each guard checks UBound, so a short segment leaves the remaining ByRef arguments
        ' holding whatever the caller passed in. Splitting an empty remainder yields one empty
        ' element, so DE4501 becomes "" instead of staying untouched.
        If UBound(Fields) >= 0 Then DE4501 = Fields(0)
        If UBound(Fields) >= 1 Then DE7491 = Fields(1)
        If UBound(Fields) >= 2 Then DE4499 = Fields(2)
        If UBound(Fields) >= 3 Then DE4503 = Fields(3)
        If UBound(Fields) >= 4 Then DE4403 = Fields(4)
        If UBound(Fields) >= 5 Then DE4401 = Fields(5)
        If UBound(Fields) >= 6 Then DE1131 = Fields(6)
        If UBound(Fields) >= 7 Then DE3055 = Fields(7)
        If UBound(Fields) >= 8 Then DE4400 = Fields(8)

    End Sub

    'IRQ: Information Required
    '----------------------------------------------------------------------------------
    Public Sub SegmentIRQWrite(ByRef DE4511 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4510 As String)
        Dim Segment As String
        ' The four values form one composite element, and each is run through TratarTexto with its
        ' own numeric argument before being joined.
        Segment = "IRQ+" & DEComp(TratarTexto(DE4511, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE4510, 35)) & "'"
        EscribeSegmento(Segment)
    End Sub

    Public Sub SegmentIRQRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4511 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4510 As String)
        Dim Segmentv As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Dim Fields As Object = Split(Segmentv, Delimiter)
        ' Positions count every component separately, so Fields(0) to Fields(3) map onto the four
        ' composite components in the same order the writer emits them.
        If UBound(Fields) >= 0 Then DE4511 = Fields(0)
        If UBound(Fields) >= 1 Then DE1131 = Fields(1)
        If UBound(Fields) >= 2 Then DE3055 = Fields(2)
        If UBound(Fields) >= 3 Then DE4510 = Fields(3)
    End Sub

    'LAN: Language
    '----------------------------------------------------------------------------------
    Public Sub SegmentLANWrite(ByRef DE3455 As String, ByRef DE3453 As String, ByRef DE3452 As String)
        ' When DE3455 is empty, no LAN segment is written and the other two values are ignored, so
        ' callers can call this unconditionally.
        If DE3455 <> "" Then
            Dim Segment As String
            Segment = "LAN+" & DESimp(TratarTexto(DE3455, 3)) & DEComp(TratarTexto(DE3453, 3), TratarTexto(DE3452, 35)) & "'"
            EscribeSegmento(Segment)
        End If
    End Sub

    Public Sub SegmentLANRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3455 As String, ByRef DE3453 As String, ByRef DE3452 As String)
        Dim Segmentv As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Dim Fields As Object = Split(Segmentv, Delimiter)
        If UBound(Fields) >= 0 Then DE3455 = Fields(0)
        If UBound(Fields) >= 1 Then DE3453 = Fields(1)
        If UBound(Fields) >= 2 Then DE3452 = Fields(2)
    End Sub

    'LIN: Line Item
    '----------------------------------------------------------------------------------
    Public Sub SegmentLINWrite(ByRef DE1082 As String, ByRef DE1229 As String, ByRef DE7140 As String, ByRef DE7143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5495 As String, ByRef DE1082_1 As String, ByRef DE1222 As String, ByRef DE7083 As String)
        Dim Segment As String
        ' DE1222 is the only value here passed to DESimp without going through TratarTexto, so it
        ' reaches the output exactly as given.
        Segment = "LIN+" & DESimp(TratarTexto(DE1082, 6)) & DESimp(TratarTexto(DE1229, 3)) & DEComp(TratarTexto(DE7140, 35), TratarTexto(DE7143, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3)) & DEComp(TratarTexto(DE5495, 3), TratarTexto(DE1082_1, 6)) & DESimp(DE1222) & DESimp(TratarTexto(DE7083, 3)) & "'"
        EscribeSegmento(Segment)
    End Sub

    Public Sub SegmentLINRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1082 As String, ByRef DE1229 As String, ByRef DE7140 As String, ByRef DE7143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5495 As String, ByRef DE1082_1 As String, ByRef DE1222 As String, ByRef DE7083 As String)
        Dim Segmentv As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Dim Fields As Object = Split(Segmentv, Delimiter)
        ' Ten positions are used: two simple elements (0–1), a four-part composite (2–5), a
        ' two-part composite (6–7) and two more simple elements (8–9), matching the writer's
        ' order.
        If UBound(Fields) >= 0 Then DE1082 = Fields(0)
        If UBound(Fields) >= 1 Then DE1229 = Fields(1)
        If UBound(Fields) >= 2 Then DE7140 = Fields(2)
        If UBound(Fields) >= 3 Then DE7143 = Fields(3)
        If UBound(Fields) >= 4 Then DE1131 = Fields(4)
        If UBound(Fields) >= 5 Then DE3055 = Fields(5)
        If UBound(Fields) >= 6 Then DE5495 = Fields(6)
        If UBound(Fields) >= 7 Then DE1082_1 = Fields(7)
        If UBound(Fields) >= 8 Then DE1222 = Fields(8)
        If UBound(Fields) >= 9 Then DE7083 = Fields(9)
    End Sub

    'LOC: Location
    '----------------------------------------------------------------------------------
    Public Sub SegmentLOCWrite(ByRef DE3227 As String, ByRef DE3225 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3224 As String, ByRef DE3223 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3222 As String, ByRef DE3233 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE3232 As String, ByRef DE5479 As String)
        ' As with LAN, an empty DE3227 suppresses the whole segment, and the other thirteen values
        ' are not written.
        If DE3227 <> "" Then
            Dim Segment As String
            ' Three four-part composites follow the leading qualifier, and DE5479 comes last as a
            ' simple element. The last component of the first composite gets TratarTexto argument
            ' 256, while the other two composites get 70.
            Segment = "LOC+" & DESimp(TratarTexto(DE3227, 3)) & DEComp(TratarTexto(DE3225, 25), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE3224, 256)) & DEComp(TratarTexto(DE3223, 25), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE3222, 70)) & DEComp(TratarTexto(DE3233, 25), TratarTexto(DE1131_2, 17), TratarTexto(DE3055_2, 3), TratarTexto(DE3232, 70)) & DESimp(TratarTexto(DE5479, 3)) & "'"
            EscribeSegmento(Segment)
        End If
    End Sub

    Public Sub SegmentLOCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3227 As String, ByRef DE3225 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3224 As String, ByRef DE3223 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3222 As String, ByRef DE3233 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE3232 As String, ByRef DE5479 As String)
        Dim Segmentv As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Dim Fields As Object = Split(Segmentv, Delimiter)
        ' Index 0 is DE3227, 1–4 the first composite, 5–8 the second, 9–12 the third and 13
        ' DE5479. For example, a remainder with only six pieces fills up to DE3223 and leaves
        ' DE1131_1 onward unchanged.
        If UBound(Fields) >= 0 Then DE3227 = Fields(0)
        If UBound(Fields) >= 1 Then DE3225 = Fields(1)
        If UBound(Fields) >= 2 Then DE1131 = Fields(2)
        If UBound(Fields) >= 3 Then DE3055 = Fields(3)
        If UBound(Fields) >= 4 Then DE3224 = Fields(4)
        If UBound(Fields) >= 5 Then DE3223 = Fields(5)
        If UBound(Fields) >= 6 Then DE1131_1 = Fields(6)
        If UBound(Fields) >= 7 Then DE3055_1 = Fields(7)
        If UBound(Fields) >= 8 Then DE3222 = Fields(8)
        If UBound(Fields) >= 9 Then DE3233 = Fields(9)
        If UBound(Fields) >= 10 Then DE1131_2 = Fields(10)
        If UBound(Fields) >= 11 Then DE3055_2 = Fields(11)
        If UBound(Fields) >= 12 Then DE3232 = Fields(12)
        If UBound(Fields) >= 13 Then DE5479 = Fields(13)
    End Sub

End Class
