' Builds and parses EANCOM GIR, GIS and GOR segment strings. Each Write method builds a string
' from a tag, the element values passed through TratarTexto with a size, and a closing apostrophe,
' then hands it to EscribeSegmento. Each Read method drops the four-character tag and spreads the
' remaining pieces, in order, into its ByRef arguments. Write and Read take their arguments in the
' same order, so a field's place in the call matches its place after splitting.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class clsEANCOMSegmentsD01BS3
	
	Public Sub SegmentGIRWrite(ByRef DE7297 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE4405 As String, ByRef DE7402_1 As String, ByRef DE7405_1 As String, ByRef DE4405_1 As String, ByRef DE7402_2 As String, ByRef DE7405_2 As String, ByRef DE4405_2 As String, ByRef DE7402_3 As String, ByRef DE7405_3 As String, ByRef DE4405_3 As String, ByRef DE7402_4 As String, ByRef DE7405_4 As String, ByRef DE4405_4 As String)
Dim Segment As String
	
		' The whole segment is skipped unless both the first simple value and the first component
		' are filled; the other four groups may be empty.
		If DE7297 <> "" And DE7402 <> "" Then
			
			' One DESimp element is followed by five DEComp groups of three values each, and each
			' group is padded with seven empty arguments; the first value of a group gets size 35
			' and the other two get size 3.
			Segment = "GIR+" & DESimp(TratarTexto(DE7297, 3)) & DEComp(TratarTexto(DE7402, 35), TratarTexto(DE7405, 3), TratarTexto(DE4405, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE7402_1, 35), TratarTexto(DE7405_1, 3), TratarTexto(DE4405_1, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE7402_2, 35), TratarTexto(DE7405_2, 3), TratarTexto(DE4405_2, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE7402_3, 35), TratarTexto(DE7405_3, 3), TratarTexto(DE4405_3, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE7402_4, 35), TratarTexto(DE7405_4, 3), TratarTexto(DE4405_4, 3), "", "", "", "", "", "", "") & "'"
			
			
			EscribeSegmento(Segment)
			
			
		End If
	End Sub
	
	Public Sub SegmentGIRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7297 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE4405 As String, ByRef DE7402_1 As String, ByRef DE7405_1 As String, ByRef DE4405_1 As String, ByRef DE7402_2 As String, ByRef DE7405_2 As String, ByRef DE4405_2 As String, ByRef DE7402_3 As String, ByRef DE7405_3 As String, ByRef DE4405_3 As String, ByRef DE7402_4 As String, ByRef DE7405_4 As String, ByRef DE4405_4 As String)
Dim arrCadena As Object
Dim TextoSegmento As String
	
		' Removes the first four characters, the tag and its separator; Segment needs at least
		' four characters, or the negative length makes Right fail.
		TextoSegmento = VB.Right(Segment, Len(Segment) - 4)
		
		' Splitting on a single delimiter treats elements and components alike, so "GIR+3+A:B"
		' split on "+" yields "3" and "A:B", and only a split on each separator in turn would
		' divide the components.
		arrCadena = Split(TextoSegmento, Delimiter)
		
		'Permite leer los elementos del segmento siempre que estén los delimitadores
		'aunque no estén los elementos, sin error por elemento inexistente.
		If UBound(arrCadena) >= 0 Then DE7297 = arrCadena(0)
		' Arguments past the last piece are left as they were passed in; indexes 1 to 3 fill the
		' first group, 4 to 6 the second, and so on up to 13 to 15 for the fifth.
		If UBound(arrCadena) >= 1 Then DE7402 = arrCadena(1)
		If UBound(arrCadena) >= 2 Then DE7405 = arrCadena(2)
		If UBound(arrCadena) >= 3 Then DE4405 = arrCadena(3)
		If UBound(arrCadena) >= 4 Then DE7402_1 = arrCadena(4)
		If UBound(arrCadena) >= 5 Then DE7405_1 = arrCadena(5)
		If UBound(arrCadena) >= 6 Then DE4405_1 = arrCadena(6)
		If UBound(arrCadena) >= 7 Then DE7402_2 = arrCadena(7)
		If UBound(arrCadena) >= 8 Then DE7405_2 = arrCadena(8)
		If UBound(arrCadena) >= 9 Then DE4405_2 = arrCadena(9)
		If UBound(arrCadena) >= 10 Then DE7402_3 = arrCadena(10)
		If UBound(arrCadena) >= 11 Then DE7405_3 = arrCadena(11)
		If UBound(arrCadena) >= 12 Then DE4405_3 = arrCadena(12)
		If UBound(arrCadena) >= 13 Then DE7402_4 = arrCadena(13)
		If UBound(arrCadena) >= 14 Then DE7405_4 = arrCadena(14)
		If UBound(arrCadena) >= 15 Then DE4405_4 = arrCadena(15)
		
	End Sub
	
	'ESPECIFICACION DEL SEGMENTO GIS----------
	Public Sub SegmentGISWrite(ByRef DE7365 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7187 As String)
