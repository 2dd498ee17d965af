' Converts the STS and TAX segments of this class between EDI text and individual string values.
' The read methods drop the four leading characters (tag plus separator), split what remains on
' one Delimiter, and copy each piece by position into ByRef parameters. SegmentTAXWrite does the
' reverse: it formats its nineteen values, joins them behind "TAX+", ends the text with an
' apostrophe, and hands it to EscribeSegmento. The TAX read and write methods list their values in
' the same order, so index n of SegmentTAXRead lines up with the nth value that SegmentTAXWrite
' takes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' Fills up to 27 outputs from indices 0 through 26 of the split text. Parameters are ByRef so
    ''' the caller's variables receive the values.
    ''' </summary>
    Public Sub SegmentSTSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9015 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4404 As String, ByRef DE9013 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9012 As String, ByRef DE9013_1 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE9012_1 As String, ByRef DE9013_2 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE9012_2 As String, ByRef DE9013_3 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE9012_3 As String, ByRef DE9013_4 As String, ByRef DE1131_6 As String, ByRef DE3055_6 As String, ByRef DE9012_4 As String)
        Dim Arr As Object
        Dim TmpSegm As String
        ' Right keeps Len - 4 characters. This removes the three-letter tag and the separator
        ' after it. For example, "STS+1+X" leaves "1+X".
        TmpSegm = VB.Right(Segment, Len(Segment) - 4)
        Arr = Split(TmpSegm, Delimiter)
        ' Each output is guarded by the array's upper bound, so a short segment assigns only the
        ' leading outputs. Outputs past the last piece keep whatever the caller passed in rather
        ' than being cleared. One Split on one Delimiter treats every piece as a flat position,
        ' whether it came from a simple element or a composite component.
        If UBound(Arr) >= 0 Then DE9015 = CStr(Arr(0))
        If UBound(Arr) >= 1 Then DE1131 = CStr(Arr(1))
        If UBound(Arr) >= 2 Then DE3055 = CStr(Arr(2))
        If UBound(Arr) >= 3 Then DE4405 = CStr(Arr(3))
        If UBound(Arr) >= 4 Then DE1131_1 = CStr(Arr(4))
        If UBound(Arr) >= 5 Then DE3055_1 = CStr(Arr(5))
        If UBound(Arr) >= 6 Then DE4404 = CStr(Arr(6))
        If UBound(Arr) >= 7 Then DE9013 = CStr(Arr(7))
        If UBound(Arr) >= 8 Then DE1131_2 = CStr(Arr(8))
        If UBound(Arr) >= 9 Then DE3055_2 = CStr(Arr(9))
        If UBound(Arr) >= 10 Then DE9012 = CStr(Arr(10))
        If UBound(Arr) >= 11 Then DE9013_1 = CStr(Arr(11))
        If UBound(Arr) >= 12 Then DE1131_3 = CStr(Arr(12))
        If UBound(Arr) >= 13 Then DE3055_3 = CStr(Arr(13))
        If UBound(Arr) >= 14 Then DE9012_1 = CStr(Arr(14))
        If UBound(Arr) >= 15 Then DE9013_2 = CStr(Arr(15))
        If UBound(Arr) >= 16 Then DE1131_4 = CStr(Arr(16))
        If UBound(Arr) >= 17 Then DE3055_4 = CStr(Arr(17))
        If UBound(Arr) >= 18 Then DE9012_2 = CStr(Arr(18))
        If UBound(Arr) >= 19 Then DE9013_3 = CStr(Arr(19))
        If UBound(Arr) >= 20 Then DE1131_5 = CStr(Arr(20))
        If UBound(Arr) >= 21 Then DE3055_5 = CStr(Arr(21))
        If UBound(Arr) >= 22 Then DE9012_3 = CStr(Arr(22))
        If UBound(Arr) >= 23 Then DE9013_4 = CStr(Arr(23))
        If UBound(Arr) >= 24 Then DE1131_6 = CStr(Arr(24))
        If UBound(Arr) >= 25 Then DE3055_6 = CStr(Arr(25))
        If UBound(Arr) >= 26 Then DE9012_4 = CStr(Arr(26))
    End Sub
    Public Sub SegmentTAXWrite(ByRef DE5283 As String, ByRef DE5153 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5152 As String, ByRef DE5289 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5286 As String, ByRef DE5279 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5278 As String, ByRef DE5273 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5305 As String, ByRef DE3446 As String, ByRef DE1227 As String)
        Dim Segment As String
        ' When DE5283 is empty, nothing is built or written, even if other values are set.
        If DE5283 <> "" Then
            ' Every value first goes through TratarTexto with its own per-value number, such as 3,
            ' 17 or 35. DESimp then wraps a single value, and DEComp wraps a group. Each DEComp
            ' call always receives ten arguments, with unused slots passed as empty strings. The
            ' apostrophe closes the segment.
            Segment = "TAX+" & DESimp(TratarTexto(DE5283, 3)) & DEComp(TratarTexto(DE5153, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE5152, 35), "", "", "", "", "", "") & DEComp(TratarTexto(DE5289, 6), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), "", "", "", "", "", "", "") & DESimp(TratarTexto(DE5286, 15)) & DEComp(TratarTexto(DE5279, 7), TratarTexto(DE1131_2, 17), TratarTexto(DE3055_2, 3), TratarTexto(DE5278, 17), TratarTexto(DE5273, 12), TratarTexto(DE1131_3, 17), TratarTexto(DE3055_3, 3), "", "", "") & DESimp(TratarTexto(DE5305, 3)) & DESimp(TratarTexto(DE3446, 20)) & DESimp(TratarTexto(DE1227, 3)) & "'"
            ' EscribeSegmento is called only after the full text, including the closing
            ' apostrophe, has been assembled.
            EscribeSegmento(Segment)
        End If
    End Sub
    ''' <summary>
    ''' Output order matches SegmentTAXWrite's parameter order, from index 0 for DE5283 to index 18
    ''' for DE1227.
    ''' </summary>
    Public Sub SegmentTAXRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5283 As String, ByRef DE5153 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5152 As String, ByRef DE5289 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5286 As String, ByRef DE5279 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5278 As String, ByRef DE5273 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5305 As String, ByRef DE3446 As String, ByRef DE1227 As String)
        Dim Arr As Object
        Dim TmpSegm As String
        TmpSegm = VB.Right(Segment, Len(Segment) - 4)
        Arr = Split(TmpSegm, Delimiter)
        ' Trace: Segment "TAX+7+VAT" with Delimiter "+" keeps 9 - 4 = 5 characters, "7+VAT".
        ' Splitting gives {"7","VAT"} with UBound 1, so DE5283 = "7" and DE5153 = "VAT". The other
        ' seventeen outputs are not assigned.
        If UBound(Arr) >= 0 Then DE5283 = CStr(Arr(0))
        If UBound(Arr) >= 1 Then DE5153 = CStr(Arr(1))
        If UBound(Arr) >= 2 Then DE1131 = CStr(Arr(2))
        If UBound(Arr) >= 3 Then DE3055 = CStr(Arr(3))
        If UBound(Arr) >= 4 Then DE5152 = CStr(Arr(4))
        If UBound(Arr) >= 5 Then DE5289 = CStr(Arr(5))
        If UBound(Arr) >= 6 Then DE1131_1 = CStr(Arr(6))
        If UBound(Arr) >= 7 Then DE3055_1 = CStr(Arr(7))
        If UBound(Arr) >= 8 Then DE5286 = CStr(Arr(8))
        If UBound(Arr) >= 9 Then DE5279 = CStr(Arr(9))
        If UBound(Arr) >= 10 Then DE1131_2 = CStr(Arr(10))
        If UBound(Arr) >= 11 Then DE3055_2 = CStr(Arr(11))
        If UBound(Arr) >= 12 Then DE5278 = CStr(Arr(12))
        If UBound(Arr) >= 13 Then DE5273 = CStr(Arr(13))
        If UBound(Arr) >= 14 Then DE1131_3 = CStr(Arr(14))
        If UBound(Arr) >= 15 Then DE3055_3 = CStr(Arr(15))
        If UBound(Arr) >= 16 Then DE5305 = CStr(Arr(16))
        If UBound(Arr) >= 17 Then DE3446 = CStr(Arr(17))
        If UBound(Arr) >= 18 Then DE1227 = CStr(Arr(18))
    End Sub
End Class
