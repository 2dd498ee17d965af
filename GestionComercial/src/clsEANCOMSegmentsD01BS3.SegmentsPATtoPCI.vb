' Builds and parses EANCOM PAT, PCC, PCD and PCI segments as flat strings. Each Write method
' starts with a tag such as "PAT+", appends element text from DESimp and DEComp calls over values
' passed through TratarTexto, ends with the apostrophe segment terminator and hands the line to
' EscribeSegmento. Each Read method strips the four-character tag prefix, splits the rest on the
' caller's delimiter and copies the pieces, by position, into its ByRef parameters. A Read
' method's parameter order must match the array positions, so inserting an element means shifting
' every later index.
Partial Public Class clsEANCOMSegmentsD01BS3

    ' PAT Payment terms
    Public Sub SegmentPATWrite(ByRef DE4279 As String, ByRef DE4277 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4276 As String, ByRef DE4276_1 As String, ByRef DE2475 As String, ByRef DE2009 As String, ByRef DE2151 As String, ByRef DE2152 As String)
        ' PAT is skipped entirely when DE4279 is empty: nothing is written, EscribeSegmento is not
        ' called, and all other inputs are ignored.
        If DE4279 <> "" Then
            ' Unused slots of each ten-argument DEComp call are filled with empty strings. DE2152
            ' goes to DEComp without TratarTexto, unlike its neighbours, so it reaches the output
            ' as given.
            Dim Resultado As String = "PAT+" & DESimp(TratarTexto(DE4279, 3)) & DEComp(TratarTexto(DE4277, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE4276, 35), TratarTexto(DE4276_1, 35), "", "", "", "", "") & DEComp(TratarTexto(DE2475, 3), TratarTexto(DE2009, 3), TratarTexto(DE2151, 3), DE2152, "", "", "", "", "", "") & "'"
            EscribeSegmento(Resultado)
        End If

    End Sub
    Public Sub SegmentPATRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4279 As String, ByRef DE4277 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4276 As String, ByRef DE4276_1 As String, ByRef DE2475 As String, ByRef DE2009 As String, ByRef DE2151 As String, ByRef DE2152 As String)
        ' Right with Len - 4 drops the first four characters, meaning the tag and the character
        ' after it. A segment shorter than four characters gives a negative length, which Right
        ' rejects with an error.
        Dim SegmentBody As String = Right(Segment, Len(Segment) - 4)
        Dim SegmentArray = Split(SegmentBody, Delimiter)
        ' Each guard assigns only when that piece exists, so parameters past the end of the split
        ' keep the caller's values. For "PAT+1+5" split on "+", the body "1+5" gives UBound 1:
        ' DE4279 = "1", DE4277 = "5", and DE1131 onward stay unchanged.
        If UBound(SegmentArray) >= 0 Then DE4279 = SegmentArray(0)
        If UBound(SegmentArray) >= 1 Then DE4277 = SegmentArray(1)
        If UBound(SegmentArray) >= 2 Then DE1131 = SegmentArray(2)
        If UBound(SegmentArray) >= 3 Then DE3055 = SegmentArray(3)
        If UBound(SegmentArray) >= 4 Then DE4276 = SegmentArray(4)
        If UBound(SegmentArray) >= 5 Then DE4276_1 = SegmentArray(5)
        If UBound(SegmentArray) >= 6 Then DE2475 = SegmentArray(6)
        If UBound(SegmentArray) >= 7 Then DE2009 = SegmentArray(7)
        If UBound(SegmentArray) >= 8 Then DE2151 = SegmentArray(8)
        If UBound(SegmentArray) >= 9 Then DE2152 = SegmentArray(9)
    End Sub

    Public Sub SegmentPCCWrite(ByRef DE4521 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4522 As String)
        ' PCC has no empty-value check, so a segment is written on every call, even when all
        ' inputs are empty. Here the composite comes before the simple element, the reverse of
        ' PAT.
        Dim Resultado As String = "PCC+" & DEComp(TratarTexto(DE4521, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DESimp(TratarTexto(DE4522, 35)) & "'"
        EscribeSegmento(Resultado)
    End Sub
    Public Sub SegmentPCCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4521 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4522 As String)
        Dim SegmentBody As String = Right(Segment, Len(Segment) - 4)
        Dim SegmentArray = Split(SegmentBody, Delimiter)
        ' The four parameters take pieces 0 to 3 in order, and any pieces beyond index 3 are
        ' ignored.
        If UBound(SegmentArray) >= 0 Then DE4521 = SegmentArray(0)
        If UBound(SegmentArray) >= 1 Then DE1131 = SegmentArray(1)
        If UBound(SegmentArray) >= 2 Then DE3055 = SegmentArray(2)
        If UBound(SegmentArray) >= 3 Then DE4522 = SegmentArray(3)
    End Sub

    ' PCD Percentage Details
    Public Sub SegmentPCDWrite(ByRef DE5245 As String, ByRef DE5482 As String, ByRef DE5249 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String)
        ' Like PAT, PCD is written only when its first element, DE5245, is non-empty.
        If DE5245 <> "" Then
            ' DE5482 is passed to DEComp unprocessed, while the other fields go through
            ' TratarTexto first.
            Dim Resultado As String = "PCD+" & DEComp(TratarTexto(DE5245, 3), DE5482, TratarTexto(DE5249, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "") & DESimp(TratarTexto(DE4405, 3)) & "'"
            EscribeSegmento(Resultado)
        End If
    End Sub
    Public Sub SegmentPCDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5245 As String, ByRef DE5482 As String, ByRef DE5249 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String)
        Dim SegmentBody As String = Right(Segment, Len(Segment) - 4)
        Dim SegmentArray = Split(SegmentBody, Delimiter)
        ' For example, "PCD+1:5" with Delimiter ":" gives the body "1:5", so DE5245 = "1", DE5482
        ' = "5", and DE5249 through DE4405 keep their prior values.
        If UBound(SegmentArray) >= 0 Then DE5245 = SegmentArray(0)
        If UBound(SegmentArray) >= 1 Then DE5482 = SegmentArray(1)
        If UBound(SegmentArray) >= 2 Then DE5249 = SegmentArray(2)
        If UBound(SegmentArray) >= 3 Then DE1131 = SegmentArray(3)
        If UBound(SegmentArray) >= 4 Then DE3055 = SegmentArray(4)
        If UBound(SegmentArray) >= 5 Then DE4405 = SegmentArray(5)
    End Sub

    Public Sub SegmentPCIWrite(ByRef DE4233 As String, ByRef DE7102 As String, ByRef DE7102_1 As String, ByRef DE7102_2 As String, ByRef DE7102_3 As String, ByRef DE7102_4 As String, ByRef DE7102_5 As String, ByRef DE7102_6 As String, ByRef DE7102_7 As String, ByRef DE7102_8 As String, ByRef DE7102_9 As String, ByRef DE8275 As String, ByRef DE7511 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        ' PCI is written on every call. It alternates simple and composite parts: DE4233, then one
        ' composite filling all ten DEComp slots with DE7102 through DE7102_9, then DE8275, then
        ' DE7511, DE1131 and DE3055 padded with seven empty strings.
        Dim Resultado As String = "PCI+" & DESimp(TratarTexto(DE4233, 3)) & DEComp(TratarTexto(DE7102, 35), TratarTexto(DE7102_1, 35), TratarTexto(DE7102_2, 35), TratarTexto(DE7102_3, 35), TratarTexto(DE7102_4, 35), TratarTexto(DE7102_5, 35), TratarTexto(DE7102_6, 35), TratarTexto(DE7102_7, 35), TratarTexto(DE7102_8, 35), TratarTexto(DE7102_9, 35)) & DESimp(TratarTexto(DE8275, 3)) & DEComp(TratarTexto(DE7511, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & "'"
        EscribeSegmento(Resultado)
    End Sub
    Public Sub SegmentPCIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4233 As String, ByRef DE7102 As String, ByRef DE7102_1 As String, ByRef DE7102_2 As String, ByRef DE7102_3 As String, ByRef DE7102_4 As String, ByRef DE7102_5 As String, ByRef DE7102_6 As String, ByRef DE7102_7 As String, ByRef DE7102_8 As String, ByRef DE7102_9 As String, ByRef DE8275 As String, ByRef DE7511 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim SegmentBody As String = Right(Segment, Len(Segment) - 4)
        Dim SegmentArray = Split(SegmentBody, Delimiter)
        ' Position 0 is DE4233, positions 1 to 10 are DE7102 to DE7102_9, 11 is DE8275, 12 is
        ' DE7511, 13 is DE1131 and 14 is DE3055. Pieces past index 14 are ignored.
        If UBound(SegmentArray) >= 0 Then DE4233 = SegmentArray(0)
        If UBound(SegmentArray) >= 1 Then DE7102 = SegmentArray(1)
        If UBound(SegmentArray) >= 2 Then DE7102_1 = SegmentArray(2)
        If UBound(SegmentArray) >= 3 Then DE7102_2 = SegmentArray(3)
        If UBound(SegmentArray) >= 4 Then DE7102_3 = SegmentArray(4)
        If UBound(SegmentArray) >= 5 Then DE7102_4 = SegmentArray(5)
        If UBound(SegmentArray) >= 6 Then DE7102_5 = SegmentArray(6)
        If UBound(SegmentArray) >= 7 Then DE7102_6 = SegmentArray(7)
        If UBound(SegmentArray) >= 8 Then DE7102_7 = SegmentArray(8)
        If UBound(SegmentArray) >= 9 Then DE7102_8 = SegmentArray(9)
        If UBound(SegmentArray) >= 10 Then DE7102_9 = SegmentArray(10)
        If UBound(SegmentArray) >= 11 Then DE8275 = SegmentArray(11)
        If UBound(SegmentArray) >= 12 Then DE7511 = SegmentArray(12)
        If UBound(SegmentArray) >= 13 Then DE1131 = SegmentArray(13)
        If UBound(SegmentArray) >= 14 Then DE3055 = SegmentArray(14)
    End Sub

End Class
