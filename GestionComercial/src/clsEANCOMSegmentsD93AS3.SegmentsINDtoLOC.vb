' Converts between data element values and EANCOM segment text for the IND, INP, LIN and LOC
' segments. Each Write method puts the segment tag first and then its arguments. Most values go
' through TratarTexto with a size argument, are grouped with DESimp or DEComp, and the text is
' closed with an apostrophe and handed to EscribeSegmento. Each Read method works the other way on
' one segment: it drops the four-character tag prefix, splits the rest on the caller's delimiter
' and copies the pieces by position into its ByRef arguments. The Read methods keep no state of
' their own and use only locals and their arguments.
Partial Public Class clsEANCOMSegmentsD93AS3

#Region " INP - PARTY AUTHORIZATION "

    ''' <summary>
    ''' Fills the six ByRef arguments from the pieces of Segment, in argument order. Fields the
    ''' segment lacks keep whatever value the caller passed in, so a reused variable can carry a
    ''' value over from an earlier segment.
    ''' </summary>
    Public Sub SegmentINDRead(ByRef Segment As String, ByRef Delimiter As String, _
                                ByRef DE5013 As String, _
                                ByRef DE5027 As String, _
                                ByRef DE1131 As String, _
                                ByRef DE3055 As String, _
                                ByRef DE5030 As String, _
                                ByRef DE5039 As String)
        Dim vTexto As String
        Dim vValores
        ' Drops the first four characters, taken as a three-letter tag plus its separator, so
        ' "IND+A+B" becomes "A+B". A Segment shorter than four characters makes the length
        ' negative, and Right then raises an ArgumentException.
        vTexto = Right(Segment, Len(Segment) - 4)
        ' vValores is untyped and holds the array Split returns. An empty remainder still gives a
        ' one-element array holding an empty string, so DE5013 is then set to empty.
        vValores = Split(vTexto, Delimiter)

        ' Each field is copied only if its index exists, and UBound is one less than the piece
        ' count. For example "A+B" split on "+" gives UBound 1 and sets only DE5013 and DE5027;
        ' pieces past the sixth are ignored.
        If UBound(vValores) >= 0 Then DE5013 = vValores(0)
        If UBound(vValores) >= 1 Then DE5027 = vValores(1)
        If UBound(vValores) >= 2 Then DE1131 = vValores(2)
        If UBound(vValores) >= 3 Then DE3055 = vValores(3)
        If UBound(vValores) >= 4 Then DE5030 = vValores(4)
        If UBound(vValores) >= 5 Then DE5039 = vValores(5)


    End Sub

    ''' <summary>
    ''' Writes an INP segment only when DE3301 is non-empty. Otherwise nothing is written and the
    ''' other eight arguments are ignored.
    ''' </summary>
    Public Sub SegmentINPWrite(ByRef DE3301 As String, _
                                ByRef DE3285 As String, _
                                ByRef DE4403 As String, _
                                ByRef DE4401 As String, _
                                ByRef DE1131 As String, _
                                ByRef DE3055 As String, _
                                ByRef DE4400 As String, _
                                ByRef DE4405 As String, _
                                ByRef DE3036 As String)
        'INP+AB80895+FG::915+SR+ZZZ+VA++CE'
        'Informacion del grupo del participante

        If Not DE3301 = "" Then
            ' The nine values go out as three DEComp groups: DE3301 and DE3285; then DE4403,
            ' DE4401, DE1131, DE3055 and DE4400; then DE4405 and DE3036. Unused slots of DEComp's
            ' ten components are filled with empty strings.
            EscribeSegmento("INP+" & DEComp(TratarTexto(DE3301, 17), TratarTexto(DE3285, 17), "", "", "", "", "", "", "", "") & _
                     DEComp(TratarTexto(DE4403, 3), TratarTexto(DE4401, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4400, 35), "", "", "", "", "") & _
                     DEComp(TratarTexto(DE4405, 3), TratarTexto(DE3036, 35), "", "", "", "", "", "", "", "") & "'")
        End If


    End Sub

    ''' <summary>
    ''' Reads the nine INP values in the writer's argument order, splitting on one Delimiter only.
    ''' The sample split on "+" gives AB80895, FG::915, SR, ZZZ, VA, an empty piece and CE' (with
    ''' the apostrophe kept), so DE3285 receives "FG::915" whole.
    ''' </summary>
    Public Sub SegmentINPRead(ByRef Segment As String, ByRef Delimiter As String, _
                                ByRef DE3301 As String, _
                                ByRef DE3285 As String, _
                                ByRef DE4403 As String, _
                                ByRef DE4401 As String, _
                                ByRef DE1131 As String, _
                                ByRef DE3055 As String, _
                                ByRef DE4400 As String, _
                                ByRef DE4405 As String, _
                                ByRef DE3036 As String)
        'INP+AB80895+FG::915+SR+ZZZ+VA++CE'
        'Informacion del grupo del participante


        Dim vTexto As String
        Dim vValores
        ' Same four-character prefix removal as the other readers, with the same need for Segment
        ' to be at least four characters long.
        vTexto = Right(Segment, Len(Segment) - 4)
        vValores = Split(vTexto, Delimiter)

        ' With the sample above only indexes 0 to 6 exist, so DE4400 receives "CE'" and DE4405 and
        ' DE3036 keep their incoming values.
        If UBound(vValores) >= 0 Then DE3301 = vValores(0)
        If UBound(vValores) >= 1 Then DE3285 = vValores(1)
        If UBound(vValores) >= 2 Then DE4403 = vValores(2)
        If UBound(vValores) >= 3 Then DE4401 = vValores(3)
        If UBound(vValores) >= 4 Then DE1131 = vValores(4)
        If UBound(vValores) >= 5 Then DE3055 = vValores(5)
        If UBound(vValores) >= 6 Then DE4400 = vValores(6)
        If UBound(vValores) >= 7 Then DE4405 = vValores(7)
        If UBound(vValores) >= 8 Then DE3036 = vValores(8)


    End Sub

