Partial Public Class clsEANCOMSegmentsD01BS3

#Region "EVE - Event"
    'Event - EVE
    Public Sub SegmentEVERead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9635 As String, ByRef DE9637 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9636 As String, ByRef DE9171 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9170 As String, ByRef DE9173 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9172 As String, ByRef DE1229 As String)
        ' Segment must hold at least the 4-character tag, as in "EVE+", because only those 4
        ' characters are dropped. A shorter string gives Right a negative length, which throws.
        Dim strTemp As String
        ' Split of an empty remainder returns one empty element, so a bare tag sets DE9635 to "".
        ' Positions missing at the end leave their ByRef arguments holding the caller's values,
        ' not cleared.
        Dim arrSegment
        'Eliminar el Tag del Segmento
        strTemp = Right(Segment, Len(Segment) - 4)
        'Tokenización del Segmento (Documento 1.02.doc, Paginas 37 y 38)
        arrSegment = Split(strTemp, Delimiter)
        'Convertir los datos del segmento en la tabla destino
        If UBound(arrSegment) >= 0 Then DE9635 = arrSegment(0)
        If UBound(arrSegment) >= 1 Then DE9637 = arrSegment(1)
        If UBound(arrSegment) >= 2 Then DE1131 = arrSegment(2)
        If UBound(arrSegment) >= 3 Then DE3055 = arrSegment(3)
        If UBound(arrSegment) >= 4 Then DE9636 = arrSegment(4)
        If UBound(arrSegment) >= 5 Then DE9171 = arrSegment(5)
        If UBound(arrSegment) >= 6 Then DE1131_1 = arrSegment(6)
        If UBound(arrSegment) >= 7 Then DE3055_1 = arrSegment(7)
        If UBound(arrSegment) >= 8 Then DE9170 = arrSegment(8)
        If UBound(arrSegment) >= 9 Then DE9173 = arrSegment(9)
        If UBound(arrSegment) >= 10 Then DE1131_2 = arrSegment(10)
        If UBound(arrSegment) >= 11 Then DE3055_2 = arrSegment(11)
        If UBound(arrSegment) >= 12 Then DE9172 = arrSegment(12)
        If UBound(arrSegment) >= 13 Then DE1229 = arrSegment(13)
    End Sub

    ''' <summary>
    ''' Two composites are written in order, event then transport. SegmentEVTRead maps indices 0-3
    ''' to the first and 4-7 to the second, so both methods must change together.
    ''' </summary>
    Public Sub SegmentEVTWrite(ByRef DE9171 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9170 As String, ByRef DE9173 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9172 As String)
        'Variable auxiliar de generación de segmento y Tag del Segmento
        Dim tmpSegmento As String
        Dim tagEVT As String = "EVT+"
        Dim tmpDEEvent As String
        Dim tmpDETransp As String
        'Generación de Tag del Segmento y Datos de Elementos (Documento 1.02.doc, Paginas 130 y 131)
        'Chequear si el DataElement es Compuesto o Simple y generarlo
        tmpDEEvent = DEComp(TratarTexto(DE9171, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE9170, 70), "", "", "", "", "", "")
        ' DE9172 allows 256 characters, the longest limit in this file.
        tmpDETransp = DEComp(TratarTexto(DE9173, 35), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE9172, 256), "", "", "", "", "", "")
        tmpSegmento = tagEVT & tmpDEEvent & tmpDETransp & "'"
        'Generar el Segmento
        EscribeSegmento(tmpSegmento)
    End Sub

    ''' <summary>
    ''' The same 4-character tag precondition applies. Indices follow SegmentEVTWrite's component
    ''' order, and missing trailing elements leave arguments unchanged.
    ''' </summary>
    Public Sub SegmentEVTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9171 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9170 As String, ByRef DE9173 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9172 As String)
        Dim strTemp As String
        Dim arrSegment
        'Eliminar el Tag del Segmento
        strTemp = Right(Segment, Len(Segment) - 4)
        'Tokenización del Segmento (Documento 1.02.doc, Paginas 130 y 131)
        arrSegment = Split(strTemp, Delimiter)
        'Convertir los datos del segmento en la tabla destino
        If UBound(arrSegment) >= 0 Then DE9171 = arrSegment(0)
        If UBound(arrSegment) >= 1 Then DE1131 = arrSegment(1)
        If UBound(arrSegment) >= 2 Then DE3055 = arrSegment(2)
        If UBound(arrSegment) >= 3 Then DE9170 = arrSegment(3)
        If UBound(arrSegment) >= 4 Then DE9173 = arrSegment(4)
        If UBound(arrSegment) >= 5 Then DE1131_1 = arrSegment(5)
        If UBound(arrSegment) >= 6 Then DE3055_1 = arrSegment(6)
        If UBound(arrSegment) >= 7 Then DE9172 = arrSegment(7)
    End Sub

