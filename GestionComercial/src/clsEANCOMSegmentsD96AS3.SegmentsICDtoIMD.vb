' Reads and writes the ICD, IDE, IHC and IMD segments of an EANCOM message, with each segment's
' data elements passed as one flat list of ByRef parameters. Each writer passes each value through
' TratarTexto with a length, joins the results after the tag with DESimp and DEComp, ends the text
' with an apostrophe and hands it to EscribeSegmento. Each reader drops the first four characters
' of the segment, splits the rest on one delimiter and copies the pieces by position into its
' outputs, so the parameter order must match the element order in the segment.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Data.SqlClient 'libreria sql
Imports VB = Microsoft.VisualBasic

Partial Public Class clsEANCOMSegmentsD96AS3
	
#Region "Segmento IDE - Identity of the transaction"
    ''' <summary>
    ''' Fills the eight outputs in order from the split pieces. An output whose position is missing
    ''' keeps whatever value the caller passed in, so stale values survive unless the caller clears
    ''' them first.
    ''' </summary>
    Sub SegmentICDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4497 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4495 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4494 As String, ByRef DE4494_1 As String)

		Dim strPart As String
		
		Dim ArrayWords
		
		' Drops the three-letter tag and the separator after it. A segment shorter than four
		' characters gives a negative length, and Right throws an ArgumentException. For example,
		' "ICD+A+B" with Delimiter "+" leaves "A+B", which splits into two pieces, so only DE4497
		' and DE1131 are set.
		strPart = VB.Right(Segment, Len(Segment) - 4)

        'Transform the segment content in an array
        ArrayWords = Split(strPart, Delimiter)

        ' UBound is one less than the piece count, so each test checks that the piece exists. An
        ' empty remainder still yields one empty piece, so DE4497 becomes an empty string.
        If UBound(ArrayWords) >= 0 Then DE4497 = ArrayWords(0)
        If UBound(ArrayWords) >= 1 Then DE1131 = ArrayWords(1)
        If UBound(ArrayWords) >= 2 Then DE3055 = ArrayWords(2)
        If UBound(ArrayWords) >= 3 Then DE4495 = ArrayWords(3)
        If UBound(ArrayWords) >= 4 Then DE1131_1 = ArrayWords(4)
        If UBound(ArrayWords) >= 5 Then DE3055_1 = ArrayWords(5)
        If UBound(ArrayWords) >= 6 Then DE4494 = ArrayWords(6)
        If UBound(ArrayWords) >= 7 Then DE4494_1 = ArrayWords(7)

    End Sub
	
	''' <summary>
	''' Nothing is emitted, and no error is raised, unless both DE7495 and DE7402 are non-empty.
	''' </summary>
	Sub SegmentIDEWrite(ByRef DE7495 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE4405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405_1 As String, ByRef DE1222 As String, ByRef DE7164 As String, ByRef DE1050 As String, ByRef DE7037 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7036 As String, ByRef DE7036_1 As String)

        'Wirtes the line segment
        If DE7495 <> "" And DE7402 <> "" Then
            ' Each number given to TratarTexto goes with one value, for example 35 for DE7402 and
            ' 3 for DE7405. DE1222 alone goes to DESimp without TratarTexto. Unused composite
            ' slots are padded with empty strings, so every DEComp call here gets ten components.
            EscribeSegmento("IDE+" & DESimp(TratarTexto(DE7495, 3)) & _
                            DEComp(TratarTexto(DE7402, 35), TratarTexto(DE7405, 3), TratarTexto(DE4405, 3), "", "", "", "", "", "", "") & _
                            DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & _
                            DESimp(TratarTexto(DE4405_1, 3)) & _
                            DESimp(DE1222) & _
                            DEComp(TratarTexto(DE7164, 12), TratarTexto(DE1050, 6), "", "", "", "", "", "", "", "") & _
                            DEComp(TratarTexto(DE7037, 17), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE7036, 35), TratarTexto(DE7036_1, 35), "", "", "", "", "") & _
                             "'")

        End If

    End Sub
	
	Sub SegmentIDERead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7495 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE4405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405_1 As String, ByRef DE1222 As String, ByRef DE7164 As String, ByRef DE1050 As String, ByRef DE7037 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7036 As String, ByRef DE7036_1 As String)
		
		Dim strPart As String
		
		Dim ArrayWords
		
		' Only one delimiter is used, so a composite's components land in separate positions only
		' if that same character separates them in Segment. For example, with "+" and "IDE+A+B:C",
		' DE7402 receives "B:C" and DE7405 stays unchanged.
		strPart = VB.Right(Segment, Len(Segment) - 4)

        'Transform the segment content in an array
        ArrayWords = Split(strPart, Delimiter)

        If UBound(ArrayWords) >= 0 Then DE7495 = ArrayWords(0)
        If UBound(ArrayWords) >= 1 Then DE7402 = ArrayWords(1)
        If UBound(ArrayWords) >= 2 Then DE7405 = ArrayWords(2)
        If UBound(ArrayWords) >= 3 Then DE4405 = ArrayWords(3)
        If UBound(ArrayWords) >= 4 Then DE3039 = ArrayWords(4)
        If UBound(ArrayWords) >= 5 Then DE1131 = ArrayWords(5)
        If UBound(ArrayWords) >= 6 Then DE3055 = ArrayWords(6)
        If UBound(ArrayWords) >= 7 Then DE4405_1 = ArrayWords(7)
        If UBound(ArrayWords) >= 8 Then DE1222 = ArrayWords(8)
        If UBound(ArrayWords) >= 9 Then DE7164 = ArrayWords(9)
        If UBound(ArrayWords) >= 10 Then DE1050 = ArrayWords(10)
        If UBound(ArrayWords) >= 11 Then DE7037 = ArrayWords(11)
        If UBound(ArrayWords) >= 12 Then DE1131_1 = ArrayWords(12)
        If UBound(ArrayWords) >= 13 Then DE3055_1 = ArrayWords(13)
        If UBound(ArrayWords) >= 14 Then DE7036 = ArrayWords(14)
        If UBound(ArrayWords) >= 15 Then DE7036_1 = ArrayWords(15)

    End Sub
