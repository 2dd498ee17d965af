' Builds and parses the EANCOM COT, CPI and CPS segments, each through a pair of Write and Read
' procedures. Each Write passes every data element through TratarTexto with a per-element number,
' joins the results behind the four-character tag with DESimp and DEComp, adds the apostrophe
' terminator and hands the text to EscribeSegmento. Each Read drops the first four characters,
' splits the rest on the caller's delimiter and copies the fields by position into the ByRef
' arguments. Any argument past the last field present keeps the value the caller passed in.
Option Strict Off
Option Explicit On

Partial Public Class clsEANCOMSegmentsD93AS3
    Public Sub SegmentCOTWrite(ByRef DE5047 As String, ByRef DE5049 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5048 As String, ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4400 As String, ByRef DE5243 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5275_1 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE4295 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4294 As String)
        Dim Segment As String

        ' COT is written only when DE5047 has text. If it is empty, nothing reaches
        ' EscribeSegmento, even when later elements are filled.
        If Not DE5047 = "" Then
            ' Each DEComp call takes ten component slots. Unused slots are filled with empty
            ' strings, while the third group uses all ten.
            Segment = "COT+" & DESimp(TratarTexto(DE5047, 3)) &
                DEComp(TratarTexto(DE5049, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE5048, 35), "", "", "", "", "", "") &
                DEComp(TratarTexto(DE4403, 3), TratarTexto(DE4401, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE4400, 35), "", "", "", "", "") &
                DEComp(TratarTexto(DE5243, 9), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), TratarTexto(DE5242, 35), TratarTexto(DE5275, 6), TratarTexto(DE1131_3, 3), TratarTexto(DE3055_3, 3), TratarTexto(DE5275_1, 6), TratarTexto(DE1131_4, 3), TratarTexto(DE3055_4, 3)) &
                DEComp(TratarTexto(DE4295, 3), TratarTexto(DE1131_5, 3), TratarTexto(DE3055_5, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "") &
                "'"
            EscribeSegmento(Segment)
        End If
    End Sub

    Public Sub SegmentCOTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5047 As String, ByRef DE5049 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5048 As String, ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4400 As String, ByRef DE5243 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5275_1 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE4295 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4294 As String)
        Dim SegmentoSinTag As String
        Dim aFieldsT
        ' This removes the tag and its separator. Segment must be at least four characters long,
        ' or Right fails on a negative length.
        SegmentoSinTag = Right(Segment, Len(Segment) - 4)
        ' One delimiter splits simple and composite elements alike, so index 0 is DE5047 and
        ' indexes 1 to 4 are the first composite's components. The indexes therefore follow the
        ' same flat order that SegmentCOTWrite passes its arguments in.
        aFieldsT = Split(SegmentoSinTag, Delimiter)
        ' Each guard stops at the array's upper bound, so a short segment fills only the leading
        ' arguments and leaves the rest unchanged.
        If UBound(aFieldsT) >= 0 Then DE5047 = aFieldsT(0)
        If UBound(aFieldsT) >= 1 Then DE5049 = aFieldsT(1)
        If UBound(aFieldsT) >= 2 Then DE1131 = aFieldsT(2)
        If UBound(aFieldsT) >= 3 Then DE3055 = aFieldsT(3)
        If UBound(aFieldsT) >= 4 Then DE5048 = aFieldsT(4)
        If UBound(aFieldsT) >= 5 Then DE4403 = aFieldsT(5)
        If UBound(aFieldsT) >= 6 Then DE4401 = aFieldsT(6)
        If UBound(aFieldsT) >= 7 Then DE1131_1 = aFieldsT(7)
        If UBound(aFieldsT) >= 8 Then DE3055_1 = aFieldsT(8)
        If UBound(aFieldsT) >= 9 Then DE4400 = aFieldsT(9)
        If UBound(aFieldsT) >= 10 Then DE5243 = aFieldsT(10)
        If UBound(aFieldsT) >= 11 Then DE1131_2 = aFieldsT(11)
        If UBound(aFieldsT) >= 12 Then DE3055_2 = aFieldsT(12)
        If UBound(aFieldsT) >= 13 Then DE5242 = aFieldsT(13)
        If UBound(aFieldsT) >= 14 Then DE5275 = aFieldsT(14)
        If UBound(aFieldsT) >= 15 Then DE1131_3 = aFieldsT(15)
        If UBound(aFieldsT) >= 16 Then DE3055_3 = aFieldsT(16)
        If UBound(aFieldsT) >= 17 Then DE5275_1 = aFieldsT(17)
        If UBound(aFieldsT) >= 18 Then DE1131_4 = aFieldsT(18)
        If UBound(aFieldsT) >= 19 Then DE3055_4 = aFieldsT(19)
        If UBound(aFieldsT) >= 20 Then DE4295 = aFieldsT(20)
        If UBound(aFieldsT) >= 21 Then DE1131_5 = aFieldsT(21)
        If UBound(aFieldsT) >= 22 Then DE3055_5 = aFieldsT(22)
        If UBound(aFieldsT) >= 23 Then DE4294 = aFieldsT(23)
    End Sub

    Public Sub SegmentCPIWrite(ByRef DE5237 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4215 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4237 As String)
        Dim Segment As String

        ' Unlike COT and CPS, CPI has no emptiness check and is always written, even when every
        ' element is empty.
        Segment = "CPI+" &
            DEComp(TratarTexto(DE5237, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") &
            DEComp(TratarTexto(DE4215, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), "", "", "", "", "", "", "") &
            DESimp(TratarTexto(DE4237, 3)) &
            "'"
        EscribeSegmento(Segment)
    End Sub

    Public Sub SegmentCPIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5237 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4215 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4237 As String)
        Dim SegmentoSinTag As String
        Dim aFieldsT
        SegmentoSinTag = Right(Segment, Len(Segment) - 4)
        ' The seven positions follow the order of SegmentCPIWrite: two three-component groups,
        ' then DE4237 at index 6.
        aFieldsT = Split(SegmentoSinTag, Delimiter)
        If UBound(aFieldsT) >= 0 Then DE5237 = aFieldsT(0)
        If UBound(aFieldsT) >= 1 Then DE1131 = aFieldsT(1)
        If UBound(aFieldsT) >= 2 Then DE3055 = aFieldsT(2)
        If UBound(aFieldsT) >= 3 Then DE4215 = aFieldsT(3)
        If UBound(aFieldsT) >= 4 Then DE1131_1 = aFieldsT(4)
        If UBound(aFieldsT) >= 5 Then DE3055_1 = aFieldsT(5)
        If UBound(aFieldsT) >= 6 Then DE4237 = aFieldsT(6)
    End Sub

    Public Sub SegmentCPSWrite(ByRef DE7164 As String, ByRef DE7166 As String, ByRef DE7075 As String)
        Dim Segment As String

        ' CPS is skipped entirely when DE7164 is empty.
        If Not DE7164 = "" Then
            Segment = "CPS+" &
                DESimp(TratarTexto(DE7164, 12)) &
                DESimp(TratarTexto(DE7166, 12)) &
                DESimp(TratarTexto(DE7075, 3)) &
                "'"
            EscribeSegmento(Segment)
        End If
    End Sub

    Public Sub SegmentCPSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7164 As String, ByRef DE7166 As String, ByRef DE7075 As String)
        Dim SegmentoSinTag As String
        Dim aFieldsT
        SegmentoSinTag = Right(Segment, Len(Segment) - 4)
        ' For example, Segment "CPS+1++5" with Delimiter "+" leaves "1++5", which splits into "1",
        ' "" and "5". That sets DE7164 to 1, DE7166 to empty and DE7075 to 5.
        aFieldsT = Split(SegmentoSinTag, Delimiter)
        If UBound(aFieldsT) >= 0 Then DE7164 = aFieldsT(0)
        If UBound(aFieldsT) >= 1 Then DE7166 = aFieldsT(1)
        If UBound(aFieldsT) >= 2 Then DE7075 = aFieldsT(2)
    End Sub

End Class
