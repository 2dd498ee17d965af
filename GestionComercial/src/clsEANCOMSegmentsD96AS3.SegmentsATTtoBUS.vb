' Builds and parses the EANCOM D96A segments ATT, AUT, BGM, BII and BUS, keeping each data element
' in a ByRef string named after its element number. Each Write routine passes every field through
' TratarTexto with its own numeric argument. It wraps single fields with DESimp and composite
' groups with DEComp, padding DEComp to ten arguments with empty strings. It then joins the pieces
' after the tag, closes with the apostrophe segment terminator and hands the text to
' EscribeSegmento. Each Read routine drops the four-character tag prefix, splits the rest on the
' caller's delimiter and copies the pieces back into the parameters by position.
Partial Public Class clsEANCOMSegmentsD96AS3

#Region "Read/Write EANCOM Segments"

#Region "Control Segments"

#Region "ATT"

	''' <summary>
	''' Writes nothing when DE9017 is empty, so the segment never reaches EscribeSegmento without
	''' its leading element; two composites follow, the second ending with DE9018.
	''' </summary>
	Sub SegmentATTWrite(ByRef DE9017 As String, ByRef DE9021 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9019 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9018 As String)
		Dim Segment As String
		If DE9017 = "" Then Exit Sub
		Segment = "ATT+" & DESimp(TratarTexto(DE9017, 3)) & DEComp(TratarTexto(DE9021, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE9019, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE9018, 35), "", "", "", "", "", "") & "'"
		EscribeSegmento(Segment)
	End Sub

	''' <summary>
	''' Positions count every composite component, so the indices only line up when Delimiter
	''' separates components as well as elements. Example: "ATT+A+B+C" split on "+" gives DE9017
	''' "A", DE9021 "B", DE1131 "C" and leaves the other five arguments as they were.
	''' </summary>
	Sub SegmentATTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9017 As String, ByRef DE9021 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9019 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9018 As String)
		Dim Temp As String
		Dim Elements
		' Keeps all but the first four characters, the tag and its separator, e.g. "ATT+".
		Temp = Right(Segment, Len(Segment) - 4)
		Elements = Split(Temp, Delimiter)
		' Each guard fills a parameter only when that many pieces exist, so elements missing from
		' the end of the segment keep the caller's earlier values rather than being cleared.
		If UBound(Elements) >= 0 Then DE9017 = Elements(0)
		If UBound(Elements) >= 1 Then DE9021 = Elements(1)
		If UBound(Elements) >= 2 Then DE1131 = Elements(2)
		If UBound(Elements) >= 3 Then DE3055 = Elements(3)
		If UBound(Elements) >= 4 Then DE9019 = Elements(4)
		If UBound(Elements) >= 5 Then DE1131_1 = Elements(5)
		If UBound(Elements) >= 6 Then DE3055_1 = Elements(6)
		If UBound(Elements) >= 7 Then DE9018 = Elements(7)
	End Sub

#End Region

#Region "AUT"

	''' <summary>
	''' Skips the segment when DE9280 is empty; an empty DE9282 is still passed through DESimp.
	''' </summary>
	Sub SegmentAUTWrite(ByRef DE9280 As String, ByRef DE9282 As String)
		Dim Segment As String
		If DE9280 = "" Then Exit Sub
		Segment = "AUT+" & DESimp(TratarTexto(DE9280, 35)) & DESimp(TratarTexto(DE9282, 35)) & "'"
		EscribeSegmento(Segment)
	End Sub

	''' <summary>
	''' Same positional parse as the ATT reader, but only the first two pieces are read and any
	''' further ones are ignored.
	''' </summary>
	Sub SegmentAUTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9280 As String, ByRef DE9282 As String)
		Dim Temp As String
		Dim Elements
		Temp = Right(Segment, Len(Segment) - 4)
		Elements = Split(Temp, Delimiter)
		If UBound(Elements) >= 0 Then DE9280 = Elements(0)
		If UBound(Elements) >= 1 Then DE9282 = Elements(1)
	End Sub

#End Region

#End Region

#Region "Dispatch, Cargo Rotation and Related Transport Information Segments"