#End Region

#Region "Segmento IHC - File Header Segment"
    Sub SegmentIHCWrite(ByRef DE3289 As String, ByRef DE3311 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3310 As String)
        'Wirtes the line segment
        If DE3289 <> "" Then
            ' IHC is written only when DE3289 is non-empty. DE3310 is passed to TratarTexto with
            ' 70, the largest length used in these writers.
            EscribeSegmento("IHC+" & DESimp(TratarTexto(DE3289, 3)) & DEComp(TratarTexto(DE3311, 8), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3310, 70), "", "", "", "", "", "") & "'")
        End If

    End Sub
	
	Sub SegmentIHCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3289 As String, ByRef DE3311 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3310 As String)
		
		Dim strPart As String
		
		Dim ArrayWords
		
		strPart = VB.Right(Segment, Len(Segment) - 4)

        'Transform the segment content in an array
        ArrayWords = Split(strPart, Delimiter)

        ' With five outputs, any piece past index 4 is ignored.
        If UBound(ArrayWords) >= 0 Then DE3289 = ArrayWords(0)
        If UBound(ArrayWords) >= 1 Then DE3311 = ArrayWords(1)
        If UBound(ArrayWords) >= 2 Then DE1131 = ArrayWords(2)
        If UBound(ArrayWords) >= 3 Then DE3055 = ArrayWords(3)
        If UBound(ArrayWords) >= 4 Then DE3310 = ArrayWords(4)

    End Sub
#End Region

#Region "Segmento IMD - Industry Identification Designator"
    ''' <summary>
    ''' Unlike the IDE and IHC writers, this one has no emptiness check, so an IMD segment is
    ''' emitted even when every argument is empty.
    ''' </summary>
    Sub SegmentIMDWrite(ByRef DE7077 As String, ByRef DE7081 As String, ByRef DE7009 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7008 As String, ByRef DE7008_1 As String, ByRef DE3453 As String, ByRef DE7383 As String)

        'Wirtes the line segment
        EscribeSegmento("IMD+" & DESimp(TratarTexto(DE7077, 3)) & DESimp(TratarTexto(DE7081, 3)) & DEComp(TratarTexto(DE7009, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7008, 35), TratarTexto(DE7008_1, 35), TratarTexto(DE3453, 3), "", "", "", "") & DESimp(TratarTexto(DE7383, 3)) & "'")

    End Sub
	
	Sub SegmentIMDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7077 As String, ByRef DE7081 As String, ByRef DE7009 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7008 As String, ByRef DE7008_1 As String, ByRef DE3453 As String, ByRef DE7383 As String)
		
		Dim strPart As String
		
		Dim ArrayWords
		
		strPart = VB.Right(Segment, Len(Segment) - 4)

        'Transform the segment content in an array
        ArrayWords = Split(strPart, Delimiter)

        ' Pieces beyond index 8 are dropped, and DE7383 is set only when the segment holds at
        ' least nine pieces.
        If UBound(ArrayWords) >= 0 Then DE7077 = ArrayWords(0)
        If UBound(ArrayWords) >= 1 Then DE7081 = ArrayWords(1)
        If UBound(ArrayWords) >= 2 Then DE7009 = ArrayWords(2)
        If UBound(ArrayWords) >= 3 Then DE1131 = ArrayWords(3)
        If UBound(ArrayWords) >= 4 Then DE3055 = ArrayWords(4)
        If UBound(ArrayWords) >= 5 Then DE7008 = ArrayWords(5)
        If UBound(ArrayWords) >= 6 Then DE7008_1 = ArrayWords(6)
        If UBound(ArrayWords) >= 7 Then DE3453 = ArrayWords(7)
        If UBound(ArrayWords) >= 8 Then DE7383 = ArrayWords(8)

    End Sub
	
#End Region
	
End Class
