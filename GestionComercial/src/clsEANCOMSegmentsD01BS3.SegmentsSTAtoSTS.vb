' Builds and parses the EANCOM segments STA, STC, STG and STS as delimited strings. Each Write
' routine passes its data elements through TratarTexto with a per-element length and wraps them
' with DESimp as single elements or with DEComp as composites padded to ten components. It then
' appends the ' terminator and hands the string to EscribeSegmento. Each Read routine removes the
' four-character prefix, splits the rest on one caller-given delimiter, and copies the pieces back
' by position into its ByRef arguments.
Partial Public Class clsEANCOMSegmentsD01BS3


    'Segment: STA Segmento que permite añadir observaciones al sistema no 
    'recogidas en otras partes del mensaje
    'Used at: ALC
    Sub SegmentSTAWrite(ByRef DE6331 As String, ByRef DE6314 As String, ByRef DE6411 As String, ByRef DE6313 As String, ByRef DE6321 As String)
        Dim Segment As String


        ' An empty DE6331 suppresses the whole segment, so nothing reaches EscribeSegmento; the
        ' other four elements are written only as components of the composite that follows it.
        If DE6331 <> "" Then
            Segment = "STA+" & _
               DESimp(TratarTexto(DE6331, 3)) & _
               DEComp(TratarTexto(DE6314, 18), TratarTexto(DE6411, 3), TratarTexto(DE6313, 3), TratarTexto(DE6321, 3), "", "", "", "", "", "") & _
                "'"
           EscribeSegmento(Segment)

        End If
        

    End Sub
    Sub SegmentSTARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6331 As String, ByRef DE6314 As String, ByRef DE6411 As String, ByRef DE6313 As String, ByRef DE6321 As String)
        Dim TextoSegmento As String
        Dim SegmentArray
        ' Drops the first four characters, the three-letter tag and its separator, so "STA+A+B"
        ' becomes "A+B". A segment shorter than four characters gives Right a negative length and
        ' raises an error.
        TextoSegmento = Right(Segment, Len(Segment) - 4)
        ' Components and simple elements are split on the same single delimiter, so their
        ' positions run on as one flat list in the order of the parameters.
        SegmentArray = Split(TextoSegmento, Delimiter)
        ' Each field is copied only if the split produced it: with "A+B" and "+", UBound is 1, so
        ' DE6331 becomes "A", DE6314 becomes "B", and the other three keep the caller's values.
        If UBound(SegmentArray) >= 0 Then DE6331 = SegmentArray(0)
        If UBound(SegmentArray) >= 1 Then DE6314 = SegmentArray(1)
        If UBound(SegmentArray) >= 2 Then DE6411 = SegmentArray(2)
        If UBound(SegmentArray) >= 3 Then DE6313 = SegmentArray(3)
        If UBound(SegmentArray) >= 4 Then DE6321 = SegmentArray(4)

    End Sub

    'Segment: STC Segmento que permite indicar los códigos que definen 
    'ofertas, asignar puntos de fidelidad o contadores, referencias o 
    'identificaciones de transacciones
    'Used at: ALC
    Sub SegmentSTCWrite(ByRef DE6434 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)
        Dim Segment As String


        ' The segment is written only when DE6434 is filled. The first composite pairs DE6434 with
        ' DE7405, the second groups DE3039, DE1131 and DE3055, and the last two are simple
        ' elements.
        If DE6434 <> "" Then
            Segment = "STC+" & _
               DEComp(TratarTexto(DE6434, 35), TratarTexto(DE7405, 3), "", "", "", "", "", "", "", "") & _
               DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & _
               DESimp(TratarTexto(DE4405, 3)) & _
               DESimp(TratarTexto(DE4513, 3)) & _
               "'"
            EscribeSegmento(Segment)
        End If


    End Sub
    Sub SegmentSTCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6434 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)
        Dim TextoSegmento As String
        Dim SegmentArray
        TextoSegmento = Right(Segment, Len(Segment) - 4)
        SegmentArray = Split(TextoSegmento, Delimiter)
        ' Seven positions map in order across both composites and the two simple elements; any
        ' position the split did not produce leaves the caller's variable unchanged.
        If UBound(SegmentArray) >= 0 Then DE6434 = SegmentArray(0)
        If UBound(SegmentArray) >= 1 Then DE7405 = SegmentArray(1)
        If UBound(SegmentArray) >= 2 Then DE3039 = SegmentArray(2)
        If UBound(SegmentArray) >= 3 Then DE1131 = SegmentArray(3)
        If UBound(SegmentArray) >= 4 Then DE3055 = SegmentArray(4)
        If UBound(SegmentArray) >= 5 Then DE4405 = SegmentArray(5)
        If UBound(SegmentArray) >= 6 Then DE4513 = SegmentArray(6)

    End Sub

    'Segment: STG Grupo que permite asociar un número de meses a un período 
    'Used at: ALC
    Sub SegmentSTGWrite(ByRef DE9421 As String, ByRef DE6426 As String, ByRef DE6428 As String)
        Dim Segment As String


        If DE9421 <> "" Then
            ' DE6426 and DE6428 are passed to DESimp directly, without the TratarTexto step
            ' applied to DE9421.
            Segment = "STG+" & _
               DESimp(TratarTexto(DE9421, 3)) & _
               DESimp(DE6426) & _
               DESimp(DE6428) & _
               "'"
            EscribeSegmento(Segment)
        End If


    End Sub
    Sub SegmentSTGRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9421 As String, ByRef DE6426 As String, ByRef DE6428 As String)
        Dim TextoSegmento As String
        Dim SegmentArray
        TextoSegmento = Right(Segment, Len(Segment) - 4)
        SegmentArray = Split(TextoSegmento, Delimiter)
        If UBound(SegmentArray) >= 0 Then DE9421 = SegmentArray(0)
        If UBound(SegmentArray) >= 1 Then DE6426 = SegmentArray(1)
        If UBound(SegmentArray) >= 2 Then DE6428 = SegmentArray(2)

    End Sub

    'Segment: STS "Status"  
    'Used at: IND
    Sub SegmentSTSWrite(ByRef DE9015 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4404 As String, ByRef DE9013 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9012 As String, ByRef DE9013_1 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE9012_1 As String, ByRef DE9013_2 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE9012_2 As String, ByRef DE9013_3 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE9012_3 As String, ByRef DE9013_4 As String, ByRef DE1131_6 As String, ByRef DE3055_6 As String, ByRef DE9012_4 As String)
        Dim Segment As String


        ' Unlike the other writers, STS is built and written with no emptiness check. It has seven
        ' composites: the first has three components, the next six have four, and the last four
        ' pass 256 as the TratarTexto length for their text element.
        Segment = "STS+" & _
           DEComp(TratarTexto(DE9015, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & _
           DEComp(TratarTexto(DE4405, 3), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE4404, 35), "", "", "", "", "", "") & _
           DEComp(TratarTexto(DE9013, 3), TratarTexto(DE1131_2, 17), TratarTexto(DE3055_2, 3), TratarTexto(DE9012, 256), "", "", "", "", "", "") & _
           DEComp(TratarTexto(DE9013_1, 3), TratarTexto(DE1131_3, 17), TratarTexto(DE3055_3, 3), TratarTexto(DE9012_1, 256), "", "", "", "", "", "") & _
           DEComp(TratarTexto(DE9013_2, 3), TratarTexto(DE1131_4, 17), TratarTexto(DE3055_4, 3), TratarTexto(DE9012_2, 256), "", "", "", "", "", "") & _
           DEComp(TratarTexto(DE9013_3, 3), TratarTexto(DE1131_5, 17), TratarTexto(DE3055_5, 3), TratarTexto(DE9012_3, 256), "", "", "", "", "", "") & _
           DEComp(TratarTexto(DE9013_4, 3), TratarTexto(DE1131_6, 17), TratarTexto(DE3055_6, 3), TratarTexto(DE9012_4, 256), "", "", "", "", "", "") & "'"
        EscribeSegmento(Segment)

    End Sub

End Class
