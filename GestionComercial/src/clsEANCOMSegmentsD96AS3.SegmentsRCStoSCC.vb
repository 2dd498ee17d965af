' Converts trade-message segments tagged RCS, REL, RFF, RNG, RTE, SAL and SCC between caller
' variables and delimited text, as part of a larger partial class. Each Write routine checks a
' required element, shortens values with TratarTexto, assembles the element groups with DESimp and
' DEComp, appends the "'" terminator and passes the line to EscribeSegmento. Each Read routine
' drops the four-character prefix (tag plus separator), splits the rest on the caller's Delimiter
' and copies the pieces by position into its ByRef arguments. RCS is only read here.
Partial Public Class clsEANCOMSegmentsD96AS3

#Region " Segmentos "

#Region " Segmentos: Grupo 5 "

    ''' <summary>
    ''' Fills up to six outputs by position. An output whose piece is missing from the text keeps
    ''' the value the caller passed in, so callers should clear outputs before reading. Segment must
    ''' be at least four characters long, because Right is given Len - 4.
    ''' </summary>
    Public Sub SegmentRCSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7293 As String, ByRef DE7295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7294 As String, ByRef DE1229 As String)
        Dim strSegmentAux As String
        Dim arrDataEl

        ' Drops the three-letter tag and the separator that follows it, so index 0 of the split
        ' array holds the first data value.
        strSegmentAux = Right(Segment, Len(Segment) - 4)
        arrDataEl = Split(strSegmentAux, Delimiter)

        ' Each UBound check copies a piece only if the split produced that index, so short
        ' segments do not overrun the array.
        If UBound(arrDataEl) >= 0 Then
            DE7293 = arrDataEl(0)
        End If
        If UBound(arrDataEl) >= 1 Then
            DE7295 = arrDataEl(1)
        End If
        If UBound(arrDataEl) >= 2 Then
            DE1131 = arrDataEl(2)
        End If
        If UBound(arrDataEl) >= 3 Then
            DE3055 = arrDataEl(3)
        End If
        If UBound(arrDataEl) >= 4 Then
            DE7294 = arrDataEl(4)
        End If
        If UBound(arrDataEl) >= 5 Then
            DE1229 = arrDataEl(5)
        End If

    End Sub

    ''' <summary>
    ''' Writes nothing when DE9141 is empty. The other four values go into DEComp's ten component
    ''' slots as the second group, and the unused slots are passed as empty strings.
    ''' </summary>
    Public Sub SegmentRELWrite(ByRef DE9141 As String, ByRef DE9143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9142 As String)
        Dim OUTLine As String

        If DE9141 = "" Then
            Exit Sub
        End If

        OUTLine = "REL+" & _
                DESimp(TratarTexto(DE9141, 3)) & _
                DEComp(TratarTexto(DE9143, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE9142, 35), "", "", "", "", "", "") & _
                "'"
        EscribeSegmento(OUTLine)

    End Sub

    ''' <summary>
    ''' Maps pieces to outputs in the same order that SegmentRELWrite passes them, and follows the
    ''' same rules as SegmentRCSRead for prefix length and missing pieces.
    ''' </summary>
    Public Sub SegmentRELRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9141 As String, ByRef DE9143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9142 As String)
        Dim strSegmentAux As String
        Dim arrDataEl

        strSegmentAux = Right(Segment, Len(Segment) - 4)
        arrDataEl = Split(strSegmentAux, Delimiter)

        If UBound(arrDataEl) >= 0 Then
            DE9141 = arrDataEl(0)
        End If
        If UBound(arrDataEl) >= 1 Then
            DE9143 = arrDataEl(1)
        End If
        If UBound(arrDataEl) >= 2 Then
            DE1131 = arrDataEl(2)
        End If
        If UBound(arrDataEl) >= 3 Then
            DE3055 = arrDataEl(3)
        End If
        If UBound(arrDataEl) >= 4 Then
            DE9142 = arrDataEl(4)
        End If

    End Sub

    ''' <summary>
    ''' RFF has no simple element here. The whole segment is one composite whose leading qualifier
    ''' DE1153 is required. Widths are 3, 35, 6 and 35 characters.
    ''' </summary>
    Public Sub SegmentRFFWrite(ByRef DE1153 As String, ByRef DE1154 As String, ByRef DE1156 As String, ByRef DE4000 As String)
        Dim OUTLine As String

        If DE1153 = "" Then
            Exit Sub
        End If

        OUTLine = "RFF+" & _
                DEComp(TratarTexto(DE1153, 3), TratarTexto(DE1154, 35), TratarTexto(DE1156, 6), TratarTexto(DE4000, 35), "", "", "", "", "", "") & _
                "'"
        EscribeSegmento(OUTLine)

    End Sub

    ''' <summary>
    ''' For example, with Segment "RFF+ON:12345" and Delimiter ":", the 12-character text keeps its
    ''' last 8 characters "ON:12345" and splits into {"ON","12345"}. UBound is 1, so only DE1153 and
    ''' DE1154 are set, and DE1156 and DE4000 keep their old values.
    ''' </summary>
    Public Sub SegmentRFFRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1153 As String, ByRef DE1154 As String, ByRef DE1156 As String, ByRef DE4000 As String)
        Dim strSegmentAux As String
        Dim arrDataEl

        strSegmentAux = Right(Segment, Len(Segment) - 4)
        arrDataEl = Split(strSegmentAux, Delimiter)

        If UBound(arrDataEl) >= 0 Then
            DE1153 = arrDataEl(0)
        End If
        If UBound(arrDataEl) >= 1 Then
            DE1154 = arrDataEl(1)
        End If
        If UBound(arrDataEl) >= 2 Then
            DE1156 = arrDataEl(2)
        End If
        If UBound(arrDataEl) >= 3 Then
            DE4000 = arrDataEl(3)
        End If

    End Sub

    ''' <summary>
    ''' Needs DE6167. Only DE6167 and DE6411 pass through TratarTexto. DE6162 and DE6152 are written
    ''' exactly as given, so their length and format are up to the caller.
    ''' </summary>
    Public Sub SegmentRNGWrite(ByRef DE6167 As String, ByRef DE6411 As String, ByRef DE6162 As String, ByRef DE6152 As String)
        Dim OUTLine As String

        If DE6167 = "" Then
            Exit Sub
        End If

        OUTLine = "RNG+" & _
                DESimp(TratarTexto(DE6167, 3)) & _
                DEComp(TratarTexto(DE6411, 3), DE6162, DE6152, "", "", "", "", "", "", "") & _
                "'"
        EscribeSegmento(OUTLine)

    End Sub

    ''' <summary>
    ''' A single Delimiter splits everything after the prefix, so a text that mixes element and
    ''' component separators yields pieces that hold the other separator.
    ''' </summary>
    Public Sub SegmentRNGRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6167 As String, ByRef DE6411 As String, ByRef DE6162 As String, ByRef DE6152 As String)
        Dim strSegmentAux As String
        Dim arrDataEl

        strSegmentAux = Right(Segment, Len(Segment) - 4)
        arrDataEl = Split(strSegmentAux, Delimiter)

        If UBound(arrDataEl) >= 0 Then
            DE6167 = arrDataEl(0)
        End If
        If UBound(arrDataEl) >= 1 Then
            DE6411 = arrDataEl(1)
        End If
        If UBound(arrDataEl) >= 2 Then
            DE6162 = arrDataEl(2)
        End If
        If UBound(arrDataEl) >= 3 Then
            DE6152 = arrDataEl(3)
        End If

    End Sub

    ''' <summary>
    ''' Writes only when DE5419 and DE5420 are both non-empty. DE5420 and DE5284 are passed as they
    ''' are, and the two codes are cut to 3 characters.
    ''' </summary>
    Public Sub SegmentRTEWrite(ByRef DE5419 As String, ByRef DE5420 As String, ByRef DE5284 As String, ByRef DE6411 As String)
        Dim OUTLine As String

        If DE5419 = "" Or DE5420 = "" Then
            Exit Sub
        End If

        OUTLine = "RTE+" & _
                DEComp(TratarTexto(DE5419, 3), DE5420, DE5284, TratarTexto(DE6411, 3), "", "", "", "", "", "") & _
                "'"
        EscribeSegmento(OUTLine)

    End Sub

    ''' <summary>
    ''' Reads the four values back in the order SegmentRTEWrite places them in its composite.
    ''' </summary>
    Public Sub SegmentRTERead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5419 As String, ByRef DE5420 As String, ByRef DE5284 As String, ByRef DE6411 As String)
        Dim strSegmentAux As String
        Dim arrDataEl

        strSegmentAux = Right(Segment, Len(Segment) - 4)
        arrDataEl = Split(strSegmentAux, Delimiter)

        If UBound(arrDataEl) >= 0 Then
            DE5419 = arrDataEl(0)
        End If
        If UBound(arrDataEl) >= 1 Then
            DE5420 = arrDataEl(1)
        End If
        If UBound(arrDataEl) >= 2 Then
            DE5284 = arrDataEl(2)
        End If
        If UBound(arrDataEl) >= 3 Then
            DE6411 = arrDataEl(3)
        End If

    End Sub

    ''' <summary>
    ''' Has no guard, so a SAL line is written even when every argument is empty. The two
    ''' 35-character values DE5314 and DE5314_1 fill consecutive component slots.
    ''' </summary>
    Public Sub SegmentSALWrite(ByRef DE5315 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5314 As String, ByRef DE5314_1 As String)
        Dim OUTLine As String

        OUTLine = "SAL+" & _
                DEComp(TratarTexto(DE5315, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE5314, 35), TratarTexto(DE5314_1, 35), "", "", "", "", "") & _
                "'"
        EscribeSegmento(OUTLine)

    End Sub

    ''' <summary>
    ''' DE5314_1 is the fifth piece, so it is set only when the split yields index 4.
    ''' </summary>
    Public Sub SegmentSALRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5315 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5314 As String, ByRef DE5314_1 As String)
        Dim strSegmentAux As String
        Dim arrDataEl

        strSegmentAux = Right(Segment, Len(Segment) - 4)
        arrDataEl = Split(strSegmentAux, Delimiter)

        If UBound(arrDataEl) >= 0 Then
            DE5315 = arrDataEl(0)
        End If
        If UBound(arrDataEl) >= 1 Then
            DE1131 = arrDataEl(1)
        End If
        If UBound(arrDataEl) >= 2 Then
            DE3055 = arrDataEl(2)
        End If
        If UBound(arrDataEl) >= 3 Then
            DE5314 = arrDataEl(3)
        End If
        If UBound(arrDataEl) >= 4 Then
            DE5314_1 = arrDataEl(4)
        End If

    End Sub

    ''' <summary>
    ''' Skips output when DE4017 is empty. DE4017 and DE4493 are written as separate simple elements
    ''' ahead of the three-component composite, each cut to 3 characters.
    ''' </summary>
    Public Sub SegmentSCCWrite(ByRef DE4017 As String, ByRef DE4493 As String, ByRef DE2013 As String, ByRef DE2015 As String, ByRef DE2017 As String)
        Dim OUTLine As String

        If DE4017 = "" Then
            Exit Sub
        End If

        OUTLine = "SCC+" & _
                DESimp(TratarTexto(DE4017, 3)) & _
                DESimp(TratarTexto(DE4493, 3)) & _
                DEComp(TratarTexto(DE2013, 3), TratarTexto(DE2015, 3), TratarTexto(DE2017, 3), "", "", "", "", "", "", "") & _
                "'"
        EscribeSegmento(OUTLine)

    End Sub

    ''' <summary>
    ''' The positions assume that a single Delimiter separates the two simple elements and the
    ''' composite's components alike. Pieces beyond index 4 are ignored.
    ''' </summary>
    Public Sub SegmentSCCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4017 As String, ByRef DE4493 As String, ByRef DE2013 As String, ByRef DE2015 As String, ByRef DE2017 As String)
        Dim strSegmentAux As String
        Dim arrDataEl

        strSegmentAux = Right(Segment, Len(Segment) - 4)
        arrDataEl = Split(strSegmentAux, Delimiter)

        If UBound(arrDataEl) >= 0 Then
            DE4017 = arrDataEl(0)
        End If
        If UBound(arrDataEl) >= 1 Then
            DE4493 = arrDataEl(1)
        End If
        If UBound(arrDataEl) >= 2 Then
            DE2013 = arrDataEl(2)
        End If
        If UBound(arrDataEl) >= 3 Then
            DE2015 = arrDataEl(3)
        End If
        If UBound(arrDataEl) >= 4 Then
            DE2017 = arrDataEl(4)
        End If

    End Sub

#End Region


#End Region


End Class
