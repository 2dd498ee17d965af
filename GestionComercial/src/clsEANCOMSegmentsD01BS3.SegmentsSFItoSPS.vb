' Reads and writes the SFI, SGP, SGU, SPR and SPS segments of an EANCOM message, each exposed as a
' Read or Write method whose ByRef string arguments carry the data element values. Each Write
' method builds the text as the segment tag plus "+", then appends element groups built by DEComp
' and DESimp, then the closing apostrophe, and hands the result to EscribeSegmento. Free-text
' values pass through TratarTexto with a per-element length first. Each Read method drops the
' four-character tag prefix, splits the rest on the caller's Delimiter, and copies the parts by
' position into its ByRef outputs.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class clsEANCOMSegmentsD01BS3
	
	'**************************************************************************
	'The UN segments
	'Version..........: 1.00
	'Date.............: 09.06.96
	'**************************************************************************
	
	'**************************************************************************
	'Version..........: 2.x     Versión 3.x actualizada a 4.xx D01BS3
	'Date.............: 16.11.95/03.01.97/22.07.97
	'* 22.07.97 Se creó esta cabecera. Resto sin cambios.
	'* Cambio: Inclusión de la función TratarTexto para controlar los delimitadores en texto libre
	'* Existe diferencia entre la longitud del elemento de datos y la longitud a truncar
	'* Esto es debido a que la longitud de truncamiento pertenece al Spanish Data Dictionary SDD
	'**************************************************************************
	
	'**************************************************************************
	Public Sub SegmentSFIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7164 As String, ByRef DE4046 As String, ByRef DE4044 As String, ByRef DE4039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4038 As String, ByRef DE4513 As String)
		'**************************************************************************
		'Version..........: 1.0
		'Date.............: 18.04.09
		'**************************************************************************
		
		Dim TextoSegmento As String
		' Declared As Object, so with Option Strict Off the UBound and index calls below are
		' late-bound on the String array that Split returns.
		Dim CompDeTemp As Object
		' Keeping Len - 4 characters from the right drops the three-letter tag and the "+" after
		' it, so "SFI+A:B" becomes "A:B". A Segment shorter than four characters gives Right a
		' negative length, which raises an ArgumentException.
		TextoSegmento = VB.Right(Segment, Len(Segment) - 4)
		' The caller picks the separator, so one call splits on a single level only, and the parts
		' are mapped by position alone.
		CompDeTemp = Split(TextoSegmento, Delimiter)
		' Each guard assigns a part only if Split produced it. For "A:B" split on ":", UBound is
		' 1, so DE7164 = "A" and DE4046 = "B". DE4044 through DE4513 keep whatever values the
		' caller passed in. An empty part between two delimiters still assigns "".
		If UBound(CompDeTemp) >= 0 Then DE7164 = CompDeTemp(0)
		If UBound(CompDeTemp) >= 1 Then DE4046 = CompDeTemp(1)
		If UBound(CompDeTemp) >= 2 Then DE4044 = CompDeTemp(2)
		If UBound(CompDeTemp) >= 3 Then DE4039 = CompDeTemp(3)
		If UBound(CompDeTemp) >= 4 Then DE1131 = CompDeTemp(4)
		If UBound(CompDeTemp) >= 5 Then DE3055 = CompDeTemp(5)
		If UBound(CompDeTemp) >= 6 Then DE4038 = CompDeTemp(6)
		If UBound(CompDeTemp) >= 7 Then DE4513 = CompDeTemp(7)
	End Sub
	
	'**************************************************************************
	Public Sub SegmentSGPWrite(ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3207 As String, ByRef DE7224 As String)
		'**************************************************************************
		'Version..........: 1.0
		'Date.............: 18.04.09
		'**************************************************************************
		
		EscribeSegmento("SGP+" & DEComp(TratarTexto(DE8260, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE3207, 3), "", "", "", "", "", "") & DESimp(DE7224) & "'")
	End Sub
	
	'**************************************************************************
	Public Sub SegmentSGPRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3207 As String, ByRef DE7224 As String)
		'**************************************************************************
		'Version..........: 1.0
		'Date.............: 18.04.09
		'**************************************************************************
		
		Dim TextoSegmento As String
		' The same tag-stripping and positional split as SegmentSFIRead, mapped onto the five SGP
		' values in the order SegmentSGPWrite passes them.
		Dim CompDeTemp As Object
		TextoSegmento = VB.Right(Segment, Len(Segment) - 4)
		CompDeTemp = Split(TextoSegmento, Delimiter)
		' For "SGP+X:Y" split on ":", only DE8260 = "X" and DE1131 = "Y" are set. The other three
		' outputs are left untouched.
		If UBound(CompDeTemp) >= 0 Then DE8260 = CompDeTemp(0)
		If UBound(CompDeTemp) >= 1 Then DE1131 = CompDeTemp(1)
		If UBound(CompDeTemp) >= 2 Then DE3055 = CompDeTemp(2)
		If UBound(CompDeTemp) >= 3 Then DE3207 = CompDeTemp(3)
		If UBound(CompDeTemp) >= 4 Then DE7224 = CompDeTemp(4)
	End Sub
	
	'**************************************************************************
	Public Sub SegmentSGUWrite(ByRef DE9166 As String, ByRef DE7299 As String, ByRef DE6176 As String, ByRef DE7168 As String, ByRef DE1050 As String, ByRef DE1049 As String, ByRef DE4513 As String)
		'**************************************************************************
		'Version..........: 1.0
		'Date.............: 18.04.09
		'**************************************************************************
		
		'**************************************************************************
		'Notation.........: m
		'Record Type......: 143
		'Conditional segment
		'**************************************************************************
		If DE9166 <> "" Then
			' Runs only when DE9166 is non-empty, so an empty first value writes no SGU segment at
			' all. Every value goes through DESimp on its own. Five are first limited by
			' TratarTexto to 3, 3, 10, 3 and 3. DE6176 and DE7168 pass through unchanged.
			EscribeSegmento("SGU+" & DESimp(TratarTexto(DE9166, 3)) & DESimp(TratarTexto(DE7299, 3)) & DESimp(DE6176) & DESimp(DE7168) & DESimp(TratarTexto(DE1050, 10)) & DESimp(TratarTexto(DE1049, 3)) & DESimp(TratarTexto(DE4513, 3)) & "'")
		End If
	End Sub
	
	'**************************************************************************
	Public Sub SegmentSGURead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9166 As String, ByRef DE7299 As String, ByRef DE6176 As String, ByRef DE7168 As String, ByRef DE1050 As String, ByRef DE1049 As String, ByRef DE4513 As String)
		'**************************************************************************
		'Version..........: 1.0
		'Date.............: 18.04.09
		'**************************************************************************
		
		Dim TextoSegmento As String
		' The same tag-stripping and split, mapped onto the seven SGU values in the order the
		' Write method emits them.
		Dim CompDeTemp As Object
		TextoSegmento = VB.Right(Segment, Len(Segment) - 4)
		CompDeTemp = Split(TextoSegmento, Delimiter)
		' Indexes 0 to 6 map in order. A segment with fewer parts leaves the trailing outputs at
		' their incoming values.
		If UBound(CompDeTemp) >= 0 Then DE9166 = CompDeTemp(0)
		If UBound(CompDeTemp) >= 1 Then DE7299 = CompDeTemp(1)
		If UBound(CompDeTemp) >= 2 Then DE6176 = CompDeTemp(2)
		If UBound(CompDeTemp) >= 3 Then DE7168 = CompDeTemp(3)
		If UBound(CompDeTemp) >= 4 Then DE1050 = CompDeTemp(4)
		If UBound(CompDeTemp) >= 5 Then DE1049 = CompDeTemp(5)
		If UBound(CompDeTemp) >= 6 Then DE4513 = CompDeTemp(6)
	End Sub
	
	'**************************************************************************
	'Notation.........: m
	Public Sub SegmentSPRWrite(ByRef DE7293 As String, ByRef DE3079 As String, ByRef DE3083 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3082 As String)
		'**************************************************************************
		'Version..........: 1.0
		'Date.............: 18.04.09
		'**************************************************************************
		
		'**************************************************************************
		'Record Type......: 144
		'Conditional segment
		'**************************************************************************
		If DE7293 <> "" Then
			' Written only when DE7293 is non-empty. Two simple elements, limited to 3 characters
			' each, are followed by one composite. The composite holds four real components,
			' limited to 17, 17, 3 and 70, and six empty arguments that fill the rest of DEComp's
			' ten parameters.
			EscribeSegmento("SPR+" & DESimp(TratarTexto(DE7293, 3)) & DESimp(TratarTexto(DE3079, 3)) & DEComp(TratarTexto(DE3083, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE3082, 70), "", "", "", "", "", "") & "'")
		End If
	End Sub
	
	'**************************************************************************
	Public Sub SegmentSPRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7293 As String, ByRef DE3079 As String, ByRef DE3083 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3082 As String)
		'**************************************************************************
		'Version..........: 1.0
		'Date.............: 18.04.09
		'**************************************************************************
		
		Dim TextoSegmento As String
		' The same prefix removal and positional split as the other Read methods, here for the six
		' SPR values.
		Dim CompDeTemp As Object
		TextoSegmento = VB.Right(Segment, Len(Segment) - 4)
		CompDeTemp = Split(TextoSegmento, Delimiter)
		' DE7293 comes from index 0 and DE3082 from index 5. Missing trailing parts leave their
		' outputs unchanged.
		If UBound(CompDeTemp) >= 0 Then DE7293 = CompDeTemp(0)
		If UBound(CompDeTemp) >= 1 Then DE3079 = CompDeTemp(1)
		If UBound(CompDeTemp) >= 2 Then DE3083 = CompDeTemp(2)
		If UBound(CompDeTemp) >= 3 Then DE1131 = CompDeTemp(3)
		If UBound(CompDeTemp) >= 4 Then DE3055 = CompDeTemp(4)
		If UBound(CompDeTemp) >= 5 Then DE3082 = CompDeTemp(5)
	End Sub
	
	'**************************************************************************
	Public Sub SegmentSPSWrite(ByRef DE6071 As String, ByRef DE6072 As String, ByRef DE6411 As String, ByRef DE6074 As String, ByRef DE6173 As String, ByRef DE6174 As String, ByRef DE6173_1 As String, ByRef DE6174_1 As String, ByRef DE6173_2 As String, ByRef DE6174_2 As String, ByRef DE6173_3 As String, ByRef DE6174_3 As String, ByRef DE6173_4 As String, ByRef DE6174_4 As String)
		'**************************************************************************
		'Version..........: 1.0
		'Date.............: 18.04.09
		'**************************************************************************
		
		EscribeSegmento("SPS+" & DEComp(TratarTexto(DE6071, 3), DE6072, TratarTexto(DE6411, 3), "", "", "", "", "", "", "") & DESimp(DE6074) & DEComp(TratarTexto(DE6173, 3), DE6174, "", "", "", "", "", "", "", "") & DEComp(TratarTexto(DE6173_1, 3), DE6174_1, "", "", "", "", "", "", "", "") & DEComp(TratarTexto(DE6173_2, 3), DE6174_2, "", "", "", "", "", "", "", "") & DEComp(TratarTexto(DE6173_3, 3), DE6174_3, "", "", "", "", "", "", "", "") & DEComp(TratarTexto(DE6173_4, 3), DE6174_4, "", "", "", "", "", "", "", "") & "'")
	End Sub
	
	'**************************************************************************
	Public Sub SegmentSPSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6071 As String, ByRef DE6072 As String, ByRef DE6411 As String, ByRef DE6074 As String, ByRef DE6173 As String, ByRef DE6174 As String, ByRef DE6173_1 As String, ByRef DE6174_1 As String, ByRef DE6173_2 As String, ByRef DE6174_2 As String, ByRef DE6173_3 As String, ByRef DE6174_3 As String, ByRef DE6173_4 As String, ByRef DE6174_4 As String)
		'**************************************************************************
		'Version..........: 1.0
		'Date.............: 18.04.09
		'**************************************************************************
		
		Dim TextoSegmento As String
		' The same prefix removal and split, producing up to fourteen positional parts for SPS.
		Dim CompDeTemp As Object
		TextoSegmento = VB.Right(Segment, Len(Segment) - 4)
		CompDeTemp = Split(TextoSegmento, Delimiter)
		' Indexes 0 to 3 are DE6071, DE6072, DE6411 and DE6074. SegmentSPSWrite emits the first
		' three as one composite and DE6074 as a simple element, so this flat index order holds
		' only when the chosen Delimiter yields all fourteen values as one sequence.
		If UBound(CompDeTemp) >= 0 Then DE6071 = CompDeTemp(0)
		If UBound(CompDeTemp) >= 1 Then DE6072 = CompDeTemp(1)
		If UBound(CompDeTemp) >= 2 Then DE6411 = CompDeTemp(2)
		If UBound(CompDeTemp) >= 3 Then DE6074 = CompDeTemp(3)
		' Indexes 4 to 13 alternate DE6173 and DE6174 values for the five pairs the Write method
		' emits as separate composites. Index 4 is the unsuffixed pair, then _1 at 6, _2 at 8, _3
		' at 10 and _4 at 12.
		If UBound(CompDeTemp) >= 4 Then DE6173 = CompDeTemp(4)
		If UBound(CompDeTemp) >= 5 Then DE6174 = CompDeTemp(5)
		If UBound(CompDeTemp) >= 6 Then DE6173_1 = CompDeTemp(6)
		If UBound(CompDeTemp) >= 7 Then DE6174_1 = CompDeTemp(7)
		If UBound(CompDeTemp) >= 8 Then DE6173_2 = CompDeTemp(8)
		If UBound(CompDeTemp) >= 9 Then DE6174_2 = CompDeTemp(9)
		If UBound(CompDeTemp) >= 10 Then DE6173_3 = CompDeTemp(10)
		If UBound(CompDeTemp) >= 11 Then DE6174_3 = CompDeTemp(11)
		If UBound(CompDeTemp) >= 12 Then DE6173_4 = CompDeTemp(12)
		' A segment split into fewer than fourteen parts leaves this and any earlier unset pair
		' values as the caller supplied them.
		If UBound(CompDeTemp) >= 13 Then DE6174_4 = CompDeTemp(13)
	End Sub
End Class
