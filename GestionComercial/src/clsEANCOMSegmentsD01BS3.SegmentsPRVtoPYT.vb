' Builds and parses the PRV, PSD, PTY and PYT segments of an EANCOM message held by this partial
' class. Each Write method joins a four-character tag, the element values and a closing apostrophe
' into one line, then passes that line to EscribeSegmento. Element values go through TratarTexto
' first, except the two passed raw in PSD and PYT. Simple elements are wrapped with DESimp and
' composite elements with DEComp. Each Read method drops the first four characters of the segment,
' splits the rest on the caller's delimiter, and copies the pieces by position into its ByRef
' parameters.
Partial Public Class clsEANCOMSegmentsD01BS3

#Region "Segmento PRV"

    Public Sub SegmentPRVWrite(ByRef DE4071 As String, ByRef DE4073 As String, ByRef DE1131 As String, _
                                ByRef DE3055 As String, ByRef DE4072 As String, ByRef DE4075 As String, _
                                ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4074 As String)
        Dim Linea As String

        ' The first element decides whether the segment exists. When DE4071 is empty, nothing is
        ' built or written and the call does nothing.
        If DE4071 <> ("") Then
            ' Two composites follow the simple element. Each gets four real values, padded with
            ' six empty strings, so that every DEComp call in this file receives ten arguments.
            ' The second number passed to TratarTexto differs by element: 3, 17 or 35.
            Linea = "PRV+" & _
                DESimp(TratarTexto(DE4071, 3)) & _
                DEComp( _
                    TratarTexto(DE4073, 3), _
                    TratarTexto(DE1131, 17), _
                    TratarTexto(DE3055, 3), _
                    TratarTexto(DE4072, 35), _
                    "", "", "", "", "", "") & _
                DEComp( _
                    TratarTexto(DE4075, 3), _
                    TratarTexto(DE1131_1, 17), _
                    TratarTexto(DE3055_1, 3), _
                    TratarTexto(DE4074, 35), _
                    "", "", "", "", "", "") & _
                "'"

            EscribeSegmento(Linea)
        End If
    End Sub

    Public Sub SegmentPRVRead(ByRef Segment As String, ByRef Delimiter As String, _
                               ByRef DE4071 As String, ByRef DE4073 As String, _
                               ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4072 As String, _
                               ByRef DE4075 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, _
                               ByRef DE4074 As String)

        Dim strSegment As String
        Dim arrElements

        ' Segment must be at least four characters long, or the length given to Right becomes
        ' negative. The tag and its separator (for example "PRV+") are removed, whatever they
        ' contain.
        strSegment = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        arrElements = Split(strSegment, Delimiter)


        ' Pieces are mapped purely by position, so the delimiter must produce them in the same
        ' order as the parameters. A parameter whose index is past UBound keeps whatever value the
        ' caller passed in. It is not cleared.
        If UBound(arrElements) >= 0 Then DE4071 = arrElements(0)
        If UBound(arrElements) >= 1 Then DE4073 = arrElements(1)
        If UBound(arrElements) >= 2 Then DE1131 = arrElements(2)
        If UBound(arrElements) >= 3 Then DE3055 = arrElements(3)
        If UBound(arrElements) >= 4 Then DE4072 = arrElements(4)
        If UBound(arrElements) >= 5 Then DE4075 = arrElements(5)
        If UBound(arrElements) >= 6 Then DE1131_1 = arrElements(6)
        If UBound(arrElements) >= 7 Then DE3055_1 = arrElements(7)
        If UBound(arrElements) >= 8 Then DE4074 = arrElements(8)

    End Sub
