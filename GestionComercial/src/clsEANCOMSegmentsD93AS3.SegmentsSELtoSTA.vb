Partial Public Class clsEANCOMSegmentsD93AS3

    ' =================================================================================================
    ' Segmento SEL
    ' =================================================================================================
    Public Sub SegmentSELWrite(ByRef DE9308 As String, ByRef DE9303 As String _
                               , ByRef DE1131 As String, ByRef DE3055 As String _
                               , ByRef DE9302 As String)
        Dim mstrSEL As String
        ' Nothing is written when DE9308 is empty, so SEL never goes out without its first
        ' element; the other four may be empty.
        If DE9308 <> "" Then
            ' Elements go out in segment order: DE9308 alone, then one composite of DE9303,
            ' DE1131, DE3055 and DE9302. The trailing "" arguments fill the unused DEComp slots,
            ' and ' closes the segment.
            mstrSEL = "SEL+" _
                    & DESimp(TratarTexto(DE9308, 10)) _
                    & DEComp(TratarTexto(DE9303, 3), TratarTexto(DE1131, 3) _
                    , TratarTexto(DE3055, 3), TratarTexto(DE9302, 17), "", "", "", "", "", "") _
                    & "'"
            EscribeSegmento(mstrSEL)
        End If
    End Sub
    Public Sub SegmentSELRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9308 As String, ByRef DE9303 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9302 As String)
        Dim mstrS As Object
        ' Right with Len - 4 drops the four-character tag and its "+" ("SEL+"). A segment shorter
        ' than four characters makes that length negative and Right throws. The rest is split on
        ' Delimiter, and pieces are assigned by position only.
        mstrS = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        ' Each output is set only when its piece exists, so parameters past the last piece keep
        ' the value the caller passed in. An empty remainder still gives one empty piece, so
        ' DE9308 becomes "". A ' terminator left on Segment stays on the last piece read.
        If UBound(mstrS) >= 0 Then DE9308 = mstrS(0)
        If UBound(mstrS) >= 1 Then DE9303 = mstrS(1)
        If UBound(mstrS) >= 2 Then DE1131 = mstrS(2)
        If UBound(mstrS) >= 3 Then DE3055 = mstrS(3)
        If UBound(mstrS) >= 4 Then DE9302 = mstrS(4)
    End Sub
    ' =================================================================================================
    ' Segmento Sequence details - SEQ
    ' =================================================================================================
    Public Sub SegmentSEQWrite(ByRef DE1245 As String, ByRef DE1050 As String _
                               , ByRef DE1159 As String, ByRef DE1131 As String _
                               , ByRef DE3055 As String)
        Dim mstrSEQ As String
        ' SEQ is written even when every element is empty, unlike SEL and STA.
        mstrSEQ = "SEQ+" _
                & DESimp(TratarTexto(DE1245, 3)) _
                & DEComp(TratarTexto(DE1050, 6), TratarTexto(DE1159, 3) _
                , TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "") _
                & "'"
        EscribeSegmento(mstrSEQ)
    End Sub
    Public Sub SegmentSEQRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1245 As String, ByRef DE1050 As String, ByRef DE1159 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim mstrS As Object
        mstrS = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(mstrS) >= 0 Then DE1245 = mstrS(0)
        If UBound(mstrS) >= 1 Then DE1050 = mstrS(1)
        If UBound(mstrS) >= 2 Then DE1159 = mstrS(2)
        If UBound(mstrS) >= 3 Then DE1131 = mstrS(3)
        If UBound(mstrS) >= 4 Then DE3055 = mstrS(4)
    End Sub
    ' =================================================================================================
    ' Segmento SGP
    ' =================================================================================================
    Public Sub SegmentSGPWrite(ByRef DE8260 As String, ByRef DE1131 As String _
                               , ByRef DE3055 As String, ByRef DE7224 As String)
        Dim mstrSGP As String
        ' The composite comes first here, and DE7224 follows as a simple element passed as given,
        ' without TratarTexto.
        mstrSGP = "SGP+" _
                & DEComp(TratarTexto(DE8260, 17), TratarTexto(DE1131, 3) _
                , TratarTexto(DE3055, 3), "", "", "", "", "", "", "") _
                & DESimp(DE7224) _
                & "'"
        EscribeSegmento(mstrSGP)
    End Sub
    Public Sub SegmentSGPRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7224 As String)
        Dim mstrS As Object
        mstrS = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(mstrS) >= 0 Then DE8260 = mstrS(0)
        If UBound(mstrS) >= 1 Then DE1131 = mstrS(1)
        If UBound(mstrS) >= 2 Then DE3055 = mstrS(2)
        If UBound(mstrS) >= 3 Then DE7224 = mstrS(3)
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
        Dim mstrSPS As String
        ' DE6072 and DE6074 go out as given; only the code elements pass through TratarTexto with
        ' 3.
        mstrSPS = "SPS+" _
                & DEComp(TratarTexto(DE6071, 3), DE6072, TratarTexto(DE6411, 3) _
                , "", "", "", "", "", "", "") _
                & DESimp(DE6074) _
                & DEComp(TratarTexto(DE6173, 3), DE6174, "", "", "", "", "", "", "", "") _
                & DEComp(TratarTexto(DE6173_1, 3), DE6174_1, "", "", "", "", "", "", "", "") _
                & DEComp(TratarTexto(DE6173_2, 3), DE6174_2, "", "", "", "", "", "", "", "") _
                & DEComp(TratarTexto(DE6173_3, 3), DE6174_3, "", "", "", "", "", "", "", "") _
                & DEComp(TratarTexto(DE6173_4, 3), DE6174_4, "", "", "", "", "", "", "", "") _
                & "'"
        EscribeSegmento(mstrSPS)
    End Sub
    Public Sub SegmentSPSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6071 As String, ByRef DE6072 As String, ByRef DE6411 As String, ByRef DE6074 As String, ByRef DE6173 As String, ByRef DE6174 As String, ByRef DE6173_1 As String, ByRef DE6174_1 As String, ByRef DE6173_2 As String, ByRef DE6174_2 As String, ByRef DE6173_3 As String, ByRef DE6174_3 As String, ByRef DE6173_4 As String, ByRef DE6174_4 As String)
        Dim mstrS As Object
        mstrS = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        ' Fourteen pieces are read here, one per output parameter. A shorter segment leaves the
        ' later pairs at their caller values.
        If UBound(mstrS) >= 0 Then DE6071 = mstrS(0)
        If UBound(mstrS) >= 1 Then DE6072 = mstrS(1)
        If UBound(mstrS) >= 2 Then DE6411 = mstrS(2)
        If UBound(mstrS) >= 3 Then DE6074 = mstrS(3)
        If UBound(mstrS) >= 4 Then DE6173 = mstrS(4)
        If UBound(mstrS) >= 5 Then DE6174 = mstrS(5)
        If UBound(mstrS) >= 6 Then DE6173_1 = mstrS(6)
        If UBound(mstrS) >= 7 Then DE6174_1 = mstrS(7)
        If UBound(mstrS) >= 8 Then DE6173_2 = mstrS(8)
        If UBound(mstrS) >= 9 Then DE6174_2 = mstrS(9)
        If UBound(mstrS) >= 10 Then DE6173_3 = mstrS(10)
        If UBound(mstrS) >= 11 Then DE6174_3 = mstrS(11)
        If UBound(mstrS) >= 12 Then DE6173_4 = mstrS(12)
        If UBound(mstrS) >= 13 Then DE6174_4 = mstrS(13)
    End Sub
    ' =================================================================================================
    ' Segmento STA
    ' =================================================================================================
    Public Sub SegmentSTAWrite(ByRef DE6331 As String, ByRef DE6314 As String _
                               , ByRef DE6411 As String, ByRef DE6313 As String _
                               , ByRef DE6321 As String)
        Dim mstrSTA As String
        ' As with SEL, an empty DE6331 suppresses the whole STA segment.
        If DE6331 <> "" Then
            mstrSTA = "STA+" _
                    & DESimp(TratarTexto(DE6331, 3)) _
                    & DEComp(DE6314, TratarTexto(DE6411, 3) _
                    , TratarTexto(DE6313, 3), TratarTexto(DE6321, 3), "", "", "", "", "", "") _
                    & "'"
            EscribeSegmento(mstrSTA)
        End If
    End Sub
    Public Sub SegmentSTARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6331 As String, ByRef DE6314 As String, ByRef DE6411 As String, ByRef DE6313 As String, ByRef DE6321 As String)
        Dim mstrS As Object
        mstrS = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(mstrS) >= 0 Then DE6331 = mstrS(0)
        If UBound(mstrS) >= 1 Then DE6314 = mstrS(1)
        If UBound(mstrS) >= 2 Then DE6411 = mstrS(2)
        If UBound(mstrS) >= 3 Then DE6313 = mstrS(3)
        If UBound(mstrS) >= 4 Then DE6321 = mstrS(4)
    End Sub
End Class
