' Builds and parses the DLM, DMS, DOC, DTM and EMP segments, with a Write and a Read method for
' each tag except DLM, which has only a Read. Each Write method joins its arguments into a string
' that starts with the tag and "+" and ends with an apostrophe, using TratarTexto, DESimp and
' DEComp, and passes the finished string to EscribeSegmento. Each Read method drops the first four
' characters of a raw segment, splits the rest on one delimiter given by the caller, and copies
' the pieces by position into its ByRef arguments. For DMS, DOC, DTM and EMP, the argument order
' of Read matches that of Write, component by component.
Partial Public Class clsEANCOMSegmentsD93AS3

    ''' <summary>
    ''' Fills the eleven ByRef fields from one DLM segment. The only outputs are the ByRef
    ''' arguments, and a field whose position is missing keeps whatever the caller put in it.
    ''' </summary>
    Public Sub SegmentDLMRead(ByRef Segment As String,
                             ByRef Delimiter As String,
                             ByRef DE4455 As String,
                             ByRef DE4403 As String,
                             ByRef DE4401 As String,
                             ByRef DE1131 As String,
                             ByRef DE3055 As String,
                             ByRef DE4400 As String,
                             ByRef DE7161 As String,
                             ByRef DE1131_1 As String,
                             ByRef DE3055_1 As String,
                             ByRef DE7160 As String,
                             ByRef DE4457 As String)

        Dim StructDE As Object
        Dim lSegment As String

        ' Drops the first four characters, which are the tag and its separator. A Segment shorter
        ' than four characters gives Right a negative length and raises an ArgumentException.
        lSegment = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        ' A single delimiter is used, so data elements and components must reach this point
        ' separated by the same character for the positions below to line up.
        StructDE = Split(lSegment, Delimiter, , CompareMethod.Binary)

        ' Each UBound check stops a short segment from causing an index error. Trailing fields
        ' that are absent are left as they were, not cleared.
        If UBound(StructDE) >= 0 Then DE4455 = StructDE(0)
        If UBound(StructDE) >= 1 Then DE4403 = StructDE(1)
        If UBound(StructDE) >= 2 Then DE4401 = StructDE(2)
        If UBound(StructDE) >= 3 Then DE1131 = StructDE(3)
        If UBound(StructDE) >= 4 Then DE3055 = StructDE(4)
        If UBound(StructDE) >= 5 Then DE4400 = StructDE(5)
        If UBound(StructDE) >= 6 Then DE7161 = StructDE(6)
        If UBound(StructDE) >= 7 Then DE1131_1 = StructDE(7)
        If UBound(StructDE) >= 8 Then DE3055_1 = StructDE(8)
        If UBound(StructDE) >= 9 Then DE7160 = StructDE(9)
        If UBound(StructDE) >= 10 Then DE4457 = StructDE(10)


    End Sub

    ''' <summary>
    ''' DE7240 is the only value here that is not passed through TratarTexto. The two other values
    ''' get length arguments of 35 and 3.
    ''' </summary>
    Public Sub SegmentDMSWrite(ByRef DE1004 As String, ByRef DE1001 As String, ByRef DE7240 As String)

        Dim lOutSegment As String


        ' Every element goes through DESimp and the segment is closed with an apostrophe. The
        ' output is built even when all three values are empty.
        lOutSegment = "DMS+" & DESimp(TratarTexto(DE1004, 35)) _
                                   & DESimp(TratarTexto(DE1001, 3)) _
                                   & DESimp(DE7240) _
                                   & "'"

        EscribeSegmento(lOutSegment)


    End Sub
    ''' <summary>
    ''' Reads a DMS segment into the same three fields, in the same order, that SegmentDMSWrite
    ''' writes.
    ''' </summary>
    Public Sub SegmentDMSRead(ByRef Segment As String,
                             ByRef Delimiter As String,
                             ByRef DE1004 As String,
                             ByRef DE1001 As String,
                             ByRef DE7240 As String)

        Dim StructDE As Object
        Dim lSegment As String

        lSegment = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        StructDE = Split(lSegment, Delimiter, , CompareMethod.Binary)

        ' For example, Segment "DMS+X+Y" with Delimiter "+" leaves "X+Y", so UBound is 1, DE1004
        ' becomes "X", DE1001 becomes "Y", and DE7240 keeps its previous value.
        If UBound(StructDE) >= 0 Then DE1004 = StructDE(0)
        If UBound(StructDE) >= 1 Then DE1001 = StructDE(1)
        If UBound(StructDE) >= 2 Then DE7240 = StructDE(2)


    End Sub
    ''' <summary>
    ''' Unlike DTM and EMP, this method has no empty-value check, so a DOC segment is always
    ''' written.
    ''' </summary>
    Public Sub SegmentDOCWrite(ByRef DE1001 As String,
                               ByRef DE1131 As String,
                               ByRef DE3055 As String,
                               ByRef DE1000 As String,
                               ByRef DE1004 As String,
                               ByRef DE1373 As String,
                               ByRef DE1366 As String,
                               ByRef DE3453 As String,
                               ByRef DE3153 As String,
                               ByRef DE1220 As String,
                               ByRef DE1218 As String)


        'Segment to identify the document

        Dim lOutSegment As String


        ' Each DEComp call takes ten component slots, and only the first four are filled. The
        ' other six are passed as empty strings. DE1220 and DE1218 are passed to DESimp as they
        ' are, without a length argument.
        lOutSegment = "DOC+" & DEComp(TratarTexto(DE1001, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE1000, 35), "", "", "", "", "", "") _
                             & DEComp(TratarTexto(DE1004, 35), TratarTexto(DE1373, 3), TratarTexto(DE1366, 35), TratarTexto(DE3453, 3), "", "", "", "", "", "") _
                             & DESimp(TratarTexto(DE3153, 3)) _
                             & DESimp(DE1220) _
                             & DESimp(DE1218) _
                        & "'"

        EscribeSegmento(lOutSegment)


    End Sub
    ''' <summary>
    ''' The flat index order below follows the two four-component groups of SegmentDOCWrite,
    ''' followed by its three single elements.
    ''' </summary>
    Public Sub SegmentDOCRead(ByRef Segment As String,
                             ByRef Delimiter As String,
                             ByRef DE1001 As String,
                             ByRef DE1131 As String,
                             ByRef DE3055 As String,
                             ByRef DE1000 As String,
                             ByRef DE1004 As String,
                             ByRef DE1373 As String,
                             ByRef DE1366 As String,
                             ByRef DE3453 As String,
                             ByRef DE3153 As String,
                             ByRef DE1220 As String,
                             ByRef DE1218 As String)


        'Segment to identify the document

        Dim StructDE As Object
        Dim lSegment As String

        lSegment = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        StructDE = Split(lSegment, Delimiter, , CompareMethod.Binary)

        ' Positions 0 to 3 are the first composite, 4 to 7 are the second, and 8 to 10 are DE3153,
        ' DE1220 and DE1218. An empty component still needs its delimiter, or every later field
        ' moves down one place.
        If UBound(StructDE) >= 0 Then DE1001 = StructDE(0)
        If UBound(StructDE) >= 1 Then DE1131 = StructDE(1)
        If UBound(StructDE) >= 2 Then DE3055 = StructDE(2)
        If UBound(StructDE) >= 3 Then DE1000 = StructDE(3)
        If UBound(StructDE) >= 4 Then DE1004 = StructDE(4)
        If UBound(StructDE) >= 5 Then DE1373 = StructDE(5)
        If UBound(StructDE) >= 6 Then DE1366 = StructDE(6)
        If UBound(StructDE) >= 7 Then DE3453 = StructDE(7)
        If UBound(StructDE) >= 8 Then DE3153 = StructDE(8)
        If UBound(StructDE) >= 9 Then DE1220 = StructDE(9)
        If UBound(StructDE) >= 10 Then DE1218 = StructDE(10)


    End Sub
    ''' <summary>
    ''' Writes nothing when DE2005 is empty, so callers can call it for optional dates without
    ''' checking first.
    ''' </summary>
    Public Sub SegmentDTMWrite(ByRef DE2005 As String, ByRef DE2380 As String, ByRef DE2379 As String)

        Dim lOutSegment As String


        If DE2005 <> "" Then
            ' All three values go into one composite. DE2380 gets a length argument of 35 and the
            ' other two get 3.
            lOutSegment = "DTM+" & DEComp(TratarTexto(DE2005, 3), TratarTexto(DE2380, 35), TratarTexto(DE2379, 3), "", "", "", "", "", "", "") _
                                & "'"

            EscribeSegmento(lOutSegment)
        End If

    End Sub
    ''' <summary>
    ''' Reads the three DTM components into the same order used by SegmentDTMWrite.
    ''' </summary>
    Public Sub SegmentDTMRead(ByRef Segment As String,
                             ByRef Delimiter As String,
                             ByRef DE2005 As String,
                             ByRef DE2380 As String,
                             ByRef DE2379 As String)

        Dim StructDE As Object
        Dim lSegment As String

        lSegment = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        StructDE = Split(lSegment, Delimiter, , CompareMethod.Binary)

        ' If the raw DTM segment was split on a different character than its component separator,
        ' the whole composite lands in DE2005 and the two other fields stay unchanged.
        If UBound(StructDE) >= 0 Then DE2005 = StructDE(0)
        If UBound(StructDE) >= 1 Then DE2380 = StructDE(1)
        If UBound(StructDE) >= 2 Then DE2379 = StructDE(2)

    End Sub
    ''' <summary>
    ''' Writes one single element, three four-component composites and a closing text element.
    ''' </summary>
    Public Sub SegmentEMPWrite(ByRef DE9003 As String,
                               ByRef DE9005 As String,
                               ByRef DE1131 As String,
                               ByRef DE3055 As String,
                               ByRef DE9004 As String,
                               ByRef DE9009 As String,
                               ByRef DE1131_1 As String,
                               ByRef DE3055_1 As String,
                               ByRef DE9008 As String,
                               ByRef DE9007 As String,
                               ByRef DE1131_2 As String,
                               ByRef DE3055_2 As String,
                               ByRef DE9006 As String,
                               ByRef DE3494 As String)

        'Segmento para identificar el contrato colectivo del trabajador

        Dim lOutSegment As String

        ' An empty DE9003 suppresses the whole segment, even when the composites and DE3494 hold
        ' values.
        If DE9003 <> "" Then
            ' The three DEComp calls follow the same pattern: a value with a length argument of 3,
            ' two values with 3, and a text value with 35, then six empty slots.
            lOutSegment = "EMP+" & DESimp(TratarTexto(DE9003, 3)) _
                                 & DEComp(TratarTexto(DE9005, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE9004, 35), "", "", "", "", "", "") _
                                 & DEComp(TratarTexto(DE9009, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE9008, 35), "", "", "", "", "", "") _
                                 & DEComp(TratarTexto(DE9007, 3), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), TratarTexto(DE9006, 35), "", "", "", "", "", "") _
                                 & DESimp(TratarTexto(DE3494, 35)) _
                             & "'"

            EscribeSegmento(lOutSegment)

        End If

    End Sub
    ''' <summary>
    ''' Reads fourteen positions that match the argument order of SegmentEMPWrite.
    ''' </summary>
    Public Sub SegmentEMPRead(ByRef Segment As String,
                             ByRef Delimiter As String,
                             ByRef DE9003 As String,
                             ByRef DE9005 As String,
                             ByRef DE1131 As String,
                             ByRef DE3055 As String,
                             ByRef DE9004 As String,
                             ByRef DE9009 As String,
                             ByRef DE1131_1 As String,
                             ByRef DE3055_1 As String,
                             ByRef DE9008 As String,
                             ByRef DE9007 As String,
                             ByRef DE1131_2 As String,
                             ByRef DE3055_2 As String,
                             ByRef DE9006 As String,
                             ByRef DE3494 As String)

        'Segmento para identificar el contrato colectivo del trabajador

        Dim StructDE As Object
        Dim lSegment As String

        lSegment = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        StructDE = Split(lSegment, Delimiter, , CompareMethod.Binary)

        ' Index 0 is DE9003, 1 to 4, 5 to 8 and 9 to 12 are the three composites, and 13 is
        ' DE3494. For example, a segment with only eleven pieces leaves DE3055_2, DE9006 and
        ' DE3494 unchanged.
        If UBound(StructDE) >= 0 Then DE9003 = StructDE(0)
        If UBound(StructDE) >= 1 Then DE9005 = StructDE(1)
        If UBound(StructDE) >= 2 Then DE1131 = StructDE(2)
        If UBound(StructDE) >= 3 Then DE3055 = StructDE(3)
        If UBound(StructDE) >= 4 Then DE9004 = StructDE(4)
        If UBound(StructDE) >= 5 Then DE9009 = StructDE(5)
        If UBound(StructDE) >= 6 Then DE1131_1 = StructDE(6)
        If UBound(StructDE) >= 7 Then DE3055_1 = StructDE(7)
        If UBound(StructDE) >= 8 Then DE9008 = StructDE(8)
        If UBound(StructDE) >= 9 Then DE9007 = StructDE(9)
        If UBound(StructDE) >= 10 Then DE1131_2 = StructDE(10)
        If UBound(StructDE) >= 11 Then DE3055_2 = StructDE(11)
        If UBound(StructDE) >= 12 Then DE9006 = StructDE(12)
        If UBound(StructDE) >= 13 Then DE3494 = StructDE(13)

    End Sub

End Class
