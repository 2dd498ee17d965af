' Builds and parses the GOR, HAN, IMD and IND segments of an EANCOM message as text. Each Write
' method passes every value through TratarTexto with a per-field number. It then joins the values
' with DESimp or DEComp after the three-letter tag and "+", closes the segment with an apostrophe
' and hands the line to EscribeSegmento. Each Read method takes one raw segment and a delimiter
' and copies its fields, in order, into the ByRef outputs.
Option Strict Off
Option Explicit On

Imports System.Convert
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Drawing.Printing: Imports System.Text: Imports System.IO
Imports System.Drawing.Imaging

Partial Public Class clsEANCOMSegmentsD93AS3
	''' <summary>
	''' The four groups of DE9415/DE9411/DE9417/DE9353 arguments become four repeated composite
	''' elements, which always follow the single DE8323 element.
	''' </summary>
	Public Sub SegmentGORWrite(ByRef DE8323 As String, ByRef DE9415 As String, ByRef DE9411 As String, ByRef DE9417 As String, ByRef DE9353 As String, ByRef DE9415_1 As String, ByRef DE9411_1 As String, ByRef DE9417_1 As String, ByRef DE9353_1 As String, ByRef DE9415_2 As String, ByRef DE9411_2 As String, ByRef DE9417_2 As String, ByRef DE9353_2 As String, ByRef DE9415_3 As String, ByRef DE9411_3 As String, ByRef DE9417_3 As String, ByRef DE9353_3 As String)
		Dim Segment As String
		' Each DEComp call gets ten slots, and the unused trailing slots are filled with empty
		' strings, so the four real values take the first four positions.
		Segment = "GOR+" & DESimp(TratarTexto(DE8323, 3)) & DEComp(TratarTexto(DE9415, 3), TratarTexto(DE9411, 3), TratarTexto(DE9417, 3), TratarTexto(DE9353, 3), "", "", "", "", "", "") & DEComp(TratarTexto(DE9415_1, 3), TratarTexto(DE9411_1, 3), TratarTexto(DE9417_1, 3), TratarTexto(DE9353_1, 3), "", "", "", "", "", "") & DEComp(TratarTexto(DE9415_2, 3), TratarTexto(DE9411_2, 3), TratarTexto(DE9417_2, 3), TratarTexto(DE9353_2, 3), "", "", "", "", "", "") & DEComp(TratarTexto(DE9415_3, 3), TratarTexto(DE9411_3, 3), TratarTexto(DE9417_3, 3), TratarTexto(DE9353_3, 3), "", "", "", "", "", "") & "'"
		EscribeSegmento((Segment))
	End Sub
	
	''' <summary>
	''' Fields are assigned in the same flat order as the arguments, whether they came from simple
	''' or composite elements. Outputs with no matching field keep the value the caller passed in.
	''' </summary>
	Public Sub SegmentGORRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8323 As String, ByRef DE9415 As String, ByRef DE9411 As String, ByRef DE9417 As String, ByRef DE9353 As String, ByRef DE9415_1 As String, ByRef DE9411_1 As String, ByRef DE9417_1 As String, ByRef DE9353_1 As String, ByRef DE9415_2 As String, ByRef DE9411_2 As String, ByRef DE9417_2 As String, ByRef DE9353_2 As String, ByRef DE9415_3 As String, ByRef DE9411_3 As String, ByRef DE9417_3 As String, ByRef DE9353_3 As String)
		Dim aux As String
		Dim res
		' Dropping the first four characters removes the tag and the "+" that follows it. For
		' "GOR+1:2", this leaves "1:2".
		aux = Right(Segment, Len(Segment) - 4)
		' A single delimiter splits everything, so the caller must pass whichever separator the
		' segment's fields are actually divided by.
		res = Split(aux, Delimiter)
		' Each UBound check stops short fields from indexing past the array. For example,
		' "HAN+X:Y" split on ":" gives UBound 1, so only the first two outputs are set.
		If UBound(res) >= 0 Then DE8323 = res(0)
		If UBound(res) >= 1 Then DE9415 = res(1)
		If UBound(res) >= 2 Then DE9411 = res(2)
		If UBound(res) >= 3 Then DE9417 = res(3)
		If UBound(res) >= 4 Then DE9353 = res(4)
		If UBound(res) >= 5 Then DE9415_1 = res(5)
		If UBound(res) >= 6 Then DE9411_1 = res(6)
		If UBound(res) >= 7 Then DE9417_1 = res(7)
		If UBound(res) >= 8 Then DE9353_1 = res(8)
		If UBound(res) >= 9 Then DE9415_2 = res(9)
		If UBound(res) >= 10 Then DE9411_2 = res(10)
		If UBound(res) >= 11 Then DE9417_2 = res(11)
		If UBound(res) >= 12 Then DE9353_2 = res(12)
		If UBound(res) >= 13 Then DE9415_3 = res(13)
		If UBound(res) >= 14 Then DE9411_3 = res(14)
		If UBound(res) >= 15 Then DE9417_3 = res(15)
		If UBound(res) >= 16 Then DE9353_3 = res(16)
	End Sub
	
	Public Sub SegmentHANWrite(ByRef DE4079 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4078 As String, ByRef DE7419 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String)
		Dim Segment As String
		' The first composite carries DE4078 with a field number of 70, while its other parts use
		' 3. The second composite starts with DE7419 at 4.
		Segment = "HAN+" & DEComp(TratarTexto(DE4079, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4078, 70), "", "", "", "", "", "") & DEComp(TratarTexto(DE7419, 4), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), "", "", "", "", "", "", "") & "'"
		EscribeSegmento((Segment))
	End Sub
	
	Public Sub SegmentHANRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4079 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4078 As String, ByRef DE7419 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String)
		Dim aux As String
		Dim res
		aux = Right(Segment, Len(Segment) - 4)
		res = Split(aux, Delimiter)
		If UBound(res) >= 0 Then DE4079 = res(0)
		If UBound(res) >= 1 Then DE1131 = res(1)
		If UBound(res) >= 2 Then DE3055 = res(2)
		If UBound(res) >= 3 Then DE4078 = res(3)
		If UBound(res) >= 4 Then DE7419 = res(4)
		If UBound(res) >= 5 Then DE1131_1 = res(5)
		If UBound(res) >= 6 Then DE3055_1 = res(6)
	End Sub
	
	Public Sub SegmentIMDWrite(ByRef DE7077 As String, ByRef DE7081 As String, ByRef DE7009 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7008 As String, ByRef DE7008_1 As String, ByRef DE7383 As String)
		Dim Segment As String
		' Two simple elements come before the composite, and DE7383 follows it. DE7008 and
		' DE7008_1 are the fourth and fifth components, each sent with 35.
		Segment = "IMD+" & DESimp(TratarTexto(DE7077, 3)) & DESimp(TratarTexto(DE7081, 3)) & DEComp(TratarTexto(DE7009, 7), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7008, 35), TratarTexto(DE7008_1, 35), "", "", "", "", "") & DESimp(TratarTexto(DE7383, 3)) & "'"
		EscribeSegmento((Segment))
	End Sub
	
	''' <summary>
	''' Output positions 0 to 7 match the argument order used by SegmentIMDWrite.
	''' </summary>
	Public Sub SegmentIMDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7077 As String, ByRef DE7081 As String, ByRef DE7009 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7008 As String, ByRef DE7008_1 As String, ByRef DE7383 As String)
		Dim aux As String
		Dim res
		aux = Right(Segment, Len(Segment) - 4)
		res = Split(aux, Delimiter)
		If UBound(res) >= 0 Then DE7077 = res(0)
		If UBound(res) >= 1 Then DE7081 = res(1)
		If UBound(res) >= 2 Then DE7009 = res(2)
		If UBound(res) >= 3 Then DE1131 = res(3)
		If UBound(res) >= 4 Then DE3055 = res(4)
		If UBound(res) >= 5 Then DE7008 = res(5)
		If UBound(res) >= 6 Then DE7008_1 = res(6)
		If UBound(res) >= 7 Then DE7383 = res(7)
	End Sub
	
	Public Sub SegmentINDWrite(ByRef DE5013 As String, ByRef DE5027 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5030 As String, ByRef DE5039 As String)
		Dim Segment As String
		' DE5030 goes into the second composite directly, without TratarTexto, unlike every other
		' value in these Write methods.
		Segment = "IND+" & DEComp(TratarTexto(DE5013, 3), TratarTexto(DE5027, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "") & DEComp(DE5030, TratarTexto(DE5039, 3), "", "", "", "", "", "", "", "") & "'"
		EscribeSegmento((Segment))
	End Sub
	
	
End Class
