' Builds and parses the EANCOM segments PNA, POC, PRC and PRI as part of a partial class. Each
' writer starts from the segment tag and "+", passes each value through TratarTexto with a number
' given per element, groups the values with DEComp (ten slots, with unused slots given as "") or
' DESimp, closes with an apostrophe and hands the text to EscribeSegmento. Each reader drops the
' tag, splits the rest on the caller's delimiter and copies the pieces by position into its ByRef
' arguments. Arguments beyond the last piece keep whatever the caller passed in, so callers that
' reuse variables should clear them first. PNA has only a reader here.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class clsEANCOMSegmentsD01BS3


	'**********************************************************************
	'PNA - Name and Address
	Sub SegmentPNARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3035 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE4405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3403 As String, ByRef DE3397 As String, ByRef DE3405 As String, ByRef DE3398 As String, ByRef DE3401 As String, ByRef DE3295 As String, ByRef DE3405_1 As String, ByRef DE3398_1 As String, ByRef DE3401_1 As String, ByRef DE3295_1 As String, ByRef DE3405_2 As String, ByRef DE3398_2 As String, ByRef DE3401_2 As String, ByRef DE3295_2 As String, ByRef DE3405_3 As String, ByRef DE3398_3 As String, ByRef DE3401_3 As String, ByRef DE3295_3 As String, ByRef DE3405_4 As String, ByRef DE3398_4 As String, ByRef DE3401_4 As String, ByRef DE3295_4 As String, ByRef DE1229 As String)
		
		Dim strSegmento As String
		Dim arrayDatos As Object
		
		' Drops the first four characters, the three-letter tag and its separator, so "PNA+Z01:9"
		' becomes "Z01:9". A segment shorter than four characters gives Right a negative length,
		' which raises an error.
		strSegmento = VB.Right(Segment, Len(Segment) - 4)
		
		' Split uses the single delimiter the caller supplies, so each index counts pieces at that
		' one level. An empty remainder yields one empty piece, so the first argument is set to
		' "".
		arrayDatos = Split(strSegmento, Delimiter)
		
		' Each assignment is guarded by UBound, so a short segment fills only its leading
		' arguments. With "Z01:9" split on ":", UBound is 1, only DE3035 and DE7402 are set, and
		' the rest stay unchanged.
		If UBound(arrayDatos)>= 0 Then DE3035 = arrayDatos(0)
		If UBound(arrayDatos)>= 1 Then DE7402 = arrayDatos(1)
		If UBound(arrayDatos)>= 2 Then DE7405 = arrayDatos(2)
		If UBound(arrayDatos)>= 3 Then DE4405 = arrayDatos(3)
		If UBound(arrayDatos)>= 4 Then DE3039 = arrayDatos(4)
		If UBound(arrayDatos)>= 5 Then DE1131 = arrayDatos(5)
		If UBound(arrayDatos)>= 6 Then DE3055 = arrayDatos(6)
		If UBound(arrayDatos)>= 7 Then DE3403 = arrayDatos(7)
		If UBound(arrayDatos)>= 8 Then DE3397 = arrayDatos(8)
		If UBound(arrayDatos)>= 9 Then DE3405 = arrayDatos(9)
		If UBound(arrayDatos)>= 10 Then DE3398 = arrayDatos(10)
		If UBound(arrayDatos)>= 11 Then DE3401 = arrayDatos(11)
		If UBound(arrayDatos)>= 12 Then DE3295 = arrayDatos(12)
		' Indexes 9 to 28 repeat the same four elements five times, with no suffix and then
		' suffixes _1 to _4, each group starting four positions after the one before.
		If UBound(arrayDatos)>= 13 Then DE3405_1 = arrayDatos(13)
		If UBound(arrayDatos)>= 14 Then DE3398_1 = arrayDatos(14)
		If UBound(arrayDatos)>= 15 Then DE3401_1 = arrayDatos(15)
		If UBound(arrayDatos)>= 16 Then DE3295_1 = arrayDatos(16)
		If UBound(arrayDatos)>= 17 Then DE3405_2 = arrayDatos(17)
		If UBound(arrayDatos)>= 18 Then DE3398_2 = arrayDatos(18)
		If UBound(arrayDatos)>= 19 Then DE3401_2 = arrayDatos(19)
		If UBound(arrayDatos)>= 20 Then DE3295_2 = arrayDatos(20)
		If UBound(arrayDatos)>= 21 Then DE3405_3 = arrayDatos(21)
		If UBound(arrayDatos)>= 22 Then DE3398_3 = arrayDatos(22)
		If UBound(arrayDatos)>= 23 Then DE3401_3 = arrayDatos(23)
		If UBound(arrayDatos)>= 24 Then DE3295_3 = arrayDatos(24)
		If UBound(arrayDatos)>= 25 Then DE3405_4 = arrayDatos(25)
		If UBound(arrayDatos)>= 26 Then DE3398_4 = arrayDatos(26)
		If UBound(arrayDatos)>= 27 Then DE3401_4 = arrayDatos(27)
		If UBound(arrayDatos)>= 28 Then DE3295_4 = arrayDatos(28)
		' DE1229 comes last at index 29, so it is set only when all thirty pieces are present.
		If UBound(arrayDatos)>= 29 Then DE1229 = arrayDatos(29)
		
	End Sub 
	
	'**********************************************************************
	
	
	'**********************************************************************
	'POC - Party Location Code
	Sub SegmentPOCWrite(ByRef DE8025 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE8024 As String)
		
		Dim strSegmento As String
		
		' One composite uses four slots, each value passed through TratarTexto with its own
		' number, and the remaining six slots are left empty.
		strSegmento = "POC+"& Me.DEComp(Me.TratarTexto(DE8025, 3), Me.TratarTexto(DE1131, 17), Me.TratarTexto(DE3055, 3), Me.TratarTexto(DE8024, 35), "", "", "", "", "", "")& "'"
		
		EscribeSegmento(strSegmento)
		
	End Sub 
	
	''' <summary>
	''' Mirrors SegmentPOCWrite's argument order, so index 0 maps to DE8025 through index 3 to
	''' DE8024.
	''' </summary>
	Sub SegmentPOCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8025 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE8024 As String)
		
		Dim strSegmento As String
		Dim arrayDatos As Object
		
		strSegmento = VB.Right(Segment, Len(Segment) - 4)
		
		arrayDatos = Split(strSegmento, Delimiter)
		
		' Same positional pattern as the PNA reader, so missing trailing pieces leave DE1131,
		' DE3055 or DE8024 untouched.
		If UBound(arrayDatos)>= 0 Then DE8025 = arrayDatos(0)
		If UBound(arrayDatos)>= 1 Then DE1131 = arrayDatos(1)
		If UBound(arrayDatos)>= 2 Then DE3055 = arrayDatos(2)
		If UBound(arrayDatos)>= 3 Then DE8024 = arrayDatos(3)
		
	End Sub 
	
	'**********************************************************************
	
	
	'**********************************************************************
	'PRC - Process
	Sub SegmentPRCWrite(ByRef DE7187 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7186 As String, ByRef DE7186_1 As String, ByRef DE7191 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7190 As String)
		
		Dim strSegmento As String
		
		' Two composites are concatenated. The first holds five values and the second four, each
		' padded with empty slots to ten.
		strSegmento = "PRC+"& Me.DEComp(Me.TratarTexto(DE7187, 17), Me.TratarTexto(DE1131, 17), Me.TratarTexto(DE3055, 3), Me.TratarTexto(DE7186, 35), Me.TratarTexto(DE7186_1, 35), "", "", "", "", "")& Me.DEComp(Me.TratarTexto(DE7191, 17), Me.TratarTexto(DE1131_1, 17), Me.TratarTexto(DE3055_1, 3), Me.TratarTexto(DE7190, 70), "", "", "", "", "", "")& "'"
		
		EscribeSegmento(strSegmento)
		
	End Sub 
	
	''' <summary>
	''' Maps nine pieces in the writer's argument order, DE7187 at index 0 through DE7190 at index
	''' 8.
	''' </summary>
	Sub SegmentPRCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7187 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7186 As String, ByRef DE7186_1 As String, ByRef DE7191 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7190 As String)
		
		Dim strSegmento As String
		Dim arrayDatos As Object
		
		strSegmento = VB.Right(Segment, Len(Segment) - 4)
		
		arrayDatos = Split(strSegmento, Delimiter)
		
		' Index 5 onward corresponds to the second composite's values, so whether they line up
		' depends on the delimiter the caller splits on.
		If UBound(arrayDatos)>= 0 Then DE7187 = arrayDatos(0)
		If UBound(arrayDatos)>= 1 Then DE1131 = arrayDatos(1)
		If UBound(arrayDatos)>= 2 Then DE3055 = arrayDatos(2)
		If UBound(arrayDatos)>= 3 Then DE7186 = arrayDatos(3)
		If UBound(arrayDatos)>= 4 Then DE7186_1 = arrayDatos(4)
		If UBound(arrayDatos)>= 5 Then DE7191 = arrayDatos(5)
		If UBound(arrayDatos)>= 6 Then DE1131_1 = arrayDatos(6)
		If UBound(arrayDatos)>= 7 Then DE3055_1 = arrayDatos(7)
		If UBound(arrayDatos)>= 8 Then DE7190 = arrayDatos(8)
		
	End Sub 
	
	'**********************************************************************

	
	'**********************************************************************
	'PRI - Price Details
	Sub SegmentPRIWrite(ByRef DE5125 As String, ByRef DE5118 As String, ByRef DE5375 As String, ByRef DE5387 As String, ByRef DE5284 As String, ByRef DE6411 As String, ByRef DE5213 As String)
		
		Dim strSegmento As String
		
		' DE5118 and DE5284 go into the composite without TratarTexto, unlike the other values.
		' DE5213 follows as a separate simple element through DESimp.
		strSegmento = "PRI+"& Me.DEComp(Me.TratarTexto(DE5125, 3), DE5118, Me.TratarTexto(DE5375, 3), Me.TratarTexto(DE5387, 3), DE5284, Me.TratarTexto(DE6411, 3), "", "", "", "")& Me.DESimp(Me.TratarTexto(DE5213, 3))& "'"
		
		EscribeSegmento(strSegmento)
		
	End Sub 
	
	''' <summary>
	''' Reads seven pieces in the same order as SegmentPRIWrite's arguments.
	''' </summary>
	Sub SegmentPRIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5125 As String, ByRef DE5118 As String, ByRef DE5375 As String, ByRef DE5387 As String, ByRef DE5284 As String, ByRef DE6411 As String, ByRef DE5213 As String)
		
		Dim strSegmento As String
		Dim arrayDatos As Object
		
		strSegmento = VB.Right(Segment, Len(Segment) - 4)
		
		arrayDatos = Split(strSegmento, Delimiter)
		
		If UBound(arrayDatos)>= 0 Then DE5125 = arrayDatos(0)
		' DE5118 is returned as raw text, matching the writer, which also passes it through
		' without TratarTexto.
		If UBound(arrayDatos)>= 1 Then DE5118 = arrayDatos(1)
		If UBound(arrayDatos)>= 2 Then DE5375 = arrayDatos(2)
		If UBound(arrayDatos)>= 3 Then DE5387 = arrayDatos(3)
		If UBound(arrayDatos)>= 4 Then DE5284 = arrayDatos(4)
		If UBound(arrayDatos)>= 5 Then DE6411 = arrayDatos(5)
		' DE5213 is set only when a seventh piece exists. Otherwise it keeps its incoming value.
		If UBound(arrayDatos)>= 6 Then DE5213 = arrayDatos(6)
		
	End Sub 
	
	'**********************************************************************

	
End Class
