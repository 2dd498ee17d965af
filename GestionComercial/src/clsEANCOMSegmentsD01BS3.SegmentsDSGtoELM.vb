' Builds and parses the EANCOM segments DSG, DSI, DTM, EDT, EFI and ELM as single strings. Each
' Write method starts with the three-letter tag plus "+" and then adds each element. Simple
' elements go through DESimp and composites through DEComp, and most values are first passed
' through TratarTexto with a per-field number. The segment ends with "'" and is handed to
' EscribeSegmento. The Read methods work in reverse: they drop the first four characters, split
' the rest on the caller's delimiter and copy the pieces into the ByRef outputs in the same order
' the matching Write method takes them. The Write methods only read their ByRef arguments.
Partial Public Class clsEANCOMSegmentsD01BS3
#Region " SEGMENT DSG (Datos de Firmas Digitales) "

    Public Sub SegmentDSGWrite(ByRef DE6085 As String, ByRef DE6083 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE6082 As String)


        Dim strSegment As String

        Dim ElementoSimple As String
        Dim ElementoCompuesto As String

        ' The segment is written only when the first element has a value; an empty DE6085 means
        ' nothing is written, whatever the other arguments hold.
        If DE6085 <> "" Then

            strSegment = "DSG+"

            ElementoSimple = Me.DESimp(Me.TratarTexto(DE6085, 3))
            ' DEComp always receives ten component slots, so the four used components are followed
            ' by six empty strings.
            ElementoCompuesto = Me.DEComp(Me.TratarTexto(DE6083, 8), Me.TratarTexto(DE1131, 17), Me.TratarTexto(DE3055, 3), Me.TratarTexto(DE6082, 70), "", "", "", "", "", "")

            ' The simple element comes before the composite, and the closing "'" ends the segment.
            strSegment = strSegment & ElementoSimple & ElementoCompuesto & "'"

            EscribeSegmento(strSegment)

        End If


    End Sub

    Public Sub SegmentDSGRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6085 As String, ByRef DE6083 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE6082 As String)

        Dim rest As String
        Dim Campos

        ' Right keeps everything after the tag and its separator, so "DSG+" is stripped; a segment
        ' shorter than four characters gives a negative length, and Right raises an
        ' ArgumentException.
        rest = Right(Segment, Len(Segment) - 4)
        Campos = Split(rest, Delimiter) ' Obtengo un vector con los datos que me interesan

        ' Each UBound check lets a shorter segment through: outputs past the last piece keep the
        ' value the caller passed in rather than being cleared.
        If UBound(Campos) >= 0 Then DE6085 = Campos(0)
        If UBound(Campos) >= 1 Then DE6083 = Campos(1)
        If UBound(Campos) >= 2 Then DE1131 = Campos(2)
        If UBound(Campos) >= 3 Then DE3055 = Campos(3)
        If UBound(Campos) >= 4 Then DE6082 = Campos(4)


    End Sub

#End Region