#Region "BGM"

	''' <summary>
	''' No field is checked for emptiness, so a BGM segment is written on every call, even when all
	''' seven values are empty.
	''' </summary>
	Sub SegmentBGMWrite(ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE1004 As String, ByRef DE1225 As String, ByRef DE4343 As String)
		Dim Segment As String
		Segment = "BGM+" & DEComp(TratarTexto(DE1001, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE1000, 35), "", "", "", "", "", "") & DESimp(TratarTexto(DE1004, 35)) & DESimp(TratarTexto(DE1225, 3)) & DESimp(TratarTexto(DE4343, 3)) & "'"
		EscribeSegmento(Segment)
	End Sub


	''' <summary>
	''' Pieces 0 to 3 are the leading composite; pieces 4 to 6 are the single elements that follow
	''' it.
	''' </summary>
	Sub SegmentBGMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE1004 As String, ByRef DE1225 As String, ByRef DE4343 As String)
		Dim Temp As String
		Dim Elements
		Temp = Right(Segment, Len(Segment) - 4)
		Elements = Split(Temp, Delimiter)
		If UBound(Elements) >= 0 Then DE1001 = Elements(0)
		If UBound(Elements) >= 1 Then DE1131 = Elements(1)
		If UBound(Elements) >= 2 Then DE3055 = Elements(2)
		If UBound(Elements) >= 3 Then DE1000 = Elements(3)
		If UBound(Elements) >= 4 Then DE1004 = Elements(4)
		If UBound(Elements) >= 5 Then DE1225 = Elements(5)
		If UBound(Elements) >= 6 Then DE4343 = Elements(6)
	End Sub


#End Region

#Region "BII"

	''' <summary>
	''' Emits nothing unless DE7429 is set; DE7436 through DE7446 fill the first six DEComp slots,
	''' and DE7140 follows as a separate element.
	''' </summary>
	Sub SegmentBIIWrite(ByRef DE7429 As String, ByRef DE7436 As String, ByRef DE7438 As String, ByRef DE7440 As String, ByRef DE7442 As String, ByRef DE7444 As String, ByRef DE7446 As String, ByRef DE7140 As String)
		Dim Segment As String
		If DE7429 = "" Then Exit Sub
		Segment = "BII+" & DESimp(TratarTexto(DE7429, 3)) & DEComp(TratarTexto(DE7436, 17), TratarTexto(DE7438, 17), TratarTexto(DE7440, 17), TratarTexto(DE7442, 17), TratarTexto(DE7444, 17), TratarTexto(DE7446, 17), "", "", "", "") & DESimp(TratarTexto(DE7140, 35)) & "'"
		EscribeSegmento(Segment)
	End Sub

	''' <summary>
	''' Piece 0 is DE7429, pieces 1 to 6 are the six composite components in order, and piece 7 is
	''' DE7140.
	''' </summary>
	Sub SegmentBIIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7429 As String, ByRef DE7436 As String, ByRef DE7438 As String, ByRef DE7440 As String, ByRef DE7442 As String, ByRef DE7444 As String, ByRef DE7446 As String, ByRef DE7140 As String)
		Dim Temp As String
		Dim Elements
		Temp = Right(Segment, Len(Segment) - 4)
		Elements = Split(Temp, Delimiter)
		If UBound(Elements) >= 0 Then DE7429 = Elements(0)
		If UBound(Elements) >= 1 Then DE7436 = Elements(1)
		If UBound(Elements) >= 2 Then DE7438 = Elements(2)
		If UBound(Elements) >= 3 Then DE7440 = Elements(3)
		If UBound(Elements) >= 4 Then DE7442 = Elements(4)
		If UBound(Elements) >= 5 Then DE7444 = Elements(5)
		If UBound(Elements) >= 6 Then DE7446 = Elements(6)
		If UBound(Elements) >= 7 Then DE7140 = Elements(7)
	End Sub

#End Region

#Region "BUS"

	''' <summary>
	''' Always writes, with no guard: a five-field composite ending in DE4022, two single elements,
	''' a three-field composite, then DE4463.
	''' </summary>
	Sub SegmentBUSWrite(ByRef DE4027 As String, ByRef DE4025 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4022 As String, ByRef DE3279 As String, ByRef DE4487 As String, ByRef DE4383 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4463 As String)
		Dim Segment As String
		Segment = "BUS+" & DEComp(TratarTexto(DE4027, 3), TratarTexto(DE4025, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4022, 70), "", "", "", "", "") & DESimp(TratarTexto(DE3279, 3)) & DESimp(TratarTexto(DE4487, 3)) & DEComp(TratarTexto(DE4383, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), "", "", "", "", "", "", "") & DESimp(TratarTexto(DE4463, 3)) & "'"
		EscribeSegmento(Segment)
	End Sub

#End Region

#End Region

#End Region

End Class