#End Region

#Region " LIN - Line Item "

    ''' <summary>
    ''' Always writes a LIN segment: unlike the INP and LOC writers, it has no check for an empty
    ''' leading value.
    ''' </summary>
    Public Sub SegmentLINWrite(ByRef DE1082 As String, _
                                ByRef DE1229 As String, _
                                ByRef DE7140 As String, _
                                ByRef DE7143 As String, _
                                ByRef DE1131 As String, _
                                ByRef DE3055 As String, _
                                ByRef DE5495 As String, _
                                ByRef DE1222 As String, _
                                ByRef DE7083 As String)

        ' DE1082 and DE1222 go to DESimp without TratarTexto, while the others get a size
        ' argument. DE7140, DE7143, DE1131 and DE3055 form the only composite group, so six
        ' element groups follow the tag.
        EscribeSegmento("LIN+" & DESimp(DE1082) & _
                                DESimp(TratarTexto(DE1229, 3)) & _
                                DEComp(TratarTexto(DE7140, 35), TratarTexto(DE7143, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "") & _
                                DESimp(TratarTexto(DE5495, 3)) & _
                                DESimp(DE1222) & _
                                DESimp(TratarTexto(DE7083, 3)) & "'")


    End Sub

    ''' <summary>
    ''' Maps pieces 0 to 8 onto the nine arguments, in the same order the LIN writer takes them.
    ''' </summary>
    Public Sub SegmentLINRead(ByRef Segment As String, ByRef Delimiter As String, _
                                ByRef DE1082 As String, _
                                ByRef DE1229 As String, _
                                ByRef DE7140 As String, _
                                ByRef DE7143 As String, _
                                ByRef DE1131 As String, _
                                ByRef DE3055 As String, _
                                ByRef DE5495 As String, _
                                ByRef DE1222 As String, _
                                ByRef DE7083 As String)

        Dim vTexto As String
        Dim vValores
        ' Removes the "LIN" tag and its separator; a Segment shorter than four characters raises
        ' an ArgumentException here.
        vTexto = Right(Segment, Len(Segment) - 4)
        vValores = Split(vTexto, Delimiter)

        ' Pieces past index 8 are dropped. With fewer pieces, the trailing arguments are left
        ' untouched rather than cleared.
        If UBound(vValores) >= 0 Then DE1082 = vValores(0)
        If UBound(vValores) >= 1 Then DE1229 = vValores(1)
        If UBound(vValores) >= 2 Then DE7140 = vValores(2)
        If UBound(vValores) >= 3 Then DE7143 = vValores(3)
        If UBound(vValores) >= 4 Then DE1131 = vValores(4)
        If UBound(vValores) >= 5 Then DE3055 = vValores(5)
        If UBound(vValores) >= 6 Then DE5495 = vValores(6)
        If UBound(vValores) >= 7 Then DE1222 = vValores(7)
        If UBound(vValores) >= 8 Then DE7083 = vValores(8)


    End Sub

#End Region

#Region " LOC - PLACE/LOCATION IDENTIFICATION "

    ''' <summary>
    ''' The _1 and _2 suffixed arguments repeat the DE1131 and DE3055 pair for the second and third
    ''' composite groups.
    ''' </summary>
    Public Sub SegmentLOCWrite(ByRef DE3227 As String, _
                                ByRef DE3225 As String, _
                                ByRef DE1131 As String, _
                                ByRef DE3055 As String, _
                                ByRef DE3224 As String, _
                                ByRef DE3223 As String, _
                                ByRef DE1131_1 As String, _
                                ByRef DE3055_1 As String, _
                                ByRef DE3222 As String, _
                                ByRef DE3233 As String, _
                                ByRef DE1131_2 As String, _
                                ByRef DE3055_2 As String, _
                                ByRef DE3232 As String, _
                                ByRef DE5479 As String)

        ' No segment is written when DE3227 is empty, even if every other argument holds a value.
        If Not DE3227 = "" Then

            ' Output is DE3227 as a simple element, then three four-component groups whose last
            ' values use sizes 17, 70 and 70, then DE5479 as a final simple element.
            EscribeSegmento("LOC+" & _
                            DESimp(TratarTexto(DE3227, 3)) & _
                            DEComp(TratarTexto(DE3225, 25), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3224, 17), "", "", "", "", "", "") & _
                            DEComp(TratarTexto(DE3223, 25), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE3222, 70), "", "", "", "", "", "") & _
                            DEComp(TratarTexto(DE3233, 25), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), TratarTexto(DE3232, 70), "", "", "", "", "", "") & _
                            DESimp(TratarTexto(DE5479, 3)) & "'")

        End If


    End Sub

    ''' <summary>
    ''' Fourteen pieces map one-to-one onto the fourteen arguments in the LOC writer's order, from
    ''' DE3227 at index 0 to DE5479 at index 13.
    ''' </summary>
    Public Sub SegmentLOCRead(ByRef Segment As String, ByRef Delimiter As String, _
                                ByRef DE3227 As String, _
                                ByRef DE3225 As String, _
                                ByRef DE1131 As String, _
                                ByRef DE3055 As String, _
                                ByRef DE3224 As String, _
                                ByRef DE3223 As String, _
                                ByRef DE1131_1 As String, _
                                ByRef DE3055_1 As String, _
                                ByRef DE3222 As String, _
                                ByRef DE3233 As String, _
                                ByRef DE1131_2 As String, _
                                ByRef DE3055_2 As String, _
                                ByRef DE3232 As String, _
                                ByRef DE5479 As String)

        Dim vTexto As String
        Dim vValores
        vTexto = Right(Segment, Len(Segment) - 4)
        ' For "LOC+11+ES" the remainder "11+ES", split on "+", gives two pieces, with UBound 1.
        vValores = Split(vTexto, Delimiter)

        ' Only indexes that exist are copied. In the example above DE3227 becomes "11", DE3225
        ' becomes "ES", and the other twelve arguments keep their incoming values.
        If UBound(vValores) >= 0 Then DE3227 = vValores(0)
        If UBound(vValores) >= 1 Then DE3225 = vValores(1)
        If UBound(vValores) >= 2 Then DE1131 = vValores(2)
        If UBound(vValores) >= 3 Then DE3055 = vValores(3)
        If UBound(vValores) >= 4 Then DE3224 = vValores(4)
        If UBound(vValores) >= 5 Then DE3223 = vValores(5)
        If UBound(vValores) >= 6 Then DE1131_1 = vValores(6)
        If UBound(vValores) >= 7 Then DE3055_1 = vValores(7)
        If UBound(vValores) >= 8 Then DE3222 = vValores(8)
        If UBound(vValores) >= 9 Then DE3233 = vValores(9)
        If UBound(vValores) >= 10 Then DE1131_2 = vValores(10)
        If UBound(vValores) >= 11 Then DE3055_2 = vValores(11)
        If UBound(vValores) >= 12 Then DE3232 = vValores(12)
        If UBound(vValores) >= 13 Then DE5479 = vValores(13)

    End Sub

#End Region

End Class
