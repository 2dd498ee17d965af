' Converts between EANCOM segment text and separate data element values for the COD, COM, COT and
' CPI segments. Each Read routine drops the first four characters of the segment string, splits
' the rest on the caller's delimiter and copies the pieces into its ByRef parameters by position.
' Each Write routine passes every value through TratarTexto with a number that varies by element.
' It joins the results with DESimp and DEComp after the segment tag, appends the apostrophe
' terminator and hands the text to EscribeSegmento.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class clsEANCOMSegmentsD01BS3
	
	' SEGMENT_COD_RD
	Public Sub SegmentCODRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7505 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7504 As String, ByRef DE7507 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7506 As String)
		Dim arrSplit As Object
        Dim strTemp As String
		
		' The first four characters are taken to be the tag and its separator, for example "COD+".
		' A Segment shorter than four characters gives VB.Right a negative length, which raises an
		' exception.
		strTemp = VB.Right(Segment, VB.Len(Segment) - 4)
		' Splitting an empty remainder still returns one empty element, so in that case the first
		' output is set to "".
		arrSplit = Split(strTemp, Delimiter)
		
		' Each output is assigned only if its position exists. For "COD+A+B" with Delimiter "+",
		' DE7505 becomes "A" and DE1131 becomes "B", while the other six keep whatever the caller
		' passed in. Nothing strips a terminator, so an apostrophe left at the end of Segment ends
		' up in the last field read.
		If UBound(arrSplit) >= 0 Then
			DE7505 = arrSplit(0)
		End If
		If UBound(arrSplit) >= 1 Then
			DE1131 = arrSplit(1)
		End If
		If UBound(arrSplit) >= 2 Then
			DE3055 = arrSplit(2)
		End If
		If UBound(arrSplit) >= 3 Then
			DE7504 = arrSplit(3)
		End If
		If UBound(arrSplit) >= 4 Then
			DE7507 = arrSplit(4)
		End If
		If UBound(arrSplit) >= 5 Then
			DE1131_1 = arrSplit(5)
		End If
		If UBound(arrSplit) >= 6 Then
			DE3055_1 = arrSplit(6)
		End If
		If UBound(arrSplit) >= 7 Then
			DE7506 = arrSplit(7)
		End If
	End Sub
	
	' SEGMENT_COM_WR
	Public Sub SegmentCOMWrite(ByRef DE3148 As String, ByRef DE3155 As String)
		Dim strSegment As String
		
		' The segment is emitted only when both values are non-empty. Otherwise nothing is written
		' and no error is raised.
		If DE3148 <> "" And DE3155 <> "" Then
            ' DEComp always takes ten arguments, so the two unused slots are filled with empty
            ' strings.
            strSegment = "COM+" & DEComp(TratarTexto(DE3148, 512), TratarTexto(DE3155, 3), "", "", "", "", "", "", "", "") & "'"
			EscribeSegmento(strSegment)
		End If
	End Sub
	
	' SEGMENT_COM_RD
	Public Sub SegmentCOMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3148 As String, ByRef DE3155 As String)
		Dim arrSplit As Object
        Dim strTemp As String
		
		strTemp = VB.Right(Segment, VB.Len(Segment) - 4)
		' The same positional rule as COD applies. If only one piece exists, DE3155 is left
		' unchanged.
		arrSplit = Split(strTemp, Delimiter)
		
		If UBound(arrSplit) >= 0 Then
			DE3148 = arrSplit(0)
		End If
		If UBound(arrSplit) >= 1 Then
			DE3155 = arrSplit(1)
		End If
	End Sub
	
	' SEGMENT_COT_WR
	Public Sub SegmentCOTWrite(ByRef DE5047 As String, ByRef DE5049 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5048 As String, ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4400 As String, ByRef DE5243 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5275_1 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE4295 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4294 As String)
		Dim strSegment As String
		
		' DE5047 alone decides whether the segment is written. Every other element may be empty
		' and is still passed through.
		If DE5047 <> "" Then
            ' The segment is one simple element followed by four composites. Each composite takes
            ' ten arguments, and unused slots are padded with "".
            strSegment = "COT+" & DESimp(TratarTexto(DE5047, 3)) & DEComp(TratarTexto(DE5049, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE5048, 35), "", "", "", "", "", "") & DEComp(TratarTexto(DE4403, 3), TratarTexto(DE4401, 3), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE4400, 35), "", "", "", "", "") & DEComp(TratarTexto(DE5243, 9), TratarTexto(DE1131_2, 17), TratarTexto(DE3055_2, 3), TratarTexto(DE5242, 35), TratarTexto(DE5275, 6), TratarTexto(DE1131_3, 17), TratarTexto(DE3055_3, 3), TratarTexto(DE5275_1, 6), TratarTexto(DE1131_4, 17), TratarTexto(DE3055_4, 3)) & DEComp(TratarTexto(DE4295, 3), TratarTexto(DE1131_5, 17), TratarTexto(DE3055_5, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "") & "'"
			EscribeSegmento(strSegment)
		End If
	End Sub
	
	' SEGMENT_COT_RD
	Public Sub SegmentCOTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5047 As String, ByRef DE5049 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5048 As String, ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4400 As String, ByRef DE5243 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5275_1 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE4295 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4294 As String)
		Dim arrSplit As Object
        Dim strTemp As String
		
		strTemp = VB.Right(Segment, VB.Len(Segment) - 4)
		arrSplit = Split(strTemp, Delimiter)
		
		' Indices follow the parameter order, from DE5047 at 0 to DE4294 at 23, whatever composite
		' each element belongs to on the write side. A shorter split leaves the trailing
		' parameters untouched.
		If UBound(arrSplit) >= 0 Then
			DE5047 = arrSplit(0)
		End If
		If UBound(arrSplit) >= 1 Then
			DE5049 = arrSplit(1)
		End If
		If UBound(arrSplit) >= 2 Then
			DE1131 = arrSplit(2)
		End If
		If UBound(arrSplit) >= 3 Then
			DE3055 = arrSplit(3)
		End If
		If UBound(arrSplit) >= 4 Then
			DE5048 = arrSplit(4)
		End If
		If UBound(arrSplit) >= 5 Then
			DE4403 = arrSplit(5)
		End If
		If UBound(arrSplit) >= 6 Then
			DE4401 = arrSplit(6)
		End If
		If UBound(arrSplit) >= 7 Then
			DE1131_1 = arrSplit(7)
		End If
		If UBound(arrSplit) >= 8 Then
			DE3055_1 = arrSplit(8)
		End If
		If UBound(arrSplit) >= 9 Then
			DE4400 = arrSplit(9)
		End If
		If UBound(arrSplit) >= 10 Then
			DE5243 = arrSplit(10)
		End If
		If UBound(arrSplit) >= 11 Then
			DE1131_2 = arrSplit(11)
		End If
		If UBound(arrSplit) >= 12 Then
			DE3055_2 = arrSplit(12)
		End If
		If UBound(arrSplit) >= 13 Then
			DE5242 = arrSplit(13)
		End If
		If UBound(arrSplit) >= 14 Then
			DE5275 = arrSplit(14)
		End If
		If UBound(arrSplit) >= 15 Then
			DE1131_3 = arrSplit(15)
		End If
		If UBound(arrSplit) >= 16 Then
			DE3055_3 = arrSplit(16)
		End If
		If UBound(arrSplit) >= 17 Then
			DE5275_1 = arrSplit(17)
		End If
		If UBound(arrSplit) >= 18 Then
			DE1131_4 = arrSplit(18)
		End If
		If UBound(arrSplit) >= 19 Then
			DE3055_4 = arrSplit(19)
		End If
		If UBound(arrSplit) >= 20 Then
			DE4295 = arrSplit(20)
		End If
		If UBound(arrSplit) >= 21 Then
			DE1131_5 = arrSplit(21)
		End If
		If UBound(arrSplit) >= 22 Then
			DE3055_5 = arrSplit(22)
		End If
		If UBound(arrSplit) >= 23 Then
			DE4294 = arrSplit(23)
		End If
	End Sub
	
	' SEGMENT_CPI_WR
	Public Sub SegmentCPIWrite(ByRef DE5237 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4215 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4237 As String)
		Dim strSegment As String

        ' Unlike COM and COT, this segment has no guard, so it is written even when every value is
        ' empty. The order is two composites, then the simple element DE4237.
        strSegment = "CPI+" & DEComp(TratarTexto(DE5237, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE4215, 3), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), "", "", "", "", "", "", "") & DESimp(TratarTexto(DE4237, 3)) & "'"
        EscribeSegmento(strSegment)
	End Sub
End Class