Dim Segment As String
		
		' GIS is written only when its first value is present.
		If DE7365 <> "" Then
			
			' A single composite of four values with sizes 3, 17, 3 and 17, padded with six empty
			' arguments.
			Segment = "GIS+" & DEComp(TratarTexto(DE7365, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE7187, 17), "", "", "", "", "", "") & "'"
			
			
			EscribeSegmento(Segment)
			
			
		End If
	End Sub
	
	Public Sub SegmentGISRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7365 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7187 As String)
Dim arrCadena As Object
Dim TextoSegmento As String
		
		' The same tag removal and four-character minimum apply as in GIR.
		TextoSegmento = VB.Right(Segment, Len(Segment) - 4)
		
		arrCadena = Split(TextoSegmento, Delimiter)
		
		'Permite leer los elementos del segmento siempre que estén los delimitadores
		'aunque no estén los elementos, sin error por elemento inexistente.
		If UBound(arrCadena) >= 0 Then DE7365 = arrCadena(0)
		' Any piece missing at the end leaves its argument unchanged rather than clearing it.
		If UBound(arrCadena) >= 1 Then DE1131 = arrCadena(1)
		If UBound(arrCadena) >= 2 Then DE3055 = arrCadena(2)
		If UBound(arrCadena) >= 3 Then DE7187 = arrCadena(3)
		
	End Sub
	
	'ESPECIFICACION DEL SEGMENTO GOR----------
	Public Sub SegmentGORWrite(ByRef DE8323 As String, ByRef DE9415 As String, ByRef DE9411 As String, ByRef DE9417 As String, ByRef DE9353 As String, ByRef DE9415_1 As String, ByRef DE9411_1 As String, ByRef DE9417_1 As String, ByRef DE9353_1 As String, ByRef DE9415_2 As String, ByRef DE9411_2 As String, ByRef DE9417_2 As String, ByRef DE9353_2 As String, ByRef DE9415_3 As String, ByRef DE9411_3 As String, ByRef DE9417_3 As String, ByRef DE9353_3 As String)
Dim Segment As String
		
		' Unlike GIR and GIS, GOR has no emptiness check, so it is always emitted, even when every
		' argument is empty; one simple element comes first, then four composites of four values,
		' each with size 3.
		Segment = "GOR+" & DESimp(TratarTexto(DE8323, 3)) & DEComp(TratarTexto(DE9415, 3), TratarTexto(DE9411, 3), TratarTexto(DE9417, 3), TratarTexto(DE9353, 3), "", "", "", "", "", "") & DEComp(TratarTexto(DE9415_1, 3), TratarTexto(DE9411_1, 3), TratarTexto(DE9417_1, 3), TratarTexto(DE9353_1, 3), "", "", "", "", "", "") & DEComp(TratarTexto(DE9415_2, 3), TratarTexto(DE9411_2, 3), TratarTexto(DE9417_2, 3), TratarTexto(DE9353_2, 3), "", "", "", "", "", "") & DEComp(TratarTexto(DE9415_3, 3), TratarTexto(DE9411_3, 3), TratarTexto(DE9417_3, 3), TratarTexto(DE9353_3, 3), "", "", "", "", "", "") & "'"
		
		
		EscribeSegmento(Segment)
		
	End Sub
	
	
End Class