#End Region
#Region "Segmento PSD"

    Public Sub SegmentPSDWrite(ByRef DE4407 As String, ByRef DE7039 As String, ByRef DE6071 As String, _
                                ByRef DE6072 As String, ByRef DE6411 As String, ByRef DE7045 As String, _
                                ByRef DE7047 As String, ByRef DE3237 As String, ByRef DE3236 As String, _
                                ByRef DE3237_1 As String, ByRef DE3236_1 As String, ByRef DE3237_2 As String, _
                                ByRef DE3236_2 As String)
        Dim Linea As String

        ' This condition is always true, so a PSD line is written on every call, even when all its
        ' inputs are empty.
        If 1 = 1 Then
            Linea = "PSD+" & _
                DESimp(TratarTexto(DE4407, 3)) & _
                DESimp(TratarTexto(DE7039, 3)) & _
                DEComp( _
                    TratarTexto(DE6071, 3), _
                    DE6072, _
                    TratarTexto(DE6411, 3), "", "", "", "", "", "", "") & _
                DESimp(TratarTexto(DE7045, 3)) & _
                DESimp(TratarTexto(DE7047, 3)) & _
                DEComp( _
                    TratarTexto(DE3237, 3), _
                    TratarTexto(DE3236, 35), _
                    "", "", "", "", "", "", "", "") & _
                DEComp( _
                    TratarTexto(DE3237_1, 3), _
                    TratarTexto(DE3236_1, 35), _
                    "", "", "", "", "", "", "", "") & _
                DEComp( _
                    TratarTexto(DE3237_2, 3), _
                    TratarTexto(DE3236_2, 35), _
                    "", "", "", "", "", "", "", "") & _
                "'"

            EscribeSegmento(Linea)
        End If
    End Sub

    Public Sub SegmentPSDRead(ByRef Segment As String, ByRef Delimiter As String, _
                               ByRef DE4407 As String, ByRef DE7039 As String, _
                               ByRef DE6071 As String, ByRef DE6072 As String, ByRef DE6411 As String, _
                               ByRef DE7045 As String, ByRef DE7047 As String, ByRef DE3237 As String, _
                               ByRef DE3236 As String, ByRef DE3237_1 As String, ByRef DE3236_1 As String, _
                               ByRef DE3237_2 As String, ByRef DE3236_2 As String)

        Dim strSegment As String
        Dim arrElements

        strSegment = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        arrElements = Split(strSegment, Delimiter)

        ' The three trailing composites (DE3237/DE3236 and their _1 and _2 copies) are read as six
        ' flat positions, 7 to 12. Each code is followed by its text.
        If UBound(arrElements) >= 0 Then DE4407 = arrElements(0)
        If UBound(arrElements) >= 1 Then DE7039 = arrElements(1)
        If UBound(arrElements) >= 2 Then DE6071 = arrElements(2)
        If UBound(arrElements) >= 3 Then DE6072 = arrElements(3)
        If UBound(arrElements) >= 4 Then DE6411 = arrElements(4)
        If UBound(arrElements) >= 5 Then DE7045 = arrElements(5)
        If UBound(arrElements) >= 6 Then DE7047 = arrElements(6)
        If UBound(arrElements) >= 7 Then DE3237 = arrElements(7)
        If UBound(arrElements) >= 8 Then DE3236 = arrElements(8)
        If UBound(arrElements) >= 9 Then DE3237_1 = arrElements(9)
        If UBound(arrElements) >= 10 Then DE3236_1 = arrElements(10)
        If UBound(arrElements) >= 11 Then DE3237_2 = arrElements(11)
        If UBound(arrElements) >= 12 Then DE3236_2 = arrElements(12)

    End Sub
#End Region
#Region "Segmento PTY"

    Public Sub SegmentPTYWrite(ByRef DE4035 As String, ByRef DE4037 As String, ByRef DE1131 As String, _
                                ByRef DE3055 As String, ByRef DE4036 As String)
        Dim Linea As String


        ' As with PRV, an empty DE4035 suppresses the whole PTY segment.
        If DE4035 <> "" Then
            Linea = "PTY+" & _
                DESimp(TratarTexto(DE4035, 3)) & _
                DEComp( _
                    TratarTexto(DE4037, 3), _
                    TratarTexto(DE1131, 17), _
                    TratarTexto(DE3055, 3), _
                    TratarTexto(DE4036, 35), _
                    "", "", "", "", "", "") & _
                "'"
            EscribeSegmento(Linea)
        End If
    End Sub

    Public Sub SegmentPTYRead(ByRef Segment As String, ByRef Delimiter As String, _
                               ByRef DE4035 As String, ByRef DE4037 As String, _
                               ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4036 As String)

        Dim strSegment As String
        Dim arrElements

        strSegment = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        arrElements = Split(strSegment, Delimiter)

        ' Example: Segment "PTY+A:B:C" with Delimiter ":" gives strSegment "A:B:C" and three
        ' pieces with UBound 2. DE4035 becomes "A", DE4037 "B" and DE1131 "C", while DE3055 and
        ' DE4036 stay unchanged.
        If UBound(arrElements) >= 0 Then DE4035 = arrElements(0)
        If UBound(arrElements) >= 1 Then DE4037 = arrElements(1)
        If UBound(arrElements) >= 2 Then DE1131 = arrElements(2)
        If UBound(arrElements) >= 3 Then DE3055 = arrElements(3)
        If UBound(arrElements) >= 4 Then DE4036 = arrElements(4)
    End Sub
#End Region
#Region "Segmento PYT"
    'Segmento PYT: Información de condiciones de pago
    'Especifica los detalles relativos a los términos de pago.


    Public Sub SegmentPYTWrite(ByRef DE4279 As String, ByRef DE4277 As String, ByRef DE1131 As String, _
                                ByRef DE3055 As String, ByRef DE4276 As String, ByRef DE2475 As String, _
                                ByRef DE2009 As String, ByRef DE2151 As String, ByRef DE2152 As String)
        Dim Linea As String


        ' The PYT segment is written only when DE4279 is not empty.
        If DE4279 <> "" Then
            Linea = "PYT+" & _
                DESimp(TratarTexto(DE4279, 3)) & _
                DEComp( _
                    TratarTexto(DE4277, 17), _
                    TratarTexto(DE1131, 17), _
                    TratarTexto(DE3055, 3), _
                    TratarTexto(DE4276, 35), _
                    "", "", "", "", "", "") & _
                DESimp(TratarTexto(DE2475, 3)) & _
                DESimp(TratarTexto(DE2009, 3)) & _
                DESimp(TratarTexto(DE2151, 3)) & _
                DESimp(DE2152) & _
                "'"
            EscribeSegmento(Linea)
        End If
    End Sub


#End Region

End Class
