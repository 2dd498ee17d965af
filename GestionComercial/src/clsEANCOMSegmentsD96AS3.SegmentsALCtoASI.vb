' Builds and parses the ALC to ASI EDI segments as delimited text. Each write method starts with a
' three-letter tag and a plus sign. It then passes each value through TratarTexto with a per-field
' number, joins the results with DESimp or DEComp, ends the text with an apostrophe and hands it
' to EscribeSegmento. Each read method takes one raw segment and a delimiter, drops the first four
' characters and copies the split pieces, by position, into its ByRef outputs. ALC has only a
' reader.
Partial Public Class clsEANCOMSegmentsD96AS3


#Region "Segmento ALC"
    ''' <summary>
    ''' Fills up to ten outputs in the order of the parameters.
    ''' </summary>
    Public Sub SegmentALCRead(ByRef Segment As String, ByRef Delimiter As String, _
                ByRef DE5463 As String, ByRef DE1230 As String, _
                ByRef DE5189 As String, ByRef DE4471 As String, ByRef DE1227 As String, _
                ByRef DE7161 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
                ByRef DE7160 As String, ByRef DE7160_1 As String)


        Dim sTemp As String
        Dim saTemp As Object
        ' Drops the tag and its separator: for "ALC+A:B", Len is 7, so Right keeps 3 characters
        ' and gives "A:B". A segment shorter than four characters makes the length negative, and
        ' Right throws.
        sTemp = Right(Segment, Len(Segment) - 4)
        ' Cuts only on the given delimiter, so pieces are counted flat, and the caller's delimiter
        ' decides which field lands in which output. Splitting "A:B" on ":" gives UBound 1.
        saTemp = Split(sTemp, Delimiter)

        ' Each guard reads index n only when UBound reaches n. A short segment fills the leading
        ' outputs and leaves the rest holding whatever the caller passed in, with no index error.
        If UBound(saTemp) >= 0 Then DE5463 = saTemp(0)
        If UBound(saTemp) >= 1 Then DE1230 = saTemp(1)
        If UBound(saTemp) >= 2 Then DE5189 = saTemp(2)
        If UBound(saTemp) >= 3 Then DE4471 = saTemp(3)
        If UBound(saTemp) >= 4 Then DE1227 = saTemp(4)
        If UBound(saTemp) >= 5 Then DE7161 = saTemp(5)
        If UBound(saTemp) >= 6 Then DE1131 = saTemp(6)
        If UBound(saTemp) >= 7 Then DE3055 = saTemp(7)
        If UBound(saTemp) >= 8 Then DE7160 = saTemp(8)
        If UBound(saTemp) >= 9 Then DE7160_1 = saTemp(9)

    End Sub
#End Region

#Region "Segmento ALI"

    ''' <summary>
    ''' Writes seven simple elements in parameter order, each passed through TratarTexto with 3
    ''' before DESimp.
    ''' </summary>
    Public Sub SegmentALIWrite(ByRef DE3239 As String, ByRef DE9213 As String, _
                ByRef DE4183 As String, ByRef DE4183_1 As String, ByRef DE4183_2 As String, _
                ByRef DE4183_3 As String, ByRef DE4183_4 As String)
        Dim sSegment As String
        sSegment = "ALI+" & _
                    DESimp(TratarTexto(DE3239, 3)) & _
                    DESimp(TratarTexto(DE9213, 3)) & _
                    DESimp(TratarTexto(DE4183, 3)) & _
                    DESimp(TratarTexto(DE4183_1, 3)) & _
                    DESimp(TratarTexto(DE4183_2, 3)) & _
                    DESimp(TratarTexto(DE4183_3, 3)) & _
                    DESimp(TratarTexto(DE4183_4, 3)) & _
                    "'"
        EscribeSegmento(sSegment)

    End Sub

    ''' <summary>
    ''' Piece 0 goes to DE3239 and piece 6 to DE4183_4, the same order SegmentALIWrite emits.
    ''' </summary>
    Public Sub SegmentALIRead(ByRef Segment As String, ByRef Delimiter As String, _
                ByRef DE3239 As String, ByRef DE9213 As String, _
                ByRef DE4183 As String, ByRef DE4183_1 As String, ByRef DE4183_2 As String, _
                ByRef DE4183_3 As String, ByRef DE4183_4 As String)

        Dim sTemp As String
        Dim saTemp As Object
        sTemp = Right(Segment, Len(Segment) - 4)
        saTemp = Split(sTemp, Delimiter)

        If UBound(saTemp) >= 0 Then DE3239 = saTemp(0)
        If UBound(saTemp) >= 1 Then DE9213 = saTemp(1)
        If UBound(saTemp) >= 2 Then DE4183 = saTemp(2)
        If UBound(saTemp) >= 3 Then DE4183_1 = saTemp(3)
        If UBound(saTemp) >= 4 Then DE4183_2 = saTemp(4)
        If UBound(saTemp) >= 5 Then DE4183_3 = saTemp(5)
        If UBound(saTemp) >= 6 Then DE4183_4 = saTemp(6)

    End Sub
#End Region

