' Converts the EANCOM segments FII, FTX, GDS and GID between a segment string and separate
' data-element string arguments. Each Read method drops the first four characters of the segment
' and splits the rest on the caller's delimiter into one flat array, then copies each piece by
' fixed position into a ByRef output. Each Write method (FTX, GDS and GID) builds a line that
' starts with the tag and "+", adds simple elements through DESimp and composite groups through
' DEComp with ten slots, ends it with "'" and hands it to EscribeSegmento. Values mostly pass
' through TratarTexto with a number chosen per field before being placed.
Partial Public Class clsEANCOMSegmentsD93AS3

    

#Region "Segmento"

#Region "FII"
    ''' <summary>
    ''' Fills fourteen outputs from positions 0 to 13 of the split segment; an output whose position
    ''' is absent keeps whatever value the caller passed in, so callers should clear them first if
    ''' stale values matter. For example, a remainder "A+B+C" split on "+" gives UBound 2, so only
    ''' DE3035, DE3194 and DE3192 are set.
    ''' </summary>
    Public Sub SegmentFIIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3035 As String, ByRef DE3194 As String, ByRef DE3192 As String, ByRef DE3192_1 As String, ByRef DE6345 As String, ByRef DE3433 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3434 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3432 As String, ByRef DE3436 As String, ByRef DE3207 As String)
        'Variables auxiliares
        Dim lsSegment As String 'Cadena con el segmento original
        Dim larSplit As Object 'Array con cada DE del segmento
        '''''''''''''''''''''''''''''''''''''''''''''''''''''

        'Primer nivel

        'Tomamos el segmento sin el tag
        lsSegment = Right(Segment, Len(Segment) - 4)
        ' Segment must be at least four characters long, otherwise the length given to Right is
        ' negative and Right throws. A segment that is exactly its four-character prefix leaves an
        ' empty string, and Split returns one empty element, so the first output becomes "" rather
        ' than staying untouched.
        larSplit = Split(lsSegment, Delimiter)

        ' Obligatorio:
        If UBound(larSplit) >= 0 Then DE3035 = larSplit(0)

        'Opcional:
        If UBound(larSplit) >= 1 Then DE3194 = larSplit(1)

        ' Segundo nivel

        ' Obligatorio:
        If UBound(larSplit) >= 2 Then DE3192 = larSplit(2)

        'Opcional:
        If UBound(larSplit) >= 3 Then DE3192_1 = larSplit(3)
        ' Positions 3 to 8 are read only as far as the array reaches; each check is independent,
        ' so a short array stops assignments at its last index.
        If UBound(larSplit) >= 4 Then DE6345 = larSplit(4)
        If UBound(larSplit) >= 5 Then DE3433 = larSplit(5)
        If UBound(larSplit) >= 6 Then DE1131 = larSplit(6)
        If UBound(larSplit) >= 7 Then DE3055 = larSplit(7)
        If UBound(larSplit) >= 8 Then DE3434 = larSplit(8)

        ' Tercer nivel
        'Opcional:
        If UBound(larSplit) >= 9 Then DE1131_1 = larSplit(9)
        If UBound(larSplit) >= 10 Then DE3055_1 = larSplit(10)

        ' Cuarto nivel
        'Opcional:
        If UBound(larSplit) >= 11 Then DE3432 = larSplit(11)
        If UBound(larSplit) >= 12 Then DE3436 = larSplit(12)
        If UBound(larSplit) >= 13 Then DE3207 = larSplit(13)

    End Sub
#End Region

#Region "FTX"
    ''' <summary>
    ''' Builds and writes one FTX line; when DE4451 is empty the method returns before anything is
    ''' built or written, so no FTX segment is produced.
    ''' </summary>
    Public Sub SegmentFTXWrite(ByRef DE4451 As String, ByRef DE4453 As String, ByRef DE4441 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4440 As String, ByRef DE4440_1 As String, ByRef DE4440_2 As String, ByRef DE4440_3 As String, ByRef DE4440_4 As String, ByRef DE3453 As String)
        'Variables a escribir
        Dim lsLinea As String 'Escribir en el fichero
        '''''''''''''''''''''''''''''''''''''''''
        'Variables auxiliares
        Dim lsaux1 As String
        Dim lsaux2 As String
        Dim lsaux3 As String
        Dim lsaux4 As String
        Dim lsaux5 As String
        Dim lsaux6 As String
        Dim lsaux7 As String
        Dim lsaux8 As String
        Dim lsaux9 As String
        Dim lsaux10 As String

        'Como es opcional, comprobamos si va
        If DE4451 = "" Then Exit Sub

        'Primer nivel
        'Obligatorios
        lsLinea = "FTX+" & DESimp(TratarTexto(DE4451, 3))
        ' The two first-level elements are each added as a separate simple element, both with
        ' TratarTexto's number 3.
        lsLinea = lsLinea & DESimp(TratarTexto(DE4453, 3))

        'Segundo Nivel
        lsaux1 = TratarTexto(DE4441, 3)
        lsaux2 = TratarTexto(DE1131, 3)
        lsaux3 = TratarTexto(DE3055, 3)
        ' Only three of DEComp's ten slots are used here; the remaining seven are passed as empty
        ' strings so the call always has its fixed ten arguments.
        lsaux4 = ""
        lsaux5 = ""
        lsaux6 = ""
        lsaux7 = ""
        lsaux8 = ""
        lsaux9 = ""
        lsaux10 = ""
        'Concatenamos el segundo grupo al segmento
        lsLinea = lsLinea & DEComp(lsaux1, lsaux2, lsaux3, lsaux4, lsaux5, lsaux6, lsaux7, lsaux8, lsaux9, lsaux10)

        'Tercer nivel
        lsaux1 = TratarTexto(DE4440, 70)
        ' The five text parts use TratarTexto's number 70 and fill the first five composite slots,
        ' the other five slots staying empty.
        lsaux2 = TratarTexto(DE4440_1, 70)
        lsaux3 = TratarTexto(DE4440_2, 70)
        lsaux4 = TratarTexto(DE4440_3, 70)
        lsaux5 = TratarTexto(DE4440_4, 70)
        lsaux6 = ""
        lsaux7 = ""
        lsaux8 = ""
        lsaux9 = ""
        lsaux10 = ""
        'Concatenamos el tercer grupo al segmento
        lsLinea = lsLinea & DEComp(lsaux1, lsaux2, lsaux3, lsaux4, lsaux5, lsaux6, lsaux7, lsaux8, lsaux9, lsaux10)

        'Cuarto nivel
        lsLinea = lsLinea & DESimp(TratarTexto(DE3453, 3)) & "'"

        ' The line reaching EscribeSegmento already carries the "'" terminator added on the fourth
        ' level.
        EscribeSegmento(lsLinea)

    End Sub

    ''' <summary>
    ''' Maps positions 0 to 10 onto the eleven outputs in declaration order; missing trailing
    ''' positions leave the matching ByRef arguments unchanged.
    ''' </summary>
    Public Sub SegmentFTXRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4451 As String, ByRef DE4453 As String, ByRef DE4441 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4440 As String, ByRef DE4440_1 As String, ByRef DE4440_2 As String, ByRef DE4440_3 As String, ByRef DE4440_4 As String, ByRef DE3453 As String)
        'Variables auxiliares
        Dim lsSegment As String 'Cadena con el segmento original
        Dim larSplit As Object 'Array con cada DE del segmento
        '''''''''''''''''''''''''''''''''''''''''''''''''''''

        'Primer nivel

        'Tomamos el segmento sin el tag
        lsSegment = Right(Segment, Len(Segment) - 4)
        ' For instance, a segment whose remainder splits into six pieces sets DE4451 through
        ' DE4440 and leaves DE4440_1 to DE3453 as they were.
        larSplit = Split(lsSegment, Delimiter)

        ' Obligatorio:
        If UBound(larSplit) >= 0 Then DE4451 = larSplit(0)

        'Obligatorio:
        If UBound(larSplit) >= 1 Then DE4453 = larSplit(1)

        'Segundo nivel
        ' Obligatorio:
        If UBound(larSplit) >= 2 Then DE4441 = larSplit(2)

        'Opcional:
        If UBound(larSplit) >= 3 Then DE1131 = larSplit(3)
        If UBound(larSplit) >= 4 Then DE3055 = larSplit(4)

        ' Tercer nivel
        'Opcional:
        If UBound(larSplit) >= 5 Then DE4440 = larSplit(5)
        If UBound(larSplit) >= 6 Then DE4440_1 = larSplit(6)
        If UBound(larSplit) >= 7 Then DE4440_2 = larSplit(7)
        If UBound(larSplit) >= 8 Then DE4440_3 = larSplit(8)
        If UBound(larSplit) >= 9 Then DE4440_4 = larSplit(9)
        If UBound(larSplit) >= 10 Then DE3453 = larSplit(10)


    End Sub
#End Region

#Region "GDS"
    ''' <summary>
    ''' Unlike FTX, there is no early exit: a GDS line is written even when all three inputs are
    ''' empty, giving just the tag, an empty composite and the terminator.
    ''' </summary>
    Public Sub SegmentGDSWrite(ByRef DE7085 As String, ByRef DE1131 As String, ByRef DE3055 As String)


        'Variables auxiliares
        Dim lsaux1 As String
        Dim lsaux2 As String
        Dim lsaux3 As String
        Dim lsaux4 As String
        Dim lsaux5 As String
        Dim lsaux6 As String
        Dim lsaux7 As String
        Dim lsaux8 As String
        Dim lsaux9 As String
        Dim lsaux10 As String

        Dim lsLinea As String 'Escribir en el fichero
        ' The line opens with the tag and its separator; the single composite that follows is the
        ' whole body of the segment.
        lsLinea = "GDS+"

        'Primer nivel
        'Obligatorios
        lsaux1 = TratarTexto(DE7085, 3)
        lsaux2 = TratarTexto(DE1131, 3)
        lsaux3 = TratarTexto(DE3055, 3)
        lsaux4 = ""
        lsaux5 = ""
        lsaux6 = ""
        lsaux7 = ""
        lsaux8 = ""
        lsaux9 = ""
        lsaux10 = ""
        'Completamos el segmento
        lsLinea = lsLinea & DEComp(lsaux1, lsaux2, lsaux3, lsaux4, lsaux5, lsaux6, lsaux7, lsaux8, lsaux9, lsaux10) & "'"

        ' The "'" terminator is appended in the same expression as the composite, so
        ' EscribeSegmento receives a finished segment.
        EscribeSegmento(lsLinea)

    End Sub

    ''' <summary>
    ''' Reads positions 0, 1 and 2 into DE7085, DE1131 and DE3055; a shorter array leaves the later
    ''' outputs untouched.
    ''' </summary>
    Public Sub SegmentGDSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7085 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        'Variables auxiliares
        Dim lsSegment As String 'Cadena con el segmento original
        Dim larSplit As Object 'Array con cada DE del segmento
        '''''''''''''''''''''''''''''''''''''''''''''''''''''

        'Primer nivel

        'Tomamos el segmento sin el tag
        lsSegment = Right(Segment, Len(Segment) - 4)
        larSplit = Split(lsSegment, Delimiter)

        ' Obligatorio:
        If UBound(larSplit) >= 0 Then DE7085 = larSplit(0)

        'Obligatorios:
        If UBound(larSplit) >= 1 Then DE1131 = larSplit(1)
        If UBound(larSplit) >= 2 Then DE3055 = larSplit(2)

    End Sub