#Region " SEGMENT DSI (Detalles Firmas Digitales) "

    Public Sub SegmentDSIWrite(ByRef DE1520 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE1050 As String, ByRef DE1159 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE1060 As String)


        Dim strSegment As String

        ' As with DSG, an empty DE1520 suppresses the whole segment.
        If DE1520 <> "" Then

            ' Six elements in order: two composites, a simple element, a third composite and a
            ' closing simple element; DE1131/DE3055 and DE1131_1/DE3055_1 fill the same component
            ' pair in two different composites.
            strSegment = "DSI+" & _
                         Me.DEComp(Me.TratarTexto(DE1520, 35), Me.TratarTexto(DE7405, 3), "", "", "", "", "", "", "", "") & _
                         Me.DEComp(Me.TratarTexto(DE3039, 35), Me.TratarTexto(DE1131, 17), Me.TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & _
                         Me.DESimp(Me.TratarTexto(DE4405, 3)) & _
                         Me.DEComp(Me.TratarTexto(DE1050, 10), Me.TratarTexto(DE1159, 3), Me.TratarTexto(DE1131_1, 17), Me.TratarTexto(DE3055_1, 3), "", "", "", "", "", "") & _
                         Me.DESimp(Me.TratarTexto(DE1060, 6)) & _
                         "'"

            EscribeSegmento(strSegment)

        End If


    End Sub

    Public Sub SegmentDSIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1520 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE1050 As String, ByRef DE1159 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE1060 As String)

        Dim rest As String
        Dim Campos

        rest = Right(Segment, Len(Segment) - 4)
        Campos = Split(rest, Delimiter) ' Obtengo un vector con los datos que me interesan

        ' The eleven outputs map onto pieces 0 through 10 in parameter order; one delimiter splits
        ' every piece, so the mapping is purely by position.
        If UBound(Campos) >= 0 Then DE1520 = Campos(0)
        If UBound(Campos) >= 1 Then DE7405 = Campos(1)
        If UBound(Campos) >= 2 Then DE3039 = Campos(2)
        If UBound(Campos) >= 3 Then DE1131 = Campos(3)
        If UBound(Campos) >= 4 Then DE3055 = Campos(4)
        If UBound(Campos) >= 5 Then DE4405 = Campos(5)
        If UBound(Campos) >= 6 Then DE1050 = Campos(6)
        If UBound(Campos) >= 7 Then DE1159 = Campos(7)
        If UBound(Campos) >= 8 Then DE1131_1 = Campos(8)
        If UBound(Campos) >= 9 Then DE3055_1 = Campos(9)
        If UBound(Campos) >= 10 Then DE1060 = Campos(10)


    End Sub

#End Region

    Public Sub SegmentDTMWrite(ByRef DE2005 As String, ByRef DE2380 As String, ByRef DE2379 As String)


        Dim strSegment As String

        ' The segment is written only when DE2005 is non-empty, and it holds one composite of
        ' three components.
        If DE2005 <> "" Then

            strSegment = "DTM+" & _
                         Me.DEComp(Me.TratarTexto(DE2005, 3), Me.TratarTexto(DE2380, 35), Me.TratarTexto(DE2379, 3), "", "", "", "", "", "", "") & _
                         "'"

            EscribeSegmento(strSegment)

        End If


    End Sub

    Public Sub SegmentDTMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE2005 As String, ByRef DE2380 As String, ByRef DE2379 As String)

        Dim rest As String
        Dim Campos

        ' Example: Segment "DTM+A:B:C" with Delimiter ":" gives rest "A:B:C" and Campos
        ' {"A","B","C"}, with UBound 2, so all three outputs are set; "DTM+A" would set only
        ' DE2005.
        rest = Right(Segment, Len(Segment) - 4)
        Campos = Split(rest, Delimiter) ' Obtengo un vector con los datos que me interesan

        If UBound(Campos) >= 0 Then DE2005 = Campos(0)
        If UBound(Campos) >= 1 Then DE2380 = Campos(1)
        If UBound(Campos) >= 2 Then DE2379 = Campos(2)


    End Sub

    Public Sub SegmentEDTWrite(ByRef DE6178 As String, ByRef DE9026 As String, ByRef DE9031 As String, ByRef DE4447 As String)

        ' Unlike the guarded writers, EDT is written on every call, even when all arguments are
        ' empty; DE6178 goes to DESimp without TratarTexto, while the other three pass through it.
        Dim strSegment As String = "EDT+" & DESimp(DE6178) & _
                          DESimp(Me.TratarTexto(DE9026, 35)) & _
                          DESimp(Me.TratarTexto(DE9031, 3)) & _
                          DESimp(Me.TratarTexto(DE4447, 3)) & _
                          "'"
        Me.EscribeSegmento(strSegment)

    End Sub

    Public Sub SegmentEDTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6178 As String, ByRef DE9026 As String, ByRef DE9031 As String, ByRef DE4447 As String)

        Dim rest As String
        Dim Campos

        rest = Right(Segment, Len(Segment) - 4)
        Campos = Split(rest, Delimiter) ' Obtengo un vector con los datos que me interesan

        If UBound(Campos) >= 0 Then DE6178 = Campos(0)
        If UBound(Campos) >= 1 Then DE9026 = Campos(1)
        If UBound(Campos) >= 2 Then DE9031 = Campos(2)
        If UBound(Campos) >= 3 Then DE4447 = Campos(3)

    End Sub

