' Builds outgoing TCC and TDT segment lines and parses incoming TCC lines. Each Write method runs
' every field through TratarTexto with a per-field number. It then joins the results with DEComp
' for composite elements or DESimp for simple ones, adds the "'" terminator and passes the line to
' EscribeSegmento. SegmentTCCRead works the other way, splitting a TCC line back into the same 22
' values in the order SegmentTCCWrite emits them.
Partial Public Class clsEANCOMSegmentsD96AS3

    ''' <summary>
    ''' Groups the 22 values into four composite elements of 6, 10, 3 and 3 values, in the same
    ''' order SegmentTCCRead assigns them by position.
    ''' </summary>
    Public Sub SegmentTCCWrite(ByRef DE8023 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE8022 As String, ByRef DE4237 As String, ByRef DE7140 As String, ByRef DE5243 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5275_1 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7357 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5243_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String)
        Dim Segment As String = "TCC+" & DEComp(TratarTexto(DE8023, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE8022, 26), TratarTexto(DE4237, 3), TratarTexto(DE7140, 35))
        Segment &= DEComp(TratarTexto(DE5243, 9), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE5242, 35), TratarTexto(DE5275, 6), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), TratarTexto(DE5275_1, 6), TratarTexto(DE1131_3, 3), TratarTexto(DE3055_3, 3))
        Segment &= DEComp(TratarTexto(DE7357, 18), TratarTexto(DE1131_4, 3), TratarTexto(DE3055_4, 3))
        Segment &= DEComp(TratarTexto(DE5243_1, 9), TratarTexto(DE1131_5, 3), TratarTexto(DE3055_5, 3))
        ' Ends the segment with the apostrophe terminator before it is handed on to be written.
        Segment &= "'"

        EscribeSegmento(Segment)
    End Sub

    ''' <summary>
    ''' Splits on a single Delimiter, so positions 0 to 21 only match the argument order if the same
    ''' character separates both elements and components. Arguments whose position is absent keep
    ''' whatever value the caller passed in.
    ''' </summary>
    Public Sub SegmentTCCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8023 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE8022 As String, ByRef DE4237 As String, ByRef DE7140 As String, ByRef DE5243 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5275_1 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7357 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5243_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String)
        ' Drops the four-character tag and its separator, e.g. "TCC+A+B" leaves "A+B". A Segment
        ' shorter than four characters gives Right a negative length, which raises an
        ' ArgumentException.
        Dim Registro As String = Right(Segment, Len(Segment) - 4)
        Dim Datos As Object = Split(Registro, Delimiter)

        ' Each index is checked against UBound before it is read. With "A+B" and Delimiter "+",
        ' UBound is 1, so only DE8023="A" and DE1131="B" are assigned.
        If UBound(Datos) >= 0 Then DE8023 = Datos(0)
        If UBound(Datos) >= 1 Then DE1131 = Datos(1)
        If UBound(Datos) >= 2 Then DE3055 = Datos(2)
        If UBound(Datos) >= 3 Then DE8022 = Datos(3)
        If UBound(Datos) >= 4 Then DE4237 = Datos(4)
        If UBound(Datos) >= 5 Then DE7140 = Datos(5)
        If UBound(Datos) >= 6 Then DE5243 = Datos(6)
        If UBound(Datos) >= 7 Then DE1131_1 = Datos(7)
        If UBound(Datos) >= 8 Then DE3055_1 = Datos(8)
        If UBound(Datos) >= 9 Then DE5242 = Datos(9)
        If UBound(Datos) >= 10 Then DE5275 = Datos(10)
        If UBound(Datos) >= 11 Then DE1131_2 = Datos(11)
        If UBound(Datos) >= 12 Then DE3055_2 = Datos(12)
        If UBound(Datos) >= 13 Then DE5275_1 = Datos(13)
        If UBound(Datos) >= 14 Then DE1131_3 = Datos(14)
        If UBound(Datos) >= 15 Then DE3055_3 = Datos(15)
        If UBound(Datos) >= 16 Then DE7357 = Datos(16)
        If UBound(Datos) >= 17 Then DE1131_4 = Datos(17)
        If UBound(Datos) >= 18 Then DE3055_4 = Datos(18)
        If UBound(Datos) >= 19 Then DE5243_1 = Datos(19)
        If UBound(Datos) >= 20 Then DE1131_5 = Datos(20)
        If UBound(Datos) >= 21 Then DE3055_5 = Datos(21)
    End Sub

    Public Sub SegmentTDTWrite(ByRef DE8051 As String, ByRef DE8028 As String, ByRef DE8067 As String, ByRef DE8066 As String, ByRef DE8179 As String, ByRef DE8178 As String, ByRef DE3127 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3128 As String, ByRef DE8101 As String, ByRef DE8457 As String, ByRef DE8459 As String, ByRef DE7130 As String, ByRef DE8213 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE8212 As String, ByRef DE8453 As String, ByRef DE8281 As String)
        ' An empty DE8051 makes the whole segment be skipped, so nothing reaches EscribeSegmento.
        If DE8051 = "" Then Exit Sub
        ' The 'R marks label the four simple elements written through DESimp, while the other five
        ' elements are built as composites.
        Dim Segment As String = "TDT+" & DESimp(TratarTexto(DE8051, 3)) 'R
        Segment &= DESimp(TratarTexto(DE8028, 17))  'R
        Segment &= DEComp(TratarTexto(DE8067, 3), TratarTexto(DE8066, 17))
        Segment &= DEComp(TratarTexto(DE8179, 8), TratarTexto(DE8178, 17))
        Segment &= DEComp(TratarTexto(DE3127, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3128, 35))
        Segment &= DESimp(TratarTexto(DE8101, 3)) 'R
        Segment &= DEComp(TratarTexto(DE8457, 3), TratarTexto(DE8459, 3), TratarTexto(DE7130, 17))
        Segment &= DEComp(TratarTexto(DE8213, 9), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE8212, 35), TratarTexto(DE8453, 3))
        Segment &= DESimp(TratarTexto(DE8281, 3)) 'R
        Segment &= "'"

        EscribeSegmento(Segment)
    End Sub

End Class