#Region "Segmento APR"
    Public Sub SegmentAPRWrite(ByRef DE4043 As String, ByRef DE5394 As String, ByRef DE5393 As String, _
                ByRef DE4295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4294 As String)
        Dim sSegment As String
        ' The first composite pairs DE5394, used as given, with a processed DE5393. The second
        ' carries four values, and DE4294 uses 35 instead of 3.
        sSegment = "APR+" & _
                    DESimp(TratarTexto(DE4043, 3)) & _
                    DEComp(DE5394, TratarTexto(DE5393, 3), "", "", "", "", "", "", "", "") & _
                    DEComp(TratarTexto(DE4295, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "") & _
                    "'"
        EscribeSegmento(sSegment)

    End Sub

    ''' <summary>
    ''' Positions run across both composites, so one delimiter alone does not mark where the first
    ''' composite ends.
    ''' </summary>
    Public Sub SegmentAPRRead(ByRef Segment As String, ByRef Delimiter As String, _
                ByRef DE4043 As String, ByRef DE5394 As String, ByRef DE5393 As String, _
                ByRef DE4295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4294 As String)

        Dim sTemp As String
        Dim saTemp As Object
        sTemp = Right(Segment, Len(Segment) - 4)
        saTemp = Split(sTemp, Delimiter)

        If UBound(saTemp) >= 0 Then DE4043 = saTemp(0)
        If UBound(saTemp) >= 1 Then DE5394 = saTemp(1)
        If UBound(saTemp) >= 2 Then DE5393 = saTemp(2)
        If UBound(saTemp) >= 3 Then DE4295 = saTemp(3)
        If UBound(saTemp) >= 4 Then DE1131 = saTemp(4)
        If UBound(saTemp) >= 5 Then DE3055 = saTemp(5)
        If UBound(saTemp) >= 6 Then DE4294 = saTemp(6)

    End Sub

#End Region

#Region "Segmento ARD"
    Public Sub SegmentARDWrite(ByRef DE5007 As String, ByRef DE1131 As String, ByRef DE3055 As String)

        ' Writes one composite of three values. The seven empty strings fill the remaining DEComp
        ' parameters.
        EscribeSegmento("ARD+" & DEComp(TratarTexto(DE5007, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & "'")

    End Sub

    Public Sub SegmentARDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5007 As String, ByRef DE1131 As String, ByRef DE3055 As String)

        Dim sTemp As String
        Dim saTemp As Object
        sTemp = Right(Segment, Len(Segment) - 4)
        saTemp = Split(sTemp, Delimiter)

        If UBound(saTemp) >= 0 Then DE5007 = saTemp(0)
        If UBound(saTemp) >= 1 Then DE1131 = saTemp(1)
        If UBound(saTemp) >= 2 Then DE3055 = saTemp(2)

    End Sub
#End Region

#Region "Segmento ARR"
    Public Sub SegmentARRWrite(ByRef DE7164 As String, ByRef DE1050 As String, ByRef DE9424 As String)

        ' Writes two composites: DE7164 and DE1050 with 12 and 6, then DE9424 alone with 35.
        EscribeSegmento( _
            "ARR+" & _
            DEComp(TratarTexto(DE7164, 12), TratarTexto(DE1050, 6), "", "", "", "", "", "", "", "") & _
            DEComp(TratarTexto(DE9424, 35), "", "", "", "", "", "", "", "", "") & _
            "'" _
        )

    End Sub

    ''' <summary>
    ''' With Delimiter ":" and Segment "ARR+x:y", DE7164 becomes "x", DE1050 becomes "y", and DE9424
    ''' keeps its earlier value.
    ''' </summary>
    Public Sub SegmentARRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7164 As String, ByRef DE1050 As String, ByRef DE9424 As String)

        Dim sTemp As String
        Dim saTemp As Object
        sTemp = Right(Segment, Len(Segment) - 4)
        saTemp = Split(sTemp, Delimiter)

        If UBound(saTemp) >= 0 Then DE7164 = saTemp(0)
        If UBound(saTemp) >= 1 Then DE1050 = saTemp(1)
        If UBound(saTemp) >= 2 Then DE9424 = saTemp(2)

    End Sub
#End Region

#Region "Segmento ASI"

    Public Sub SegmentASIWrite(ByRef DE9428 As String, ByRef DE7405 As String, _
            ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
            ByRef DE4405 As String, ByRef DE4513 As String)

        Dim sSegment As String
        ' The segment is written only when DE9428 is non-empty. Otherwise nothing is emitted, even
        ' if other fields hold values.
        If DE9428 <> "" Then
            sSegment = "ASI+" & DEComp(TratarTexto(DE9428, 35), TratarTexto(DE7405, 3), "", "", "", "", "", "", "", "") & _
                        DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & _
                        DESimp(TratarTexto(DE4405, 3)) & _
                        DESimp(TratarTexto(DE4513, 3)) & _
                        "'"
            EscribeSegmento(sSegment)
        End If

    End Sub

    ''' <summary>
    ''' Reads seven pieces in write order: two from the first composite, three from the second, then
    ''' DE4405 and DE4513.
    ''' </summary>
    Public Sub SegmentASIRead(ByRef Segment As String, ByRef Delimiter As String, _
            ByRef DE9428 As String, ByRef DE7405 As String, _
            ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
            ByRef DE4405 As String, ByRef DE4513 As String)

        Dim sTemp As String
        Dim saTemp As Object
        sTemp = Right(Segment, Len(Segment) - 4)
        saTemp = Split(sTemp, Delimiter)

        If UBound(saTemp) >= 0 Then DE9428 = saTemp(0)
        If UBound(saTemp) >= 1 Then DE7405 = saTemp(1)
        If UBound(saTemp) >= 2 Then DE3039 = saTemp(2)
        If UBound(saTemp) >= 3 Then DE1131 = saTemp(3)
        If UBound(saTemp) >= 4 Then DE3055 = saTemp(4)
        If UBound(saTemp) >= 5 Then DE4405 = saTemp(5)
        If UBound(saTemp) >= 6 Then DE4513 = saTemp(6)

    End Sub
#End Region
End Class
