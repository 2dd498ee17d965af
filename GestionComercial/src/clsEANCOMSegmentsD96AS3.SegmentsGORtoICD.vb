' Builds and parses GOR, GRU, HAN and ICD segment strings. Each Write method runs its inputs (all
' but one GRU value) through TratarTexto, wraps them with DESimp or DEComp, joins the tag, those
' pieces and a closing apostrophe, and hands the string to EscribeSegmento. Each Read method drops
' the four-character tag, splits the rest on the caller's delimiter and copies the pieces into its
' ByRef arguments by position. ICD is only written.
Partial Public Class clsEANCOMSegmentsD96AS3

    ''' <summary>
    ''' There is no empty-input check, unlike the GRU and ICD writers, so a GOR segment is emitted
    ''' on every call even when all arguments are blank.
    ''' </summary>
    Sub SegmentGORWrite(ByRef DE8323 As String, ByRef DE9415 As String, ByRef DE9411 As String, ByRef DE9417 As String, ByRef DE9353 As String, ByRef DE9415_1 As String, ByRef DE9411_1 As String, ByRef DE9417_1 As String, ByRef DE9353_1 As String, ByRef DE9415_2 As String, ByRef DE9411_2 As String, ByRef DE9417_2 As String, ByRef DE9353_2 As String, ByRef DE9415_3 As String, ByRef DE9411_3 As String, ByRef DE9417_3 As String, ByRef DE9353_3 As String)
        Dim Segment As String


        Dim GOR(6) As String
        GOR(0) = "GOR+"
        GOR(1) = DESimp(TratarTexto(DE8323, 3))
        ' Each of the four composites uses four components and fills the remaining six DEComp
        ' slots with empty strings.
        GOR(2) = DEComp(TratarTexto(DE9415, 3), TratarTexto(DE9411, 3), TratarTexto(DE9417, 3), TratarTexto(DE9353, 3), "", "", "", "", "", "")
        GOR(3) = DEComp(TratarTexto(DE9415_1, 3), TratarTexto(DE9411_1, 3), TratarTexto(DE9417_1, 3), TratarTexto(DE9353_1, 3), "", "", "", "", "", "")
        GOR(4) = DEComp(TratarTexto(DE9415_2, 3), TratarTexto(DE9411_2, 3), TratarTexto(DE9417_2, 3), TratarTexto(DE9353_2, 3), "", "", "", "", "", "")
        GOR(5) = DEComp(TratarTexto(DE9415_3, 3), TratarTexto(DE9411_3, 3), TratarTexto(DE9417_3, 3), TratarTexto(DE9353_3, 3), "", "", "", "", "", "")

        GOR(6) = "'"
        ' Pieces are joined with no separator, so whatever separates elements in the output is
        ' what DESimp and DEComp return.
        Segment = Join(GOR, "")
        EscribeSegmento(Segment)
    End Sub
    Sub SegmentGORRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8323 As String, ByRef DE9415 As String, ByRef DE9411 As String, ByRef DE9417 As String, ByRef DE9353 As String, ByRef DE9415_1 As String, ByRef DE9411_1 As String, ByRef DE9417_1 As String, ByRef DE9353_1 As String, ByRef DE9415_2 As String, ByRef DE9411_2 As String, ByRef DE9417_2 As String, ByRef DE9353_2 As String, ByRef DE9415_3 As String, ByRef DE9411_3 As String, ByRef DE9417_3 As String, ByRef DE9353_3 As String)

        Dim GOR As Object
        ' Right(Segment, Len - 4) drops the first four characters, the tag and its separator; for
        ' "GOR+7+ab+cd" split on "+" this leaves 7, ab, cd.
        GOR = Split(Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4), Delimiter)
        ' Pieces map by position over one flat list of simple and composite values, and each guard
        ' leaves its argument untouched once the pieces run out; in the example DE8323=7,
        ' DE9415=ab, DE9411=cd and the other fourteen keep their prior values.
        If UBound(GOR) >= 0 Then DE8323 = GOR(0)
        If UBound(GOR) >= 1 Then DE9415 = GOR(1)
        If UBound(GOR) >= 2 Then DE9411 = GOR(2)
        If UBound(GOR) >= 3 Then DE9417 = GOR(3)
        If UBound(GOR) >= 4 Then DE9353 = GOR(4)
        If UBound(GOR) >= 5 Then DE9415_1 = GOR(5)
        If UBound(GOR) >= 6 Then DE9411_1 = GOR(6)
        If UBound(GOR) >= 7 Then DE9417_1 = GOR(7)
        If UBound(GOR) >= 8 Then DE9353_1 = GOR(8)
        If UBound(GOR) >= 9 Then DE9415_2 = GOR(9)
        If UBound(GOR) >= 10 Then DE9411_2 = GOR(10)
        If UBound(GOR) >= 11 Then DE9417_2 = GOR(11)
        If UBound(GOR) >= 12 Then DE9353_2 = GOR(12)
        If UBound(GOR) >= 13 Then DE9415_3 = GOR(13)
        If UBound(GOR) >= 14 Then DE9411_3 = GOR(14)
        If UBound(GOR) >= 15 Then DE9417_3 = GOR(15)
        ' Any pieces past index 16 are ignored.
        If UBound(GOR) >= 16 Then DE9353_3 = GOR(16)
    End Sub
    Sub SegmentGRUWrite(ByRef DE9164 As String, ByRef DE7299 As String, ByRef DE6176 As String, ByRef DE4513 As String, ByRef DE1050 As String)
        Dim Segment As String
        ' An empty first value suppresses the whole segment, whatever the other four arguments
        ' hold.
        If DE9164 = "" Then Exit Sub

        Dim GRU(6) As String
        GRU(0) = "GRU+"
        GRU(1) = DESimp(TratarTexto(DE9164, 4))
        GRU(2) = DESimp(TratarTexto(DE7299, 3))
        ' DE6176 is the only value here not passed through TratarTexto.
        GRU(3) = DESimp(DE6176)
        GRU(4) = DESimp(TratarTexto(DE4513, 3))
        GRU(5) = DESimp(TratarTexto(DE1050, 6))
        GRU(6) = "'"
        Segment = Join(GRU, "")
        EscribeSegmento(Segment)
    End Sub
    Sub SegmentGRURead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9164 As String, ByRef DE7299 As String, ByRef DE6176 As String, ByRef DE4513 As String, ByRef DE1050 As String)

        Dim GRU As Object
        ' Same positional parsing as the GOR reader; missing trailing pieces leave their arguments
        ' as they were.
        GRU = Split(Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4), Delimiter)
        If UBound(GRU) >= 0 Then DE9164 = GRU(0)
        If UBound(GRU) >= 1 Then DE7299 = GRU(1)
        If UBound(GRU) >= 2 Then DE6176 = GRU(2)
        If UBound(GRU) >= 3 Then DE4513 = GRU(3)
        If UBound(GRU) >= 4 Then DE1050 = GRU(4)
    End Sub
    Sub SegmentHANWrite(ByRef DE4079 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4078 As String, ByRef DE7419 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String)
        Dim HAN_1, HAN_2 As String
        Dim Segment As String

        HAN_1 = "HAN+"
        ' The first composite carries four components and the second three; the two DEComp results
        ' are concatenated directly, with nothing added between them here.
        HAN_2 = DEComp(TratarTexto(DE4079, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4078, 70), "", "", "", "", "", "")
        HAN_2 = HAN_2 & DEComp(TratarTexto(DE7419, 4), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), "", "", "", "", "", "", "")
        Segment = HAN_1 + HAN_2 + "'"
        EscribeSegmento(Segment)
    End Sub
    Sub SegmentHANRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4079 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4078 As String, ByRef DE7419 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String)

        Dim HAN As Object
        ' The seven pieces fill the first composite's four arguments before the second's three.
        HAN = Split(Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4), Delimiter)
        If UBound(HAN) >= 0 Then DE4079 = HAN(0)
        If UBound(HAN) >= 1 Then DE1131 = HAN(1)
        If UBound(HAN) >= 2 Then DE3055 = HAN(2)
        If UBound(HAN) >= 3 Then DE4078 = HAN(3)
        If UBound(HAN) >= 4 Then DE7419 = HAN(4)
        If UBound(HAN) >= 5 Then DE1131_1 = HAN(5)
        If UBound(HAN) >= 6 Then DE3055_1 = HAN(6)
    End Sub
    Sub SegmentICDWrite(ByRef DE4497 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4495 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4494 As String, ByRef DE4494_1 As String)
        Dim Segment As String
        ' An empty DE4497 skips the segment entirely, as with GRU.
        If DE4497 = "" Then Exit Sub
        Dim ICD_1, ICD_2 As String

        ICD_1 = "ICD+"
        ICD_2 = DEComp(TratarTexto(DE4497, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "")
        ' The second composite has five components, two of them DE4494 values, then five empty
        ' slots.
        ICD_2 = ICD_2 & DEComp(TratarTexto(DE4495, 17), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE4494, 35), TratarTexto(DE4494_1, 35), "", "", "", "", "")
        Segment = ICD_1 & ICD_2 & "'"
        EscribeSegmento(Segment)
    End Sub


End Class
