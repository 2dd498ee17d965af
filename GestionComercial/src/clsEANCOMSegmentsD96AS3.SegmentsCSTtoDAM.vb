' Builds and parses four EANCOM segment types, CST, CTA, CUX and DAM, within the
' clsEANCOMSegmentsD96AS3 class. Each Write method puts a fixed tag in front of element text from
' the DESimp and DEComp helpers. It ends that text with the apostrophe segment terminator and
' passes it to EscribeSegmento. Each Read method works the other way: it drops the first four
' characters, splits the rest on one delimiter from the caller and copies the pieces by position
' into its ByRef arguments. A Read method sees simple and composite elements as one flat list, so
' its arguments follow the same order as the matching Write method's.
Option Strict Off
Option Explicit On
Partial Public Class clsEANCOMSegmentsD96AS3

    ''' <summary>
    ''' DE1496 goes to DESimp unchanged, while every composite value first passes through
    ''' TratarTexto with 18 or 3. Each of the five DEComp calls fills three of its ten slots and
    ''' leaves the other seven empty.
    ''' </summary>
    Public Sub SegmentCSTWrite(ByRef DE1496 As String, ByRef DE7361 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7361_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7361_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7361_3 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7361_4 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)

        Dim Segment As String

        Segment = "CST+" & DESimp(DE1496) & DEComp(TratarTexto(DE7361, 18), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE7361_1, 18), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE7361_2, 18), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE7361_3, 18), TratarTexto(DE1131_3, 3), TratarTexto(DE3055_3, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE7361_4, 18), TratarTexto(DE1131_4, 3), TratarTexto(DE3055_4, 3), "", "", "", "", "", "", "") & "'"

        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' The segment must be at least four characters long, because Right with a negative length
    ''' raises an error. Any argument with no matching piece keeps the value the caller passed in.
    ''' </summary>
    Public Sub SegmentCSTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1496 As String, ByRef DE7361 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7361_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7361_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7361_3 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7361_4 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)

        Dim SubSegment As String
        Dim Elements

        SubSegment = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Elements = Split(SubSegment, Delimiter)

        ' Each test guards one index, so a short segment fills only the leading arguments. If the
        ' text still ends with the apostrophe terminator, that character stays on the last piece
        ' read.
        If UBound(Elements) >= 0 Then DE1496 = Elements(0)
        If UBound(Elements) >= 1 Then DE7361 = Elements(1)
        If UBound(Elements) >= 2 Then DE1131 = Elements(2)
        If UBound(Elements) >= 3 Then DE3055 = Elements(3)
        If UBound(Elements) >= 4 Then DE7361_1 = Elements(4)
        If UBound(Elements) >= 5 Then DE1131_1 = Elements(5)
        If UBound(Elements) >= 6 Then DE3055_1 = Elements(6)
        If UBound(Elements) >= 7 Then DE7361_2 = Elements(7)
        If UBound(Elements) >= 8 Then DE1131_2 = Elements(8)
        If UBound(Elements) >= 9 Then DE3055_2 = Elements(9)
        If UBound(Elements) >= 10 Then DE7361_3 = Elements(10)
        If UBound(Elements) >= 11 Then DE1131_3 = Elements(11)
        If UBound(Elements) >= 12 Then DE3055_3 = Elements(12)
        If UBound(Elements) >= 13 Then DE7361_4 = Elements(13)
        If UBound(Elements) >= 14 Then DE1131_4 = Elements(14)
        If UBound(Elements) >= 15 Then DE3055_4 = Elements(15)

    End Sub

    Public Sub SegmentCTAWrite(ByRef DE3139 As String, ByRef DE3413 As String, ByRef DE3412 As String)

        Dim Segment As String

        Segment = "CTA+" & DESimp(TratarTexto(DE3139, 3)) & DEComp(TratarTexto(DE3413, 17), TratarTexto(DE3412, 35), "", "", "", "", "", "", "", "") & "'"

        EscribeSegmento(Segment)

    End Sub

    Public Sub SegmentCTARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3139 As String, ByRef DE3413 As String, ByRef DE3412 As String)

        Dim SubSegment As String
        Dim Elements

        SubSegment = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        ' Only the given delimiter splits the text. For example, "CTA+IC+ABC:Smith" with "+" gives
        ' DE3139 "IC" and DE3413 "ABC:Smith", and DE3412 keeps its old value.
        Elements = Split(SubSegment, Delimiter)

        If UBound(Elements) >= 0 Then DE3139 = Elements(0)
        If UBound(Elements) >= 1 Then DE3413 = Elements(1)
        If UBound(Elements) >= 2 Then DE3412 = Elements(2)

    End Sub

    Public Sub SegmentCUXWrite(ByRef DE6347 As String, ByRef DE6345 As String, ByRef DE6343 As String, ByRef DE6348 As String, ByRef DE6347_1 As String, ByRef DE6345_1 As String, ByRef DE6343_1 As String, ByRef DE6348_1 As String, ByRef DE5402 As String, ByRef DE6341 As String)

        Dim Segment As String

        ' DE6348, DE6348_1 and DE5402 skip TratarTexto and go into the segment unchanged. The two
        ' currency composites each fill four of their ten DEComp slots.
        Segment = "CUX+" & DEComp(TratarTexto(DE6347, 3), TratarTexto(DE6345, 3), TratarTexto(DE6343, 3), DE6348, "", "", "", "", "", "") & DEComp(TratarTexto(DE6347_1, 3), TratarTexto(DE6345_1, 3), TratarTexto(DE6343_1, 3), DE6348_1, "", "", "", "", "", "") & DESimp(DE5402) & DESimp(TratarTexto(DE6341, 3)) & "'"

        EscribeSegmento(Segment)

    End Sub

    Public Sub SegmentCUXRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6347 As String, ByRef DE6345 As String, ByRef DE6343 As String, ByRef DE6348 As String, ByRef DE6347_1 As String, ByRef DE6345_1 As String, ByRef DE6343_1 As String, ByRef DE6348_1 As String, ByRef DE5402 As String, ByRef DE6341 As String)

        Dim SubSegment As String
        Dim Elements

        SubSegment = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Elements = Split(SubSegment, Delimiter)

        ' Indices 0 to 3 and 4 to 7 are the two composite groups in write order, and 8 and 9 are
        ' the two trailing simple elements.
        If UBound(Elements) >= 0 Then DE6347 = Elements(0)
        If UBound(Elements) >= 1 Then DE6345 = Elements(1)
        If UBound(Elements) >= 2 Then DE6343 = Elements(2)
        If UBound(Elements) >= 3 Then DE6348 = Elements(3)
        If UBound(Elements) >= 4 Then DE6347_1 = Elements(4)
        If UBound(Elements) >= 5 Then DE6345_1 = Elements(5)
        If UBound(Elements) >= 6 Then DE6343_1 = Elements(6)
        If UBound(Elements) >= 7 Then DE6348_1 = Elements(7)
        If UBound(Elements) >= 8 Then DE5402 = Elements(8)
        If UBound(Elements) >= 9 Then DE6341 = Elements(9)

    End Sub

    Public Sub SegmentDAMWrite(ByRef DE7493 As String, ByRef DE7501 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7500 As String, ByRef DE7503 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7502 As String, ByRef DE7509 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7508 As String, ByRef DE1229 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE1228 As String)

        Dim Segment As String

        ' When DE7493 is empty, nothing is written and the other arguments are ignored.
        If DE7493 <> "" Then

            ' The second composite passes 4 to TratarTexto for its first value, where the other
            ' three composites pass 3. Each composite sends its last value with 35.
            Segment = "DAM+" & DESimp(TratarTexto(DE7493, 3)) & DEComp(TratarTexto(DE7501, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7500, 35), "", "", "", "", "", "") & DEComp(TratarTexto(DE7503, 4), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE7502, 35), "", "", "", "", "", "") & DEComp(TratarTexto(DE7509, 3), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), TratarTexto(DE7508, 35), "", "", "", "", "", "") & DEComp(TratarTexto(DE1229, 3), TratarTexto(DE1131_3, 3), TratarTexto(DE3055_3, 3), TratarTexto(DE1228, 35), "", "", "", "", "", "") & "'"

            EscribeSegmento(Segment)

        End If

    End Sub

End Class
