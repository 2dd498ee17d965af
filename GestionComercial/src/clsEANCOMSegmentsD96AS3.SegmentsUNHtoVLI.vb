' Builds and parses the UNH, UNS, UNT, UNZ and VLI segments of an EANCOM message. Each writer
' checks its mandatory elements, builds the segment text from its data elements with DESimp,
' DEComp and TratarTexto, and passes it to EscribeSegmento. EscribeSegmento cleans the text,
' appends it to file number 1 and raises a running count kept in numsegmentos.dat. SegmentUNHWrite
' resets that count to 1, and SegmentUNZWrite closes file 1 and deletes the count file, so UNH
' starts a count and UNZ ends the run. Each reader drops the four-character tag and returns the
' split fields by position through its ByRef parameters.
Option Strict Off
Option Explicit On

Partial Public Class clsEANCOMSegmentsD96AS3

    ''' <summary>
    ''' Writes the UNH header only when its five mandatory elements are non-empty. DE0057, DE0068,
    ''' DE0070 and DE0073 may be empty.
    ''' </summary>
    Public Sub SegmentUNHWrite(ByRef DE0062 As String, _
       ByRef DE0065 As String, ByRef DE0052 As String, _
       ByRef DE0054 As String, ByRef DE0051 As String, _
       ByRef DE0057 As String, ByRef DE0068 As String, _
       ByRef DE0070 As String, ByRef DE0073 As String)

        'Comprobar que los campos imprescindibles tienen datos
        If DE0062 <> "" And DE0065 <> "" And DE0052 <> "" And DE0054 <> "" And _
           DE0051 <> "" Then
            ' DE0065, DE0052, DE0054, DE0051 and DE0057 go into one composite. DE0070 is the only
            ' value passed without TratarTexto.
            Dim Segment As String = "UNH+" & _
                            DESimp(TratarTexto(DE0062, 14)) & _
                            DEComp(TratarTexto(DE0065, 6), _
                            TratarTexto(DE0052, 3), _
                            TratarTexto(DE0054, 3), _
                            TratarTexto(DE0051, 2), _
                            TratarTexto(DE0057, 6), _
                            "", "", "", "", "") & _
                            DESimp(TratarTexto(DE0068, 35)) & _
                            DEComp(DE0070, TratarTexto(DE0073, 1), _
                            "", "", "", "", "", "", "", "") & "'"
            'Meter el segmento en el fichero detexto

            EscribeSegmento(Segment)

        End If

        ' EscribeSegmento has already opened numsegmentos.dat for input, so the file must exist
        ' before UNH is written. Writing 1 afterwards makes UNH count as segment one: after UNH
        ' and three more written segments, the file holds 4. The reset also runs when the
        ' mandatory check fails and nothing was written.
        FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Output)

        PrintLine(13, 1)

        FileClose(13)

    End Sub

    ''' <summary>
    ''' Assigns the fields in order to the nine parameters. The split uses the single Delimiter
    ''' given by the caller.
    ''' </summary>
    Public Sub SegmentUNHRead(ByRef Segment As String, ByRef Delimiter As String, _
       ByRef DE0062 As String, ByRef DE0065 As String, ByRef DE0052 As String, _
       ByRef DE0054 As String, ByRef DE0051 As String, ByRef DE0057 As String, _
       ByRef DE0068 As String, ByRef DE0070 As String, ByRef DE0073 As String)

        'Para leer el segmento UNH
        Dim SegmentoTemp As String
        Dim CamposTemp As Object
        ' Drops the first four characters, for example "UNH+". A Segment shorter than four
        ' characters makes Right raise an argument error.
        SegmentoTemp = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        CamposTemp = Split(SegmentoTemp, Delimiter)
        ' A field beyond the end of the split array leaves its parameter unchanged. Splitting
        ' "5+X" on "+" gives two fields, so only DE0062 and DE0065 are set and the other seven
        ' keep their incoming values.
        If UBound(CamposTemp) >= 0 Then DE0062 = CamposTemp(0)
        If UBound(CamposTemp) >= 1 Then DE0065 = CamposTemp(1)
        If UBound(CamposTemp) >= 2 Then DE0052 = CamposTemp(2)
        If UBound(CamposTemp) >= 3 Then DE0054 = CamposTemp(3)
        If UBound(CamposTemp) >= 4 Then DE0051 = CamposTemp(4)
        If UBound(CamposTemp) >= 5 Then DE0057 = CamposTemp(5)
        If UBound(CamposTemp) >= 6 Then DE0068 = CamposTemp(6)
        If UBound(CamposTemp) >= 7 Then DE0070 = CamposTemp(7)
        If UBound(CamposTemp) >= 8 Then DE0073 = CamposTemp(8)

    End Sub

    Public Sub SegmentUNSWrite(ByRef DE0081 As String)

        'Comprobar que los campos imprescindibles tienen datos
        If DE0081 <> "" Then
            ' The segment is written only when DE0081 has a value.
            Dim Segment As String = "UNS+" & DESimp(TratarTexto(DE0081, 1)) & "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    Public Sub SegmentUNSRead(ByRef Segment As String, ByRef Delimiter As String, _
        ByRef DE0081 As String)

        'Para leer el segmento UNS
        Dim SegmentoTemp As String
        Dim CamposTemp As Object
        SegmentoTemp = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        CamposTemp = Split(SegmentoTemp, Delimiter)
        ' Only the first field is taken. Any further fields after the delimiter are ignored.
        If UBound(CamposTemp) >= 0 Then DE0081 = CamposTemp(0)

    End Sub

    Public Sub SegmentUNTWrite(ByRef DE0074 As String, ByRef DE0062 As String)

        'Comprobar que los campos imprescindibles tienen datos
        If DE0074 <> "" And DE0062 <> "" Then
            ' DE0074 goes into the segment without TratarTexto, while DE0062 gets the same length
            ' argument of 14 as in UNH.
            Dim Segment As String = "UNT+" & DESimp(DE0074) & _
                            DESimp(TratarTexto(DE0062, 14)) & "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    Public Sub SegmentUNTRead(ByRef Segment As String, ByRef Delimiter As String, _
        ByRef DE0074 As String, ByRef DE0062 As String)

        'Para leer el segmento UNT
        Dim SegmentoTemp As String
        Dim CamposTemp As Object
        SegmentoTemp = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        CamposTemp = Split(SegmentoTemp, Delimiter)
        If UBound(CamposTemp) >= 0 Then DE0074 = CamposTemp(0)
        If UBound(CamposTemp) >= 1 Then DE0062 = CamposTemp(1)

    End Sub

    Public Sub SegmentUNZWrite(ByRef DE0036 As String, ByRef DE0020 As String)

        'Comprobar que los campos imprescindibles tienen datos
        If DE0036 <> "" And DE0020 <> "" Then
            Dim Segment As String = "UNZ+" & DESimp(DE0036) & _
                          DESimp(TratarTexto(DE0020, 14)) & "'"
            EscribeSegmento(Segment)
        End If

        ' File 1 is closed whether or not the UNZ segment was written. No writer can append after
        ' this until file 1 is opened again.
        FileClose(1)

        ' After this, EscribeSegmento cannot open the count file for input until it exists again.
        BorraFichero(My.Application.Info.DirectoryPath & "\numsegmentos.dat")

    End Sub

    Public Sub SegmentUNZRead(ByRef Segment As String, ByRef Delimiter As String, _
        ByRef DE0036 As String, ByRef DE0020 As String)

        'Para leer el segmento UNZ
        Dim SegmentoTemp As String
        Dim CamposTemp As Object
        SegmentoTemp = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        CamposTemp = Split(SegmentoTemp, Delimiter)
        If UBound(CamposTemp) >= 0 Then DE0036 = CamposTemp(0)
        If UBound(CamposTemp) >= 1 Then DE0020 = CamposTemp(1)

    End Sub

    Public Sub SegmentVLIWrite(ByRef DE1518 As String, _
            ByRef DE7405 As String, ByRef DE3039 As String, _
            ByRef DE1131 As String, ByRef DE3055 As String, _
            ByRef DE4405 As String, ByRef DE1514 As String, _
            ByRef DE1507 As String, ByRef DE1505 As String, _
            ByRef DE7037 As String, ByRef DE1131_1 As String, _
            ByRef DE3055_1 As String, ByRef DE7036 As String, _
            ByRef DE7036_1 As String, ByRef DE4513 As String)

        ' DE1518 is the only mandatory element here. Every other element may be empty and still
        ' goes through TratarTexto into its position.
        If DE1518 <> "" Then
            Dim Segment As String = "VLI+" & _
                            DEComp(TratarTexto(DE1518, 35), TratarTexto(DE7405, 3), _
                            "", "", "", "", "", "", "", "") & _
                            DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 3), _
                            TratarTexto(DE3055, 3), _
                            "", "", "", "", "", "", "") & _
                            DESimp(TratarTexto(DE4405, 3)) & _
                            DESimp(TratarTexto(DE1514, 70)) & _
                            DESimp(TratarTexto(DE1507, 3)) & _
                            DESimp(TratarTexto(DE1505, 3)) & _
                            DEComp(TratarTexto(DE7037, 17), TratarTexto(DE1131_1, 3), _
                            TratarTexto(DE3055_1, 3), _
                            TratarTexto(DE7036, 35), _
                            TratarTexto(DE7036_1, 35), _
                            "", "", "", "", "") & _
                            DESimp(TratarTexto(DE4513, 3)) & "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    Public Sub SegmentVLIRead(ByRef Segment As String, ByRef Delimiter As String, _
            ByRef DE1518 As String, ByRef DE7405 As String, _
            ByRef DE3039 As String, ByRef DE1131 As String, _
            ByRef DE3055 As String, ByRef DE4405 As String, _
            ByRef DE1514 As String, ByRef DE1507 As String, _
            ByRef DE1505 As String, ByRef DE7037 As String, _
            ByRef DE1131_1 As String, ByRef DE3055_1 As String, _
            ByRef DE7036 As String, ByRef DE7036_1 As String, _
            ByRef DE4513 As String)

        'Para leer el segmento VLI (variante española)
        Dim SegmentoTemp As String
        Dim CamposTemp As Object
        SegmentoTemp = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        CamposTemp = Split(SegmentoTemp, Delimiter)
        ' The fifteen fields map in the same order as SegmentVLIWrite's parameters, with the same
        ' keep-old-value rule for missing fields.
        If UBound(CamposTemp) >= 0 Then DE1518 = CamposTemp(0)
        If UBound(CamposTemp) >= 1 Then DE7405 = CamposTemp(1)
        If UBound(CamposTemp) >= 2 Then DE3039 = CamposTemp(2)
        If UBound(CamposTemp) >= 3 Then DE1131 = CamposTemp(3)
        If UBound(CamposTemp) >= 4 Then DE3055 = CamposTemp(4)
        If UBound(CamposTemp) >= 5 Then DE4405 = CamposTemp(5)
        If UBound(CamposTemp) >= 6 Then DE1514 = CamposTemp(6)
        If UBound(CamposTemp) >= 7 Then DE1507 = CamposTemp(7)
        If UBound(CamposTemp) >= 8 Then DE1505 = CamposTemp(8)
        If UBound(CamposTemp) >= 9 Then DE7037 = CamposTemp(9)
        If UBound(CamposTemp) >= 10 Then DE1131_1 = CamposTemp(10)
        If UBound(CamposTemp) >= 11 Then DE3055_1 = CamposTemp(11)
        If UBound(CamposTemp) >= 12 Then DE7036 = CamposTemp(12)
        If UBound(CamposTemp) >= 13 Then DE7036_1 = CamposTemp(13)
        If UBound(CamposTemp) >= 14 Then DE4513 = CamposTemp(14)

    End Sub

    ''' <summary>
    ''' Every writer uses this routine, so the count rises once per call.
    ''' </summary>
    Private Sub EscribeSegmento(ByRef Segmento As String)

        Dim SegmentoLimpio As String

        ' Segmento is passed ByRef, so the caller's string is also replaced with the cleaned text.
        SegmentoLimpio = LimpiarSegmento(Segmento)

        'Meter el segmento en el fichero detexto
        Print(1, SegmentoLimpio)

        ' File number 13 is shared with SegmentUNHWrite, which also opens and closes it. The reads
        ' and writes here assume it is not already open.
        FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Input)
        Input(13, NumeroSegmento)
        FileClose(13)
        ' The count rises even when LimpiarSegmento returned an empty string and nothing visible
        ' was printed.
        NumeroSegmento = NumeroSegmento + 1

        FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Output)
        PrintLine(13, NumeroSegmento)
        FileClose(13)

    End Sub

    ''' <summary>
    ''' Takes Segmento ByRef and overwrites it after each QuitarSeparador pass. The three pairs are
    ''' tried in the order shown, each on the result of the one before.
    ''' </summary>
    Private Function LimpiarSegmento(ByRef Segmento As String) As String

        'A veces puede generarse una cadena del tipo ...:'
        'y esto es on válido, limpiar quitando los dos ultimos caracteres
        Segmento = QuitarSeparador(Segmento, ":'")

        'A veces puede generarse una cadena del tipo ...:+
        'y esto es on válido, limpiar quitando los dos ultimos caracteres
        Segmento = QuitarSeparador(Segmento, ":+")

        'A veces puede generarse una cadena del tipo ...+'
        'y esto es on válido, limpiar quitando los dos ultimos caracteres
        Segmento = QuitarSeparador(Segmento, "+'")

        'Si el mensaje solo tiene las funciones UNB y UNZ, no escribir nada
        LimpiarSegmento = Segmento
        ' Five characters or fewer counts as a bare tag with nothing in it. "UNS+'" has length 5
        ' and becomes empty, while "UNS+S'" has length 6 and is kept.
        If Len(LimpiarSegmento) <= 5 Then
            LimpiarSegmento = ""
        End If

    End Function

End Class