#End Region

#Region "GID"

    ''' <summary>
    ''' Writes a GID line with one simple element and three composite groups of the same shape; all
    ''' three groups are always emitted, even when their inputs are empty.
    ''' </summary>
    Public Sub SegmentGIDWrite(ByRef DE1496 As String, ByRef DE7224 As String, ByRef DE7065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7064 As String, ByRef DE7224_1 As String, ByRef DE7065_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7064_1 As String, ByRef DE7224_2 As String, ByRef DE7065_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7064_2 As String)
        'Variables auxiliares
        Dim lsaux2 As String
        Dim lsaux3 As String
        Dim lsaux4 As String
        Dim lsaux5 As String
        Dim lsaux6 As String
        Dim lsaux7 As String
        Dim lsaux8 As String
        Dim lsaux9 As String
        Dim lsaux10 As String


        Dim lsLinea As String 'Escribir en el fichero
        ' DE1496 goes to DESimp as passed, without TratarTexto.
        lsLinea = "GID+"

        'Primer nivel
        'Obligatorios
        lsLinea = lsLinea & DESimp(DE1496)

        'Segundo nivel
        lsaux2 = TratarTexto(DE7065, 7)
        ' In each group the first composite slot is the raw DE7224 value, while the next four take
        ' TratarTexto with numbers 7, 3, 3 and 35; slots six to ten are empty.
        lsaux3 = TratarTexto(DE1131, 3)
        lsaux4 = TratarTexto(DE3055, 3)
        lsaux5 = TratarTexto(DE7064, 35)
        lsaux6 = ""
        lsaux7 = ""
        lsaux8 = ""
        lsaux9 = ""
        lsaux10 = ""
        'Completamos el segmento
        lsLinea = lsLinea & DEComp(DE7224, lsaux2, lsaux3, lsaux4, lsaux5, lsaux6, lsaux7, lsaux8, lsaux9, lsaux10)

        'Tercer nivel
        lsaux2 = TratarTexto(DE7065_1, 7)
        ' Second group uses the "_1" inputs with the same numbers as the first group.
        lsaux3 = TratarTexto(DE1131_1, 3)
        lsaux4 = TratarTexto(DE3055_1, 3)
        lsaux5 = TratarTexto(DE7064_1, 35)
        lsaux6 = ""
        lsaux7 = ""
        lsaux8 = ""
        lsaux9 = ""
        lsaux10 = ""
        'Completamos el segmento
        lsLinea = lsLinea & DEComp(DE7224_1, lsaux2, lsaux3, lsaux4, lsaux5, lsaux6, lsaux7, lsaux8, lsaux9, lsaux10)

        'Cuarto nivel
        lsaux2 = TratarTexto(DE7065_2, 7)
        ' Third group uses the "_2" inputs; only this final composite gets the "'" terminator.
        lsaux3 = TratarTexto(DE1131_2, 3)
        lsaux4 = TratarTexto(DE3055_2, 3)
        lsaux5 = TratarTexto(DE7064_2, 35)
        lsaux6 = ""
        lsaux7 = ""
        lsaux8 = ""
        lsaux9 = ""
        lsaux10 = ""
        'Completamos el segmento
        lsLinea = lsLinea & DEComp(DE7224_2, lsaux2, lsaux3, lsaux4, lsaux5, lsaux6, lsaux7, lsaux8, lsaux9, lsaux10) & "'"


        ' One call writes the whole GID line, so all three groups end up in a single segment.
        EscribeSegmento(lsLinea)

    End Sub

    ''' <summary>
    ''' Reads sixteen positions: DE1496 at 0, then three groups of five starting at positions 1, 6
    ''' and 11, each in the order DE7224, DE7065, DE1131, DE3055, DE7064. For example, an array with
    ''' UBound 7 fills the first group plus DE7224_1 and DE7065_1 only.
    ''' </summary>
    Public Sub SegmentGIDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1496 As String, ByRef DE7224 As String, ByRef DE7065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7064 As String, ByRef DE7224_1 As String, ByRef DE7065_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7064_1 As String, ByRef DE7224_2 As String, ByRef DE7065_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7064_2 As String)
        'Variables auxiliares
        Dim lsSegment As String 'Cadena con el segmento original
        Dim larSplit As Object 'Array con cada DE del segmento
        '''''''''''''''''''''''''''''''''''''''''''''''''''''

        'Primer nivel

        'Tomamos el segmento sin el tag
        lsSegment = Right(Segment, Len(Segment) - 4)
        larSplit = Split(lsSegment, Delimiter)

        ' Obligatorio:
        If UBound(larSplit) >= 0 Then DE1496 = larSplit(0)

        'Obligatorios:
        ' Segundo nivel
        If UBound(larSplit) >= 1 Then DE7224 = larSplit(1)
        If UBound(larSplit) >= 2 Then DE7065 = larSplit(2)
        If UBound(larSplit) >= 3 Then DE1131 = larSplit(3)
        If UBound(larSplit) >= 4 Then DE3055 = larSplit(4)
        If UBound(larSplit) >= 5 Then DE7064 = larSplit(5)
        ' Tercer nivel
        If UBound(larSplit) >= 6 Then DE7224_1 = larSplit(6)
        If UBound(larSplit) >= 7 Then DE7065_1 = larSplit(7)
        If UBound(larSplit) >= 8 Then DE1131_1 = larSplit(8)
        If UBound(larSplit) >= 9 Then DE3055_1 = larSplit(9)
        If UBound(larSplit) >= 10 Then DE7064_1 = larSplit(10)
        ' Cuarto nivel
        If UBound(larSplit) >= 11 Then DE7224_2 = larSplit(11)
        If UBound(larSplit) >= 12 Then DE7065_2 = larSplit(12)
        If UBound(larSplit) >= 13 Then DE1131_2 = larSplit(13)
        If UBound(larSplit) >= 14 Then DE3055_2 = larSplit(14)
        ' The last output needs UBound 15, meaning sixteen pieces; anything beyond position 15 is
        ' ignored.
        If UBound(larSplit) >= 15 Then DE7064_2 = larSplit(15)


    End Sub
#End Region

#End Region

End Class
