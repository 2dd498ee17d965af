' Builds and parses three EANCOM segments, PNA, PRC and PRI, as delimited text. Each Write method
' starts from the tag, appends elements through DESimp for single values and DEComp for
' composites, passing most values through TratarTexto with a per-element number. It then adds the
' apostrophe terminator and hands the finished string to EscribeSegmento. Each Read method does
' the reverse by position: it drops the four-character tag, splits the rest on the caller's
' delimiter and copies the pieces, in index order, into ByRef outputs.
Partial Public Class clsEANCOMSegmentsD96AS3

    ''' <summary>
    ''' Takes four fixed composites and simple elements, then five repeated groups of the
    ''' 3405/3398/3401/3295 quartet, with suffixes _1 to _4 on the later ones.
    ''' </summary>
    Public Sub SegmentPNAWrite(ByRef DE3035 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE4405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3403 As String, ByRef DE3397 As String, ByRef DE3405 As String, ByRef DE3398 As String, ByRef DE3401 As String, ByRef DE3295 As String, ByRef DE3405_1 As String, ByRef DE3398_1 As String, ByRef DE3401_1 As String, ByRef DE3295_1 As String, ByRef DE3405_2 As String, ByRef DE3398_2 As String, ByRef DE3401_2 As String, ByRef DE3295_2 As String, ByRef DE3405_3 As String, ByRef DE3398_3 As String, ByRef DE3401_3 As String, ByRef DE3295_3 As String, ByRef DE3405_4 As String, ByRef DE3398_4 As String, ByRef DE3401_4 As String, ByRef DE3295_4 As String)

        ' An empty DE3035 means no PNA segment is written at all, even if other arguments hold
        ' data.
        If DE3035 <> "" Then
            Dim Segment As String


            Segment = "PNA+"

            Segment = Segment & DESimp(TratarTexto(DE3035, 3))

            ' DEComp always receives ten components, and unused trailing positions are padded with
            ' empty strings.
            Segment = Segment & DEComp(TratarTexto(DE7402, 35), TratarTexto(DE7405, 3), TratarTexto(DE4405, 3), "", "", "", "", "", "", "")

            Segment = Segment & DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "")

            Segment = Segment & DESimp(TratarTexto(DE3403, 3))

            Segment = Segment & DESimp(TratarTexto(DE3397, 3))

            ' In each group, the DE3398 value is passed with 70, while the other members of the
            ' group get 3.
            Segment = Segment & DEComp(TratarTexto(DE3405, 3), TratarTexto(DE3398, 70), TratarTexto(DE3401, 3), TratarTexto(DE3295, 3), "", "", "", "", "", "")


            Segment = Segment & DEComp(TratarTexto(DE3405_1, 3), TratarTexto(DE3398_1, 70), TratarTexto(DE3401_1, 3), TratarTexto(DE3295_1, 3), "", "", "", "", "", "")

            Segment = Segment & DEComp(TratarTexto(DE3405_2, 3), TratarTexto(DE3398_2, 70), TratarTexto(DE3401_2, 3), TratarTexto(DE3295_2, 3), "", "", "", "", "", "")

            Segment = Segment & DEComp(TratarTexto(DE3405_3, 3), TratarTexto(DE3398_3, 70), TratarTexto(DE3401_3, 3), TratarTexto(DE3295_3, 3), "", "", "", "", "", "")

            Segment = Segment & DEComp(TratarTexto(DE3405_4, 3), TratarTexto(DE3398_4, 70), TratarTexto(DE3401_4, 3), TratarTexto(DE3295_4, 3), "", "", "", "", "", "")

            ' The apostrophe closes the segment before it is written.
            Segment = Segment & "'"

            EscribeSegmento(Segment)
        End If
    End Sub
    ''' <summary>
    ''' Fills the same ByRef variables that SegmentPNAWrite takes, so one set of variables can
    ''' round-trip a PNA segment.
    ''' </summary>
    Public Sub SegmentPNARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3035 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE4405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3403 As String, ByRef DE3397 As String, ByRef DE3405 As String, ByRef DE3398 As String, ByRef DE3401 As String, ByRef DE3295 As String, ByRef DE3405_1 As String, ByRef DE3398_1 As String, ByRef DE3401_1 As String, ByRef DE3295_1 As String, ByRef DE3405_2 As String, ByRef DE3398_2 As String, ByRef DE3401_2 As String, ByRef DE3295_2 As String, ByRef DE3405_3 As String, ByRef DE3398_3 As String, ByRef DE3401_3 As String, ByRef DE3295_3 As String, ByRef DE3405_4 As String, ByRef DE3398_4 As String, ByRef DE3401_4 As String, ByRef DE3295_4 As String)

        Dim TextoSegmento As String
        Dim MyArr As Object
        ' Right with length Len-4 keeps everything after the first four characters, so "PNA+X:Y"
        ' becomes "X:Y".
        TextoSegmento = Right(Segment, Len(Segment) - 4)
        MyArr = Split(TextoSegmento, Delimiter)
        ' Indices are flat: composite components and simple elements share one numbering, so the
        ' mapping is only correct if the caller's Delimiter splits both levels the same way.
        If UBound(MyArr) >= 0 Then DE3035 = MyArr(0)
        If UBound(MyArr) >= 1 Then DE7402 = MyArr(1)
        If UBound(MyArr) >= 2 Then DE7405 = MyArr(2)
        If UBound(MyArr) >= 3 Then DE4405 = MyArr(3)
        If UBound(MyArr) >= 4 Then DE3039 = MyArr(4)
        If UBound(MyArr) >= 5 Then DE1131 = MyArr(5)
        If UBound(MyArr) >= 6 Then DE3055 = MyArr(6)
        If UBound(MyArr) >= 7 Then DE3403 = MyArr(7)
        If UBound(MyArr) >= 8 Then DE3397 = MyArr(8)
        ' The five repeated groups start at index 9 and step by 4. Group k uses indices 9+4k to
        ' 12+4k, so the last group (_4) covers 25 to 28.
        If UBound(MyArr) >= 9 Then DE3405 = MyArr(9)
        If UBound(MyArr) >= 10 Then DE3398 = MyArr(10)
        If UBound(MyArr) >= 11 Then DE3401 = MyArr(11)
        If UBound(MyArr) >= 12 Then DE3295 = MyArr(12)
        If UBound(MyArr) >= 13 Then DE3405_1 = MyArr(13)
        If UBound(MyArr) >= 14 Then DE3398_1 = MyArr(14)
        If UBound(MyArr) >= 15 Then DE3401_1 = MyArr(15)
        If UBound(MyArr) >= 16 Then DE3295_1 = MyArr(16)
        If UBound(MyArr) >= 17 Then DE3405_2 = MyArr(17)
        If UBound(MyArr) >= 18 Then DE3398_2 = MyArr(18)
        If UBound(MyArr) >= 19 Then DE3401_2 = MyArr(19)
        If UBound(MyArr) >= 20 Then DE3295_2 = MyArr(20)
        If UBound(MyArr) >= 21 Then DE3405_3 = MyArr(21)
        If UBound(MyArr) >= 22 Then DE3398_3 = MyArr(22)
        If UBound(MyArr) >= 23 Then DE3401_3 = MyArr(23)
        If UBound(MyArr) >= 24 Then DE3295_3 = MyArr(24)
        If UBound(MyArr) >= 25 Then DE3405_4 = MyArr(25)
        If UBound(MyArr) >= 26 Then DE3398_4 = MyArr(26)
        If UBound(MyArr) >= 27 Then DE3401_4 = MyArr(27)
        ' Outputs beyond UBound are not assigned, so they keep whatever value the caller passed
        ' in.
        If UBound(MyArr) >= 28 Then DE3295_4 = MyArr(28)

    End Sub
    Public Sub SegmentPRCWrite(ByRef DE7187 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7186 As String, ByRef DE7186_1 As String)

        ' PRC is written only when DE7187 is non-empty, and all five values form a single
        ' composite.
        If DE7187 <> "" Then
            Dim Segment As String


            Segment = "PRC+"

            Segment = Segment & DEComp(TratarTexto(DE7187, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7186, 35), TratarTexto(DE7186_1, 35), "", "", "", "", "")

            Segment = Segment & "'"

            EscribeSegmento(Segment)
        End If
    End Sub
    ''' <summary>
    ''' With Delimiter ":", "PRC+AB:1:9" yields DE7187="AB", DE1131="1" and DE3055="9". DE7186 and
    ''' DE7186_1 stay unchanged.
    ''' </summary>
    Public Sub SegmentPRCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7187 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7186 As String, ByRef DE7186_1 As String)

        Dim TextoSegmento As String
        Dim MyArr As Object
        TextoSegmento = Right(Segment, Len(Segment) - 4)
        MyArr = Split(TextoSegmento, Delimiter)
        If UBound(MyArr) >= 0 Then DE7187 = MyArr(0)
        If UBound(MyArr) >= 1 Then DE1131 = MyArr(1)
        If UBound(MyArr) >= 2 Then DE3055 = MyArr(2)
        If UBound(MyArr) >= 3 Then DE7186 = MyArr(3)
        If UBound(MyArr) >= 4 Then DE7186_1 = MyArr(4)

    End Sub
    ''' <summary>
    ''' Unlike PNA and PRC, PRI has no guard, so a segment is written on every call, even when all
    ''' arguments are empty.
    ''' </summary>
    Public Sub SegmentPRIWrite(ByRef DE5125 As String, ByRef DE5118 As String, ByRef DE5375 As String, ByRef DE5387 As String, ByRef DE5284 As String, ByRef DE6411 As String, ByRef DE5213 As String)

        Dim Segment As String

        Segment = "PRI+"

        ' DE5118 and DE5284 go into the composite as given, without TratarTexto. The other four
        ' values are each passed with 3.
        Segment = Segment & DEComp(TratarTexto(DE5125, 3), DE5118, TratarTexto(DE5375, 3), TratarTexto(DE5387, 3), DE5284, TratarTexto(DE6411, 3), "", "", "", "")

        ' DE5213 follows the composite as a separate simple element.
        Segment = Segment & DESimp(TratarTexto(DE5213, 3))

        Segment = Segment & "'"

        EscribeSegmento(Segment)
    End Sub

End Class
