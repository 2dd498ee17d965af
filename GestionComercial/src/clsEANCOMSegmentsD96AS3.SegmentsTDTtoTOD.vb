' Writes and reads the EANCOM TDT, TEM, TMD, TMP and TOD segments of the D96A set for a partial
' class. Each Write method builds text starting with the segment tag. Nearly every field goes
' through TratarTexto with a length argument, then through DESimp (one value) or DEComp (ten value
' slots). The method appends the apostrophe terminator and passes the text to EscribeSegmento.
' Each Read method drops the four-character tag prefix, splits the rest on the caller's Delimiter
' and copies the pieces by position into ByRef outputs.
Imports System.Runtime.InteropServices

Partial Public Class clsEANCOMSegmentsD96AS3
    ''' <summary>
    ''' Fills twenty outputs from indices 0 to 19. An output whose index lies beyond the split
    ''' result keeps whatever value the caller passed in, so reused variables must be cleared first.
    ''' </summary>
    Public Sub SegmentTDTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8051 As String, ByRef DE8028 As String, ByRef DE8067 As String, ByRef DE8066 As String, ByRef DE8179 As String, ByRef DE8178 As String, ByRef DE3127 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3128 As String, ByRef DE8101 As String, ByRef DE8457 As String, ByRef DE8459 As String, ByRef DE7130 As String, ByRef DE8213 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE8212 As String, ByRef DE8453 As String, ByRef DE8281 As String)
        'TDT+20'SE<codigo>LH<numero de licitación>'CZ<numero factura>

        Dim TmpSegmento As String
        Dim DE As Object

        ' Segment must be at least four characters long, since Right raises an error on a negative
        ' length. Only the leading tag and its separator (for example "TDT+") are removed, so a
        ' trailing terminator would stay on the last piece.
        TmpSegmento = Right(Segment, Len(Segment) - 4)
        ' DE is declared Object, so UBound and indexing are late-bound. Components and elements
        ' share one flat index run, so the mapping below holds only if splitting on Delimiter
        ' yields them in that order.
        DE = Split(TmpSegmento, Delimiter)

        'TDT+
        If UBound(DE) >= 0 Then DE8051 = DE(0)              '020.8051.M.An..3
        If UBound(DE) >= 1 Then DE8028 = DE(1)              '020.8028.M.An..17
        If UBound(DE) >= 2 Then DE8067 = DE(2)              '020.8067....R.N...6
        If UBound(DE) >= 3 Then DE8066 = DE(3)              '020.8066.R.N...6
        If UBound(DE) >= 4 Then DE8179 = DE(4)              '020.8179.M.An..17
        If UBound(DE) >= 5 Then DE8178 = DE(5)              '020.8178....R.N...6
        If UBound(DE) >= 6 Then DE3127 = DE(6)              '020.3127.R.An..3
        ' DE1131 and DE3055 reappear as DE1131_1 and DE3055_1 at indices 15 and 16, so each
        ' position has its own output.
        If UBound(DE) >= 7 Then DE1131 = DE(7)              'Identificacion del documento      020.1131.C.An..3
        If UBound(DE) >= 8 Then DE3055 = DE(8)              'Código de la agencia responsable      020.3055.C.An..3
        If UBound(DE) >= 9 Then DE3128 = DE(9)              '020.3128.M.An..78
        If UBound(DE) >= 10 Then DE8101 = DE(10)            '020.8101.C.An..17
        If UBound(DE) >= 11 Then DE8457 = DE(11)            '020.8457.R.N...1
        If UBound(DE) >= 12 Then DE8459 = DE(12)            '020.8459.R.N...1
        If UBound(DE) >= 13 Then DE7130 = DE(13)            '020.7130.M.ID..3
        If UBound(DE) >= 14 Then DE8213 = DE(14)            '020.8213....R.An.  .17
        If UBound(DE) >= 15 Then DE1131_1 = DE(15)          'Identificacion del documento      020.1131.C.An..3
        If UBound(DE) >= 16 Then DE3055_1 = DE(16)          'Código de la agencia responsable      020.3055.C.An..3
        If UBound(DE) >= 17 Then DE8212 = DE(17)            '020.8212....R.An..17
        If UBound(DE) >= 18 Then DE8453 = DE(18)            '020.8453....R.N...1
        ' Index 19 is the last position read. Any further pieces are ignored.
        If UBound(DE) >= 19 Then DE8281 = DE(19)
    End Sub

    Public Sub SegmentTEMWrite(ByRef DE4415 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4416 As String, ByRef DE4419 As String, ByRef DE3077 As String, ByRef DE6311 As String, ByRef DE7188 As String, ByRef DE4425 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4424 As String)
        'TEM+<codigo dua>+<tipo de documento>:<agencia>:0130'NEA':59'D':ZZZ'BB+:DL
        'TEM+10905A5OUT::9300+++025'2172Q7XXXA59XM'
        Dim TmpSegmento As String
        ' The first DEComp gets four values with lengths 17, 3, 3 and 70 plus six empty slots.
        ' Four DESimp fields follow, then a second DEComp with lengths 17, 3, 3 and 35.
        TmpSegmento = "TEM+" & _
                      DEComp(TratarTexto(DE4415, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4416, 70), "", "", "", "", "", "") & _
                      DESimp(TratarTexto(DE4419, 3)) & _
                      DESimp(TratarTexto(DE3077, 3)) & _
                      DESimp(TratarTexto(DE6311, 3)) & _
                      DESimp(TratarTexto(DE7188, 30)) & _
                      DEComp(TratarTexto(DE4425, 17), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE4424, 35), "", "", "", "", "", "") & _
                      "'"
        ' The text handed over already carries the "'" terminator.
        EscribeSegmento(TmpSegmento)
    End Sub

    Public Sub SegmentTEMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4415 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4416 As String, ByRef DE4419 As String, ByRef DE3077 As String, ByRef DE6311 As String, ByRef DE7188 As String, ByRef DE4425 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4424 As String)
        'TEM+10905A5OUT::9300+++025'2172Q7XXXA59XM'
        Dim TmpSegmento As String
        Dim DE As Object

        ' Same four-character precondition as the TDT reader.
        TmpSegmento = Right(Segment, Len(Segment) - 4)
        DE = Split(TmpSegmento, Delimiter)

        ' Indices 0 to 7 match the first DEComp group and the four DESimp fields of
        ' SegmentTEMWrite, in that order.
        If UBound(DE) >= 0 Then DE4415 = DE(0)      'Numero de referencia del documento
        If UBound(DE) >= 1 Then DE1131 = DE(1)      'tipo de documento
        If UBound(DE) >= 2 Then DE3055 = DE(2)      'codigo de agencia
        If UBound(DE) >= 3 Then DE4416 = DE(3)      'Numero de edicion
        If UBound(DE) >= 4 Then DE4419 = DE(4)      'Identificador de idioma      3 a donde dirigirse
        If UBound(DE) >= 5 Then DE3077 = DE(5)      'Identificacion de lista de codigos 3 de donde nace la expresion
        If UBound(DE) >= 6 Then DE6311 = DE(6)      'Identificador de lista de medios de comunicacion  3 medio de comunicacion
        If UBound(DE) >= 7 Then DE7188 = DE(7)      'Codigo de funcion  30 funcion de comunicacion



        ' Indices 8 to 11 fill the second group, mirroring the second DEComp call in the writer.
        If UBound(DE) >= 8 Then DE4425 = DE(8)      'Numero de referencia del documento
        If UBound(DE) >= 9 Then DE1131_1 = DE(9)      'tipo de documento
        If UBound(DE) >= 10 Then DE3055_1 = DE(10)      'codigo de agencia
        If UBound(DE) >= 11 Then DE4424 = DE(11)      'Numero de edicion

    End Sub

    Public Sub SegmentTMDWrite(ByRef DE8335 As String, ByRef DE8334 As String, ByRef DE8332 As String, ByRef DE8341 As String)
        'TMD+F'<Tipo de flete>+<Modo de transporte>+<Modelo de transporte>
        Dim TmpSegmento As String
        ' One DEComp with two values (lengths 3 and 35), then two DESimp fields of lengths 26 and
        ' 3.
        TmpSegmento = "TMD+" & _
                      DEComp(TratarTexto(DE8335, 3), TratarTexto(DE8334, 35), "", "", "", "", "", "", "", "") & _
                      DESimp(TratarTexto(DE8332, 26)) & _
                      DESimp(TratarTexto(DE8341, 3)) & _
                      "'"

        ' Nothing is written conditionally here, so a TMD segment is emitted even when every input
        ' is empty.
        EscribeSegmento(TmpSegmento)
    End Sub

    Public Sub SegmentTMDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8335 As String, ByRef DE8334 As String, ByRef DE8332 As String, ByRef DE8341 As String)
        'TMD+F'<Tipo de flete>+<Modo de transporte>+<Modelo de transporte>
        Dim TmpSegmento As String
        Dim DE As Object

        ' Example with Delimiter "+": "TMD+3+X+Y" gives "3+X+Y" and DE = {"3","X","Y"}, so UBound
        ' is 2. DE8335="3", DE8334="X" and DE8332="Y", while DE8341 keeps its old value.
        TmpSegmento = Right(Segment, Len(Segment) - 4)
        DE = Split(TmpSegmento, Delimiter)

        If UBound(DE) >= 0 Then DE8335 = DE(0)
        If UBound(DE) >= 1 Then DE8334 = DE(1)
        If UBound(DE) >= 2 Then DE8332 = DE(2)
        If UBound(DE) >= 3 Then DE8341 = DE(3)
    End Sub

    Public Sub SegmentTMPWrite(ByRef DE6245 As String, ByRef DE6246 As String, ByRef DE6411 As String)
        ' When DE6245 is empty the whole segment is skipped, and nothing reaches EscribeSegmento.
        If DE6245 <> "" Then
            ' DE6246 is passed to DEComp as is, without TratarTexto, unlike DE6411 in the same
            ' composite.
            Dim TmpSegmento As String

            'TMP+CBI'+<Precinto>++SH'
            TmpSegmento = "TMP+" & _
                          DESimp(TratarTexto(DE6245, 3)) & _
                          DEComp(DE6246, TratarTexto(DE6411, 3), "", "", "", "", "", "", "", "") & _
                          "'"

            EscribeSegmento(TmpSegmento)
        End If
    End Sub

    Public Sub SegmentTMPRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6245 As String, ByRef DE6246 As String, ByRef DE6411 As String)
        Dim TmpSegmento As String
        Dim DE As Object

        ' Requires at least four characters, as in the other readers.
        TmpSegmento = Right(Segment, Len(Segment) - 4)
        DE = Split(TmpSegmento, Delimiter)

        ' Only three positions are read. Extra pieces are dropped, and missing ones leave their
        ' outputs unchanged.
        If UBound(DE) >= 0 Then DE6245 = DE(0)
        If UBound(DE) >= 1 Then DE6246 = DE(1)
        If UBound(DE) >= 2 Then DE6411 = DE(2)
    End Sub

    Public Sub SegmentTODWrite(ByRef DE4055 As String, ByRef DE4215 As String, ByRef DE4053 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4052 As String, ByRef DE4052_1 As String)
        'TOD+4+13++::16:[PLACE OF DELIVERY]/CK:S[DATE OF DELIVERY]'
        Dim TmpSegmento As String

        ' Two DESimp fields of length 3, then one DEComp holding five values. DE4052 and DE4052_1
        ' both get length 70 and sit in the fourth and fifth slots.
        TmpSegmento = "TOD+" & _
                      DESimp(TratarTexto(DE4055, 3)) & _
                      DESimp(TratarTexto(DE4215, 3)) & _
                      DEComp(TratarTexto(DE4053, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4052, 70), TratarTexto(DE4052_1, 70), "", "", "", "", "") & _
                      "'"

        ' There is no matching TOD reader, so this segment is only ever produced here.
        EscribeSegmento(TmpSegmento)
    End Sub

End Class
