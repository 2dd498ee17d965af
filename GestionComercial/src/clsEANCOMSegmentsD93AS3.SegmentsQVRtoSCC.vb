' Builds and parses seven EANCOM segments (QVR, RCS, REL, RFF, RNG, RTE, SCC), each handled by a
' Write and a Read method. A Write method first checks the data elements that decide whether the
' segment is sent. It then joins the tag, a '+', the elements produced by DESimp and DEComp, and a
' closing apostrophe, and passes the text to EscribeSegmento. A Read method drops the
' four-character tag prefix, splits the rest on the caller's delimiter and copies the pieces by
' position into its ByRef parameters.
Option Strict Off
Option Explicit On

Partial Public Class clsEANCOMSegmentsD93AS3

    ''' <summary>
    ''' Output order is fixed: DE6064 and DE6063 share one composite, DE4221 stands alone, and the
    ''' last four share a second composite, with unused composite slots passed as empty strings.
    ''' </summary>
    Public Sub SegmentQVRWrite(ByRef DE6064 As String, ByRef DE6063 As String, ByRef DE4221 As String, ByRef DE4295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4294 As String)
        'Quantity variances
        Dim Segment As String
        ' The segment is written when at least one value is non-empty.
        If (DE6064 & DE6063 & DE4221 & DE4295 & DE1131 & DE3055 & DE4294) <> "" Then
            ' DE6064 goes in unchanged. DE4294 passes through TratarTexto with 35, and every other
            ' element passes through it with 3.
            Segment = "QVR" & "+" & DEComp(DE6064, TratarTexto(DE6063, 3), "", "", "", "", "", "", "", "") & DESimp(TratarTexto(DE4221, 3)) & DEComp(TratarTexto(DE4295, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "") & "'"
            ' The extra parentheses make Segment an expression, so EscribeSegmento gets a copy and
            ' cannot change the local even if its parameter is ByRef.
            EscribeSegmento((Segment))
        End If
    End Sub
    ''' <summary>
    ''' A parameter is assigned only when the split yields enough pieces, so trailing fields missing
    ''' from the segment keep the value the caller passed in.
    ''' </summary>
    Public Sub SegmentQVRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6064 As String, ByRef DE6063 As String, ByRef DE4221 As String, ByRef DE4295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4294 As String)
        'Quantity variances
        Dim TextoSegmento As String
        Dim Campos As Object
        ' Segment must be at least four characters long, because Right with a negative length
        ' raises an error. The first four characters are dropped without checking that they are
        ' the tag.
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4) '  Quita "QVR+"
        ' With Delimiter '+', 'QVR+12+AB' becomes '12+AB' and splits into '12' and 'AB', so UBound
        ' is 1 and only DE6064 and DE6063 are filled. Pieces map one per parameter, so when the
        ' delimiter separates only elements, a whole composite lands in one parameter.
        Campos = Split(TextoSegmento, Delimiter)
        If UBound(Campos) >= 0 Then DE6064 = Campos(0)
        If UBound(Campos) >= 1 Then DE6063 = Campos(1)
        If UBound(Campos) >= 2 Then DE4221 = Campos(2)
        If UBound(Campos) >= 3 Then DE4295 = Campos(3)
        If UBound(Campos) >= 4 Then DE1131 = Campos(4)
        If UBound(Campos) >= 5 Then DE3055 = Campos(5)
        If UBound(Campos) >= 6 Then DE4294 = Campos(6)
    End Sub

    Public Sub SegmentRCSWrite(ByRef DE7293 As String, ByRef DE7295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1229 As String)
        'Requirements and conditions section
        Dim Segment As String
        ' Both DE7293 and DE7295 must be non-empty. And evaluates both sides, which has no effect
        ' here because the comparisons have no side effects.
        If (DE7293 <> "") And (DE7295 <> "") Then
            ' The composite holding DE7295 (limit 17), DE1131 and DE3055 sits between the simple
            ' elements DE7293 and DE1229.
            Segment = "RCS" & "+" & DESimp(TratarTexto(DE7293, 3)) & DEComp(TratarTexto(DE7295, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DESimp(TratarTexto(DE1229, 3)) & "'"
            EscribeSegmento((Segment))
        End If
    End Sub
    ''' <summary>
    ''' Uses the same positional pattern as SegmentQVRRead, with piece 0 going to DE7293 and so on
    ''' up to piece 4 going to DE1229.
    ''' </summary>
    Public Sub SegmentRCSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7293 As String, ByRef DE7295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1229 As String)
        'Requirements and conditions section
        Dim TextoSegmento As String
        Dim Campos As Object
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4) '  Quita "RCS+"
        Campos = Split(TextoSegmento, Delimiter)
        If UBound(Campos) >= 0 Then DE7293 = Campos(0)
        If UBound(Campos) >= 1 Then DE7295 = Campos(1)
        If UBound(Campos) >= 2 Then DE1131 = Campos(2)
        If UBound(Campos) >= 3 Then DE3055 = Campos(3)
        If UBound(Campos) >= 4 Then DE1229 = Campos(4)
    End Sub

    Public Sub SegmentRELWrite(ByRef DE9141 As String, ByRef DE9143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9142 As String)
        'Relationship
        Dim Segment As String
        ' Only DE9141 is required, so the composite is written even when all four of its values
        ' are empty.
        If DE9141 <> "" Then
            Segment = "REL" & "+" & DESimp(TratarTexto(DE9141, 3)) & DEComp(TratarTexto(DE9143, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE9142, 35), "", "", "", "", "", "") & "'"
            EscribeSegmento((Segment))
        End If
    End Sub
    Public Sub SegmentRELRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9141 As String, ByRef DE9143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9142 As String)
        'Relationship
        Dim TextoSegmento As String
        Dim Campos As Object
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4) '  Quita "REL+"
        Campos = Split(TextoSegmento, Delimiter)
        If UBound(Campos) >= 0 Then DE9141 = Campos(0)
        If UBound(Campos) >= 1 Then DE9143 = Campos(1)
        If UBound(Campos) >= 2 Then DE1131 = Campos(2)
        If UBound(Campos) >= 3 Then DE3055 = Campos(3)
        If UBound(Campos) >= 4 Then DE9142 = Campos(4)
    End Sub

    ''' <summary>
    ''' RFF has one composite and no simple element, and DE1156 is treated with a limit of 6 instead
    ''' of 3 or 35.
    ''' </summary>
    Public Sub SegmentRFFWrite(ByRef DE1153 As String, ByRef DE1154 As String, ByRef DE1156 As String, ByRef DE4000 As String)
        'Reference
        Dim Segment As String
        If DE1153 <> "" Then
            Segment = "RFF" & "+" & DEComp(TratarTexto(DE1153, 3), TratarTexto(DE1154, 35), TratarTexto(DE1156, 6), TratarTexto(DE4000, 35), "", "", "", "", "", "") & "'"
            EscribeSegmento((Segment))
        End If
    End Sub
    Public Sub SegmentRFFRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1153 As String, ByRef DE1154 As String, ByRef DE1156 As String, ByRef DE4000 As String)
        'Reference
        Dim TextoSegmento As String
        Dim Campos As Object
        ' A segment of exactly 'RFF+' leaves an empty text, so the split still produces one piece
        ' and the remaining fields keep their prior values.
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4) '  Quita "RFF+"
        Campos = Split(TextoSegmento, Delimiter)
        If UBound(Campos) >= 0 Then DE1153 = Campos(0)
        If UBound(Campos) >= 1 Then DE1154 = Campos(1)
        If UBound(Campos) >= 2 Then DE1156 = Campos(2)
        If UBound(Campos) >= 3 Then DE4000 = Campos(3)
    End Sub

    Public Sub SegmentRNGWrite(ByRef DE6167 As String, ByRef DE6411 As String, ByRef DE6162 As String, ByRef DE6152 As String)
        'Range details
        Dim Segment As String
        ' The segment is written only when DE6167 is non-empty.
        If DE6167 <> "" Then
            ' DE6162 and DE6152 reach DEComp without passing through TratarTexto, unlike DE6411.
            Segment = "RNG" & "+" & DESimp(TratarTexto(DE6167, 3)) & DEComp(TratarTexto(DE6411, 3), DE6162, DE6152, "", "", "", "", "", "", "") & "'"
            EscribeSegmento((Segment))
        End If
    End Sub
    Public Sub SegmentRNGRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6167 As String, ByRef DE6411 As String, ByRef DE6162 As String, ByRef DE6152 As String)
        'Range details
        Dim TextoSegmento As String
        Dim Campos As Object
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4) '  Quita "RNG+"
        Campos = Split(TextoSegmento, Delimiter)
        If UBound(Campos) >= 0 Then DE6167 = Campos(0)
        If UBound(Campos) >= 1 Then DE6411 = Campos(1)
        If UBound(Campos) >= 2 Then DE6162 = Campos(2)
        If UBound(Campos) >= 3 Then DE6152 = Campos(3)
    End Sub

    Public Sub SegmentRTEWrite(ByRef DE5419 As String, ByRef DE5420 As String, ByRef DE5284 As String, ByRef DE6411 As String)
        'Rate details
        Dim Segment As String
        ' Both DE5419 and DE5420 must be non-empty before anything is written.
        If (DE5419 <> "") And (DE5420 <> "") Then
            ' DE5420 and DE5284 go into the composite unchanged, while the two outer components
            ' are treated with a limit of 3.
            Segment = "RTE" & "+" & DEComp(TratarTexto(DE5419, 3), DE5420, DE5284, TratarTexto(DE6411, 3), "", "", "", "", "", "") & "'"
            EscribeSegmento((Segment))
        End If
    End Sub
    Public Sub SegmentRTERead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5419 As String, ByRef DE5420 As String, ByRef DE5284 As String, ByRef DE6411 As String)
        'Rate details
        Dim TextoSegmento As String
        Dim Campos As Object
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4) '  Quita "RTE+"
        ' Pieces 0 to 3 fill DE5419, DE5420, DE5284 and DE6411 in that order, and any piece beyond
        ' index 3 is ignored.
        Campos = Split(TextoSegmento, Delimiter)
        If UBound(Campos) >= 0 Then DE5419 = Campos(0)
        If UBound(Campos) >= 1 Then DE5420 = Campos(1)
        If UBound(Campos) >= 2 Then DE5284 = Campos(2)
        If UBound(Campos) >= 3 Then DE6411 = Campos(3)
    End Sub

    Public Sub SegmentSCCWrite(ByRef DE4017 As String, ByRef DE4493 As String, ByRef DE2013 As String, ByRef DE2015 As String, ByRef DE2017 As String)
        'Scheduling conditions
        Dim Segment As String
        ' Only DE4017 is required, so DE4493 and the composite may be written empty.
        If DE4017 <> "" Then
            ' Two simple elements, DE4017 then DE4493, come before the composite of DE2013, DE2015
            ' and DE2017, all treated with a limit of 3.
            Segment = "SCC" & "+" & DESimp(TratarTexto(DE4017, 3)) & DESimp(TratarTexto(DE4493, 3)) & DEComp(TratarTexto(DE2013, 3), TratarTexto(DE2015, 3), TratarTexto(DE2017, 3), "", "", "", "", "", "", "") & "'"
            EscribeSegmento((Segment))
        End If
    End Sub
    Public Sub SegmentSCCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4017 As String, ByRef DE4493 As String, ByRef DE2013 As String, ByRef DE2015 As String, ByRef DE2017 As String)
        'Scheduling conditions
        Dim TextoSegmento As String
        Dim Campos As Object
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4) '  Quita "SCC+"
        ' Five pieces are read at most, one per parameter from DE4017 to DE2017, and a shorter
        ' split leaves the later parameters as they were.
        Campos = Split(TextoSegmento, Delimiter)
        If UBound(Campos) >= 0 Then DE4017 = Campos(0)
        If UBound(Campos) >= 1 Then DE4493 = Campos(1)
        If UBound(Campos) >= 2 Then DE2013 = Campos(2)
        If UBound(Campos) >= 3 Then DE2015 = Campos(3)
        If UBound(Campos) >= 4 Then DE2017 = Campos(4)
    End Sub

End Class
