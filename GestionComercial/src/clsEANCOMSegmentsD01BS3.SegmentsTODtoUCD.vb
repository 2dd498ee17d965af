Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' Splits a TOD line into delivery-condition fields. Positions absent from the line do not
    ''' clear their outputs.
    ''' </summary>
    Sub SegmentTODRead(ByRef Segment As String, ByRef Delimiter As String, _
    ByRef DE4055 As String, ByRef DE4215 As String, ByRef DE4053 As String, _
    ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4052 As String, _
    ByRef DE4052_1 As String)

        '*******************************
        'SEGMENTO TOD - Secci¢n 25 Condiciones de entrega
        '*******************************
        'DE4055 - Condici¢n de entrega: cualificador
        'DE4215 - Condici¢n de entrega: descripci¢n
        'DE4053 - Condici¢n de entrega: c¢digo
        'DE1131 - Agencia de codificaci¢n
        'DE3055 - Tipo de c¢digo
        'DE4052 - Lugar de la entrega
        'DE4052_1 - Lugar de la entrega

        Dim SegArr As Object
        Dim Seg4 As String

        ' Drops the first four characters, the tag and its separator (for example "TOD+"). Segment
        ' must hold at least four characters, or Right fails on a negative length.
        Seg4 = Right(Segment, Len(Segment) - 4)
        ' Fields are found purely by position after one split on Delimiter. Any ' terminator still
        ' on the line ends up in the last field present, so the caller must strip it first.
        SegArr = Split(Seg4, Delimiter)
        ' Each output is set only when its position exists. Fields missing from a short segment
        ' keep whatever value the caller passed in, since every parameter is ByRef.
        If UBound(SegArr) >= 0 Then DE4055 = SegArr(0)
        If UBound(SegArr) >= 1 Then DE4215 = SegArr(1)
        If UBound(SegArr) >= 2 Then DE4053 = SegArr(2)
        If UBound(SegArr) >= 3 Then DE1131 = SegArr(3)
        If UBound(SegArr) >= 4 Then DE3055 = SegArr(4)
        If UBound(SegArr) >= 5 Then DE4052 = SegArr(5)
        If UBound(SegArr) >= 6 Then DE4052_1 = SegArr(6)

    End Sub

    ''' <summary>
    ''' Builds one TPL segment from a single composite of five padded values and writes it out.
    ''' </summary>
    Sub SegmentTPLWrite(ByRef DE8213 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
    ByRef DE8212 As String, ByRef DE8453 As String)

        '*******************************
        'SEGMENTO TPL - Secci¢n 27 Transporte
        '*******************************
        'DE8213 - Caracter¡sticas del transporte
        'DE1131 - Agencia de codificaci¢n
        'DE3055 - C¢digo de la agencia responsable del c¢digo
        'DE8212 - Identificaci¢n del medio de transporte
        'DE8453 - Nacionalidad del medio de transporte

        Dim Segment As String
        Dim FixSpacesDE8213 As String
        Dim FixSpacesDE1131 As String
        Dim FixSpacesDE3055 As String
        Dim FixSpacesDE8212 As String
        Dim FixSpacesDE8453 As String

        Segment = "TPL+"
        ' The second argument is the field length: 9 for DE8213, 17 for the agency, 3 for code
        ' fields and 35 for the transport identification.
        FixSpacesDE8213 = TratarTexto(DE8213, 9)
        FixSpacesDE1131 = TratarTexto(DE1131, 17)
        FixSpacesDE3055 = TratarTexto(DE3055, 3)
        FixSpacesDE8212 = TratarTexto(DE8212, 35)
        FixSpacesDE8453 = TratarTexto(DE8453, 3)

        ' DEComp always takes ten components, so the five unused slots are passed as empty
        ' strings.
        Segment = Segment + DEComp(FixSpacesDE8213, FixSpacesDE1131, FixSpacesDE3055, _
        FixSpacesDE8212, FixSpacesDE8453, "", "", "", "", "")

        Segment = Segment & "'"
        EscribeSegmento(Segment)

    End Sub

    Sub SegmentTPLRead(ByRef Segment As String, ByRef Delimiter As String, _
    ByRef DE8213 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
    ByRef DE8212 As String, ByRef DE8453 As String)

        '*******************************
        'SEGMENTO TPL - Secci¢n 27 Transporte
        '*******************************
        'DE8213 - Caracter¡sticas del transporte
        'DE1131 - Agencia de codificaci¢n
        'DE3055 - C¢digo de la agencia responsable del c¢digo
        'DE8212 - Identificaci¢n del medio de transporte
        'DE8453 - Nacionalidad del medio de transporte

        Dim SegArr As Object
        Dim Seg4 As String

        ' Same positional parsing as SegmentTODRead, including the four-character minimum length.
        Seg4 = Right(Segment, Len(Segment) - 4)
        SegArr = Split(Seg4, Delimiter)
        If UBound(SegArr) >= 0 Then DE8213 = SegArr(0)
        If UBound(SegArr) >= 1 Then DE1131 = SegArr(1)
        If UBound(SegArr) >= 2 Then DE3055 = SegArr(2)
        If UBound(SegArr) >= 3 Then DE8212 = SegArr(3)
        If UBound(SegArr) >= 4 Then DE8453 = SegArr(4)

    End Sub

    ''' <summary>
    ''' Writes a TRU segment of five simple elements, but only when a voyage reference is given.
    ''' </summary>
    Sub SegmentTRUWrite(ByRef DE7402 As String, ByRef DE1056 As String, ByRef DE1058 As String, _
    ByRef DE7175 As String, ByRef DE3055 As String)

        '*******************************
        'SEGMENTO TRU - Secci¢n 28 Referencias de viaje
        '*******************************
        'DE7402 - Referencia de viaje
        'DE1056 - N£mero que identifica la versi¢n del manifiesto
        'DE1058 - N£mero de revisi¢n del manifiesto
        'DE7175 - Cantidad de unidades en el viaje
        'DE3055 - C¢digo de agencia responsable

        Dim Segment As String

        ' Without a voyage reference nothing is written at all, even when the other TRU fields
        ' hold values.
        If DE7402 <> "" Then

            Dim FixSpacesDE7402 As String
            Dim FixSpacesDE1056 As String
            Dim FixSpacesDE1058 As String
            Dim FixSpacesDE7175 As String
            Dim FixSpacesDE3055 As String

            Segment = "TRU+"

            FixSpacesDE7402 = TratarTexto(DE7402, 35)
            ' Each value becomes its own simple data element in fixed order. DE1056 to DE3055 are
            ' appended even when empty, so later positions never shift.
            Segment = Segment & DESimp(FixSpacesDE7402)

            FixSpacesDE1056 = TratarTexto(DE1056, 9)
            Segment = Segment & DESimp(FixSpacesDE1056)

            FixSpacesDE1058 = TratarTexto(DE1058, 9)
            Segment = Segment & DESimp(FixSpacesDE1058)

            FixSpacesDE7175 = TratarTexto(DE7175, 7)
            Segment = Segment & DESimp(FixSpacesDE7175)

            FixSpacesDE3055 = TratarTexto(DE3055, 3)
            Segment = Segment & DESimp(FixSpacesDE3055)

            Segment = Segment & "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    Sub SegmentTRURead(ByRef Segment As String, ByRef Delimiter As String, _
    ByRef DE7402 As String, ByRef DE1056 As String, ByRef DE1058 As String, _
    ByRef DE7175 As String, ByRef DE3055 As String)

        '*******************************
        'SEGMENTO TRU - Secci¢n 28 Referencias de viaje
        '*******************************
        'DE7402 - Referencia de viaje
        'DE1056 - N£mero que identifica la versi¢n del manifiesto
        'DE1058 - N£mero de revisi¢n del manifiesto
        'DE7175 - Cantidad de unidades en el viaje
        'DE3055 - C¢digo de agencia responsable

        Dim SegArr As Object
        Dim Seg4 As String

        ' Same positional parsing as SegmentTODRead, including the four-character minimum length.
        Seg4 = Right(Segment, Len(Segment) - 4)
        SegArr = Split(Seg4, Delimiter)
        If UBound(SegArr) >= 0 Then DE7402 = SegArr(0)
        If UBound(SegArr) >= 1 Then DE1056 = SegArr(1)
        If UBound(SegArr) >= 2 Then DE1058 = SegArr(2)
        If UBound(SegArr) >= 3 Then DE7175 = SegArr(3)
        If UBound(SegArr) >= 4 Then DE3055 = SegArr(4)

    End Sub

    ''' <summary>
    ''' Writes one TSR segment made of four composites, each holding a code followed by its agency
    ''' fields.
    ''' </summary>
    Sub SegmentTSRWrite(ByRef DE4065 As String, ByRef DE1131 As String, _
    ByRef DE3055 As String, ByRef DE7273 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, _
    ByRef DE7273_1 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, _
    ByRef DE4219 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, _
    ByRef DE7085 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)

        '*******************************
        'SEGMENTO TSR - Secci¢n 29 Condiciones de transporte
        '*******************************
        'DE4065 - C¢digo clase de servicio
        'DE1131 - Agencia de codificaci¢n
        'DE3055 - C¢digo de la agencia responsable del c¢digo
        'DE7273 - Servicio solicitado (especial)
        'DE1131_1 - Agencia de codificaci¢n
        'DE3055_1 - C¢digo de agencia responsable
        'DE7273_1 - Servicio solicitado (especial)
        'DE1131_2 - Agencia de codificaci¢n
        'DE3055_2 - C¢digo de agencia responsable
        'DE4219 - Condiciones de transporte, c¢digo
        'DE1131_3 - Agencia de codificaci¢n
        'DE3055_3 - C¢digo de agencia responsable
        'DE7085 - Tipo de servicio
        'DE1131_4 - Agencia de codificaci¢n
        'DE3055_4 - C¢digo de agencia responsable


        Dim Segment As String
        Dim FixSpacesDE4065 As String
        Dim FixSpacesDE1131 As String
        Dim FixSpacesDE3055 As String
        Dim FixSpacesDE7273 As String
        Dim FixSpacesDE1131_1 As String
        Dim FixSpacesDE3055_1 As String
        Dim FixSpacesDE7273_1 As String
        Dim FixSpacesDE1131_2 As String
        Dim FixSpacesDE3055_2 As String
        Dim FixSpacesDE4219 As String
        Dim FixSpacesDE1131_3 As String
        Dim FixSpacesDE3055_3 As String
        Dim FixSpacesDE7085 As String
        Dim FixSpacesDE1131_4 As String
        Dim FixSpacesDE3055_4 As String

        ' The four composites are appended in fixed order: service class, requested services,
        ' transport conditions and service type. A reader maps them back by position, so this
        ' order must not change.
        Segment = "TSR+"

        'DE4065 - C¢digo clase de servicio
        'DE1131 - Agencia de codificaci¢n
        'DE3055 - C¢digo de la agencia responsable del c¢digo
        FixSpacesDE4065 = TratarTexto(DE4065, 3)
        FixSpacesDE1131 = TratarTexto(DE1131, 17)
        FixSpacesDE3055 = TratarTexto(DE3055, 3)
        ' Only the first three of the ten composite slots carry data here. The remaining seven are
        ' passed empty.
        Segment = Segment & DEComp(FixSpacesDE4065, FixSpacesDE1131, FixSpacesDE3055, _
        "", "", "", "", _
        "", "", "")

        'DE7273 - Servicio solicitado (especial)
        'DE1131_1 - Agencia de codificaci¢n
        'DE3055_1 - C¢digo de agencia responsable
        'DE7273_1 - Servicio solicitado (especial)
        'DE1131_2 - Agencia de codificaci¢n
        'DE3055_2 - C¢digo de agencia responsable
        FixSpacesDE7273 = TratarTexto(DE7273, 3)
        FixSpacesDE1131_1 = TratarTexto(DE1131_1, 17)
        FixSpacesDE3055_1 = TratarTexto(DE3055_1, 3)
        FixSpacesDE7273_1 = TratarTexto(DE7273_1, 3)
        FixSpacesDE1131_2 = TratarTexto(DE1131_2, 17)
        FixSpacesDE3055_2 = TratarTexto(DE3055_2, 3)
        ' Both requested services share one composite, six values in a row, rather than being
        ' written as two composites.
        Segment = Segment & DEComp(FixSpacesDE7273, FixSpacesDE1131_1, FixSpacesDE3055_1, _
        FixSpacesDE7273_1, FixSpacesDE1131_2, FixSpacesDE3055_2, _
        "", "", "", "")

        'DE4219 - Condiciones de transporte, c¢digo
        'DE1131_3 - Agencia de codificaci¢n
        'DE3055_3 - C¢digo de agencia responsable
        FixSpacesDE4219 = TratarTexto(DE4219, 3)
        FixSpacesDE1131_3 = TratarTexto(DE1131_3, 17)
        FixSpacesDE3055_3 = TratarTexto(DE3055_3, 3)
        Segment = Segment & DEComp(FixSpacesDE4219, FixSpacesDE1131_3, FixSpacesDE3055_3, _
        "", "", "", "", _
        "", "", "")

        'DE7085 - Tipo de servicio
        'DE1131_4 - Agencia de codificaci¢n
        'DE3055_4 - C¢digo de agencia responsable
        FixSpacesDE7085 = TratarTexto(DE7085, 3)
        FixSpacesDE1131_4 = TratarTexto(DE1131_4, 17)
        FixSpacesDE3055_4 = TratarTexto(DE3055_4, 3)
        Segment = Segment & DEComp(FixSpacesDE7085, FixSpacesDE1131_4, FixSpacesDE3055_4, _
        "", "", "", "", _
        "", "", "")

        ' Every segment is closed with the ' terminator before it is handed to EscribeSegmento.
        Segment = Segment & "'"
        EscribeSegmento(Segment)

    End Sub

    Sub SegmentTSRRead(ByRef Segment As String, ByRef Delimiter As String, _
    ByRef DE4065 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
    ByRef DE7273 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, _
    ByRef DE7273_1 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, _
    ByRef DE4219 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, _
    ByRef DE7085 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)

        '*******************************
        'SEGMENTO TSR - Secci¢n 29 Condiciones de transporte
        '*******************************
        'DE4065 - C¢digo clase de servicio
        'DE1131 - Agencia de codificaci¢n
        'DE3055 - C¢digo de la agencia responsable del c¢digo
        'DE7273 - Servicio solicitado (especial)
        'DE1131_1 - Agencia de codificaci¢n
        'DE3055_1 - C¢digo de agencia responsable
        'DE7273_1 - Servicio solicitado (especial)
        'DE1131_2 - Agencia de codificaci¢n
        'DE3055_2 - C¢digo de agencia responsable
        'DE4219 - Condiciones de transporte, c¢digo
        'DE1131_3 - Agencia de codificaci¢n
        'DE3055_3 - C¢digo de agencia responsable
        'DE7085 - Tipo de servicio
        'DE1131_4 - Agencia de codificaci¢n
        'DE3055_4 - C¢digo de agencia responsable

        Dim SegArr As Object
        Dim Seg4 As String

        ' Same positional parsing as SegmentTODRead. Fifteen positions are read, and any beyond
        ' the end of the segment are left unchanged.
        Seg4 = Right(Segment, Len(Segment) - 4)
        SegArr = Split(Seg4, Delimiter)
        ' Positions 0-2 are the service class composite, 3-8 the two requested services, 9-11 the
        ' transport conditions and 12-14 the service type. This is the same order as the
        ' parameters of SegmentTSRWrite.
        If UBound(SegArr) >= 0 Then DE4065 = SegArr(0)
        If UBound(SegArr) >= 1 Then DE1131 = SegArr(1)
        If UBound(SegArr) >= 2 Then DE3055 = SegArr(2)
        If UBound(SegArr) >= 3 Then DE7273 = SegArr(3)
        If UBound(SegArr) >= 4 Then DE1131_1 = SegArr(4)
        If UBound(SegArr) >= 5 Then DE3055_1 = SegArr(5)
        If UBound(SegArr) >= 6 Then DE7273_1 = SegArr(6)
        If UBound(SegArr) >= 7 Then DE1131_2 = SegArr(7)
        If UBound(SegArr) >= 8 Then DE3055_2 = SegArr(8)
        If UBound(SegArr) >= 9 Then DE4219 = SegArr(9)
        If UBound(SegArr) >= 10 Then DE1131_3 = SegArr(10)
        If UBound(SegArr) >= 11 Then DE3055_3 = SegArr(11)
        If UBound(SegArr) >= 12 Then DE7085 = SegArr(12)
        If UBound(SegArr) >= 13 Then DE1131_4 = SegArr(13)
        If UBound(SegArr) >= 14 Then DE3055_4 = SegArr(14)

    End Sub

    ''' <summary>
    ''' Writes a UCD segment holding the rate qualifier and a composite of rate and decimal point.
    ''' </summary>
    Sub SegmentUCDWrite(ByRef DE0085 As String, ByRef DE0098 As String, ByRef DE0104 As String)

        '*******************************
        'SEGMENTO UCD - Secci¢n 31 - Informaci¢n de divisa
        '*******************************
        'DE0085 - Cualificador de tipo de cambio de divisa
        'DE0098 - N£meros de tipos de cambio
        'DE0104 - Punto decimal del tipo de cambio

        Dim Segment As String
        Dim FixSpacesDE0085 As String

        ' The segment is skipped unless both the qualifier and the rate are present. DE0104 on its
        ' own never produces a UCD.
        If DE0085 <> "" And DE0098 <> "" Then

            Segment = "UCD+"

            FixSpacesDE0085 = TratarTexto(DE0085, 3)
            Segment = Segment & DESimp(FixSpacesDE0085)

            ' DE0098 and DE0104 go into the composite as given, without the TratarTexto length
            ' treatment that DE0085 gets.
            Segment = Segment & DEComp(DE0098, DE0104, "", "", _
            "", "", "", _
            "", "", "")


            Segment = Segment & "'"
            EscribeSegmento(Segment)

        End If

    End Sub

    Sub SegmentUCDRead(ByRef Segment As String, ByRef Delimiter As String, _
    ByRef DE0085 As String, ByRef DE0098 As String, ByRef DE0104 As String)

        '*******************************
        'SEGMENTO UCD - Secci¢n 31 - Informaci¢n de divisa
        '*******************************
        'DE0085 - Cualificador de tipo de cambio de divisa
        'DE0098 - N£meros de tipos de cambio
        'DE0104 - Punto decimal del tipo de cambio

        Dim SegArr As Object
        Dim Seg4 As String

        ' Same positional parsing as SegmentTODRead. Only the first three positions are read, and
        ' anything after them is ignored.
        Seg4 = Right(Segment, Len(Segment) - 4)
        SegArr = Split(Seg4, Delimiter)
        If UBound(SegArr) >= 0 Then DE0085 = SegArr(0)
        If UBound(SegArr) >= 1 Then DE0098 = SegArr(1)
        If UBound(SegArr) >= 2 Then DE0104 = SegArr(2)

    End Sub

End Class
