' Builds and parses DSI, DTM, EFI, ELM and ELU segment strings, with one writer and one reader per
' tag. Writers pass each value through TratarTexto. They group components with DEComp and
' standalone elements with DESimp, frame the text as the tag plus "+" and a closing "'", and hand
' it to EscribeSegmento. Readers strip the four-character tag prefix, split the rest on the
' caller's delimiter and copy the pieces into their ByRef arguments by position, keeping no state
' between calls.
Partial Public Class clsEANCOMSegmentsD96AS3

    ''' <summary>
    ''' Each DEComp call forms one composite, so the segment is three composites (DE1520/DE7405,
    ''' DE3039/DE1131/DE3055, DE1050 to DE3055_1) with DE4405 and DE1060 as simple elements.
    ''' </summary>
    Public Sub SegmentDSIWrite(ByRef DE1520$, ByRef DE7405$, ByRef DE3039$, ByRef DE1131$, ByRef DE3055$, ByRef DE4405$, ByRef DE1050$, ByRef DE1159$, ByRef DE1131_1$, ByRef DE3055_1$, ByRef DE1060$)
        Dim Segment$

        ' An empty DE1520 suppresses the whole segment, even if other arguments hold values.
        If Not DE1520 = "" Then

            Segment = "DSI+" & DEComp(TratarTexto(DE1520, 35), TratarTexto(DE7405, 3)) & _
                        DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3)) & _
                        DESimp(TratarTexto(DE4405, 3)) & _
                        DEComp(TratarTexto(DE1050, 6), TratarTexto(DE1159, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3)) & _
                        DESimp(TratarTexto(DE1060, 6)) & "'"

            EscribeSegmento(Segment)

        End If

    End Sub

    ''' <summary>
    ''' Indices run flat across the writer's composites; DE3039, the first component of the second
    ''' composite, is index 2, so this mapping follows the writer's layout only if Delimiter
    ''' separates both components and elements.
    ''' </summary>
    Public Sub SegmentDSIRead(ByRef Segment$, ByRef Delimiter$, ByRef DE1520$, ByRef DE7405$, ByRef DE3039$, ByRef DE1131$, ByRef DE3055$, ByRef DE4405$, ByRef DE1050$, ByRef DE1159$, ByRef DE1131_1$, ByRef DE3055_1$, ByRef DE1060$)
        Dim SegmentAux$, ArrayAux
        ' Right with length Len minus four drops the "DSI+" prefix; a Segment shorter than four
        ' characters gives a negative length, which Right rejects with an error.
        SegmentAux = Microsoft.VisualBasic.Right(Segment, Len(Segment) - Len("DSI+"))
        ' Split on an empty string still returns one empty element, so DE1520 is always set, to ""
        ' when nothing follows the prefix.
        ArrayAux = Split(SegmentAux, Delimiter)
        ' Each guard skips positions the segment lacks, so shorter segments leave the trailing
        ' arguments holding whatever the caller passed in.
        If UBound(ArrayAux) >= 0 Then DE1520 = ArrayAux(0)
        If UBound(ArrayAux) >= 1 Then DE7405 = ArrayAux(1)
        If UBound(ArrayAux) >= 2 Then DE3039 = ArrayAux(2)
        If UBound(ArrayAux) >= 3 Then DE1131 = ArrayAux(3)
        If UBound(ArrayAux) >= 4 Then DE3055 = ArrayAux(4)
        If UBound(ArrayAux) >= 5 Then DE4405 = ArrayAux(5)
        If UBound(ArrayAux) >= 6 Then DE1050 = ArrayAux(6)
        If UBound(ArrayAux) >= 7 Then DE1159 = ArrayAux(7)
        If UBound(ArrayAux) >= 8 Then DE1131_1 = ArrayAux(8)
        If UBound(ArrayAux) >= 9 Then DE3055_1 = ArrayAux(9)
        If UBound(ArrayAux) >= 10 Then DE1060 = ArrayAux(10)
    End Sub

    Public Sub SegmentDTMWrite(ByRef DE2005$, ByRef DE2380$, ByRef DE2379$)
        Dim Segment$

        If Not DE2005 = "" Then

            Segment = "DTM+" & DEComp(TratarTexto(DE2005, 3), TratarTexto(DE2380, 35), TratarTexto(DE2379, 3)) & "'"

            EscribeSegmento(Segment)

        End If

    End Sub

    ''' <summary>
    ''' Example: "DTM+A:B:C" with Delimiter ":" leaves "A:B:C", splits into three pieces and sets
    ''' DE2005 "A", DE2380 "B", DE2379 "C".
    ''' </summary>
    Public Sub SegmentDTMRead(ByRef Segment$, ByRef Delimiter$, ByRef DE2005$, ByRef DE2380$, ByRef DE2379$)
        Dim SegmentAux$, ArrayAux
        SegmentAux = Microsoft.VisualBasic.Right(Segment, Len(Segment) - Len("DTM+"))
        ArrayAux = Split(SegmentAux, Delimiter)
        If UBound(ArrayAux) >= 0 Then DE2005 = ArrayAux(0)
        If UBound(ArrayAux) >= 1 Then DE2380 = ArrayAux(1)
        If UBound(ArrayAux) >= 2 Then DE2379 = ArrayAux(2)
    End Sub

    ''' <summary>
    ''' This writer has no empty check, so a segment is emitted on every call, even when all
    ''' arguments are empty.
    ''' </summary>
    Public Sub SegmentEFIWrite(ByRef DE1508$, ByRef DE7008$, ByRef DE1516$, ByRef DE1056$, ByRef DE1503$, ByRef DE1502$, ByRef DE1050$)
        Dim Segment$

        Segment = "EFI+" & DEComp(TratarTexto(DE1508, 35), TratarTexto(DE7008, 35)) & _
                    DEComp(TratarTexto(DE1516, 17), TratarTexto(DE1056, 9), TratarTexto(DE1503, 3), TratarTexto(DE1502, 35)) & _
                    DESimp(TratarTexto(DE1050, 6)) & "'"

        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' The seven fields map flat onto the writer's two composites and final element: indices 0-1,
    ''' 2-5 and 6.
    ''' </summary>
    Public Sub SegmentEFIRead(ByRef Segment$, ByRef Delimiter$, ByRef DE1508$, ByRef DE7008$, ByRef DE1516$, ByRef DE1056$, ByRef DE1503$, ByRef DE1502$, ByRef DE1050$)
        Dim SegmentAux$, ArrayAux
        SegmentAux = Microsoft.VisualBasic.Right(Segment, Len(Segment) - Len("EFI+"))
        ArrayAux = Split(SegmentAux, Delimiter)
        If UBound(ArrayAux) >= 0 Then DE1508 = ArrayAux(0)
        If UBound(ArrayAux) >= 1 Then DE7008 = ArrayAux(1)
        If UBound(ArrayAux) >= 2 Then DE1516 = ArrayAux(2)
        If UBound(ArrayAux) >= 3 Then DE1056 = ArrayAux(3)
        If UBound(ArrayAux) >= 4 Then DE1503 = ArrayAux(4)
        If UBound(ArrayAux) >= 5 Then DE1502 = ArrayAux(5)
        If UBound(ArrayAux) >= 6 Then DE1050 = ArrayAux(6)
    End Sub

    ''' <summary>
    ''' DE9156 and DE9158 go straight into DESimp without passing through TratarTexto, unlike the
    ''' other six elements.
    ''' </summary>
    Public Sub SegmentELMWrite(ByRef DE9150$, ByRef DE9153$, ByRef DE9155$, ByRef DE9156$, ByRef DE9158$, ByRef DE9161$, ByRef DE1507$, ByRef DE4513$)
        Dim Segment$
        If Not DE9150 = "" Then
            Segment = "ELM+" & DESimp(TratarTexto(DE9150, 4)) & DESimp(TratarTexto(DE9153, 3)) & DESimp(TratarTexto(DE9155, 3)) & _
                       DESimp(DE9156) & DESimp(DE9158) & DESimp(TratarTexto(DE9161, 3)) & DESimp(TratarTexto(DE1507, 3)) & DESimp(TratarTexto(DE4513, 3)) & "'"

            EscribeSegmento(Segment)
        End If
    End Sub

    Public Sub SegmentELMRead(ByRef Segment$, ByRef Delimiter$, ByRef DE9150$, ByRef DE9153$, ByRef DE9155$, ByRef DE9156$, ByRef DE9158$, ByRef DE9161$, ByRef DE1507$, ByRef DE4513$)
        Dim SegmentAux$, ArrayAux
        SegmentAux = Microsoft.VisualBasic.Right(Segment, Len(Segment) - Len("ELM+"))
        ArrayAux = Split(SegmentAux, Delimiter)
        If UBound(ArrayAux) >= 0 Then DE9150 = ArrayAux(0)
        If UBound(ArrayAux) >= 1 Then DE9153 = ArrayAux(1)
        If UBound(ArrayAux) >= 2 Then DE9155 = ArrayAux(2)
        If UBound(ArrayAux) >= 3 Then DE9156 = ArrayAux(3)
        If UBound(ArrayAux) >= 4 Then DE9158 = ArrayAux(4)
        If UBound(ArrayAux) >= 5 Then DE9161 = ArrayAux(5)
        If UBound(ArrayAux) >= 6 Then DE1507 = ArrayAux(6)
        If UBound(ArrayAux) >= 7 Then DE4513 = ArrayAux(7)
    End Sub

    Public Sub SegmentELUWrite(ByRef DE9162$, ByRef DE7299$, ByRef DE1050$, ByRef DE4513$)
        Dim Segment$
        If Not DE9162 = "" Then
            Segment = "ELU+" & DESimp(TratarTexto(DE9162, 4)) & DESimp(TratarTexto(DE7299, 3)) & DESimp(TratarTexto(DE1050, 6)) & DESimp(TratarTexto(DE4513, 3)) & "'"

            EscribeSegmento(Segment)
        End If
    End Sub

    ''' <summary>
    ''' Example: "ELU+A+B" with Delimiter "+" yields "A+B", an array with upper bound 1, so DE9162
    ''' becomes "A", DE7299 becomes "B", and DE1050 and DE4513 keep their incoming values.
    ''' </summary>
    Public Sub SegmentELURead(ByRef Segment$, ByRef Delimiter$, ByRef DE9162$, ByRef DE7299$, ByRef DE1050$, ByRef DE4513$)
        Dim SegmentAux$, ArrayAux
        SegmentAux = Microsoft.VisualBasic.Right(Segment, Len(Segment) - Len("ELU+"))
        ArrayAux = Split(SegmentAux, Delimiter)
        If UBound(ArrayAux) >= 0 Then DE9162 = ArrayAux(0)
        If UBound(ArrayAux) >= 1 Then DE7299 = ArrayAux(1)
        If UBound(ArrayAux) >= 2 Then DE1050 = ArrayAux(2)
        If UBound(ArrayAux) >= 3 Then DE4513 = ArrayAux(3)
    End Sub

End Class
