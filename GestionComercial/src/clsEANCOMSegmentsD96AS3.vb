' Builds and parses the EANCOM D96A segments ADR, AGR, AJT and ALC for an EDI document.
' CreateDocument must run first: it chooses the output path, opens file number 1 for output and
' resets a segment counter kept on disk in numsegmentos.dat, which NumberOfSegments later reads
' back. Each Write method passes data elements through TratarTexto with a length, groups them with
' DEComp or DESimp, appends the apostrophe terminator and hands the text to EscribeSegmento. Each
' Read method works the other way by position, splitting the text after the four-character tag on
' a single delimiter.
Imports System.Math

<System.Runtime.InteropServices.ProgId("clsEANCOMSegmentsD96AS3_NET.clsEANCOMSegmentsD96AS3")> Partial Public Class clsEANCOMSegmentsD96AS3

    ''' <summary>
    ''' Holds the last count read from numsegmentos.dat; every call to NumberOfSegments overwrites
    ''' it.
    ''' </summary>
    Private NumeroSegmento As Integer

    Private JuegoCaracteres As String

    '--------------------------------------------------------------------------------------------------------------
    '--- Devuelve el número total de Segmentos creados en el documento, que está almacenado temporalmente ------
    '--------------------------------------------------------------------------------------------------------------

    ReadOnly Property NumberOfSegments() As Integer
        Get

            'USO DEL FICHERO PARA NO SATURAR LA MEMORIA
            FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Input)
            ' Reads back the single integer written to the counter file; if numsegmentos.dat does
            ' not exist yet, the FileOpen in Input mode above fails.
            Input(13, NumeroSegmento)
            FileClose(13)

            Return NumeroSegmento

        End Get
    End Property


    ''' <summary>
    ''' DocumentFilePath is ByRef, so a path generated here is returned to the caller.
    ''' </summary>
    Sub CreateDocument(ByRef DocumentFilePath As String)

        ' Seeds Rnd from the system timer, so names generated in different runs get different
        ' random suffixes.
        Randomize() '---Establecemos el valor aleatorio
        ' The suffix is a number from 0 to 999: Rnd 0.4567 gives 456.7, Int gives 456, Str gives "
        ' 456" with a leading space for the sign, and Trim leaves "456".
        If DocumentFilePath = "" Then DocumentFilePath = My.Application.Info.DirectoryPath & "\Documentos\Generados\" _
            & "APIAECOC" & GeneraFechaHoraYValorAleatorio() & "R" & Trim(Str(Int(Rnd() * 1000))) & ".edi"

        ' Output mode truncates any existing file at this path, and file number 1 stays open after
        ' this method returns.
        FileOpen(1, DocumentFilePath, OpenMode.Output)

        'USO DEL FICHERO PARA NO SATURAR LA MEMORIA
        FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Output)
        ' The counter restarts at zero for each new document, and file 13 is closed at once so
        ' NumberOfSegments can reopen it for input.
        PrintLine(13, 0)
        FileClose(13)

    End Sub

    '-----------------------------------------------------
    '---    Escritura del segmento ADR                                                       ---
    '-----------------------------------------------------
    Sub SegmentADRWrite(ByRef DE3299 As String, ByRef DE3131 As String, ByRef DE3475 As String, ByRef DE3477 As String, ByRef DE3286 As String _
, ByRef DE3286_1 As String, ByRef DE3286_2 As String, ByRef DE3286_3 As String, ByRef DE3286_4 As String, ByRef DE3164 As String _
, ByRef DE3251 As String, ByRef DE3207 As String, ByRef DE3229 As String, ByRef DE1131 As String, ByRef DE3055 As String _
, ByRef DE3228 As String, ByRef DE3225 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3224 As String)

        Dim Segment As String
        ' Each DEComp call takes ten component slots, and unused ones are passed as empty strings;
        ' here the first composite fills three, the second six, and the last two four each.
        Segment = "ADR+" _
            & DEComp(TratarTexto(DE3299, 3), TratarTexto(DE3131, 3), TratarTexto(DE3475, 3), "", "", "", "", "", "", "") _
            & DEComp(TratarTexto(DE3477, 3), TratarTexto(DE3286, 70), TratarTexto(DE3286_1, 70), TratarTexto(DE3286_2, 70), TratarTexto(DE3286_3, 70) _
            , TratarTexto(DE3286_4, 70), "", "", "", "") _
            & DESimp(TratarTexto(DE3164, 35)) _
            & DESimp(TratarTexto(DE3251, 9)) _
            & DESimp(TratarTexto(DE3207, 3)) _
            & DEComp(TratarTexto(DE3229, 9), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3228, 35), "", "", "", "", "", "") _
            & DEComp(TratarTexto(DE3225, 25), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE3224, 70), "", "", "", "", "", "") _
            & Chr(39)

        ' EscribeSegmento receives the whole segment, tag and apostrophe terminator included.
        EscribeSegmento(Segment)

    End Sub

    '-----------------------------------------------------
    '---    Lectura del segmento ADR                                                       ---
    '-----------------------------------------------------
    Sub SegmentADRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3299 As String, ByRef DE3131 As String, ByRef DE3475 As String _
            , ByRef DE3477 As String, ByRef DE3286 As String, ByRef DE3286_1 As String, ByRef DE3286_2 As String, ByRef DE3286_3 As String _
            , ByRef DE3286_4 As String, ByRef DE3164 As String, ByRef DE3251 As String, ByRef DE3207 As String, ByRef DE3229 As String, ByRef DE1131 As String _
            , ByRef DE3055 As String, ByRef DE3228 As String, ByRef DE3225 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String _
            , ByRef DE3224 As String)

        Dim MyData As String
        Dim MyArray

        ' Drops the four-character tag and separator, such as "ADR+"; Segment must be at least
        ' four characters long, since Right raises an error for a negative length.
        MyData = Right(Segment, Len(Segment) - 4)

        MyArray = Split(MyData, Delimiter)

        ' Each index is checked against UBound, so a short segment leaves the remaining ByRef
        ' arguments unchanged. Positions count simple elements and composite components together
        ' in one flat list, so the mapping holds only when Delimiter separates every one of them.
        If UBound(MyArray) >= 0 Then DE3299 = MyArray(0)
        If UBound(MyArray) >= 1 Then DE3131 = MyArray(1)
        If UBound(MyArray) >= 2 Then DE3475 = MyArray(2)
        If UBound(MyArray) >= 3 Then DE3477 = MyArray(3)
        If UBound(MyArray) >= 4 Then DE3286 = MyArray(4)
        If UBound(MyArray) >= 5 Then DE3286_1 = MyArray(5)
        If UBound(MyArray) >= 6 Then DE3286_2 = MyArray(6)
        If UBound(MyArray) >= 7 Then DE3286_3 = MyArray(7)
        If UBound(MyArray) >= 8 Then DE3286_4 = MyArray(8)
        If UBound(MyArray) >= 9 Then DE3164 = MyArray(9)
        If UBound(MyArray) >= 10 Then DE3251 = MyArray(10)
        If UBound(MyArray) >= 11 Then DE3207 = MyArray(11)
        If UBound(MyArray) >= 12 Then DE3229 = MyArray(12)
        If UBound(MyArray) >= 13 Then DE1131 = MyArray(13)
        If UBound(MyArray) >= 14 Then DE3055 = MyArray(14)
        If UBound(MyArray) >= 15 Then DE3228 = MyArray(15)
        If UBound(MyArray) >= 16 Then DE3225 = MyArray(16)
        If UBound(MyArray) >= 17 Then DE1131_1 = MyArray(17)
        If UBound(MyArray) >= 18 Then DE3055_1 = MyArray(18)
        If UBound(MyArray) >= 19 Then DE3224 = MyArray(19)

    End Sub

    '-----------------------------------------------------
    '---    Escritura del segmento AGR                                                   ---
    '-----------------------------------------------------
    Sub SegmentAGRWrite(ByRef DE7431 As String, ByRef DE7433 As String, ByRef DE1131 As String, ByRef DE3055 As String _
    , ByRef DE7434 As String, ByRef DE9419 As String)

        Dim Segment As String
        ' Five AGR components form one composite, followed by the single simple element DE9419.
        Segment = "AGR+" & _
            DEComp(TratarTexto(DE7431, 3), TratarTexto(DE7433, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7434, 70), "", "", "", "", "") _
            & DESimp(TratarTexto(DE9419, 3)) _
            & Chr(39)

        EscribeSegmento(Segment)

    End Sub

    '-----------------------------------------------------
    '---    Lectura del segmento AGR                                                       ---
    '-----------------------------------------------------
    Sub SegmentAGRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7431 As String, ByRef DE7433 As String, ByRef DE1131 As String _
                , ByRef DE3055 As String, ByRef DE7434 As String, ByRef DE9419 As String)

        Dim MyData As String
        Dim MyArray
        ' For Segment "AGR+A+B" and Delimiter "+", MyData is "A+B" and Split gives two items, so
        ' UBound is 1.
        MyData = Right(Segment, Len(Segment) - 4)
        MyArray = Split(MyData, Delimiter)

        ' Continuing the example, DE7431 becomes "A" and DE7433 becomes "B", while DE1131 through
        ' DE9419 keep whatever the caller passed in.
        If UBound(MyArray) >= 0 Then DE7431 = MyArray(0)
        If UBound(MyArray) >= 1 Then DE7433 = MyArray(1)
        If UBound(MyArray) >= 2 Then DE1131 = MyArray(2)
        If UBound(MyArray) >= 3 Then DE3055 = MyArray(3)
        If UBound(MyArray) >= 4 Then DE7434 = MyArray(4)
        If UBound(MyArray) >= 5 Then DE9419 = MyArray(5)

    End Sub

    '-----------------------------------------------------
    '---    Escritura del segmento AJT                                                   ---
    '-----------------------------------------------------
    Sub SegmentAJTWrite(ByRef DE4465 As String, ByRef DE1082 As String)

        Dim Segment As String

        ' No AJT segment is written when DE4465 is empty, whatever DE1082 holds.
        If DE4465 <> "" Then
            Segment = "AJT+" _
                & DESimp(TratarTexto(DE4465, 3)) _
                & DESimp(DE1082) _
                & Chr(39)
            EscribeSegmento(Segment)
        End If
    End Sub

    '-----------------------------------------------------
    '---    Lectura del segmento AJT                                                       ---
    '-----------------------------------------------------
    Sub SegmentAJTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4465 As String, ByRef DE1082 As String)

        Dim MyData As String
        Dim MyArray

        ' As in the other readers, any text after the last delimiter, terminator included, stays
        ' in the final item.
        MyData = Right(Segment, Len(Segment) - 4)
        MyArray = Split(MyData, Delimiter)

        If UBound(MyArray) >= 0 Then DE4465 = MyArray(0)
        If UBound(MyArray) >= 1 Then DE1082 = MyArray(1)

    End Sub

    '-----------------------------------------------------
    '---    Escritura del segmento ALC                                                   ---
    '-----------------------------------------------------
    Sub SegmentALCWrite(ByRef DE5463 As String, ByRef DE1230 As String, ByRef DE5189 As String, ByRef DE4471 As String _
, ByRef DE1227 As String, ByRef DE7161 As String, ByRef DE1131 As String, ByRef DE3055 As String _
, ByRef DE7160 As String, ByRef DE7160_1 As String)

        Dim Segment As String

        ' The whole ALC segment is skipped when DE5463 is empty, so none of the other arguments
        ' are written in that case.
        If DE5463 <> "" Then
            Segment = "ALC+" _
                & DESimp(TratarTexto(DE5463, 3)) _
                & DEComp(TratarTexto(DE1230, 35), TratarTexto(DE5189, 3), "", "", "", "", "", "", "", "") _
                & DESimp(TratarTexto(DE4471, 3)) _
                & DESimp(TratarTexto(DE1227, 3)) _
                & DEComp(TratarTexto(DE7161, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7160, 35), TratarTexto(DE7160_1, 35), "", "", "", "", "") _
                & Chr(39)

            ' The counter file is not touched here; whatever count NumberOfSegments reports
            ' depends on EscribeSegmento.
            EscribeSegmento(Segment)

        End If

    End Sub


End Class