#End Region

#Region "FCA - Free Text Cargo"
    'Free Text Cargo - FCA
    Public Sub SegmentFCAWrite(ByRef DE4471 As String, ByRef DE3434 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3194 As String, ByRef DE6345 As String)
        Dim tmpDE4471 As String
        Dim tmpDE3194 As String
        Dim tmpDE6345 As String
        'Variable auxiliar de generación de segmento y Tag del Segmento
        Dim tmpSegmento As String
        Dim tagFCA As String = "FCA+"
        Dim tmpDE3434 As String
        Dim tmpDE1131 As String
        Dim tmpDE3055 As String

        ' When DE4471 is empty no FCA segment is written at all, whatever the other arguments
        ' hold.
        If DE4471 <> "" Then
            'Generación de Tag del Segmento y Datos de Elementos (Documento 1.02.doc, Paginas 209 y 210)
            'Chequear si el DataElement es Compuesto o Simple y generarlo
            tmpDE4471 = TratarTexto(DE4471, 3)
            tmpDE3434 = TratarTexto(DE3434, 17)
            tmpDE1131 = TratarTexto(DE1131, 17)
            tmpDE3055 = TratarTexto(DE3055, 3)
            tmpDE3194 = TratarTexto(DE3194, 35)
            tmpDE6345 = TratarTexto(DE6345, 3)
            ' The segment is one simple element followed by one composite that uses five of the
            ' ten DEComp slots.
            tmpSegmento = tagFCA & DESimp(tmpDE4471) & DEComp(tmpDE3434, tmpDE1131, tmpDE3055, tmpDE3194, tmpDE6345, "", "", "", "", "") & "'"
            'Generar el Segmento
            EscribeSegmento(tmpSegmento)
        End If

    End Sub

    ''' <summary>
    ''' Index 0 is DE4471 and indices 1-5 are the composite components, in the order SegmentFCAWrite
    ''' emits them.
    ''' </summary>
    Public Sub SegmentFCARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4471 As String, ByRef DE3434 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3194 As String, ByRef DE6345 As String)
        Dim strTemp As String
        Dim arrSegment
        'Eliminar el Tag del Segmento
        strTemp = Right(Segment, Len(Segment) - 4)
        'Tokenización del Segmento (Documento 1.02.doc, Paginas 209 y 210)
        arrSegment = Split(strTemp, Delimiter)
        'Convertir los datos del segmento en la tabla destino
        If UBound(arrSegment) >= 0 Then DE4471 = arrSegment(0)
        If UBound(arrSegment) >= 1 Then DE3434 = arrSegment(1)
        If UBound(arrSegment) >= 2 Then DE1131 = arrSegment(2)
        If UBound(arrSegment) >= 3 Then DE3055 = arrSegment(3)
        If UBound(arrSegment) >= 4 Then DE3194 = arrSegment(4)
        If UBound(arrSegment) >= 5 Then DE6345 = arrSegment(5)
    End Sub
#End Region

