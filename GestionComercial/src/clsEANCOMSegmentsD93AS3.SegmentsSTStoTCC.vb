Partial Public Class clsEANCOMSegmentsD93AS3

    ''' <summary>
    ''' Writes one STS line: the tag, three composite elements and the end marker. The line is
    ''' always written, even when every input is empty.
    ''' </summary>
    Public Sub SegmentSTSWrite(ByRef DE9015 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9011 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9013 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9012 As String)
        Dim Result As String
        Dim ResultAux(4) As String
        Dim TextoAux(3) As String
        Dim IndexAux As Integer

        '-- El vector ResultAux() se usará para guardar cada una de los elementos del segmento. 
        '-- El resultado final será la concatenación de estos elementos.
        '-- El primer elemento del array corresponde al identificador del segmento.
        ResultAux(0) = "STS+"

        '-- El IndexAux se usará para obtener cada uno de los datos del segmento que se quieren insertar.
        IndexAux = 1

        '-- Montamos cada de uno de los datos del segmento, si el segmento es compuesto llamaremos a la función para que nos lo monte. 
        '-- Esta función recibe como parámetro los siguientes puntos (DE) y nos devuelve el resultado de concatenarlos todos.
        '-- Si tiene un formato o longitud incorrectos producirá un error de ERROR INTERNO 2
        TextoAux(0) = TratarTexto(DE9015, 3)
        TextoAux(1) = TratarTexto(DE1131, 3)
        TextoAux(2) = TratarTexto(DE3055, 3)
        ' The extra parentheses make VB pass copies of the array elements, so DEComp cannot
        ' write back into TextoAux even through ByRef parameters.
        ResultAux(IndexAux) = DEComp((TextoAux(0)), (TextoAux(1)), (TextoAux(2)), "", "", "", "", "", "", "")

        TextoAux(0) = TratarTexto(DE9011, 3)
        TextoAux(1) = TratarTexto(DE1131_1, 3)
        TextoAux(2) = TratarTexto(DE3055_1, 3)
        IndexAux = 2
        ' TextoAux is reused from one element to the next. Component slots that were not
        ' refilled are passed as literal "", so values from the previous element never carry
        ' over.
        ResultAux(IndexAux) = DEComp(TextoAux(0), TextoAux(1), TextoAux(2), "", "", "", "", "", "", "")

        TextoAux(0) = TratarTexto(DE9013, 3)
        TextoAux(1) = TratarTexto(DE1131_2, 3)
        TextoAux(2) = TratarTexto(DE3055_2, 3)
        ' The second argument of TratarTexto is the field's allowed length, here 35 against 3
        ' for the code fields.
        TextoAux(3) = TratarTexto(DE9012, 35)
        IndexAux = 3
        ResultAux(IndexAux) = DEComp(TextoAux(0), TextoAux(1), TextoAux(2), TextoAux(3), "", "", "", "", "", "")

        '-- Hacemos esto para que el último elemento se añada el carácter de fin de segmento '.
        IndexAux = 4

        '-- Ponemos el carácter de fin de segmento '.
        ResultAux(IndexAux) = "'"

        '-- Escribimos el segmento en el archivo. 
        Result = String.Concat(ResultAux)
        ' String.Concat puts nothing between slots and treats an unset slot as empty. Any
        ' separator must already be inside each slot's text, and a skipped IndexAux value
        ' silently drops that element from the line.
        Call EscribeSegmento(Result)
    End Sub

    ''' <summary>
    ''' Reads an STS line back into the ten fields by position. The first 4 characters are
    ''' dropped as the tag, so Segment must be at least 4 characters long or Right throws on the
    ''' negative length. bloques(n) reaches the nth parameter only if every field is separated
    ''' by this one Delimiter. An empty Delimiter yields the whole remainder as a single field.
    ''' </summary>
    Public Sub SegmentSTSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9015 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9011 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9013 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9012 As String)
        Dim TextoAuxiliar As String
        Dim bloques

        '-- Eliminamos el Identificador
        TextoAuxiliar = Right(Segment, Len(Segment) - 4)
        '-- Vamos separando en bloques según se indica en el delimitador que se ha capturado. Esto lo hacemos para todos los puntos (DE) los datos que tengamos que leer. 
        bloques = Split(TextoAuxiliar, Delimiter)

        ' Parameters past the last field found keep whatever value they came in with; they are
        ' not cleared. An empty remainder still yields one empty field, so DE9015 becomes "".
        ' If Segment still ends with the end marker, that marker stays on the last field read.
        If UBound(bloques) >= 0 Then DE9015 = bloques(0)
        If UBound(bloques) >= 1 Then DE1131 = bloques(1)
        If UBound(bloques) >= 2 Then DE3055 = bloques(2)
        If UBound(bloques) >= 3 Then DE9011 = bloques(3)
        If UBound(bloques) >= 4 Then DE1131_1 = bloques(4)
        If UBound(bloques) >= 5 Then DE3055_1 = bloques(5)
        If UBound(bloques) >= 6 Then DE9013 = bloques(6)
        If UBound(bloques) >= 7 Then DE1131_2 = bloques(7)
        If UBound(bloques) >= 8 Then DE3055_2 = bloques(8)
        If UBound(bloques) >= 9 Then DE9012 = bloques(9)
    End Sub

    ''' <summary>
    ''' Writes one TAX line: the tag, seven elements and the end marker, nine slots in all (0 to
    ''' 8).
    ''' </summary>
    Public Sub SegmentTAXWrite(ByRef DE5283 As String, ByRef DE5153 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5152 As String, ByRef DE5289 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5286 As String, ByRef DE5279 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5278 As String, ByRef DE5273 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5305 As String, ByRef DE3446 As String)
        Dim Result As String
        Dim ResultAux(8) As String
        Dim TextoAux(7) As String
        Dim IndexAux As Integer

        ' ''-- Si no hay funcion en el TAX no hay que generar el segmento, por tanto si nos llega el Tax a vacio nos salimos de la rutina.
        If DE5283 = "" Then
            ' An empty or Nothing DE5283 (Nothing compares equal to "") means no line is
            ' written at all, and the other seventeen inputs are ignored.
            Exit Sub
        End If

        '-- El vector ResultAux() se usará para guardar cada una de los elementos del segmento. 
        '-- El resultado final será la concatenación de estos elementos.
        '-- El primer elemento del array corresponde al identificador del segmento.
        ResultAux(0) = "TAX+"

        '-- El IndexAux se usará para obtener cada uno de los datos del segmento que se quieren insertar.
        IndexAux = 1

        '-- Montamos cada de uno de los datos del segmento, si el segmento es compuesto llamaremos a la función para que nos lo monte. 
        '-- Esta función recibe como parámetro los siguientes puntos (DE) y nos devuelve el resultado de concatenarlos todos.
        '-- Si tiene un formato o longitud incorrectos producirá un error de ERROR INTERNO 2
        TextoAux(0) = TratarTexto(DE5283, 3)
        ResultAux(IndexAux) = DESimp(TextoAux(0))

        TextoAux(0) = TratarTexto(DE5153, 3)
        TextoAux(1) = TratarTexto(DE1131, 3)
        TextoAux(2) = TratarTexto(DE3055, 3)
        TextoAux(3) = TratarTexto(DE5152, 35)
        IndexAux = 2
        ResultAux(IndexAux) = DEComp(TextoAux(0), TextoAux(1), TextoAux(2), TextoAux(3), "", "", "", "", "", "")

        TextoAux(0) = TratarTexto(DE5289, 6)
        TextoAux(1) = TratarTexto(DE1131_1, 3)
        TextoAux(2) = TratarTexto(DE3055_1, 3)
        IndexAux = 3
        ' TextoAux(3) still holds DE5152 from the previous element. It is not passed here, so
        ' it does not reach this element.
        ResultAux(IndexAux) = DEComp(TextoAux(0), TextoAux(1), TextoAux(2), "", "", "", "", "", "", "")

        TextoAux(0) = TratarTexto(DE5286, 15)
        IndexAux = 4
        ResultAux(IndexAux) = DESimp(TextoAux(0))

        TextoAux(0) = TratarTexto(DE5279, 7)
        TextoAux(1) = TratarTexto(DE1131_2, 3)
        TextoAux(2) = TratarTexto(DE3055_2, 3)
        TextoAux(3) = TratarTexto(DE5278, 17)
        TextoAux(4) = TratarTexto(DE5273, 12)
        TextoAux(5) = TratarTexto(DE1131_3, 3)
        TextoAux(6) = TratarTexto(DE3055_3, 3)
        IndexAux = 5
        ' This element packs seven components, TextoAux(0) to TextoAux(6), the most in this
        ' segment.
        ResultAux(IndexAux) = DEComp(TextoAux(0), TextoAux(1), TextoAux(2), TextoAux(3), TextoAux(4), TextoAux(5), TextoAux(6), "", "", "")

        TextoAux(0) = TratarTexto(DE5305, 3)
        IndexAux = 6
        ResultAux(IndexAux) = DESimp(TextoAux(0))
        'Adaptados descriptor y etiquetado
        TextoAux(0) = TratarTexto(DE3446, 20)
        IndexAux = 7
        ResultAux(IndexAux) = DESimp(TextoAux(0))

        '-- Vamos a montar el segmento final
        '-- Hacemos esto para que el último elemento se añada el carácter de fin de segmento '.
        IndexAux = 8

        '-- Ponemos el carácter de fin de segmento '.
        ResultAux(IndexAux) = "'"

        '-- Escribimos el segmento en el archivo. 
        Result = String.Concat(ResultAux)
        Call EscribeSegmento(Result)
    End Sub

    ''' <summary>
    ''' Reads a TAX line into eighteen fields by position, under the same rules as the STS read.
    ''' Fields not present keep their incoming values.
    ''' </summary>
    Public Sub SegmentTAXRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5283 As String, ByRef DE5153 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5152 As String, ByRef DE5289 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5286 As String, ByRef DE5279 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5278 As String, ByRef DE5273 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5305 As String, ByRef DE3446 As String)
        Dim TextoAuxiliar As String
        Dim bloques

        '-- Eliminamos el Identificador
        TextoAuxiliar = Right(Segment, Len(Segment) - 4)
        '-- Vamos separando en bloques según se indica en el delimitador que se ha capturado. Esto lo hacemos para todos los puntos (DE) los datos que tengamos que leer. 
        bloques = Split(TextoAuxiliar, Delimiter)

        If UBound(bloques) >= 0 Then DE5283 = bloques(0)
        If UBound(bloques) >= 1 Then DE5153 = bloques(1)
        If UBound(bloques) >= 2 Then DE1131 = bloques(2)
        If UBound(bloques) >= 3 Then DE3055 = bloques(3)
        If UBound(bloques) >= 4 Then DE5152 = bloques(4)
        If UBound(bloques) >= 5 Then DE5289 = bloques(5)
        If UBound(bloques) >= 6 Then DE1131_1 = bloques(6)
        If UBound(bloques) >= 7 Then DE3055_1 = bloques(7)
        If UBound(bloques) >= 8 Then DE5286 = bloques(8)
        If UBound(bloques) >= 9 Then DE5279 = bloques(9)
        If UBound(bloques) >= 10 Then DE1131_2 = bloques(10)
        If UBound(bloques) >= 11 Then DE3055_2 = bloques(11)
        If UBound(bloques) >= 12 Then DE5278 = bloques(12)
        If UBound(bloques) >= 13 Then DE5273 = bloques(13)
        If UBound(bloques) >= 14 Then DE1131_3 = bloques(14)
        If UBound(bloques) >= 15 Then DE3055_3 = bloques(15)
        If UBound(bloques) >= 16 Then DE5305 = bloques(16)
        If UBound(bloques) >= 17 Then DE3446 = bloques(17)
    End Sub

    ''' <summary>
    ''' Writes one TCC line: the tag, four composite elements and the end marker. Unlike TAX,
    ''' there is no empty check, so a line is always written.
    ''' </summary>
    Public Sub SegmentTCCWrite(ByRef DE8023 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE8022 As String, ByRef DE4237 As String, ByRef DE5243 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5275_1 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7357 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5243_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String)
        Dim Result As String
        Dim ResultAux(5) As String
        Dim TextoAux(24) As String
        Dim IndexAux As Integer

        '-- El vector ResultAux() se usará para guardar cada una de los elementos del segmento. 
        '-- El resultado final será la concatenación de estos elementos.
        '-- El primer elemento del array corresponde al identificador del segmento.
        ResultAux(0) = "TCC+"

        '-- El IndexAux se usará para obtener cada uno de los datos del segmento que se quieren insertar.
        IndexAux = 1

        ' ''-- Montamos cada de uno de los datos del segmento, si el segmento es compuesto llamaremos a la función para que nos lo monte. 
        ' ''-- Esta función recibe como parámetro los siguientes puntos (DE) y nos devuelve el resultado de concatenarlos todos.
        ' ''-- Si tiene un formato o longitud incorrectos producirá un error de ERROR INTERNO 2
        TextoAux(0) = TratarTexto(DE8023, 17)
        TextoAux(1) = TratarTexto(DE1131, 3)
        TextoAux(2) = TratarTexto(DE3055, 3)
        TextoAux(3) = TratarTexto(DE8022, 26)
        TextoAux(4) = TratarTexto(DE4237, 3)

        ResultAux(IndexAux) = DEComp(TextoAux(0), TextoAux(1), TextoAux(2), TextoAux(3), TextoAux(4), "", "", "", "", "")

        ' TextoAux(0) to TextoAux(4) still hold the first element's values. Every slot up to 9
        ' is overwritten before the next call, so none of them leak into this element.
        TextoAux(0) = TratarTexto(DE5243, 9)
        TextoAux(1) = TratarTexto(DE1131_1, 3)
        TextoAux(2) = TratarTexto(DE3055_1, 3)
        TextoAux(3) = TratarTexto(DE5242, 35)
        TextoAux(4) = TratarTexto(DE5275, 6)
        TextoAux(5) = TratarTexto(DE1131_2, 3)
        TextoAux(6) = TratarTexto(DE3055_2, 3)
        TextoAux(7) = TratarTexto(DE5275_1, 6)
        TextoAux(8) = TratarTexto(DE1131_3, 3)
        TextoAux(9) = TratarTexto(DE3055_3, 3)

        IndexAux = 2
        ' All ten DEComp arguments are filled here. A component added to this element will not
        ' fit in the call as written.
        ResultAux(IndexAux) = DEComp(TextoAux(0), TextoAux(1), TextoAux(2), TextoAux(3), TextoAux(4), TextoAux(5), TextoAux(6), TextoAux(7), TextoAux(8), TextoAux(9))

        TextoAux(0) = TratarTexto(DE7357, 18)
        TextoAux(1) = TratarTexto(DE1131_4, 3)
        TextoAux(2) = TratarTexto(DE3055_4, 3)

        IndexAux = 3
        ResultAux(IndexAux) = DEComp(TextoAux(0), TextoAux(1), TextoAux(2), "", "", "", "", "", "", "")

        TextoAux(0) = TratarTexto(DE5243_1, 9)
        TextoAux(1) = TratarTexto(DE1131_5, 3)
        TextoAux(2) = TratarTexto(DE3055_5, 3)

        IndexAux = 4
        ResultAux(IndexAux) = DEComp(TextoAux(0), TextoAux(1), TextoAux(2), "", "", "", "", "", "", "")

        '-- Vamos a montar el segmento final
        '-- Hacemos esto para que el último elemento se añada el carácter de fin de segmento '.
        IndexAux = 5

        '-- Ponemos el carácter de fin de segmento '.
        ResultAux(IndexAux) = "'"

        '-- Escribimos el segmento en el archivo. 
        Result = String.Concat(ResultAux)
        Call EscribeSegmento(Result)
    End Sub

End Class
