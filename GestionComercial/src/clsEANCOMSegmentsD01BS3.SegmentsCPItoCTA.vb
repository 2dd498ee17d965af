' Builds and parses the CPI, CPS, CPT, CST and CTA segments of an EANCOM message. Each Write
' method puts together the three-letter tag, a plus sign, the data elements passed through
' TratarTexto and wrapped by DESimp or DEComp, and a closing apostrophe, then hands the result to
' EscribeSegmento. Each Read method drops the first four characters of a segment and splits the
' rest on the caller's delimiter. It then copies the pieces by position into its ByRef arguments,
' so a reader's argument order must match the field order its writer produces.
Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' Fills seven outputs in argument order, from index 0 into DE5237 through index 6 into DE4237.
    ''' </summary>
    Sub SegmentCPIRead(ByRef Segment As String, ByRef Delimiter As String,
                   ByRef DE5237 As String,
                   ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4215 As String,
                   ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4237 As String)
        'CPI
        Dim Campos As Object
        Dim TextoSinTagSegmento As String

        ' Drops the three-letter tag and the character after it. Segment must hold at least four
        ' characters, because Right raises an exception on a negative length.
        TextoSinTagSegmento = Right(Segment, Len(Segment) - 4)

        Campos = Split(TextoSinTagSegmento, Delimiter)
        ' Each If assigns only when that position exists. Fields missing from the end of a short
        ' segment therefore leave the caller's variables holding whatever they held before.
        If UBound(Campos) >= 0 Then DE5237 = Campos(0)
        If UBound(Campos) >= 1 Then DE1131 = Campos(1)
        If UBound(Campos) >= 2 Then DE3055 = Campos(2)
        If UBound(Campos) >= 3 Then DE4215 = Campos(3)
        If UBound(Campos) >= 4 Then DE1131_1 = Campos(4)
        If UBound(Campos) >= 5 Then DE3055_1 = Campos(5)
        If UBound(Campos) >= 6 Then DE4237 = Campos(6)
    End Sub

    Sub SegmentCPSWrite(ByRef DE7164 As String, ByRef DE7166 As String, ByRef DE7075 As String)
        ' The segment is written only when DE7164 has text. An empty DE7166 or DE7075 still passes
        ' through DESimp in its position.
        If DE7164 <> "" Then EscribeSegmento("CPS" + "+" + DESimp(TratarTexto(DE7164, 35)) + DESimp(TratarTexto(DE7166, 35)) + DESimp(TratarTexto(DE7075, 3)) + "'")
    End Sub
    Sub SegmentCPSRead(ByRef Segment As String, ByRef Delimiter As String,
                       ByRef DE7164 As String,
                       ByRef DE7166 As String, ByRef DE7075 As String)
        'CPS
        Dim Campos As Object
        Dim TextoSinTagSegmento As String

        TextoSinTagSegmento = Right(Segment, Len(Segment) - 4)

        Campos = Split(TextoSinTagSegmento, Delimiter)
        ' With Delimiter "+" and Segment "CPS+1+2", the trimmed text "1+2" splits into two pieces.
        ' DE7164 becomes "1", DE7166 becomes "2", and DE7075 is left unchanged.
        If UBound(Campos) >= 0 Then DE7164 = Campos(0)
        If UBound(Campos) >= 1 Then DE7166 = Campos(1)
        If UBound(Campos) >= 2 Then DE7075 = Campos(2)
    End Sub
    Sub SegmentCPTWrite(ByRef DE4437 As String, ByRef DE1147 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1148 As String, ByRef DE1146 As String, ByRef DE1146_1 As String, ByRef DE6345 As String)
        ' Written only when both DE4437 and DE1147 hold text. DE1147 and the six values after it
        ' form one composite, padded with three empty strings to fill DEComp's ten arguments.
        If DE4437 <> "" And DE1147 <> "" Then EscribeSegmento("CPT" + "+" + DESimp(TratarTexto(DE4437, 3)) + DEComp(TratarTexto(DE1147, 35), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE1148, 17), TratarTexto(DE1146, 35), TratarTexto(DE1146_1, 35), TratarTexto(DE6345, 3), "", "", "") + "'")
    End Sub
    Sub SegmentCPTRead(ByRef Segment As String, ByRef Delimiter As String,
                       ByRef DE4437 As String,
                       ByRef DE1147 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1148 As String, ByRef DE1146 As String, ByRef DE1146_1 As String, ByRef DE6345 As String)
        'CPT
        Dim Campos As Object
        Dim TextoSinTagSegmento As String

        TextoSinTagSegmento = Right(Segment, Len(Segment) - 4)

        Campos = Split(TextoSinTagSegmento, Delimiter)
        ' All eight values come from one flat split. Index 0 matches the simple element, and
        ' indices 1 to 7 match the composite's components in the order DEComp received them.
        If UBound(Campos) >= 0 Then DE4437 = Campos(0)
        If UBound(Campos) >= 1 Then DE1147 = Campos(1)
        If UBound(Campos) >= 2 Then DE1131 = Campos(2)
        If UBound(Campos) >= 3 Then DE3055 = Campos(3)
        If UBound(Campos) >= 4 Then DE1148 = Campos(4)
        If UBound(Campos) >= 5 Then DE1146 = Campos(5)
        If UBound(Campos) >= 6 Then DE1146_1 = Campos(6)
        If UBound(Campos) >= 7 Then DE6345 = Campos(7)
    End Sub

    Sub SegmentCSTWrite(ByRef DE1496 As String,
                   ByRef DE7361 As String, ByRef DE1131 As String, ByRef DE3055 As String,
                   ByRef DE7361_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String,
                   ByRef DE7361_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String,
                   ByRef DE7361_3 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String,
                   ByRef DE7361_4 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)
        ' No emptiness check guards this segment, and DE1496 goes to DESimp without TratarTexto.
        ' Each of the five three-value groups becomes its own DEComp, padded with seven empty
        ' strings.
        EscribeSegmento("CST" + "+" + DESimp(DE1496) + DEComp(TratarTexto(DE7361, 18), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") + DEComp(TratarTexto(DE7361_1, 18), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), "", "", "", "", "", "", "") + DEComp(TratarTexto(DE7361_2, 18), TratarTexto(DE1131_2, 17), TratarTexto(DE3055_2, 3), "", "", "", "", "", "", "") + DEComp(TratarTexto(DE7361_3, 18), TratarTexto(DE1131_3, 17), TratarTexto(DE3055_3, 3), "", "", "", "", "", "", "") + DEComp(TratarTexto(DE7361_4, 18), TratarTexto(DE1131_4, 17), TratarTexto(DE3055_4, 3), "", "", "", "", "", "", "") + "'")
    End Sub
    Sub SegmentCSTRead(ByRef Segment As String, ByRef Delimiter As String,
                   ByRef DE1496 As String,
                   ByRef DE7361 As String, ByRef DE1131 As String, ByRef DE3055 As String,
                   ByRef DE7361_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String,
                   ByRef DE7361_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String,
                   ByRef DE7361_3 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String,
                   ByRef DE7361_4 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)
        'CST
        Dim Campos As Object
        Dim TextoSinTagSegmento As String

        TextoSinTagSegmento = Right(Segment, Len(Segment) - 4)

        Campos = Split(TextoSinTagSegmento, Delimiter)
        ' Index 0 is DE1496, and group n (0 to 4) occupies indices 3n+1 to 3n+3. For example, the
        ' group with suffix _3 has n = 3 and reads indices 10, 11 and 12.
        If UBound(Campos) >= 0 Then DE1496 = Campos(0)
        If UBound(Campos) >= 1 Then DE7361 = Campos(1)
        If UBound(Campos) >= 2 Then DE1131 = Campos(2)
        If UBound(Campos) >= 3 Then DE3055 = Campos(3)
        If UBound(Campos) >= 4 Then DE7361_1 = Campos(4)
        If UBound(Campos) >= 5 Then DE1131_1 = Campos(5)
        If UBound(Campos) >= 6 Then DE3055_1 = Campos(6)
        If UBound(Campos) >= 7 Then DE7361_2 = Campos(7)
        If UBound(Campos) >= 8 Then DE1131_2 = Campos(8)
        If UBound(Campos) >= 9 Then DE3055_2 = Campos(9)
        If UBound(Campos) >= 10 Then DE7361_3 = Campos(10)
        If UBound(Campos) >= 11 Then DE1131_3 = Campos(11)
        If UBound(Campos) >= 12 Then DE3055_3 = Campos(12)
        If UBound(Campos) >= 13 Then DE7361_4 = Campos(13)
        If UBound(Campos) >= 14 Then DE1131_4 = Campos(14)
        If UBound(Campos) >= 15 Then DE3055_4 = Campos(15)
    End Sub

    Sub SegmentCTAWrite(ByRef DE3139 As String, ByRef DE3413 As String, ByRef DE3412 As String)
        ' Always written, even when all three values are empty. DE3413 and DE3412 share one
        ' composite, padded with eight empty strings.
        EscribeSegmento("CTA" + "+" + DESimp(TratarTexto(DE3139, 3)) + DEComp(TratarTexto(DE3413, 17), TratarTexto(DE3412, 35), "", "", "", "", "", "", "", "") + "'")
    End Sub
    Sub SegmentCTARead(ByRef Segment As String, ByRef Delimiter As String,
                       ByRef DE3139 As String, ByRef DE3413 As String, ByRef DE3412 As String)
        'CTA
        Dim Campos As Object
        Dim TextoSinTagSegmento As String

        TextoSinTagSegmento = Right(Segment, Len(Segment) - 4)

        Campos = Split(TextoSinTagSegmento, Delimiter)
        ' Index 0 is DE3139, and indices 1 and 2 are the two composite components. A segment
        ' holding only the tag and one code fills DE3139 alone.
        If UBound(Campos) >= 0 Then DE3139 = Campos(0)
        If UBound(Campos) >= 1 Then DE3413 = Campos(1)
        If UBound(Campos) >= 2 Then DE3412 = Campos(2)
    End Sub
End Class
