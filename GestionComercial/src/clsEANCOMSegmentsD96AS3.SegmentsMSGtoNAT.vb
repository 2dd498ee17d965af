Partial Public Class clsEANCOMSegmentsD96AS3

#Region "SEGMENTO MSG"

    ''' <summary>
    ''' Writes an MSG segment only when DE1475, DE1056, DE1058 and DE1476 all hold text. Otherwise
    ''' nothing is written and no error is raised. Each value is cut to the length passed to
    ''' TratarTexto before it is added.
    ''' </summary>
    Public Sub SegmentMSGWrite(ByRef DE1475 As String, ByRef DE1056 As String, ByRef DE1058 As String, ByRef DE1476 As String, ByRef DE1523 As String, ByRef DE1060 As String, ByRef DE1507 As String, ByRef DE4513 As String)

        '------------------------------------------------------------------------------------------------------
        ' Tag:  MSG
        ' Name: Mensaje
        ' M/1:  Segmento de cabecera de mensaje
        '------------------------------------------------------------------------------------------------------


        Dim Segment As String


        '//// validamos que no efectue la llamada al procedimiento de escritura sin datos
        If DE1475 = "" Then Exit Sub
        ' One empty value among these three is enough to skip the whole segment.
        If DE1056 = "" Or DE1058 = "" Or DE1476 = "" Then Exit Sub

        '//S*/ Segmento
        Segment = "MSG+"
        '//C*01/ Componente de metodo de fabricación del mensaje.
        Segment = Segment & DEComp(TratarTexto(DE1475, 6), TratarTexto(DE1056, 9), TratarTexto(DE1058, 9), TratarTexto(DE1476, 2), TratarTexto(DE1523, 6), TratarTexto(DE1060, 6), "", "", "", "")
        '//E*01/ Codigo de Servicio
        Segment = Segment & DESimp(TratarTexto(DE1507, 3))
        '//E*02/ Version de servicio local
        Segment = Segment & DESimp(TratarTexto(DE4513, 3))
        ' The apostrophe ends the segment and is added after every element, so EscribeSegmento
        ' receives the whole segment at once.
        Segment = Segment & "'"
        EscribeSegmento(Segment)


    End Sub

    ''' <summary>
    ''' Parses an MSG segment into the ByRef fields by position. A field whose position is missing
    ''' keeps the value the caller passed in, so clear the fields first if old values must not
    ''' survive.
    ''' </summary>
    Public Sub SegmentMSGRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1475 As String, ByRef DE1056 As String, ByRef DE1058 As String, ByRef DE1476 As String, ByRef DE1523 As String, ByRef DE1060 As String, ByRef DE1507 As String, ByRef DE4513 As String)

        '------------------------------------------------------------------------------------------------------
        ' Tag:  MSG
        ' Name: Mensaje
        ' M/1:  Segmento de cabecera de mensaje
        '------------------------------------------------------------------------------------------------------

        Dim Segarr As Object
        Dim Dat As String

        ' Drops the four-character tag and separator, so "MSG+A+B" leaves "A+B". A segment shorter
        ' than four characters makes the length negative, and Right raises an error.
        Dat = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        ' Components and elements are split on this one delimiter, so every index below counts
        ' both in order. A closing apostrophe left on the text ends up in the last field read.
        Segarr = Split(Dat, Delimiter)


        '//S*/ Segmento
        '//C*01/ Componente de metodo de fabricación del mensaje.
        If UBound(Segarr) >= 0 Then DE1475 = Segarr(0)
        If UBound(Segarr) >= 1 Then DE1056 = Segarr(1)
        If UBound(Segarr) >= 2 Then DE1058 = Segarr(2)
        If UBound(Segarr) >= 3 Then DE1476 = Segarr(3)
        If UBound(Segarr) >= 4 Then DE1523 = Segarr(4)
        If UBound(Segarr) >= 5 Then DE1060 = Segarr(5)
        '//E*01/ Codigo de Servicio
        If UBound(Segarr) >= 6 Then DE1507 = Segarr(6)
        '//E*02/ Version de servicio local
        If UBound(Segarr) >= 7 Then DE4513 = Segarr(7)

    End Sub

#End Region

