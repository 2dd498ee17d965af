Partial Public Class clsEANCOMSegmentsD93AS3

    ''' <summary>
    ''' Splits a received PAC segment into its fifteen positions and hands each one back, in order,
    ''' through the matching ByRef argument. Positions missing from the segment leave the caller's
    ''' variable unchanged, so callers that need blanks must clear those variables first.
    ''' </summary>
    Sub SegmentPACRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7224 As String, ByRef DE7075 As String, ByRef DE7233 As String, ByRef DE7073 As String, ByRef DE7065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7064 As String, ByRef DE7077 As String, ByRef DE7064_1 As String, ByRef DE7143 As String, ByRef DE7064_2 As String, ByRef DE7143_1 As String, ByRef DE8395 As String, ByRef DE8393 As String)
        Dim Datas() As String
        Dim TextoAImportar As String
        ' Drops the first four characters, the tag and the separator after it. Segment must be at
        ' least four characters long, because a negative length makes Right throw. A segment of
        ' exactly four characters leaves an empty string, which Split turns into a single empty
        ' element.
        TextoAImportar = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Datas = Split(TextoAImportar, Delimiter)
        ' Each guard compares the upper bound with the position. For example, "PAC+A+B" split on
        ' "+" gives {"A","B"} with UBound 1, so only DE7224 and DE7075 are assigned. Split cuts
        ' only on Delimiter, so any other separator stays inside the value.
        If UBound(Datas) >= 0 Then DE7224 = Datas(0)
        If UBound(Datas) >= 1 Then DE7075 = Datas(1)
        If UBound(Datas) >= 2 Then DE7233 = Datas(2)
        If UBound(Datas) >= 3 Then DE7073 = Datas(3)
        If UBound(Datas) >= 4 Then DE7065 = Datas(4)
        If UBound(Datas) >= 5 Then DE1131 = Datas(5)
        If UBound(Datas) >= 6 Then DE3055 = Datas(6)
        If UBound(Datas) >= 7 Then DE7064 = Datas(7)
        If UBound(Datas) >= 8 Then DE7077 = Datas(8)
        If UBound(Datas) >= 9 Then DE7064_1 = Datas(9)
        If UBound(Datas) >= 10 Then DE7143 = Datas(10)
        If UBound(Datas) >= 11 Then DE7064_2 = Datas(11)
        If UBound(Datas) >= 12 Then DE7143_1 = Datas(12)
        If UBound(Datas) >= 13 Then DE8395 = Datas(13)
        If UBound(Datas) >= 14 Then DE8393 = Datas(14)
    End Sub

    'PAI
    Sub SegmentPAIWrite(ByRef DE4439 As String, ByRef DE4431 As String, ByRef DE4461 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4435 As String)
        Dim TextoAGrabar As String
        ' PAI is always written, even when every element is empty. Each of the six elements passes
        ' through TratarTexto with 3, and the four trailing empty strings fill out the ten
        ' arguments DEComp takes.
        TextoAGrabar = "PAI+" & DEComp(TratarTexto(DE4439, 3), TratarTexto(DE4431, 3), TratarTexto(DE4461, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4435, 3), "", "", "", "") & "'"
        EscribeSegmento(TextoAGrabar)
    End Sub


    ''' <summary>
    ''' Reads six PAI positions the same way SegmentPACRead does.
    ''' </summary>
    Sub SegmentPAIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4439 As String, ByRef DE4431 As String, ByRef DE4461 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4435 As String)
        Dim Datas() As String
        Dim TextoAImportar As String
        TextoAImportar = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Datas = Split(TextoAImportar, Delimiter)
        If UBound(Datas) >= 0 Then DE4439 = Datas(0)
        If UBound(Datas) >= 1 Then DE4431 = Datas(1)
        If UBound(Datas) >= 2 Then DE4461 = Datas(2)
        If UBound(Datas) >= 3 Then DE1131 = Datas(3)
        If UBound(Datas) >= 4 Then DE3055 = Datas(4)
        If UBound(Datas) >= 5 Then DE4435 = Datas(5)
    End Sub

    'PAT E CHA E DTM  0..9   (17. 767)   
    Sub SegmentPATWrite(ByRef DE4279 As String, ByRef DE4277 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4276 As String, ByRef DE4276_1 As String, ByRef DE2475 As String, ByRef DE2009 As String, ByRef DE2151 As String, ByRef DE2152 As String)
        Dim TextoAGrabar As String
        ' When DE4279 is empty, the whole PAT segment is skipped and nothing is written.
        If DE4279 <> "" Then
            ' Builds the segment from one simple element and two composites. DE2152 is passed
            ' without TratarTexto, unlike the other nine values, and each composite is padded with
            ' empty strings to ten arguments.
            TextoAGrabar = "PAT+" & DESimp(TratarTexto(DE4279, 3)) & DEComp(TratarTexto(DE4277, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4276, 35), TratarTexto(DE4276_1, 35), "", "", "", "", "") & DEComp(TratarTexto(DE2475, 3), TratarTexto(DE2009, 3), TratarTexto(DE2151, 3), DE2152, "", "", "", "", "", "") & "'"
            EscribeSegmento(TextoAGrabar)
        End If

    End Sub


    ''' <summary>
    ''' Reads ten PAT positions in the order SegmentPATWrite emits them. Positions not present keep
    ''' their previous values.
    ''' </summary>
    Sub SegmentPATRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4279 As String, ByRef DE4277 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4276 As String, ByRef DE4276_1 As String, ByRef DE2475 As String, ByRef DE2009 As String, ByRef DE2151 As String, ByRef DE2152 As String)
        Dim Datas() As String
        Dim TextoAImportar As String
        TextoAImportar = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Datas = Split(TextoAImportar, Delimiter)
        If UBound(Datas) >= 0 Then DE4279 = Datas(0)
        If UBound(Datas) >= 1 Then DE4277 = Datas(1)
        If UBound(Datas) >= 2 Then DE1131 = Datas(2)
        If UBound(Datas) >= 3 Then DE3055 = Datas(3)
        If UBound(Datas) >= 4 Then DE4276 = Datas(4)
        If UBound(Datas) >= 5 Then DE4276_1 = Datas(5)
        If UBound(Datas) >= 6 Then DE2475 = Datas(6)
        If UBound(Datas) >= 7 Then DE2009 = Datas(7)
        If UBound(Datas) >= 8 Then DE2151 = Datas(8)
        If UBound(Datas) >= 9 Then DE2152 = Datas(9)
    End Sub


    Sub SegmentPCDWrite(ByRef DE5245 As String, ByRef DE5482 As String, ByRef DE5249 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim TextoAGrabar As String
        ' PCD is written only when DE5245 has a value.
        If DE5245 <> "" Then
            ' DE5482 goes into the composite untreated, while the other four values pass through
            ' TratarTexto with 3.
            TextoAGrabar = "PCD+" & DEComp(TratarTexto(DE5245, 3), DE5482, TratarTexto(DE5249, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "") & "'"
            EscribeSegmento(TextoAGrabar)
        End If
    End Sub

    ''' <summary>
    ''' Reads five positions in the same order SegmentPCDWrite uses. The same four-character minimum
    ''' and missing-position rules apply as in the other readers.
    ''' </summary>
    Sub SegmentPCDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5245 As String, ByRef DE5482 As String, ByRef DE5249 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim Datas() As String
        Dim TextoAImportar As String
        TextoAImportar = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Datas = Split(TextoAImportar, Delimiter)
        If UBound(Datas) >= 0 Then DE5245 = Datas(0)
        If UBound(Datas) >= 1 Then DE5482 = Datas(1)
        If UBound(Datas) >= 2 Then DE5249 = Datas(2)
        If UBound(Datas) >= 3 Then DE1131 = Datas(3)
        If UBound(Datas) >= 4 Then DE3055 = Datas(4)
    End Sub


    Sub SegmentPCIWrite(ByRef DE4233 As String, ByRef DE7102 As String, ByRef DE7102_1 As String, ByRef DE7102_2 As String, ByRef DE7102_3 As String, ByRef DE7102_4 As String, ByRef DE7102_5 As String, ByRef DE7102_6 As String, ByRef DE7102_7 As String, ByRef DE7102_8 As String, ByRef DE7102_9 As String, ByRef DE8275 As String)

        ' Unlike PAT and PCD, PCI is written unconditionally. It holds a simple element, then a
        ' composite filled by all ten DE7102 values each passed with 35, then a second simple
        ' element, and ends with the apostrophe segment terminator.
        EscribeSegmento("PCI+" & DESimp(TratarTexto(DE4233, 3)) & DEComp(TratarTexto(DE7102, 35), TratarTexto(DE7102_1, 35), TratarTexto(DE7102_2, 35), TratarTexto(DE7102_3, 35), TratarTexto(DE7102_4, 35), TratarTexto(DE7102_5, 35), TratarTexto(DE7102_6, 35), TratarTexto(DE7102_7, 35), TratarTexto(DE7102_8, 35), TratarTexto(DE7102_9, 35)) & DESimp(TratarTexto(DE8275, 3)) & "'")

    End Sub

End Class
