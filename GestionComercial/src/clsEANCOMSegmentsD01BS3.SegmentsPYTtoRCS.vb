' Builds and parses the EANCOM segments PYT through RCS as EDIFACT text, with separate Write and
' Read methods per segment. PYT has only a reader here and RCS only a writer. Each Write method
' joins the tag, simple elements from DESimp and composites from DEComp, closes the line with the
' apostrophe terminator and passes it to EscribeSegmento. Most Write methods emit nothing when
' their leading element is empty. Each Read method drops the four-character tag prefix, splits the
' rest on the caller's delimiter and copies the pieces by position into its ByRef outputs.
Partial Public Class clsEANCOMSegmentsD01BS3

#Region "'PYT: Condiciones de pago'"
	''' <summary>
	''' Outputs are filled by position in the split: index 0 goes to DE4279, 1 to DE4277, and so on
	''' up to 8 for DE2152. An output whose index lies past the end of the split keeps the value the
	''' caller passed in, so callers reusing variables should clear them first.
	''' </summary>
	Public Sub SegmentPYTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4279 As String, ByRef DE4277 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4276 As String, ByRef DE2475 As String, ByRef DE2009 As String, ByRef DE2151 As String, ByRef DE2152 As String)
		Dim SegmentoLeido As String
		Dim strDatos As Object

		' Removes the tag and the separator after it, so "PYT+1+..." becomes "1+...". A segment
		' shorter than four characters gives a negative length, and Right raises an exception.
		SegmentoLeido = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4)

		' The position mapping assumes the one delimiter separates every field listed. Composite
		' components joined by a different separator stay together in one piece and shift the
		' later outputs.
		strDatos = Split(SegmentoLeido, Delimiter)

		' Each index is checked against UBound, so a short segment leaves the trailing outputs
		' untouched instead of failing on an out-of-range index.
		If UBound(strDatos) >= 0 Then
			DE4279 = strDatos(0)
		End If
		If UBound(strDatos) >= 1 Then
			DE4277 = strDatos(1)
		End If
		If UBound(strDatos) >= 2 Then
			DE1131 = strDatos(2)
		End If
		If UBound(strDatos) >= 3 Then
			DE3055 = strDatos(3)
		End If
		If UBound(strDatos) >= 4 Then
			DE4276 = strDatos(4)
		End If
		If UBound(strDatos) >= 5 Then
			DE2475 = strDatos(5)
		End If
		If UBound(strDatos) >= 6 Then
			DE2009 = strDatos(6)
		End If
		If UBound(strDatos) >= 7 Then
			DE2151 = strDatos(7)
		End If
		If UBound(strDatos) >= 8 Then
			DE2152 = strDatos(8)
		End If
	End Sub
#End Region

#Region "'QRS: Resultado de calidad'"
	Public Sub SegmentQRSWrite(ByRef DE7293 As String, ByRef DE4057 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4056 As String, ByRef DE4345 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4344 As String)
		Dim Segment As String

		' No QRS line is written when DE7293 is empty; the other elements are not checked.
		If DE7293 <> "" Then
			' Each DEComp call here fills four components and pads the remaining six of its ten
			' slots with empty strings.
			Segment = _
			  "QRS+" & _
			  DESimp(TratarTexto(DE7293, 3)) & _
			  DEComp(TratarTexto(DE4057, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE4056, 256), "", "", "", "", "", "") & _
			  DEComp(TratarTexto(DE4345, 3), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE4344, 256), "", "", "", "", "", "") & _
			  "'"
			EscribeSegmento(Segment)
		End If
	End Sub

	Public Sub SegmentQRSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7293 As String, ByRef DE4057 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4056 As String, ByRef DE4345 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4344 As String)
		Dim SegmentoLeido As String
		Dim strDatos As Object

		SegmentoLeido = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4)

		strDatos = Split(SegmentoLeido, Delimiter)

		If UBound(strDatos) >= 0 Then
			DE7293 = strDatos(0)
		End If
		If UBound(strDatos) >= 1 Then
			DE4057 = strDatos(1)
		End If
		If UBound(strDatos) >= 2 Then
			DE1131 = strDatos(2)
		End If
		If UBound(strDatos) >= 3 Then
			DE3055 = strDatos(3)
		End If
		If UBound(strDatos) >= 4 Then
			DE4056 = strDatos(4)
		End If
		If UBound(strDatos) >= 5 Then
			DE4345 = strDatos(5)
		End If
		If UBound(strDatos) >= 6 Then
			DE1131_1 = strDatos(6)
		End If
		If UBound(strDatos) >= 7 Then
			DE3055_1 = strDatos(7)
		End If
		If UBound(strDatos) >= 8 Then
			DE4344 = strDatos(8)
		End If
	End Sub
#End Region

#Region "'QTY: Cantidad'"
	Public Sub SegmentQTYWrite(ByRef DE6063 As String, ByRef DE6060 As String, ByRef DE6411 As String)
		Dim Segment As String

		' Both the qualifier and the quantity must be non-empty or nothing is written. 'And'
		' evaluates both comparisons, which has no side effect here.
		If DE6063 <> "" And DE6060 <> "" Then
			Segment = _
			  "QTY+" & _
			  DEComp(TratarTexto(DE6063, 3), TratarTexto(DE6060, 35), TratarTexto(DE6411, 3), "", "", "", "", "", "", "") & _
			  "'"

			EscribeSegmento(Segment)
		End If
	End Sub

	Public Sub SegmentQTYRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6063 As String, ByRef DE6060 As String, ByRef DE6411 As String)
		Dim SegmentoLeido As String
		Dim strDatos As Object


		SegmentoLeido = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4)

		' Example with delimiter ":": "QTY+47:10:PCE" becomes "47:10:PCE", which gives DE6063 =
		' "47", DE6060 = "10" and DE6411 = "PCE".
		strDatos = Split(SegmentoLeido, Delimiter)

		If UBound(strDatos) >= 0 Then
			DE6063 = strDatos(0)
		End If
		If UBound(strDatos) >= 1 Then
			DE6060 = strDatos(1)
		End If
		If UBound(strDatos) >= 2 Then
			DE6411 = strDatos(2)
		End If

	End Sub
#End Region

#Region "'QUA: Cualificador de cantidad'"
	Public Sub SegmentQUAWrite(ByRef DE9037 As String, ByRef DE9007 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9006 As String, ByRef DE9006_1 As String)
		Dim Segment As String

		' QUA is written only when DE9037 has a value; the composite may be entirely empty.
		If DE9037 <> "" Then
			Segment = _
			  "QUA+" & _
			  DESimp(TratarTexto(DE9037, 3)) & _
			  DEComp(TratarTexto(DE9007, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE9006, 35), TratarTexto(DE9006_1, 35), "", "", "", "", "") & _
			  "'"
			EscribeSegmento(Segment)
		End If
	End Sub

	Public Sub SegmentQUARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9037 As String, ByRef DE9007 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9006 As String, ByRef DE9006_1 As String)
		Dim SegmentoLeido As String
		Dim strDatos As Object

		SegmentoLeido = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4)

		strDatos = Split(SegmentoLeido, Delimiter)

		' Six positions map to six outputs; a seventh piece, if present, is ignored.
		If UBound(strDatos) >= 0 Then
			DE9037 = strDatos(0)
		End If
		If UBound(strDatos) >= 1 Then
			DE9007 = strDatos(1)
		End If
		If UBound(strDatos) >= 2 Then
			DE1131 = strDatos(2)
		End If
		If UBound(strDatos) >= 3 Then
			DE3055 = strDatos(3)
		End If
		If UBound(strDatos) >= 4 Then
			DE9006 = strDatos(4)
		End If
		If UBound(strDatos) >= 5 Then
			DE9006_1 = strDatos(5)
		End If
	End Sub
#End Region

#Region "'QVR: Cantidad variación retorno'"
	Public Sub SegmentQVRWrite(ByRef DE6064 As String, ByRef DE6063 As String, ByRef DE4221 As String, ByRef DE4295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4294 As String)
		Dim Segment As String

		' Unlike the other writers, QVR has no emptiness check and is always written. DE6064 also
		' goes into DEComp without passing through TratarTexto.
		Segment = _
		  "QVR+" & _
		  DEComp(DE6064, TratarTexto(DE6063, 3), "", "", "", "", "", "", "", "") & _
		  DESimp(TratarTexto(DE4221, 3)) & _
		  DEComp(TratarTexto(DE4295, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "") & _
		  "'"
		EscribeSegmento(Segment)
	End Sub

	Public Sub SegmentQVRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6064 As String, ByRef DE6063 As String, ByRef DE4221 As String, ByRef DE4295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4294 As String)
		Dim SegmentoLeido As String
		Dim strDatos As Object

		SegmentoLeido = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4)

		strDatos = Split(SegmentoLeido, Delimiter)

		' Index 0 holds DE6064 and index 1 DE6063, the same order in which SegmentQVRWrite places
		' them in its first composite.
		If UBound(strDatos) >= 0 Then
			DE6064 = strDatos(0)
		End If
		If UBound(strDatos) >= 1 Then
			DE6063 = strDatos(1)
		End If
		If UBound(strDatos) >= 2 Then
			DE4221 = strDatos(2)
		End If
		If UBound(strDatos) >= 3 Then
			DE4295 = strDatos(3)
		End If
		If UBound(strDatos) >= 4 Then
			DE1131 = strDatos(4)
		End If
		If UBound(strDatos) >= 5 Then
			DE3055 = strDatos(5)
		End If
		If UBound(strDatos) >= 6 Then
			DE4294 = strDatos(6)
		End If
	End Sub
#End Region

#Region "'RCS: Requisito o condición'"
	Public Sub SegmentRCSWrite(ByRef DE7293 As String, ByRef DE7295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7294 As String, ByRef DE1229 As String, ByRef DE3207 As String)
		Dim Segment As String

		' RCS is written only when DE7293 is non-empty.
		If DE7293 <> "" Then
			Segment = _
			  "RCS+" & _
			  DESimp(TratarTexto(DE7293, 3)) & _
			  DEComp(TratarTexto(DE7295, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE7294, 35), "", "", "", "", "", "") & _
			  DESimp(TratarTexto(DE1229, 3)) & _
			  DESimp(TratarTexto(DE3207, 3)) & _
			  "'"
			EscribeSegmento(Segment)
		End If
	End Sub

#End Region

End Class
