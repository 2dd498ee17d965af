' Reads and writes four EANCOM segment types (ICD, IDE, IFD and IHC) as text. Each write routine
' passes most of its arguments through TratarTexto, each with its own number. It groups the
' results into DESimp and DEComp pieces in parameter order, prefixes the tag and a plus sign, and
' closes with an apostrophe. The finished string goes to EscribeSegmento. Each read routine works
' the other way: it drops the first four characters, splits the rest on the caller's delimiter and
' copies the pieces by position into its ByRef arguments.
Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' Fills up to eight ByRef outputs by position; outputs past the last piece keep whatever value
    ''' the caller passed in.
    ''' </summary>
    Public Sub SegmentICDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4497 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4495 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4494 As String, ByRef DE4494_1 As String)
        Dim Item As String
        Dim Items
        ' Removes the tag and its separator, so "ICD+A+B" becomes "A+B". A segment shorter than
        ' four characters gives Right a negative length, which throws ArgumentException.
        Item = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Items = Split(Item, Delimiter)
        ' Each guard compares the index with the upper bound. "A+B" split on "+" gives UBound 1,
        ' so only DE4497="A" and DE1131="B" are set. An empty remainder still gives one empty
        ' piece, so DE4497 becomes "".
        If UBound(Items) >= 0 Then DE4497 = Items(0)
        If UBound(Items) >= 1 Then DE1131 = Items(1)
        If UBound(Items) >= 2 Then DE3055 = Items(2)
        If UBound(Items) >= 3 Then DE4495 = Items(3)
        If UBound(Items) >= 4 Then DE1131_1 = Items(4)
        If UBound(Items) >= 5 Then DE3055_1 = Items(5)
        If UBound(Items) >= 6 Then DE4494 = Items(6)
        If UBound(Items) >= 7 Then DE4494_1 = Items(7)
    End Sub

    ''' <summary>
    ''' Builds an IDE segment whose element groups follow the parameter order, with simple and
    ''' composite pieces alternating as the concatenation shows.
    ''' </summary>
    Public Sub SegmentIDEWrite(ByRef DE7495 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE4405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405_1 As String, ByRef DE1222 As String, ByRef DE7164 As String, ByRef DE1050 As String, ByRef DE7037 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7036 As String, ByRef DE7036_1 As String)
        Dim SegmentoIDE As String
        ' An empty first element means nothing is written. Callers can therefore call this
        ' unconditionally, and an absent IDE is just skipped.
        If DE7495 = "" Then Exit Sub
        ' DE1222 is the only value here not passed through TratarTexto. The trailing apostrophe
        ' ends the segment.
        SegmentoIDE = "IDE+" & DESimp(TratarTexto(DE7495, 3)) & DEComp(TratarTexto(DE7402, 35), TratarTexto(DE7405, 3), TratarTexto(DE4405, 3)) & DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3)) & DESimp(TratarTexto(DE4405_1, 3)) & DESimp(DE1222) & DEComp(TratarTexto(DE7164, 35), TratarTexto(DE1050, 10)) & DEComp(TratarTexto(DE7037, 17), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE7036, 35), TratarTexto(DE7036_1, 35)) & "'"
        Call EscribeSegmento(SegmentoIDE)
    End Sub

    ''' <summary>
    ''' Positions follow the parameter order of SegmentIDEWrite, so index 8 lands in DE1222 and
    ''' index 15 in DE7036_1. This holds only when splitting on Delimiter yields exactly one piece
    ''' per element.
    ''' </summary>
    Public Sub SegmentIDERead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7495 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE4405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405_1 As String, ByRef DE1222 As String, ByRef DE7164 As String, ByRef DE1050 As String, ByRef DE7037 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7036 As String, ByRef DE7036_1 As String)
        Dim Item As String
        Dim Items
        Item = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Items = Split(Item, Delimiter)
        If UBound(Items) >= 0 Then DE7495 = Items(0)
        If UBound(Items) >= 1 Then DE7402 = Items(1)
        If UBound(Items) >= 2 Then DE7405 = Items(2)
        If UBound(Items) >= 3 Then DE4405 = Items(3)
        If UBound(Items) >= 4 Then DE3039 = Items(4)
        If UBound(Items) >= 5 Then DE1131 = Items(5)
        If UBound(Items) >= 6 Then DE3055 = Items(6)
        If UBound(Items) >= 7 Then DE4405_1 = Items(7)
        If UBound(Items) >= 8 Then DE1222 = Items(8)
        If UBound(Items) >= 9 Then DE7164 = Items(9)
        If UBound(Items) >= 10 Then DE1050 = Items(10)
        If UBound(Items) >= 11 Then DE7037 = Items(11)
        If UBound(Items) >= 12 Then DE1131_1 = Items(12)
        If UBound(Items) >= 13 Then DE3055_1 = Items(13)
        If UBound(Items) >= 14 Then DE7036 = Items(14)
        If UBound(Items) >= 15 Then DE7036_1 = Items(15)
    End Sub

    ''' <summary>
    ''' Unlike the IDE and IHC writers, this one has no empty check. An IFD segment is written on
    ''' every call, even when all arguments are empty.
    ''' </summary>
    Public Sub SegmentIFDWrite(ByRef DE9633 As String, ByRef DE9615 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9614 As String, ByRef DE9613 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9612 As String, ByRef DE9617 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9616 As String, ByRef DE4405 As String)
        Dim SegmentoIFD As String
        SegmentoIFD = "IFD+" & _
        DESimp(TratarTexto(DE9633, 3)) & _
        DEComp(TratarTexto(DE9615, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE9614, 70)) & _
        DEComp(TratarTexto(DE9613, 3), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE9612, 70)) & _
        DEComp(TratarTexto(DE9617, 17), TratarTexto(DE1131_2, 17), TratarTexto(DE3055_2, 3), TratarTexto(DE9616, 256)) & _
        DESimp(TratarTexto(DE4405, 3)) & _
        "'"
        Call EscribeSegmento(SegmentoIFD)
    End Sub

    ''' <summary>
    ''' Uses the same strip, split and assign steps as the other readers, with fourteen positions in
    ''' the parameter order of SegmentIFDWrite.
    ''' </summary>
    Public Sub SegmentIFDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9633 As String, ByRef DE9615 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9614 As String, ByRef DE9613 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9612 As String, ByRef DE9617 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9616 As String, ByRef DE4405 As String)
        Dim Item As String
        Dim Items
        Item = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Items = Split(Item, Delimiter)
        If UBound(Items) >= 0 Then DE9633 = Items(0)
        If UBound(Items) >= 1 Then DE9615 = Items(1)
        If UBound(Items) >= 2 Then DE1131 = Items(2)
        If UBound(Items) >= 3 Then DE3055 = Items(3)
        If UBound(Items) >= 4 Then DE9614 = Items(4)
        If UBound(Items) >= 5 Then DE9613 = Items(5)
        If UBound(Items) >= 6 Then DE1131_1 = Items(6)
        If UBound(Items) >= 7 Then DE3055_1 = Items(7)
        If UBound(Items) >= 8 Then DE9612 = Items(8)
        If UBound(Items) >= 9 Then DE9617 = Items(9)
        If UBound(Items) >= 10 Then DE1131_2 = Items(10)
        If UBound(Items) >= 11 Then DE3055_2 = Items(11)
        If UBound(Items) >= 12 Then DE9616 = Items(12)
        If UBound(Items) >= 13 Then DE4405 = Items(13)
    End Sub

    ''' <summary>
    ''' Writes an IHC segment with one simple element followed by one four-part composite.
    ''' </summary>
    Public Sub SegmentIHCWrite(ByRef DE3289 As String, ByRef DE3311 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3310 As String)
        Dim SegmentoIHC As String
        ' An empty DE3289 suppresses the whole segment, including the composite, even when its
        ' parts hold values.
        If DE3289 = "" Then Exit Sub
        SegmentoIHC = "IHC+" & _
           DESimp(TratarTexto(DE3289, 3)) & _
           DEComp(TratarTexto(DE3311, 8), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE3310, 70)) & _
           "'"
        Call EscribeSegmento(SegmentoIHC)
    End Sub

End Class
