' Builds and parses the EMP, EQA, EQD and EQN segments of an EANCOM message, with one Write and
' one Read method per segment. Each Write method assembles the segment text from the tag, the data
' elements passed through TratarTexto, DESimp and DEComp, and a closing apostrophe, then hands it
' to EscribeSegmento. Each Read method drops the four-character tag prefix, splits the rest on the
' caller's delimiter and copies the pieces by position into its ByRef arguments. The positions in
' each Read method follow the argument order of the matching Write method, so a change to one must
' be mirrored in the other.
Partial Public Class clsEANCOMSegmentsD96AS3

    ''' <summary>
    ''' Nothing is written when DE9003 is empty, and the other sixteen arguments are then ignored.
    ''' </summary>
    Sub SegmentEMPWrite(ByRef DE9003 As String, ByRef DE9005 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9004 As String, ByRef DE9009 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9008 As String, ByRef DE9008_1 As String, ByRef DE9007 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9006 As String, ByRef DE9006_1 As String, ByRef DE3494 As String, ByRef DE9035 As String)

        'EMP
        If DE9003 <> "" Then

            Dim SEGMENT As String

            ' Each value goes through TratarTexto with its own length argument, 3 or 35 here.
            ' Every DEComp call takes ten arguments, so the slots after the supplied elements are
            ' filled with empty strings. The order of these calls fixes the field positions that
            ' SegmentEMPRead depends on.
            SEGMENT = "EMP+" & _
                DESimp(TratarTexto(DE9003, 3)) & DEComp(TratarTexto(DE9005, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE9004, 35), "", "", "", "", "", "") & _
                DEComp(TratarTexto(DE9009, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE9008, 35), TratarTexto(DE9008_1, 35), "", "", "", "", "") & _
                DEComp(TratarTexto(DE9007, 3), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), TratarTexto(DE9006, 35), TratarTexto(DE9006_1, 35), "", "", "", "", "") & _
                DESimp(TratarTexto(DE3494, 35)) & _
                DESimp(TratarTexto(DE9035, 3)) & _
                "'"

            EscribeSegmento(SEGMENT)

        End If

    End Sub

    ''' <summary>
    ''' Segment must hold at least four characters, because Len(Segment) - 4 is passed to Right. Any
    ''' argument whose index lies past the end of the split array keeps the value the caller passed
    ''' in.
    ''' </summary>
    Sub SegmentEMPRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9003 As String, ByRef DE9005 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9004 As String, ByRef DE9009 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9008 As String, ByRef DE9008_1 As String, ByRef DE9007 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9006 As String, ByRef DE9006_1 As String, ByRef DE3494 As String, ByRef DE9035 As String)

        Dim TextoSegmento As String
        Dim Campos As Object

        TextoSegmento = Right(Segment, Len(Segment) - 4)

        ' Only the one delimiter is used, and the indices below assume that every simple element
        ' and every component arrives as its own field.
        Campos = Split(TextoSegmento, Delimiter, , vbBinaryCompare)

        If UBound(Campos) >= 0 Then DE9003 = Campos(0)
        If UBound(Campos) >= 1 Then DE9005 = Campos(1)
        If UBound(Campos) >= 2 Then DE1131 = Campos(2)
        If UBound(Campos) >= 3 Then DE3055 = Campos(3)
        If UBound(Campos) >= 4 Then DE9004 = Campos(4)
        If UBound(Campos) >= 5 Then DE9009 = Campos(5)
        If UBound(Campos) >= 6 Then DE1131_1 = Campos(6)
        If UBound(Campos) >= 7 Then DE3055_1 = Campos(7)
        If UBound(Campos) >= 8 Then DE9008 = Campos(8)
        If UBound(Campos) >= 9 Then DE9008_1 = Campos(9)
        If UBound(Campos) >= 10 Then DE9007 = Campos(10)
        If UBound(Campos) >= 11 Then DE1131_2 = Campos(11)
        If UBound(Campos) >= 12 Then DE3055_2 = Campos(12)
        If UBound(Campos) >= 13 Then DE9006 = Campos(13)
        If UBound(Campos) >= 14 Then DE9006_1 = Campos(14)
        If UBound(Campos) >= 15 Then DE3494 = Campos(15)
        If UBound(Campos) >= 16 Then DE9035 = Campos(16)

    End Sub

    ''' <summary>
    ''' Written only when DE8053 is not empty; DE8260 gets length 17 and the other elements get 3.
    ''' </summary>
    Sub SegmentEQAWrite(ByRef DE8053 As String, ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3207 As String)

        'EQA
        If DE8053 <> "" Then
            Dim SEGMENT As String

            SEGMENT = "EQA+" & _
            DESimp(TratarTexto(DE8053, 3)) & DEComp(TratarTexto(DE8260, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3207, 3), "", "", "", "", "", "") & _
            "'"

            EscribeSegmento(SEGMENT)

        End If

    End Sub

    ''' <summary>
    ''' Indices 0 to 4 mirror the five elements of SegmentEQAWrite in order.
    ''' </summary>
    Sub SegmentEQARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8053 As String, ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3207 As String)

        Dim TextoSegmento As String
        Dim Campos As Object

        TextoSegmento = Right(Segment, Len(Segment) - 4)

        Campos = Split(TextoSegmento, Delimiter, , vbBinaryCompare)

        ' For Segment "EQA+CN+ABC" and Delimiter "+", Right keeps "CN+ABC", Campos becomes {"CN",
        ' "ABC"}, so DE8053 = "CN", DE8260 = "ABC", and DE1131, DE3055 and DE3207 stay unchanged.
        If UBound(Campos) >= 0 Then DE8053 = Campos(0)
        If UBound(Campos) >= 1 Then DE8260 = Campos(1)
        If UBound(Campos) >= 2 Then DE1131 = Campos(2)
        If UBound(Campos) >= 3 Then DE3055 = Campos(3)
        If UBound(Campos) >= 4 Then DE3207 = Campos(4)

    End Sub

    ''' <summary>
    ''' Written only when DE8053 is not empty.
    ''' </summary>
    Sub SegmentEQDWrite(ByRef DE8053 As String, ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3207 As String, ByRef DE8155 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE8154 As String, ByRef DE8077 As String, ByRef DE8249 As String, ByRef DE8169 As String)

        'EQD
        If DE8053 <> "" Then
            Dim SEGMENT As String

            ' Two composites follow the first element, then three simple elements. DE8155 uses
            ' length 10, and DE8154 uses 35.
            SEGMENT = "EQD+" & _
            DESimp(TratarTexto(DE8053, 3)) & DEComp(TratarTexto(DE8260, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3207, 3), "", "", "", "", "", "") & _
            DEComp(TratarTexto(DE8155, 10), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE8154, 35), "", "", "", "", "", "") & _
            DESimp(TratarTexto(DE8077, 3)) & _
            DESimp(TratarTexto(DE8249, 3)) & _
            DESimp(TratarTexto(DE8169, 3)) & _
            "'"

            EscribeSegmento(SEGMENT)

        End If

    End Sub

    ''' <summary>
    ''' Indices 0 to 11 mirror the twelve elements of SegmentEQDWrite in order.
    ''' </summary>
    Sub SegmentEQDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8053 As String, ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3207 As String, ByRef DE8155 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE8154 As String, ByRef DE8077 As String, ByRef DE8249 As String, ByRef DE8169 As String)

        Dim TextoSegmento As String
        Dim Campos As Object

        TextoSegmento = Right(Segment, Len(Segment) - 4)

        Campos = Split(TextoSegmento, Delimiter, , vbBinaryCompare)

        If UBound(Campos) >= 0 Then DE8053 = Campos(0)
        If UBound(Campos) >= 1 Then DE8260 = Campos(1)
        If UBound(Campos) >= 2 Then DE1131 = Campos(2)
        If UBound(Campos) >= 3 Then DE3055 = Campos(3)
        If UBound(Campos) >= 4 Then DE3207 = Campos(4)
        If UBound(Campos) >= 5 Then DE8155 = Campos(5)
        If UBound(Campos) >= 6 Then DE1131_1 = Campos(6)
        If UBound(Campos) >= 7 Then DE3055_1 = Campos(7)
        If UBound(Campos) >= 8 Then DE8154 = Campos(8)
        If UBound(Campos) >= 9 Then DE8077 = Campos(9)
        If UBound(Campos) >= 10 Then DE8249 = Campos(10)
        If UBound(Campos) >= 11 Then DE8169 = Campos(11)

    End Sub

    ''' <summary>
    ''' Unlike the other writers, this one has no empty check, so the segment is written on every
    ''' call.
    ''' </summary>
    Sub SegmentEQNWrite(ByRef DE6350 As String, ByRef DE6353 As String)

        'EQN
        Dim SEGMENT As String

        ' DE6350 enters DEComp as given, without TratarTexto, while DE6353 is passed with length
        ' 3.
        SEGMENT = "EQN+" & _
        DEComp(DE6350, TratarTexto(DE6353, 3), "", "", "", "", "", "", "", "") & _
        "'"

        EscribeSegmento(SEGMENT)

    End Sub

    ''' <summary>
    ''' Uses the same prefix removal and positional copy as the other readers, for two fields.
    ''' </summary>
    Sub SegmentEQNRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6350 As String, ByRef DE6353 As String)

        Dim TextoSegmento As String
        Dim Campos As Object

        TextoSegmento = Right(Segment, Len(Segment) - 4)

        Campos = Split(TextoSegmento, Delimiter, , vbBinaryCompare)

        If UBound(Campos) >= 0 Then DE6350 = Campos(0)
        If UBound(Campos) >= 1 Then DE6353 = Campos(1)

    End Sub

End Class