#Region " SEGMENT EFI (ESPECIFICACIONES DE TRATAMIENTO A NIVEL DE CABECERA DE MENSAJE) "

    Public Sub SegmentEFIWrite(ByRef DE1508 As String, ByRef DE7008 As String, ByRef DE1516 As String, ByRef DE1056 As String, ByRef DE1503 As String, ByRef DE1502 As String, ByRef DE1050 As String, ByRef DE9450 As String)


        Dim strSegment As String


        ' EFI has no emptiness guard, so the segment is written on every call; it carries two
        ' composites followed by two simple elements.
        strSegment = "EFI+" & _
                     Me.DEComp(Me.TratarTexto(DE1508, 35), Me.TratarTexto(DE7008, 256), "", "", "", "", "", "", "", "") & _
                     Me.DEComp(Me.TratarTexto(DE1516, 17), Me.TratarTexto(DE1056, 9), Me.TratarTexto(DE1503, 3), Me.TratarTexto(DE1502, 35), "", "", "", "", "", "") & _
                     Me.DESimp(Me.TratarTexto(DE1050, 10)) & _
                     Me.DESimp(Me.TratarTexto(DE9450, 35)) & _
                     "'"

        EscribeSegmento(strSegment)


    End Sub

    Public Sub SegmentEFIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1508 As String, ByRef DE7008 As String, ByRef DE1516 As String, ByRef DE1056 As String, ByRef DE1503 As String, ByRef DE1502 As String, ByRef DE1050 As String, ByRef DE9450 As String)

        Dim rest As String
        Dim Campos

        rest = Right(Segment, Len(Segment) - 4)
        Campos = Split(rest, Delimiter) ' Obtengo un vector con los datos que me interesan

        ' The eight pieces map in order onto the two-component composite, the four-component
        ' composite and the two simple elements.
        If UBound(Campos) >= 0 Then DE1508 = Campos(0)
        If UBound(Campos) >= 1 Then DE7008 = Campos(1)
        If UBound(Campos) >= 2 Then DE1516 = Campos(2)
        If UBound(Campos) >= 3 Then DE1056 = Campos(3)
        If UBound(Campos) >= 4 Then DE1503 = Campos(4)
        If UBound(Campos) >= 5 Then DE1502 = Campos(5)
        If UBound(Campos) >= 6 Then DE1050 = Campos(6)
        If UBound(Campos) >= 7 Then DE9450 = Campos(7)

    End Sub

#End Region

#Region " SEGMENT ELM (DATOS EDI MIGRADOS) "

    Public Sub SegmentELMWrite(ByRef DE9150 As String, ByRef DE9153 As String, ByRef DE9155 As String, ByRef DE9156 As String, ByRef DE9158 As String, ByRef DE9161 As String, ByRef DE1507 As String, ByRef DE4513 As String, ByRef DE6432 As String)


        Dim strSegment As String

        ' Nothing is written when DE9150 is empty.
        If DE9150 <> "" Then

            ' Nine simple elements in fixed order; DE9156, DE9158 and DE6432 go to DESimp directly
            ' with no TratarTexto call, and the rest are passed through it first.
            strSegment = "ELM+" & _
                         Me.DESimp(Me.TratarTexto(DE9150, 4)) & _
                         Me.DESimp(Me.TratarTexto(DE9153, 3)) & _
                         Me.DESimp(Me.TratarTexto(DE9155, 3)) & _
                         Me.DESimp(DE9156) & _
                         Me.DESimp(DE9158) & _
                         Me.DESimp(Me.TratarTexto(DE9161, 3)) & _
                         Me.DESimp(Me.TratarTexto(DE1507, 3)) & _
                         Me.DESimp(Me.TratarTexto(DE4513, 3)) & _
                         Me.DESimp(DE6432) & _
                         "'"

            EscribeSegmento(strSegment)

        End If


    End Sub

#End Region



End Class
