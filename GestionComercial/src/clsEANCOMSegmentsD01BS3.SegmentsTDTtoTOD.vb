' Builds the TEM, TMD, TMP and TOD segments and parses the TDT, TEM, TMD and TMP segments. Each
' Write method first passes each value through TratarTexto with a per-field number. It then wraps
' the results with DESimp or DEComp and concatenates them after the tag. The segment is closed
' with the "'" terminator and handed to EscribeSegmento. Each Read method drops the first four
' characters, splits the rest on the caller's Delimiter and copies the pieces, in order, into its
' ByRef arguments.
Partial Public Class clsEANCOMSegmentsD01BS3

    Public Sub SegmentTDTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8051 As String, ByRef DE8028 As String, ByRef DE8067 As String, ByRef DE8066 As String, ByRef DE8179 As String, ByRef DE8178 As String, ByRef DE3127 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3128 As String, ByRef DE8101 As String, ByRef DE8457 As String, ByRef DE8459 As String, ByRef DE7130 As String, ByRef DE8213 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE8212 As String, ByRef DE8453 As String, ByRef DE8281 As String)
        ' Segment must be at least four characters long, because Microsoft.VisualBasic.Right
        ' raises an error for a negative length. The four dropped characters are taken to be the
        ' tag and its separator, e.g. "TDT+".
        Dim RestoSegmento As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Dim Elementos = Split(RestoSegmento, Delimiter)
        ' Each guard copies a piece only if the split produced that index, so outputs past the
        ' last piece keep whatever value the caller passed in. Nothing here removes a trailing
        ' terminator, so any terminator still in Segment stays on the last piece.
        If UBound(Elementos) >= 0 Then
            DE8051 = Elementos(0)
        End If
        ' Positions count every piece between Delimiter characters. The twenty outputs therefore
        ' line up with the segment only when all of its elements and components are separated by
        ' that one Delimiter.
        If UBound(Elementos) >= 1 Then
            DE8028 = Elementos(1)
        End If
        If UBound(Elementos) >= 2 Then
            DE8067 = Elementos(2)
        End If
        If UBound(Elementos) >= 3 Then
            DE8066 = Elementos(3)
        End If
        If UBound(Elementos) >= 4 Then
            DE8179 = Elementos(4)
        End If
        If UBound(Elementos) >= 5 Then
            DE8178 = Elementos(5)
        End If
        If UBound(Elementos) >= 6 Then
            DE3127 = Elementos(6)
        End If
        If UBound(Elementos) >= 7 Then
            DE1131 = Elementos(7)
        End If
        If UBound(Elementos) >= 8 Then
            DE3055 = Elementos(8)
        End If
        If UBound(Elementos) >= 9 Then
            DE3128 = Elementos(9)
        End If
        If UBound(Elementos) >= 10 Then
            DE8101 = Elementos(10)
        End If
        If UBound(Elementos) >= 11 Then
            DE8457 = Elementos(11)
        End If
        If UBound(Elementos) >= 12 Then
            DE8459 = Elementos(12)
        End If
        If UBound(Elementos) >= 13 Then
            DE7130 = Elementos(13)
        End If
        If UBound(Elementos) >= 14 Then
            DE8213 = Elementos(14)
        End If
        If UBound(Elementos) >= 15 Then
            DE1131_1 = Elementos(15)
        End If
        If UBound(Elementos) >= 16 Then
            DE3055_1 = Elementos(16)
        End If
        If UBound(Elementos) >= 17 Then
            DE8212 = Elementos(17)
        End If
        If UBound(Elementos) >= 18 Then
            DE8453 = Elementos(18)
        End If
        If UBound(Elementos) >= 19 Then
            DE8281 = Elementos(19)
        End If
    End Sub

    Public Sub SegmentTEMWrite(ByRef DE4415 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4416 As String, ByRef DE4419 As String, ByRef DE3077 As String, ByRef DE6311 As String, ByRef DE7188 As String, ByRef DE4425 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4424 As String)
        Dim sSegmento As String
        Dim Elementos(7) As String

        ' Elementos(0) holds the tag with its separator and Elementos(7) holds the terminator, so
        ' the six data elements sit in slots 1 to 6. They are concatenated with nothing added
        ' between them.
        Elementos(0) = "TEM+"
        ' DEComp always receives ten component arguments. The four TEM components fill the first
        ' four and the rest are empty strings. The number given to TratarTexto differs per field
        ' (17, 17, 3 and 70 here).
        Elementos(1) = DEComp(TratarTexto(DE4415, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE4416, 70), _
                              "", "", "", "", "", "")
        Elementos(2) = DESimp(TratarTexto(DE4419, 3))
        Elementos(3) = DESimp(TratarTexto(DE3077, 3))
        Elementos(4) = DESimp(TratarTexto(DE6311, 3))
        Elementos(5) = DESimp(TratarTexto(DE7188, 30))
        Elementos(6) = DEComp(TratarTexto(DE4425, 17), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE4424, 35), _
                              "", "", "", "", "", "")
        Elementos(7) = "'"

        sSegmento = Elementos(0) & Elementos(1) & Elementos(2) & Elementos(3) & Elementos(4) & Elementos(5) & Elementos(6) & Elementos(7)
        ' The finished segment goes out only through EscribeSegmento; nothing is returned to the
        ' caller.
        EscribeSegmento(sSegmento)
    End Sub
    Public Sub SegmentTEMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4415 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4416 As String, ByRef DE4419 As String, ByRef DE3077 As String, ByRef DE6311 As String, ByRef DE7188 As String, ByRef DE4425 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4424 As String)
        Dim RestoSegmento As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Dim Elementos = Split(RestoSegmento, Delimiter)
        ' The components of both composites and the four simple elements are read as one flat list
        ' of twelve pieces, so DE4425 is the ninth piece (index 8).
        If UBound(Elementos) >= 0 Then
            DE4415 = Elementos(0)
        End If
        If UBound(Elementos) >= 1 Then
            DE1131 = Elementos(1)
        End If
        If UBound(Elementos) >= 2 Then
            DE3055 = Elementos(2)
        End If
        If UBound(Elementos) >= 3 Then
            DE4416 = Elementos(3)
        End If
        If UBound(Elementos) >= 4 Then
            DE4419 = Elementos(4)
        End If
        If UBound(Elementos) >= 5 Then
            DE3077 = Elementos(5)
        End If
        If UBound(Elementos) >= 6 Then
            DE6311 = Elementos(6)
        End If
        If UBound(Elementos) >= 7 Then
            DE7188 = Elementos(7)
        End If
        If UBound(Elementos) >= 8 Then
            DE4425 = Elementos(8)
        End If
        If UBound(Elementos) >= 9 Then
            DE1131_1 = Elementos(9)
        End If
        If UBound(Elementos) >= 10 Then
            DE3055_1 = Elementos(10)
        End If
        If UBound(Elementos) >= 11 Then
            DE4424 = Elementos(11)
        End If
    End Sub

    Public Sub SegmentTMDWrite(ByRef DE8335 As String, ByRef DE8334 As String, ByRef DE8332 As String, ByRef DE8341 As String)
        Dim sSegmento As String
        Dim Elementos(4) As String

        Elementos(0) = "TMD+"
        ' Only the first two of DEComp's ten component slots carry TMD data.
        Elementos(1) = DEComp(TratarTexto(DE8335, 3), TratarTexto(DE8334, 35), "", "", "", "", "", "", "", "")
        Elementos(2) = DESimp(TratarTexto(DE8332, 26))
        Elementos(3) = DESimp(TratarTexto(DE8341, 3))
        Elementos(4) = "'"

        sSegmento = Elementos(0) & Elementos(1) & Elementos(2) & Elementos(3) & Elementos(4)
        EscribeSegmento(sSegmento)
    End Sub
    Public Sub SegmentTMDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8335 As String, ByRef DE8334 As String, ByRef DE8332 As String, ByRef DE8341 As String)
        Dim RestoSegmento As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Dim Elementos = Split(RestoSegmento, Delimiter)
        ' TMD yields at most four outputs; extra pieces in the split are ignored.
        If UBound(Elementos) >= 0 Then
            DE8335 = Elementos(0)
        End If
        If UBound(Elementos) >= 1 Then
            DE8334 = Elementos(1)
        End If
        If UBound(Elementos) >= 2 Then
            DE8332 = Elementos(2)
        End If
        If UBound(Elementos) >= 3 Then
            DE8341 = Elementos(3)
        End If
    End Sub

    Public Sub SegmentTMPWrite(ByRef DE6245 As String, ByRef DE6246 As String, ByRef DE6411 As String)
        ' An empty DE6245 suppresses the whole TMP segment, because the Sub returns before
        ' anything is built or passed to EscribeSegmento.
        If DE6245 = "" Then Exit Sub

        Dim sSegmento As String
        ' Unlike the other fields, DE6246 goes to DEComp without passing through TratarTexto.
        sSegmento = "TMP+" & DESimp(TratarTexto(DE6245, 3)) & DEComp(DE6246, TratarTexto(DE6411, 3), _
                                                                     "", "", "", "", "", "", "", "") & "'"
        EscribeSegmento(sSegmento)
    End Sub
    Public Sub SegmentTMPRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6245 As String, ByRef DE6246 As String, ByRef DE6411 As String)
        Dim RestoSegmento As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Dim Elementos = Split(RestoSegmento, Delimiter)
        ' With Delimiter "+" and Segment "TMP+10+X", RestoSegmento is "10+X" and Split gives two
        ' pieces (UBound 1). DE6245 becomes "10", DE6246 becomes "X", and DE6411 keeps its
        ' incoming value.
        If UBound(Elementos) >= 0 Then
            DE6245 = Elementos(0)
        End If
        If UBound(Elementos) >= 1 Then
            DE6246 = Elementos(1)
        End If
        If UBound(Elementos) >= 2 Then
            DE6411 = Elementos(2)
        End If
    End Sub

    Public Sub SegmentTODWrite(ByRef DE4055 As String, ByRef DE4215 As String, ByRef DE4053 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4052 As String, ByRef DE4052_1 As String)
        Dim sSegmento As String
        Dim Elementos(4) As String

        ' The slot layout mirrors the other writers: tag first, the two simple elements in slots 1
        ' and 2, and the composite in slot 3.
        Elementos(0) = "TOD+"
        Elementos(1) = DESimp(TratarTexto(DE4055, 3))
        Elementos(2) = DESimp(TratarTexto(DE4215, 3))
        ' The TOD composite uses five of DEComp's ten slots. Both DE4052 values are given 70 as
        ' their TratarTexto number.
        Elementos(3) = DEComp(TratarTexto(DE4053, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE4052, 70), TratarTexto(DE4052_1, 70), _
                              "", "", "", "", "")
        Elementos(4) = "'"

        sSegmento = Elementos(0) & Elementos(1) & Elementos(2) & Elementos(3) & Elementos(4)
        ' Output happens only here, after all four pieces are joined in slot order.
        EscribeSegmento(sSegmento)
    End Sub

End Class
