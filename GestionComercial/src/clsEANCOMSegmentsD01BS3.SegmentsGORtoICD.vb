' Builds and parses the GOR, GRU, HAN, HYN and ICD segments for the partial class
' clsEANCOMSegmentsD01BS3. Each writer formats its fields with TratarTexto, joins them through
' DESimp or DEComp after the tag, ends the text with an apostrophe and passes it to
' EscribeSegmento. Each reader drops the four-character tag prefix, splits the rest on the
' caller's delimiter and copies the pieces by position into its ByRef arguments. GOR has only a
' reader here and ICD only a writer.
Option Strict Off
Option Explicit On

Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' The sixteen fields after DE8323 are four groups of the same four fields, suffixed _1 to _3,
    ''' filled from positions 1 to 16 in order.
    ''' </summary>
    Public Sub SegmentGORRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8323 As String, ByRef DE9415 As String, ByRef DE9411 As String, ByRef DE9417 As String, ByRef DE9353 As String, ByRef DE9415_1 As String, ByRef DE9411_1 As String, ByRef DE9417_1 As String, ByRef DE9353_1 As String, ByRef DE9415_2 As String, ByRef DE9411_2 As String, ByRef DE9417_2 As String, ByRef DE9353_2 As String, ByRef DE9415_3 As String, ByRef DE9411_3 As String, ByRef DE9417_3 As String, ByRef DE9353_3 As String)
        Dim TextoSegmento As String
        Dim Datos
        ' Segment must be at least four characters long, because Right raises an error when given
        ' a negative length.
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4) 'Quitamos "GOR+"
        Datos = Split(TextoSegmento, Delimiter)
        ' Each guard assigns only the positions the split produced, and arguments past the last
        ' piece keep whatever value the caller passed in. For example, "GOR+A+B" split on "+"
        ' gives {"A","B"}, so only DE8323 and DE9415 change.
        If UBound(Datos) >= 0 Then DE8323 = CStr(Datos(0))
        If UBound(Datos) >= 1 Then DE9415 = CStr(Datos(1))
        If UBound(Datos) >= 2 Then DE9411 = CStr(Datos(2))
        If UBound(Datos) >= 3 Then DE9417 = CStr(Datos(3))
        If UBound(Datos) >= 4 Then DE9353 = CStr(Datos(4))
        If UBound(Datos) >= 5 Then DE9415_1 = CStr(Datos(5))
        If UBound(Datos) >= 6 Then DE9411_1 = CStr(Datos(6))
        If UBound(Datos) >= 7 Then DE9417_1 = CStr(Datos(7))
        If UBound(Datos) >= 8 Then DE9353_1 = CStr(Datos(8))
        If UBound(Datos) >= 9 Then DE9415_2 = CStr(Datos(9))
        If UBound(Datos) >= 10 Then DE9411_2 = CStr(Datos(10))
        If UBound(Datos) >= 11 Then DE9417_2 = CStr(Datos(11))
        If UBound(Datos) >= 12 Then DE9353_2 = CStr(Datos(12))
        If UBound(Datos) >= 13 Then DE9415_3 = CStr(Datos(13))
        If UBound(Datos) >= 14 Then DE9411_3 = CStr(Datos(14))
        If UBound(Datos) >= 15 Then DE9417_3 = CStr(Datos(15))
        If UBound(Datos) >= 16 Then DE9353_3 = CStr(Datos(16))
    End Sub

    ''' <summary>
    ''' Writes nothing when DE9164 is empty, so the caller can skip this segment by leaving that
    ''' value blank.
    ''' </summary>
    Public Sub SegmentGRUWrite(ByRef DE9164 As String, ByRef DE7299 As String, ByRef DE6176 As String, ByRef DE4513 As String, ByRef DE1050 As String)
        Dim Resultado As String
        If DE9164 <> "" Then
            ' DE6176 is the only field here that is not passed through TratarTexto. The other
            ' fields each get their own number as TratarTexto's second argument.
            Resultado = "GRU+" & DESimp(TratarTexto(DE9164, 4)) & DESimp(TratarTexto(DE7299, 3)) & DESimp(DE6176) & DESimp(TratarTexto(DE4513, 3)) & DESimp(TratarTexto(DE1050, 10)) & "'"
            EscribeSegmento(Resultado)
        End If
    End Sub
    ''' <summary>
    ''' GRU segments are read by position in the same order the writer emits them, one piece per
    ''' argument.
    ''' </summary>
    Public Sub SegmentGRURead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9164 As String, ByRef DE7299 As String, ByRef DE6176 As String, ByRef DE4513 As String, ByRef DE1050 As String)
        Dim TextoSegmento As String
        Dim Datos
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4) 'Quitamos "GRU+"
        Datos = Split(TextoSegmento, Delimiter)
        If UBound(Datos) >= 0 Then DE9164 = CStr(Datos(0))
        If UBound(Datos) >= 1 Then DE7299 = CStr(Datos(1))
        If UBound(Datos) >= 2 Then DE6176 = CStr(Datos(2))
        If UBound(Datos) >= 3 Then DE4513 = CStr(Datos(3))
        If UBound(Datos) >= 4 Then DE1050 = CStr(Datos(4))

    End Sub

    ''' <summary>
    ''' Unlike the GRU, HYN and ICD writers, this one has no empty-value check and always emits a
    ''' segment.
    ''' </summary>
    Public Sub SegmentHANWrite(ByRef DE4079 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4078 As String, ByRef DE7419 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7418 As String)
        Dim Resultado As String

        ' Two groups of four components. The six empty strings fill DEComp's remaining argument
        ' slots.
        Resultado = "HAN+" & DEComp(TratarTexto(DE4079, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE4078, 70), "", "", "", "", "", "") & DEComp(TratarTexto(DE7419, 7), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE7418, 35), "", "", "", "", "", "") & "'"

        EscribeSegmento(Resultado)
    End Sub
    ''' <summary>
    ''' The two groups of four components are read from eight consecutive positions, so the
    ''' delimiter must split the components as well as the groups.
    ''' </summary>
    Public Sub SegmentHANRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4079 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4078 As String, ByRef DE7419 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7418 As String)
        Dim TextoSegmento As String
        Dim Datos
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4) 'Quitamos "HAN+"
        Datos = Split(TextoSegmento, Delimiter)
        If UBound(Datos) >= 0 Then DE4079 = CStr(Datos(0))
        If UBound(Datos) >= 1 Then DE1131 = CStr(Datos(1))
        If UBound(Datos) >= 2 Then DE3055 = CStr(Datos(2))
        If UBound(Datos) >= 3 Then DE4078 = CStr(Datos(3))
        If UBound(Datos) >= 4 Then DE7419 = CStr(Datos(4))
        If UBound(Datos) >= 5 Then DE1131_1 = CStr(Datos(5))
        If UBound(Datos) >= 6 Then DE3055_1 = CStr(Datos(6))
        If UBound(Datos) >= 7 Then DE7418 = CStr(Datos(7))
    End Sub

    ''' <summary>
    ''' The segment is written only when DE7173 has a value.
    ''' </summary>
    Public Sub SegmentHYNWrite(ByRef DE7173 As String, ByRef DE7171 As String, ByRef DE1229 As String, ByRef DE7140 As String, ByRef DE7143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7166 As String)
        Dim Resultado As String
        If DE7173 <> "" Then
            ' Three simple elements, then a group of four components, then DE7166 as a final
            ' simple element.
            Resultado = "HYN+" & DESimp(TratarTexto(DE7173, 3)) & DESimp(TratarTexto(DE7171, 3)) & DESimp(TratarTexto(DE1229, 3)) _
                        & DEComp(TratarTexto(DE7140, 35), TratarTexto(DE7143, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "") _
                        & DESimp(TratarTexto(DE7166, 35)) & "'"

            EscribeSegmento(Resultado)
        End If
    End Sub
    ''' <summary>
    ''' Position 3 to 6 hold the four-component group and position 7 holds DE7166, matching the
    ''' writer's order.
    ''' </summary>
    Public Sub SegmentHYNRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7173 As String, ByRef DE7171 As String, ByRef DE1229 As String, ByRef DE7140 As String, ByRef DE7143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7166 As String)
        Dim TextoSegmento As String
        Dim Datos
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4) 'Quitamos "HYN+"
        Datos = Split(TextoSegmento, Delimiter)
        If UBound(Datos) >= 0 Then DE7173 = CStr(Datos(0))
        If UBound(Datos) >= 1 Then DE7171 = CStr(Datos(1))
        If UBound(Datos) >= 2 Then DE1229 = CStr(Datos(2))
        If UBound(Datos) >= 3 Then DE7140 = CStr(Datos(3))
        If UBound(Datos) >= 4 Then DE7143 = CStr(Datos(4))
        If UBound(Datos) >= 5 Then DE1131 = CStr(Datos(5))
        If UBound(Datos) >= 6 Then DE3055 = CStr(Datos(6))
        If UBound(Datos) >= 7 Then DE7166 = CStr(Datos(7))
    End Sub

    ''' <summary>
    ''' No segment is written when DE4497 is empty. No matching ICD reader appears here.
    ''' </summary>
    Public Sub SegmentICDWrite(ByRef DE4497 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4495 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4494 As String, ByRef DE4494_1 As String)
        If DE4497 <> "" Then
            Dim Resultado As String
            ' The first group uses three of DEComp's slots and the second uses five, with DE4494
            ' and DE4494_1 formatted with the same number.
            Resultado = "ICD+" & DEComp(TratarTexto(DE4497, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") _
                & DEComp(TratarTexto(DE4495, 17), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE4494, 35), TratarTexto(DE4494_1, 35), "", "", "", "", "") & "'"
            EscribeSegmento(Resultado)
        End If
    End Sub
End Class