#Region "FII - Financial Institution"
    'Financial Institution Information - FII
    Public Sub SegmentFIIWrite(ByRef DE3035 As String, ByRef DE3194 As String, ByRef DE3192 As String, ByRef DE3192_1 As String, ByRef DE6345 As String, ByRef DE3433 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3434 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3432 As String, ByRef DE3436 As String, ByRef DE3207 As String)
        Dim tmpDE3035 As String
        Dim tmpDE3194 As String
        Dim tmpDE3192 As String
        Dim tmpDE3192_1 As String
        Dim tmpDE6345 As String
        Dim tmpDE3433 As String
        Dim tmpDE1131 As String
        Dim tmpDE3055 As String
        Dim tmpDE3434 As String
        Dim tmpDE1131_1 As String
        Dim tmpDE3055_1 As String
        Dim tmpDE3432 As String
        Dim tmpDE3436 As String
        Dim tmpDE3207 As String
        Dim tmpDEAccount As String
        Dim tmpDEBankName As String
        'Variable auxiliar de generación de segmento y Tag del Segmento
        Dim tmpSegmento As String
        Dim tagFIIObli As String = "FII+"
        'Generación de Tag del Segmento y Datos de Elementos (Documento 1.02.doc, Paginas 224 y 225)
        'Chequear si el DataElement es Compuesto o Simple y generarlo
        tmpDE3035 = TratarTexto(DE3035, 3)
        tmpDE3194 = TratarTexto(DE3194, 35)
        tmpDE3192 = TratarTexto(DE3192, 35)
        tmpDE3192_1 = TratarTexto(DE3192_1, 35)
        tmpDE6345 = TratarTexto(DE6345, 3)
        ' The account composite uses four of the ten slots.
        tmpDEAccount = DEComp(tmpDE3194, tmpDE3192, tmpDE3192_1, tmpDE6345, "", "", "", "", "", "")
        tmpDE3433 = TratarTexto(DE3433, 11)
        tmpDE1131 = TratarTexto(DE1131, 17)
        tmpDE3055 = TratarTexto(DE3055, 3)
        tmpDE3434 = TratarTexto(DE3434, 17)
        tmpDE1131_1 = TratarTexto(DE1131_1, 17)
        tmpDE3055_1 = TratarTexto(DE3055_1, 3)
        tmpDE3432 = TratarTexto(DE3432, 70)
        tmpDE3436 = TratarTexto(DE3436, 70)
        ' The institution composite uses eight of the ten slots.
        tmpDEBankName = DEComp(tmpDE3433, tmpDE1131, tmpDE3055, tmpDE3434, tmpDE1131_1, tmpDE3055_1, tmpDE3432, tmpDE3436, "", "")
        tmpDE3207 = TratarTexto(DE3207, 3)

        ' FII is written only when DE3035 is non-empty; the account, institution and DE3207 may
        ' all be empty.
        If DE3035 <> "" Then
            'Chequear si el DataElement es Compuesto o Simple y generarlo
            tmpSegmento = tagFIIObli & DESimp(tmpDE3035) & tmpDEAccount & tmpDEBankName & DESimp(tmpDE3207) & "'"
            'Generar el Segmento
            EscribeSegmento(tmpSegmento)
        End If

    End Sub

    ''' <summary>
    ''' The 4-character tag precondition applies, and the composites are read flat by position. Any
    ''' component added to the writer shifts every later index here.
    ''' </summary>
    Public Sub SegmentFIIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3035 As String, ByRef DE3194 As String, ByRef DE3192 As String, ByRef DE3192_1 As String, ByRef DE6345 As String, ByRef DE3433 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3434 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3432 As String, ByRef DE3436 As String, ByRef DE3207 As String)
        Dim strTemp As String
        Dim arrSegment
        'Eliminar el Tag del Segmento
        strTemp = Right(Segment, Len(Segment) - 4)
        'Tokenización del Segmento (Documento 1.02.doc, Paginas  225)
        arrSegment = Split(strTemp, Delimiter)
        'Convertir los datos del segmento en la tabla destino
        If UBound(arrSegment) >= 0 Then DE3035 = arrSegment(0)
        If UBound(arrSegment) >= 1 Then DE3194 = arrSegment(1)
        If UBound(arrSegment) >= 2 Then DE3192 = arrSegment(2)
        If UBound(arrSegment) >= 3 Then DE3192_1 = arrSegment(3)
        If UBound(arrSegment) >= 4 Then DE6345 = arrSegment(4)
        If UBound(arrSegment) >= 5 Then DE3433 = arrSegment(5)
        If UBound(arrSegment) >= 6 Then DE1131 = arrSegment(6)
        If UBound(arrSegment) >= 7 Then DE3055 = arrSegment(7)
        If UBound(arrSegment) >= 8 Then DE3434 = arrSegment(8)
        If UBound(arrSegment) >= 9 Then DE1131_1 = arrSegment(9)
        If UBound(arrSegment) >= 10 Then DE3055_1 = arrSegment(10)
        If UBound(arrSegment) >= 11 Then DE3432 = arrSegment(11)
        If UBound(arrSegment) >= 12 Then DE3436 = arrSegment(12)
        If UBound(arrSegment) >= 13 Then DE3207 = arrSegment(13)
    End Sub
#End Region

End Class
