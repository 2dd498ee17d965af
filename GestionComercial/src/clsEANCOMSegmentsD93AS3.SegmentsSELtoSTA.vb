' Builds and parses the EANCOM segments SEL, SEQ, SGP, SPS and STA, with one Write and one Read
' method per segment. Each Write method joins the tag and '+', then data elements built by DESimp
' and DEComp, then an apostrophe. Most values pass through TratarTexto with a per-element number
' before this, and the finished text goes to EscribeSegmento. Each Read method drops the first
' four characters, splits the rest on the caller's delimiter, and copies the pieces in order into
' its ByRef arguments. Write and Read for a segment share only their argument order, and all
' working state is local.
Partial Public Class clsEANCOMSegmentsD93AS3

    ' =================================================================================================
    ' Segmento SEL
    ' =================================================================================================
    Public Sub SegmentSELWrite(ByRef DE9308 As String, ByRef DE9303 As String _
                               , ByRef DE1131 As String, ByRef DE3055 As String _
                               , ByRef DE9302 As String)
        Dim strSEL As String
        ' SEL is written only when DE9308 is non-empty; otherwise nothing is emitted and the other
        ' arguments are ignored.
        If DE9308 <> "" Then
            ' The number given to each TratarTexto call differs by element (10 for DE9308, 17 for
            ' DE9302), and the unused DEComp slots are filled with empty strings.
            strSEL = "SEL+" _
                    & DESimp(TratarTexto(DE9308, 10)) _
                    & DEComp(TratarTexto(DE9303, 3), TratarTexto(DE1131, 3) _
                    , TratarTexto(DE3055, 3), TratarTexto(DE9302, 17), "", "", "", "", "", "") _
                    & "'"
            EscribeSegmento(strSEL)
        End If
    End Sub
    Public Sub SegmentSELRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9308 As String, ByRef DE9303 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9302 As String)
        Dim Campos As Object
        ' Dropping four characters assumes a three-letter tag plus one separator, so "SEL+ABC:1"
        ' becomes "ABC:1". A Segment shorter than four characters gives Right a negative length,
        ' which raises an ArgumentException.
        Campos = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        ' Each assignment is guarded by UBound, so missing trailing pieces leave the caller's
        ' variable unchanged. With delimiter ":" the example gives UBound 1, which sets only
        ' DE9308 to "ABC" and DE9303 to "1".
        If UBound(Campos) >= 0 Then DE9308 = Campos(0)
        If UBound(Campos) >= 1 Then DE9303 = Campos(1)
        If UBound(Campos) >= 2 Then DE1131 = Campos(2)
        If UBound(Campos) >= 3 Then DE3055 = Campos(3)
        If UBound(Campos) >= 4 Then DE9302 = Campos(4)
    End Sub
    ' =================================================================================================
    ' Segmento Sequence details - SEQ
    ' =================================================================================================
    Public Sub SegmentSEQWrite(ByRef DE1245 As String, ByRef DE1050 As String _
                               , ByRef DE1159 As String, ByRef DE1131 As String _
                               , ByRef DE3055 As String)
        Dim strSEQ As String
        ' Unlike SEL, SEQ is always written, even when every argument is empty.
        strSEQ = "SEQ+" _
                & DESimp(TratarTexto(DE1245, 3)) _
                & DEComp(TratarTexto(DE1050, 6), TratarTexto(DE1159, 3) _
                , TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "") _
                & "'"
        EscribeSegmento(strSEQ)
    End Sub
    Public Sub SegmentSEQRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1245 As String, ByRef DE1050 As String, ByRef DE1159 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim Campos As Object
        ' Only one delimiter is used, so the pieces map to the five arguments purely by position.
        Campos = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(Campos) >= 0 Then DE1245 = Campos(0)
        If UBound(Campos) >= 1 Then DE1050 = Campos(1)
        If UBound(Campos) >= 2 Then DE1159 = Campos(2)
        If UBound(Campos) >= 3 Then DE1131 = Campos(3)
        If UBound(Campos) >= 4 Then DE3055 = Campos(4)
    End Sub
    ' =================================================================================================
    ' Segmento SGP
    ' =================================================================================================
    Public Sub SegmentSGPWrite(ByRef DE8260 As String, ByRef DE1131 As String _
                               , ByRef DE3055 As String, ByRef DE7224 As String)
        Dim strSGP As String
        ' Here the composite comes first, and DE7224 is appended without TratarTexto, so its text
        ' reaches the segment as given.
        strSGP = "SGP+" _
                & DEComp(TratarTexto(DE8260, 17), TratarTexto(DE1131, 3) _
                , TratarTexto(DE3055, 3), "", "", "", "", "", "", "") _
                & DESimp(DE7224) _
                & "'"
        EscribeSegmento(strSGP)
    End Sub
    Public Sub SegmentSGPRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7224 As String)
        Dim Campos As Object
        ' Pieces beyond index 3 are ignored, and missing ones leave their argument unchanged.
        Campos = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(Campos) >= 0 Then DE8260 = Campos(0)
        If UBound(Campos) >= 1 Then DE1131 = Campos(1)
        If UBound(Campos) >= 2 Then DE3055 = Campos(2)
        If UBound(Campos) >= 3 Then DE7224 = Campos(3)
    End Sub
    ' =================================================================================================
    ' Segmento SPS
    ' =================================================================================================
    Public Sub SegmentSPSWrite(ByRef DE6071 As String, ByRef DE6072 As String _
                                , ByRef DE6411 As String, ByRef DE6074 As String _
                                , ByRef DE6173 As String, ByRef DE6174 As String _
                                , ByRef DE6173_1 As String, ByRef DE6174_1 As String _
                                , ByRef DE6173_2 As String, ByRef DE6174_2 As String _
                                , ByRef DE6173_3 As String, ByRef DE6174_3 As String _
                                , ByRef DE6173_4 As String, ByRef DE6174_4 As String)
        Dim strSPS As String
        ' DE6072, DE6074 and every DE6174 value skip TratarTexto. The five DE6173/DE6174 pairs
        ' become separate composites in the fixed order base, _1, _2, _3, _4.
        strSPS = "SPS+" _
                & DEComp(TratarTexto(DE6071, 3), DE6072, TratarTexto(DE6411, 3) _
                , "", "", "", "", "", "", "") _
                & DESimp(DE6074) _
                & DEComp(TratarTexto(DE6173, 3), DE6174, "", "", "", "", "", "", "", "") _
                & DEComp(TratarTexto(DE6173_1, 3), DE6174_1, "", "", "", "", "", "", "", "") _
                & DEComp(TratarTexto(DE6173_2, 3), DE6174_2, "", "", "", "", "", "", "", "") _
                & DEComp(TratarTexto(DE6173_3, 3), DE6174_3, "", "", "", "", "", "", "", "") _
                & DEComp(TratarTexto(DE6173_4, 3), DE6174_4, "", "", "", "", "", "", "", "") _
                & "'"
        EscribeSegmento(strSPS)
    End Sub
    Public Sub SegmentSPSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6071 As String, ByRef DE6072 As String, ByRef DE6411 As String, ByRef DE6074 As String, ByRef DE6173 As String, ByRef DE6174 As String, ByRef DE6173_1 As String, ByRef DE6174_1 As String, ByRef DE6173_2 As String, ByRef DE6174_2 As String, ByRef DE6173_3 As String, ByRef DE6174_3 As String, ByRef DE6173_4 As String, ByRef DE6174_4 As String)
        Dim Campos As Object
        Campos = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        ' Indexes 0 to 3 fill the first four arguments, then each index pair (4-5, 6-7 up to
        ' 12-13) fills one DE6173/DE6174 pair. A segment with six pieces therefore sets only the
        ' base pair and leaves _1 to _4 untouched.
        If UBound(Campos) >= 0 Then DE6071 = Campos(0)
        If UBound(Campos) >= 1 Then DE6072 = Campos(1)
        If UBound(Campos) >= 2 Then DE6411 = Campos(2)
        If UBound(Campos) >= 3 Then DE6074 = Campos(3)
        If UBound(Campos) >= 4 Then DE6173 = Campos(4)
        If UBound(Campos) >= 5 Then DE6174 = Campos(5)
        If UBound(Campos) >= 6 Then DE6173_1 = Campos(6)
        If UBound(Campos) >= 7 Then DE6174_1 = Campos(7)
        If UBound(Campos) >= 8 Then DE6173_2 = Campos(8)
        If UBound(Campos) >= 9 Then DE6174_2 = Campos(9)
        If UBound(Campos) >= 10 Then DE6173_3 = Campos(10)
        If UBound(Campos) >= 11 Then DE6174_3 = Campos(11)
        If UBound(Campos) >= 12 Then DE6173_4 = Campos(12)
        If UBound(Campos) >= 13 Then DE6174_4 = Campos(13)
    End Sub
    ' =================================================================================================
    ' Segmento STA
    ' =================================================================================================
    Public Sub SegmentSTAWrite(ByRef DE6331 As String, ByRef DE6314 As String _
                               , ByRef DE6411 As String, ByRef DE6313 As String _
                               , ByRef DE6321 As String)
        Dim strSTA As String
        ' As with SEL, the whole segment is skipped when DE6331 is empty.
        If DE6331 <> "" Then
            strSTA = "STA+" _
                    & DESimp(TratarTexto(DE6331, 3)) _
                    & DEComp(DE6314, TratarTexto(DE6411, 3) _
                    , TratarTexto(DE6313, 3), TratarTexto(DE6321, 3), "", "", "", "", "", "") _
                    & "'"
            EscribeSegmento(strSTA)
        End If
    End Sub
    Public Sub SegmentSTARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6331 As String, ByRef DE6314 As String, ByRef DE6411 As String, ByRef DE6313 As String, ByRef DE6321 As String)
        Dim Campos As Object
        ' The layout is positional, the same as the SEL reader: index 0 is DE6331 and index 4 is
        ' DE6321.
        Campos = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(Campos) >= 0 Then DE6331 = Campos(0)
        If UBound(Campos) >= 1 Then DE6314 = Campos(1)
        If UBound(Campos) >= 2 Then DE6411 = Campos(2)
        If UBound(Campos) >= 3 Then DE6313 = Campos(3)
        If UBound(Campos) >= 4 Then DE6321 = Campos(4)
    End Sub
End Class