#Region "SEGMENTO NAD"

    ''' <summary>
    ''' Writes a NAD segment only when the party qualifier DE3035 holds text. The other fields may
    ''' be empty.
    ''' </summary>
    Public Sub SegmentNADWrite(ByRef DE3035 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3124 As String, ByRef DE3124_1 As String, ByRef DE3124_2 As String, ByRef DE3124_3 As String, ByRef DE3124_4 As String, ByRef DE3036 As String, ByRef DE3036_1 As String, ByRef DE3036_2 As String, ByRef DE3036_3 As String, ByRef DE3036_4 As String, ByRef DE3045 As String, ByRef DE3042 As String, ByRef DE3042_1 As String, ByRef DE3042_2 As String, ByRef DE3042_3 As String, ByRef DE3164 As String, ByRef DE3229 As String, ByRef DE3251 As String, ByRef DE3207 As String)

        '------------------------------------------------------------------------------------------------------
        ' Tag:  NAD
        ' Name: Nombre y Dirección
        ' M/1:  Segmento de Nombre y Dirección
        '------------------------------------------------------------------------------------------------------

        Dim Segment As String


        '//// validamos que no efectue la llamada al procedimiento de escritura sin datos
        If DE3035 = "" Then Exit Sub

        '//S*/ Segmento
        Segment = "NAD+"
        '//E*01/ Calificador de Parte
        Segment = Segment & DESimp(TratarTexto(DE3035, 3))
        '//C*02/ Identificacion de Parte
        Segment = Segment & DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "")
        '//C*03/ Informacion de intercambio de departamento o departamento alterno
        Segment = Segment & DEComp(TratarTexto(DE3124, 35), TratarTexto(DE3124_1, 35), TratarTexto(DE3124_2, 35), TratarTexto(DE3124_3, 35), TratarTexto(DE3124_4, 35), "", "", "", "", "")
        '//C*04/ Nombre y dirección
        Segment = Segment & DEComp(TratarTexto(DE3036, 35), TratarTexto(DE3036_1, 35), TratarTexto(DE3036_2, 35), TratarTexto(DE3036_3, 35), TratarTexto(DE3036_4, 35), TratarTexto(DE3045, _
                                                                                                                                                                                     3), "", "", "", "")
        '//C*05/ Nombre y lugar de calificación
        Segment = Segment & DEComp(TratarTexto(DE3042, 35), TratarTexto(DE3042_1, 35), TratarTexto(DE3042_2, 35), TratarTexto(DE3042_3, 35), "", "", "", "", "", "")
        '//E*06/ Subdivisión del país (identificada)
        Segment = Segment & DESimp(TratarTexto(DE3164, 35))
        '//E*07/ Código postal
        Segment = Segment & DESimp(TratarTexto(DE3229, 9))
        '//E*08/ Código del país
        Segment = Segment & DESimp(TratarTexto(DE3251, 9))
        '//E*09/ Servicio de código de la función de la empresa
        Segment = Segment & DESimp(TratarTexto(DE3207, 3))
        Segment = Segment & "'"
        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' Reads a NAD segment by position. Index 0 is the qualifier, 1-3 party identification, 4-8 the
    ''' C*03 composite, 9-14 name and address, 15-18 the C*05 composite and 19-22 the single
    ''' elements.
    ''' </summary>
    Public Sub SegmentNADRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3035 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3124 As String, ByRef DE3124_1 As String, ByRef DE3124_2 As String, ByRef DE3124_3 As String, ByRef DE3124_4 As String, ByRef DE3036 As String, ByRef DE3036_1 As String, ByRef DE3036_2 As String, ByRef DE3036_3 As String, ByRef DE3036_4 As String, ByRef DE3045 As String, ByRef DE3042 As String, ByRef DE3042_1 As String, ByRef DE3042_2 As String, ByRef DE3042_3 As String, ByRef DE3164 As String, ByRef DE3229 As String, ByRef DE3251 As String, ByRef DE3207 As String)

        '------------------------------------------------------------------------------------------------------
        ' Tag:  NAD
        ' Name: Nombre y Dirección
        ' M/1:  Segmento de Nombre y Dirección
        '------------------------------------------------------------------------------------------------------

        Dim Segarr As Object
        Dim Dat As String

        Dat = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        ' These fixed indices assume each composite in the text has exactly the components listed
        ' here. One more or one fewer shifts every later field.
        Segarr = Split(Dat, Delimiter)


        '//S*/ Segmento
        '//E*01/ Calificador de Parte
        If UBound(Segarr) >= 0 Then DE3035 = Segarr(0)
        '//C*02/ Identificacion de Parte
        If UBound(Segarr) >= 1 Then DE3039 = Segarr(1)
        If UBound(Segarr) >= 2 Then DE1131 = Segarr(2)
        If UBound(Segarr) >= 3 Then DE3055 = Segarr(3)
        '//C*03/ Informacion de intercambio de departamento o departamento alterno
        If UBound(Segarr) >= 4 Then DE3124 = Segarr(4)
        If UBound(Segarr) >= 5 Then DE3124_1 = Segarr(5)
        If UBound(Segarr) >= 6 Then DE3124_2 = Segarr(6)
        If UBound(Segarr) >= 7 Then DE3124_3 = Segarr(7)
        If UBound(Segarr) >= 8 Then DE3124_4 = Segarr(8)
        '//C*04/ Nombre y dirección
        If UBound(Segarr) >= 9 Then DE3036 = Segarr(9)
        If UBound(Segarr) >= 10 Then DE3036_1 = Segarr(10)
        If UBound(Segarr) >= 11 Then DE3036_2 = Segarr(11)
        If UBound(Segarr) >= 12 Then DE3036_3 = Segarr(12)
        If UBound(Segarr) >= 13 Then DE3036_4 = Segarr(13)
        ' DE3045 is the sixth component of the name-and-address composite, so it sits at 14 and
        ' C*05 starts at 15.
        If UBound(Segarr) >= 14 Then DE3045 = Segarr(14)
        '//C*05/ Nombre y lugar de calificación
        If UBound(Segarr) >= 15 Then DE3042 = Segarr(15)
        If UBound(Segarr) >= 16 Then DE3042_1 = Segarr(16)
        If UBound(Segarr) >= 17 Then DE3042_2 = Segarr(17)
        If UBound(Segarr) >= 18 Then DE3042_3 = Segarr(18)
        '//E*06/ Subdivisión del país (identificada)
        If UBound(Segarr) >= 19 Then DE3164 = Segarr(19)
        '//E*07/ Código postal
        If UBound(Segarr) >= 20 Then DE3229 = Segarr(20)
        '//E*08/ Código del país
        If UBound(Segarr) >= 21 Then DE3251 = Segarr(21)
        '//E*09/ Servicio de código de la función de la empresa
        If UBound(Segarr) >= 22 Then DE3207 = Segarr(22)

    End Sub

#End Region

#Region "SEGMENTO NAT"

    ''' <summary>
    ''' Writes a NAT segment only when the nationality qualifier DE3493 holds text. DE3292 is cut to
    ''' 35 characters and the other components to 3.
    ''' </summary>
    Public Sub SegmentNATWrite(ByRef DE3493 As String, ByRef DE3293 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3292 As String)

        '------------------------------------------------------------------------------------------------------
        ' Tag:  NAT
        ' Name: Nacionalidad
        ' M/1:  Segmento de Nacionalidad
        '------------------------------------------------------------------------------------------------------

        Dim Segment As String


        '//// validamos que no efectue la llamada al procedimiento de escritura sin datos
        If DE3493 = "" Then Exit Sub

        '//S*/ Segmento
        Segment = "NAT+"
        '//E*01/ Calificador de nacionalidad
        Segment = Segment & DESimp(TratarTexto(DE3493, 3))
        '//C*02/ Código del país
        Segment = Segment & DEComp(TratarTexto(DE3293, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3292, 35), "", "", "", "", "", "")
        Segment = Segment & "'"
        ' Reached only after the guard passes, so an empty qualifier writes nothing.
        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' Reads a NAT segment by position. Index 0 is the qualifier and 1-4 the country composite.
    ''' Missing positions leave the caller's values unchanged.
    ''' </summary>
    Public Sub SegmentNATRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3493 As String, ByRef DE3293 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3292 As String)

        '------------------------------------------------------------------------------------------------------
        ' Tag:  NAT
        ' Name: Nacionalidad
        ' M/1:  Segmento de Nacionalidad
        '------------------------------------------------------------------------------------------------------

        Dim Segarr As Object
        Dim Dat As String

        ' Same four-character prefix removal as the other readers. Shorter input raises an error.
        Dat = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        Segarr = Split(Dat, Delimiter)


        '//S*/ Segmento
        '//E*01/ Calificador de nacionalidad
        If UBound(Segarr) >= 0 Then DE3493 = Segarr(0)
        '//C*02/ Código del país
        If UBound(Segarr) >= 1 Then DE3293 = Segarr(1)
        If UBound(Segarr) >= 2 Then DE1131 = Segarr(2)
        If UBound(Segarr) >= 3 Then DE3055 = Segarr(3)
        If UBound(Segarr) >= 4 Then DE3292 = Segarr(4)

    End Sub

#End Region

End Class
