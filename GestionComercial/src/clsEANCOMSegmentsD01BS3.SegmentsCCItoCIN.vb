Partial Public Class clsEANCOMSegmentsD01BS3

    'CCI 2 (CONDICIONES DIVERSAS)
    'CCI (TIPO DE CONDICION )
    Public Sub SegmentCCIRead(ByRef Segment As String, ByRef Delimiter As String, _
                           ByRef DE7059 As String, ByRef DE6313 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE6154 As String, _
                           ByRef DE7037 As String, _
                           ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7036 As String, ByRef DE7036_1 As String, _
                           ByRef DE4051 As String)
        '******************************************************************************
        'LECTURA DEL SEGMENTO CCI
        'Recibe un segmento (Segment) en su string original y los delimitadores (Delimiter)
        'Los separa y los coloca en sus variables correspondientes que podemos leer en el 
        'programa que llame a la clase
        '******************************************************************************

        Dim Dato As String
        Dim DE As Object

        ' The first four characters are dropped as the segment tag and its separator. A segment
        ' shorter than four characters gives Right a negative length, and it raises an
        ' ArgumentException.
        Dato = Right(Segment, Len(Segment) - 4)
        ' Split always returns at least one element, so an empty remainder still sets the first
        ' output to "". Elements are matched by position only, so an empty element between two
        ' delimiters keeps every later value in its own slot. A segment terminator left on the
        ' string stays on the last element read.
        DE = Split(Dato, Delimiter)
        ' An output is set only when the segment reaches its position. Outputs past the last
        ' element keep whatever the caller passed in, so ByRef variables reused from one segment
        ' to the next should be cleared first.
        If UBound(DE) >= 0 Then DE7059 = DE(0)
        If UBound(DE) >= 1 Then DE6313 = DE(1)
        If UBound(DE) >= 2 Then DE6321 = DE(2)
        If UBound(DE) >= 3 Then DE6155 = DE(3)
        If UBound(DE) >= 4 Then DE6154 = DE(4)
        If UBound(DE) >= 5 Then DE7037 = DE(5)
        If UBound(DE) >= 6 Then DE1131 = DE(6)
        If UBound(DE) >= 7 Then DE3055 = DE(7)
        If UBound(DE) >= 8 Then DE7036 = DE(8)
        ' DE7036 and DE7036_1 come from the adjacent positions 8 and 9. The second copy can only
        ' be filled when the first position is also present, even if it is empty.
        If UBound(DE) >= 9 Then DE7036_1 = DE(9)
        ' DE4051 sits at position 10, so a segment needs eleven elements to fill every output.
        If UBound(DE) >= 10 Then DE4051 = DE(10)

    End Sub

    'CDI SUBDETALLE DE DATOS (ESPECIFICA UN CAMBIO EN UNA O VARIAS CONDICIONES)
    Public Sub SegmentCDIWrite(ByRef DE7001 As String, _
                           ByRef DE7007 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7006 As String)
        '******************************************************************************
        'ESCRITURA DEL SEGMENTO CDI
        'Recibe los datos de los elementos de dato (Dato) compuestos o simples o los compone
        'Y los escribe  en el archivo de salida mediante el procedimiento EscribeSegmento(ref copia)
        '******************************************************************************

        Dim Copia As String

        ' When DE7001 is empty no CDI segment is written at all, rather than one with an empty
        ' first element. The number given to TratarTexto differs for each element. The trailing ""
        ' arguments fill the DEComp component slots this segment does not use.
        If DE7001 <> "" Then

            'Componemos el segmento CDI
            Copia = "CDI+" & _
                        DESimp(TratarTexto(DE7001, 3)) & _
                        DEComp(TratarTexto(DE7007, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE7006, 70), "", "", "", "", "", "") & _
                        "'"
            'Escribimos la primera copia en el archivo de salida
            EscribeSegmento(Copia)

        End If

    End Sub

    Public Sub SegmentCDIRead(ByRef Segment As String, ByRef Delimiter As String, _
                           ByRef DE7001 As String, _
                           ByRef DE7007 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7006 As String)
        '******************************************************************************
        'LECTURA DEL SEGMENTO CDI
        'Recibe un segmento (Segment) en su string original y los delimitadores (Delimiter)
        'Los separa y los coloca en sus variables correspondientes que podemos leer en el 
        'programa que llame a la clase
        '******************************************************************************

        Dim Dato As String
        Dim DE As Object

        ' This uses the same four-character tag stripping as SegmentCCIRead, and a segment under
        ' four characters raises the same error.
        Dato = Right(Segment, Len(Segment) - 4)
        ' Only five positions are read here. Any extra elements in the segment are ignored.
        DE = Split(Dato, Delimiter)
        If UBound(DE) >= 0 Then DE7001 = DE(0)
        If UBound(DE) >= 1 Then DE7007 = DE(1)
        If UBound(DE) >= 2 Then DE1131 = DE(2)
        If UBound(DE) >= 3 Then DE3055 = DE(3)
        If UBound(DE) >= 4 Then DE7006 = DE(4)

    End Sub

    'CDS DATOS DE LA CONDICION
    Public Sub SegmentCDSWrite(ByRef DE9150 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1507 As String, ByRef DE4513 As String)
        '******************************************************************************
        'ESCRITURA DEL SEGMENTO CDS
        'Recibe los datos de los elementos de dato (Dato) compuestos o simples o los compone
        'Y los escribe  en el archivo de salida mediante el procedimiento EscribeSegmento(ref copia)
        '******************************************************************************

        Dim Copia As String

        'Componemos el segmento CDS
        Copia = "CDS+" & _
                    DEComp(TratarTexto(DE9150, 4), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & _
                    DESimp(TratarTexto(DE1507, 3)) & _
                    DESimp(TratarTexto(DE4513, 3)) & _
                    "'"
        'Escribimos la primera copia en el archivo de salida
        EscribeSegmento(Copia)

    End Sub

    Public Sub SegmentCDSRead(ByRef Segment As String, ByRef Delimiter As String, _
                           ByRef DE9150 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
                           ByRef DE1507 As String, ByRef DE4513 As String)
        '******************************************************************************
        'LECTURA DEL SEGMENTO CDS
        'Recibe un segmento (Segment) en su string original y los delimitadores (Delimiter)
        'Los separa y los coloca en sus variables correspondientes que podemos leer en el 
        'programa que llame a la clase
        '******************************************************************************

        Dim Dato As String
        Dim DE As Object

        ' This uses the same tag stripping. A CDS segment shorter than four characters raises an
        ' error.
        Dato = Right(Segment, Len(Segment) - 4)
        DE = Split(Dato, Delimiter)
        If UBound(DE) >= 0 Then DE9150 = DE(0)
        If UBound(DE) >= 1 Then DE1131 = DE(1)
        If UBound(DE) >= 2 Then DE3055 = DE(2)
        If UBound(DE) >= 3 Then DE1507 = DE(3)
        ' Outputs for missing trailing positions keep their earlier values.
        If UBound(DE) >= 4 Then DE4513 = DE(4)

    End Sub

    'CDV  (CALIFICATIVO DEL VALOR)
    Public Sub SegmentCDVWrite(ByRef DE9426 As String, ByRef DE9434 As String, ByRef DE4513 As String, _
                           ByRef DE9453 As String, ByRef DE7299 As String)
        '******************************************************************************
        'ESCRITURA DEL SEGMENTO CDV
        'Recibe los datos de los elementos de dato (Dato) compuestos o simples o los compone
        'Y los escribe  en el archivo de salida mediante el procedimiento EscribeSegmento(ref copia)
        '******************************************************************************

        Dim Copia As String

        ' The CDV segment is written only when DE9426 has a value. All five elements are simple,
        ' each passes through DESimp, and they are joined in segment order.
        If DE9426 <> "" Then

            'Componemos el segmento CDV
            Copia = "CDV+" & _
                        DESimp(TratarTexto(DE9426, 35)) & _
                        DESimp(TratarTexto(DE9434, 70)) & _
                        DESimp(TratarTexto(DE4513, 3)) & _
                        DESimp(TratarTexto(DE9453, 3)) & _
                        DESimp(TratarTexto(DE7299, 3)) & _
                        "'"
            'Escribimos la primera copia en el archivo de salida
            EscribeSegmento(Copia)

        End If

    End Sub

    Public Sub SegmentCDVRead(ByRef Segment As String, ByRef Delimiter As String, _
                            ByRef DE9426 As String, ByRef DE9434 As String, ByRef DE4513 As String, _
                            ByRef DE9453 As String, ByRef DE7299 As String)
        '******************************************************************************
        'LECTURA DEL SEGMENTO CDV
        'Recibe un segmento (Segment) en su string original y los delimitadores (Delimiter)
        'Los separa y los coloca en sus variables correspondientes que podemos leer en el 
        'programa que llame a la clase
        '******************************************************************************

        Dim Dato As String
        Dim DE As Object

        ' This uses the same tag stripping. Outputs past the last element in the segment keep
        ' their earlier values.
        Dato = Right(Segment, Len(Segment) - 4)
        DE = Split(Dato, Delimiter)
        If UBound(DE) >= 0 Then DE9426 = DE(0)
        If UBound(DE) >= 1 Then DE9434 = DE(1)
        If UBound(DE) >= 2 Then DE4513 = DE(2)
        If UBound(DE) >= 3 Then DE9453 = DE(3)
        If UBound(DE) >= 4 Then DE7299 = DE(4)

    End Sub

    'CED  (FRECUENCIA DE APLICACION DEL PRECIO (RECARGO O DESCUENTO))
    Public Sub SegmentCEDWrite(ByRef DE1501 As String, ByRef DE1511 As String, ByRef DE1131 As String, _
                           ByRef DE3055 As String, ByRef DE1510 As String, ByRef DE1056 As String, _
                           ByRef DE1058 As String, ByRef DE7402 As String, ByRef DE9448 As String)
        '******************************************************************************
        'ESCRITURA DEL SEGMENTO CED
        'Recibe los datos de los elementos de dato (Dato) compuestos o simples o los compone
        'Y los escribe  en el archivo de salida mediante el procedimiento EscribeSegmento(ref copia)
        '******************************************************************************

        Dim Copia As String

        ' The CED segment is written only when DE1501 has a value. Its composite fills seven of
        ' the ten DEComp slots, and the other three are passed as "".
        If DE1501 <> "" Then

            'Componemos el segmento CED
            Copia = "CED+" & _
                        DESimp(TratarTexto(DE1501, 3)) & _
                        DEComp(TratarTexto(DE1511, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE1510, 35), TratarTexto(DE1056, 9), TratarTexto(DE1058, 9), TratarTexto(DE7402, 35), "", "", "") & _
                        DESimp(TratarTexto(DE9448, 35)) & _
                        "'"
            'Escribimos la primera copia en el archivo de salida
            EscribeSegmento(Copia)

        End If

    End Sub

    Public Sub SegmentCEDRead(ByRef Segment As String, ByRef Delimiter As String, _
                           ByRef DE1501 As String, ByRef DE1511 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
                           ByRef DE1510 As String, ByRef DE1056 As String, ByRef DE1058 As String, ByRef DE7402 As String, _
                           ByRef DE9448 As String)
        '******************************************************************************
        'LECTURA DEL SEGMENTO CED
        'Recibe un segmento (Segment) en su string original y los delimitadores (Delimiter)
        'Los separa y los coloca en sus variables correspondientes que podemos leer en el 
        'programa que llame a la clase
        '******************************************************************************

        Dim Dato As String
        Dim DE As Object

        ' This uses the same tag stripping. The seven composite components come back as positions
        ' 1 to 7, between DE1501 and DE9448.
        Dato = Right(Segment, Len(Segment) - 4)
        DE = Split(Dato, Delimiter)
        If UBound(DE) >= 0 Then DE1501 = DE(0)
        If UBound(DE) >= 1 Then DE1511 = DE(1)
        If UBound(DE) >= 2 Then DE1131 = DE(2)
        If UBound(DE) >= 3 Then DE3055 = DE(3)
        If UBound(DE) >= 4 Then DE1510 = DE(4)
        If UBound(DE) >= 5 Then DE1056 = DE(5)
        If UBound(DE) >= 6 Then DE1058 = DE(6)
        If UBound(DE) >= 7 Then DE7402 = DE(7)
        If UBound(DE) >= 8 Then DE9448 = DE(8)

    End Sub

    'CIN  (INFORMACION DE CONTACTO)
    Public Sub SegmentCINWrite(ByRef DE6415 As String, ByRef DE6413 As String, _
                           ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE6412 As String, _
                           ByRef DE4049 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4048 As String)
        '******************************************************************************
        'ESCRITURA DEL SEGMENTO CIN
        'Recibe los datos de los elementos de dato (Dato) compuestos o simples o los compone
        'Y los escribe  en el archivo de salida mediante el procedimiento EscribeSegmento(ref copia)
        '******************************************************************************

        Dim Copia As String

        ' The CIN segment is written only when DE6415 has a value. Each of its two composites has
        ' its own DE1131 and DE3055, so the second pair uses the _1 parameters and the two must
        ' not be swapped.
        If DE6415 <> "" Then

            'Componemos el segmento CIN
            Copia = "CIN+" & _
                        DESimp(TratarTexto(DE6415, 3)) & _
                        DEComp(TratarTexto(DE6413, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE6412, 70), "", "", "", "", "", "") & _
                        DEComp(TratarTexto(DE4049, 3), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE4048, 35), "", "", "", "", "", "") & _
                        "'"
            'Escribimos la primera copia en el archivo de salida
            EscribeSegmento(Copia)

        End If

    End Sub

End Class
