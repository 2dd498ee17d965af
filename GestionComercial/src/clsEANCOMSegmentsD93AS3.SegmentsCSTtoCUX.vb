' Builds and parses the CST, CTA and CUX segments as delimited text. Each Write routine starts
' with the tag and a plus sign, then runs fields through TratarTexto and joins them with DESimp
' for single elements and DEComp for groups. It ends the text with an apostrophe and passes it to
' EscribeSegmento. Each Read routine cuts the tag, splits on one caller-supplied delimiter and
' fills its ByRef outputs by position, in the same order as the matching Write.
Option Strict Off
Option Explicit On

Partial Public Class clsEANCOMSegmentsD93AS3
    ''' <summary>
    ''' Writes DE1496 as a single element, then five groups of three fields. The first field of each
    ''' group goes through TratarTexto with 18 and the other two with 3.
    ''' </summary>
    Sub SegmentCSTWrite(ByRef DE1496 As String, ByRef DE7361 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7361_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7361_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7361_3 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7361_4 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)

        Dim Segment As String
        ' Each DEComp call takes ten parts, so the seven unused ones are passed as empty strings.
        Segment = "CST+" _
        & DESimp(DE1496) _
        & DEComp(TratarTexto(DE7361, (18)), TratarTexto(DE1131, (3)), TratarTexto(DE3055, (3)), "", "", "", "", "", "", "") _
        & DEComp(TratarTexto(DE7361_1, (18)), TratarTexto(DE1131_1, (3)), TratarTexto(DE3055_1, (3)), "", "", "", "", "", "", "") _
        & DEComp(TratarTexto(DE7361_2, (18)), TratarTexto(DE1131_2, (3)), TratarTexto(DE3055_2, (3)), "", "", "", "", "", "", "") _
        & DEComp(TratarTexto(DE7361_3, (18)), TratarTexto(DE1131_3, (3)), TratarTexto(DE3055_3, (3)), "", "", "", "", "", "", "") _
        & DEComp(TratarTexto(DE7361_4, (18)), TratarTexto(DE1131_4, (3)), TratarTexto(DE3055_4, (3)), "", "", "", "", "", "", "") _
        & "'"
        EscribeSegmento(Segment)
    End Sub

    ''' <summary>
    ''' Each assignment is guarded by UBound, so outputs past the last split piece keep whatever
    ''' value the caller passed in.
    ''' </summary>
    Sub SegmentCSTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1496 As String, ByRef DE7361 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7361_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7361_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7361_3 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7361_4 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)

        Dim Seg As String
        Dim DataArray As Object
        ' Drops the first four characters, the tag and its separator. Segment needs at least four
        ' characters, or Right gets a negative length and raises an error. A trailing apostrophe
        ' is not removed and ends up in the last field read.
        Seg = Right(Segment, Len(Segment) - 4)
        ' Single and grouped elements are split by the same delimiter, so the groups come back
        ' flat: index 0 is DE1496, 1 to 3 the first group, 4 to 6 the second, and so on up to 15.
        DataArray = Split(Seg, Delimiter, -1, CompareMethod.Binary)
        If UBound(DataArray) >= 0 Then DE1496 = DataArray(0)
        If UBound(DataArray) >= 1 Then DE7361 = DataArray(1)
        If UBound(DataArray) >= 2 Then DE1131 = DataArray(2)
        If UBound(DataArray) >= 3 Then DE3055 = DataArray(3)
        If UBound(DataArray) >= 4 Then DE7361_1 = DataArray(4)
        If UBound(DataArray) >= 5 Then DE1131_1 = DataArray(5)
        If UBound(DataArray) >= 6 Then DE3055_1 = DataArray(6)
        If UBound(DataArray) >= 7 Then DE7361_2 = DataArray(7)
        If UBound(DataArray) >= 8 Then DE1131_2 = DataArray(8)
        If UBound(DataArray) >= 9 Then DE3055_2 = DataArray(9)
        If UBound(DataArray) >= 10 Then DE7361_3 = DataArray(10)
        If UBound(DataArray) >= 11 Then DE1131_3 = DataArray(11)
        If UBound(DataArray) >= 12 Then DE3055_3 = DataArray(12)
        If UBound(DataArray) >= 13 Then DE7361_4 = DataArray(13)
        If UBound(DataArray) >= 14 Then DE1131_4 = DataArray(14)
        If UBound(DataArray) >= 15 Then DE3055_4 = DataArray(15)

    End Sub
    Sub SegmentCTAWrite(ByRef DE3139 As String, ByRef DE3413 As String, ByRef DE3412 As String)

        Dim Segment As String

        Segment = "CTA+" _
        & DESimp(TratarTexto(DE3139, (3))) _
        & DEComp(TratarTexto(DE3413, (17)), TratarTexto(DE3412, (35)), "", "", "", "", "", "", "", "") _
        & "'"
        EscribeSegmento(Segment)
    End Sub

    Sub SegmentCTARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3139 As String, ByRef DE3413 As String, ByRef DE3412 As String)

        Dim Seg As String
        Dim DataArray As Object
        Seg = Right(Segment, Len(Segment) - 4)
        DataArray = Split(Seg, Delimiter, -1, CompareMethod.Binary)
        ' With Delimiter "+" and Segment "CTA+IC+123:NAME", the pieces are "IC" and "123:NAME".
        ' DE3413 gets the whole second piece and DE3412 is left unchanged.
        If UBound(DataArray) >= 0 Then DE3139 = DataArray(0)
        If UBound(DataArray) >= 1 Then DE3413 = DataArray(1)
        If UBound(DataArray) >= 2 Then DE3412 = DataArray(2)

    End Sub
    Sub SegmentCUXWrite(ByRef DE6347 As String, ByRef DE6345 As String, ByRef DE6343 As String, ByRef DE6348 As String, ByRef DE6347_1 As String, ByRef DE6345_1 As String, ByRef DE6343_1 As String, ByRef DE6348_1 As String, ByRef DE5402 As String, ByRef DE6341 As String)

        Dim Segment As String
        ' DE6348, DE6348_1 and DE5402 are passed on as given, without TratarTexto. Every other
        ' field goes through it with 3.
        Segment = "CUX+" _
        & DEComp(TratarTexto(DE6347, (3)), TratarTexto(DE6345, (3)), TratarTexto(DE6343, (3)), DE6348, "", "", "", "", "", "") _
        & DEComp(TratarTexto(DE6347_1, (3)), TratarTexto(DE6345_1, (3)), TratarTexto(DE6343_1, (3)), DE6348_1, "", "", "", "", "", "") _
        & DESimp(DE5402) _
        & DESimp(TratarTexto(DE6341, (3))) _
        & "'"
        EscribeSegmento(Segment)
    End Sub
    Sub SegmentCUXRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6347 As String, ByRef DE6345 As String, ByRef DE6343 As String, ByRef DE6348 As String, ByRef DE6347_1 As String, ByRef DE6345_1 As String, ByRef DE6343_1 As String, ByRef DE6348_1 As String, ByRef DE5402 As String, ByRef DE6341 As String)

        Dim Seg As String
        Dim DataArray As Object
        Seg = Right(Segment, Len(Segment) - 4)
        DataArray = Split(Seg, Delimiter, -1, CompareMethod.Binary)
        ' Indexes 0 to 3 and 4 to 7 hold the two four-field groups, 8 is DE5402 and 9 is DE6341.
        If UBound(DataArray) >= 0 Then DE6347 = DataArray(0)
        If UBound(DataArray) >= 1 Then DE6345 = DataArray(1)
        If UBound(DataArray) >= 2 Then DE6343 = DataArray(2)
        If UBound(DataArray) >= 3 Then DE6348 = DataArray(3)
        If UBound(DataArray) >= 4 Then DE6347_1 = DataArray(4)
        If UBound(DataArray) >= 5 Then DE6345_1 = DataArray(5)
        If UBound(DataArray) >= 6 Then DE6343_1 = DataArray(6)
        If UBound(DataArray) >= 7 Then DE6348_1 = DataArray(7)
        If UBound(DataArray) >= 8 Then DE5402 = DataArray(8)
        If UBound(DataArray) >= 9 Then DE6341 = DataArray(9)
    End Sub
End Class
