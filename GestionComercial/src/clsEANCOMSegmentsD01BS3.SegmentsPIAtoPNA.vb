' Reads a PIA segment into its data elements and writes a PNA segment from its data elements, both
' through ByRef string parameters. The reader splits the segment text by position. The writer
' builds one segment string from per-element helper calls and passes it to EscribeSegmento. The
' two methods share no state of their own.
Partial Public Class clsEANCOMSegmentsD01BS3

    Public Sub SegmentPIARead(ByRef Segment As String, ByRef Delimiter As String, _
                      ByRef DE4347 As String, ByRef DE7140 As String, ByRef DE7143 As String, _
                      ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7140_1 As String, ByRef DE7143_1 As String, _
                      ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7140_2 As String, ByRef DE7143_2 As String, _
                      ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7140_3 As String, ByRef DE7143_3 As String, _
                      ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7140_4 As String, ByRef DE7143_4 As String, _
                      ByRef DE1131_4 As String, ByRef DE3055_4 As String)

        ' Drops the first four characters, the three-letter tag and the separator after it, so
        ' that index 0 of the split is the first data element. Segment must be at least four
        ' characters long, or Right receives a negative length.
        Dim cadena As String = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4)
        ' A single delimiter splits both elements and components, so every value lands in one flat
        ' list. Each suffix group _1 to _4 repeats the 7140/7143/1131/3055 pattern four positions
        ' further on.
        Dim Campos As Object = Split(cadena, Delimiter)

        ' Each assignment runs only when its index exists, so a short segment leaves the later
        ' ByRef arguments holding whatever the caller passed in. For example, "PIA+5+X+Y" split on
        ' "+" sets DE4347="5", DE7140="X" and DE7143="Y", and leaves the other eighteen unchanged.
        If UBound(Campos) >= 0 Then DE4347 = Campos(0)
        If UBound(Campos) >= 1 Then DE7140 = Campos(1)
        If UBound(Campos) >= 2 Then DE7143 = Campos(2)
        If UBound(Campos) >= 3 Then DE1131 = Campos(3)
        If UBound(Campos) >= 4 Then DE3055 = Campos(4)
        If UBound(Campos) >= 5 Then DE7140_1 = Campos(5)
        If UBound(Campos) >= 6 Then DE7143_1 = Campos(6)
        If UBound(Campos) >= 7 Then DE1131_1 = Campos(7)
        If UBound(Campos) >= 8 Then DE3055_1 = Campos(8)
        If UBound(Campos) >= 9 Then DE7140_2 = Campos(9)
        If UBound(Campos) >= 10 Then DE7143_2 = Campos(10)
        If UBound(Campos) >= 11 Then DE1131_2 = Campos(11)
        If UBound(Campos) >= 12 Then DE3055_2 = Campos(12)
        If UBound(Campos) >= 13 Then DE7140_3 = Campos(13)
        If UBound(Campos) >= 14 Then DE7143_3 = Campos(14)
        If UBound(Campos) >= 15 Then DE1131_3 = Campos(15)
        If UBound(Campos) >= 16 Then DE3055_3 = Campos(16)
        If UBound(Campos) >= 17 Then DE7140_4 = Campos(17)
        If UBound(Campos) >= 18 Then DE7143_4 = Campos(18)
        If UBound(Campos) >= 19 Then DE1131_4 = Campos(19)
        ' Index 20 is the last position read, so any fields beyond the twenty-first are ignored.
        If UBound(Campos) >= 20 Then DE3055_4 = Campos(20)

    End Sub

    Public Sub SegmentPNAWrite(ByRef DE3035 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE4405 As String, _
                                      ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3403 As String, _
                                      ByRef DE3397 As String, ByRef DE3405 As String, ByRef DE3398 As String, ByRef DE3401 As String, ByRef DE3295 As String, _
                                      ByRef DE3405_1 As String, ByRef DE3398_1 As String, ByRef DE3401_1 As String, ByRef DE3295_1 As String, _
                                      ByRef DE3405_2 As String, ByRef DE3398_2 As String, ByRef DE3401_2 As String, ByRef DE3295_2 As String, _
                                      ByRef DE3405_3 As String, ByRef DE3398_3 As String, ByRef DE3401_3 As String, ByRef DE3295_3 As String, _
                                      ByRef DE3405_4 As String, ByRef DE3398_4 As String, ByRef DE3401_4 As String, ByRef DE3295_4 As String, _
                                      ByRef DE1229 As String)

        ' Nothing is written when DE3035 is empty, even if other arguments carry values.
        If DE3035 <> "" Then
            ' Fragments are joined in fixed element order, and the trailing apostrophe closes the
            ' segment. Each value passes through TratarTexto with its own numeric argument (3, 17,
            ' 35 or 70) before DESimp or DEComp. Every DEComp call gets ten component slots, and
            ' the unused ones are filled with "". The five DE3405/3398/3401/3295 groups appear in
            ' suffix order: none, then _1 to _4.
            EscribeSegmento("PNA+" & DESimp(TratarTexto(DE3035, 3)) _
                           & DEComp(TratarTexto(DE7402, 35), TratarTexto(DE7405, 3), TratarTexto(DE4405, 3), "", "", "", "", "", "", "") _
                           & DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") _
                           & DESimp(TratarTexto(DE3403, 3)) _
                           & DESimp(TratarTexto(DE3397, 3)) _
                           & DEComp(TratarTexto(DE3405, 3), TratarTexto(DE3398, 70), TratarTexto(DE3401, 3), TratarTexto(DE3295, 3), "", "", "", "", "", "") _
                           & DEComp(TratarTexto(DE3405_1, 3), TratarTexto(DE3398_1, 70), TratarTexto(DE3401_1, 3), TratarTexto(DE3295_1, 3), "", "", "", "", "", "") _
                           & DEComp(TratarTexto(DE3405_2, 3), TratarTexto(DE3398_2, 70), TratarTexto(DE3401_2, 3), TratarTexto(DE3295_2, 3), "", "", "", "", "", "") _
                           & DEComp(TratarTexto(DE3405_3, 3), TratarTexto(DE3398_3, 70), TratarTexto(DE3401_3, 3), TratarTexto(DE3295_3, 3), "", "", "", "", "", "") _
                           & DEComp(TratarTexto(DE3405_4, 3), TratarTexto(DE3398_4, 70), TratarTexto(DE3401_4, 3), TratarTexto(DE3295_4, 3), "", "", "", "", "", "") _
                           & DESimp(TratarTexto(DE1229, 3)) & "'")
        End If

    End Sub

End Class
