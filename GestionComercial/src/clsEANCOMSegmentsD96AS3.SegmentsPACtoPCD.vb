' Builds and parses the PAC, PAI, PAT and PCD segments of an EANCOM D96A message, one Write and
' one Read method per segment. Each Write method joins the segment tag, the DESimp and DEComp
' pieces and a closing apostrophe into one string, then hands it to EscribeSegmento. Each Read
' method takes a segment already received, drops its first four characters, splits the rest on the
' caller's delimiter and copies the pieces, by position, into its ByRef arguments. A Write method
' and its Read method share no state, so each can be called on its own.
Partial Public Class clsEANCOMSegmentsD96AS3
    ''' <summary>
    ''' Segmento PAC
    ''' </summary>
    Public Sub SegmentPACWrite(ByRef DE7224 As String, ByRef DE7075 As String, ByRef DE7233 As String, ByRef DE7073 As String, ByRef DE7065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7064 As String, ByRef DE7077 As String, ByRef DE7064_1 As String, ByRef DE7143 As String, ByRef DE7064_2 As String, ByRef DE7143_1 As String, ByRef DE8395 As String, ByRef DE8393 As String)
        Dim wSegmento As String

        ' The pieces are joined in the order of the arguments: one simple element, then four
        ' composites. Most values go through TratarTexto with 3, 17 or 35 before DEComp gets them.
        ' Trailing DEComp arguments left blank stay unset, so each composite only gets the values
        ' actually passed.
        wSegmento = "PAC+" & DESimp(DE7224) & DEComp(TratarTexto(DE7075, 3), TratarTexto(DE7233, 3), TratarTexto(DE7073, 3), , , , , , , ) & DEComp(TratarTexto(DE7065, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7064, 35), , , , , , ) & DEComp(TratarTexto(DE7077, 3), TratarTexto(DE7064_1, 35), TratarTexto(DE7143, 3), TratarTexto(DE7064_2, 35), TratarTexto(DE7143_1, 3), , , , , ) & DEComp(TratarTexto(DE8395, 3), TratarTexto(DE8393, 3), , , , , , , , ) & "'"
        EscribeSegmento(wSegmento)
    End Sub

    ''' <summary>
    ''' The segment must hold at least four characters, because Right gets Len - 4 and a negative
    ''' length throws. Any argument past the last piece found keeps the value the caller passed in.
    ''' </summary>
    Public Sub SegmentPACRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7224 As String, ByRef DE7075 As String, ByRef DE7233 As String, ByRef DE7073 As String, ByRef DE7065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7064 As String, ByRef DE7077 As String, ByRef DE7064_1 As String, ByRef DE7143 As String, ByRef DE7064_2 As String, ByRef DE7143_1 As String, ByRef DE8395 As String, ByRef DE8393 As String)
        Dim arrayCadena As Object
        Dim Cadena As String

        '#### Dejamos el segmento solo con los datos a leer
        Cadena = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        '#### Leemos del segmento los datos que necesitemos
        arrayCadena = Split(Cadena, Delimiter)
        ' Only one delimiter is used, so the two levels of separation written by DEComp are not
        ' told apart here. Positions 0 to 14 map in order onto the fifteen outputs, whatever
        ' composite each came from.
        If UBound(arrayCadena) >= 0 Then DE7224 = arrayCadena(0)
        If UBound(arrayCadena) >= 1 Then DE7075 = arrayCadena(1)
        If UBound(arrayCadena) >= 2 Then DE7233 = arrayCadena(2)
        If UBound(arrayCadena) >= 3 Then DE7073 = arrayCadena(3)
        If UBound(arrayCadena) >= 4 Then DE7065 = arrayCadena(4)
        If UBound(arrayCadena) >= 5 Then DE1131 = arrayCadena(5)
        If UBound(arrayCadena) >= 6 Then DE3055 = arrayCadena(6)
        If UBound(arrayCadena) >= 7 Then DE7064 = arrayCadena(7)
        If UBound(arrayCadena) >= 8 Then DE7077 = arrayCadena(8)
        If UBound(arrayCadena) >= 9 Then DE7064_1 = arrayCadena(9)
        If UBound(arrayCadena) >= 10 Then DE7143 = arrayCadena(10)
        If UBound(arrayCadena) >= 11 Then DE7064_2 = arrayCadena(11)
        If UBound(arrayCadena) >= 12 Then DE7143_1 = arrayCadena(12)
        If UBound(arrayCadena) >= 13 Then DE8395 = arrayCadena(13)
        ' Text after the last delimiter lands in the last filled output, including a terminating
        ' apostrophe if the caller left it on the segment.
        If UBound(arrayCadena) >= 14 Then DE8393 = arrayCadena(14)
    End Sub

    ''' <summary>
    ''' Segmento PAI
    ''' </summary>
    Public Sub SegmentPAIWrite(ByRef DE4439 As String, ByRef DE4431 As String, ByRef DE4461 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4435 As String)
        Dim wSegmento As String

        ' Only one composite is written, holding six values each passed through TratarTexto with
        ' 3; blank trailing values are left to DEComp.
        wSegmento = "PAI+" & DEComp(TratarTexto(DE4439, 3), TratarTexto(DE4431, 3), TratarTexto(DE4461, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4435, 3), , , , ) & "'"
        EscribeSegmento(wSegmento)
    End Sub

    ''' <summary>
    ''' Example: "PAI+A:B" with ":" gives "A:B", so DE4439 = "A" and DE4431 = "B", while DE4461 to
    ''' DE4435 keep their earlier values.
    ''' </summary>
    Public Sub SegmentPAIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4439 As String, ByRef DE4431 As String, ByRef DE4461 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4435 As String)
        Dim arrayCadena As Object
        Dim Cadena As String

        '#### Dejamos el segmento solo con los datos a leer
        Cadena = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        '#### Leemos del segmento los datos que necesitemos
        arrayCadena = Split(Cadena, Delimiter)
        If UBound(arrayCadena) >= 0 Then DE4439 = arrayCadena(0)
        If UBound(arrayCadena) >= 1 Then DE4431 = arrayCadena(1)
        If UBound(arrayCadena) >= 2 Then DE4461 = arrayCadena(2)
        If UBound(arrayCadena) >= 3 Then DE1131 = arrayCadena(3)
        If UBound(arrayCadena) >= 4 Then DE3055 = arrayCadena(4)
        If UBound(arrayCadena) >= 5 Then DE4435 = arrayCadena(5)
    End Sub

    ''' <summary>
    ''' Segmento PAT
    ''' </summary>
    Public Sub SegmentPATWrite(ByRef DE4279 As String, ByRef DE4277 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4276 As String, ByRef DE4276_1 As String, ByRef DE2475 As String, ByRef DE2009 As String, ByRef DE2151 As String, ByRef DE2152 As String)
        Dim wSegmento As String

        ' With an empty DE4279, nothing is written, even if the later arguments hold data.
        If DE4279 = "" Then Exit Sub
        ' DE2152 goes to DEComp as given, without TratarTexto, unlike every other value of this
        ' segment.
        wSegmento = "PAT+" & DESimp(TratarTexto(DE4279, 3)) & DEComp(TratarTexto(DE4277, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4276, 35), TratarTexto(DE4276_1, 35), , , , , ) & DEComp(TratarTexto(DE2475, 3), TratarTexto(DE2009, 3), TratarTexto(DE2151, 3), DE2152, , , , , , ) & "'"
        EscribeSegmento(wSegmento)
    End Sub

    Public Sub SegmentPATRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4279 As String, ByRef DE4277 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4276 As String, ByRef DE4276_1 As String, ByRef DE2475 As String, ByRef DE2009 As String, ByRef DE2151 As String, ByRef DE2152 As String)
        Dim arrayCadena As Object
        Dim Cadena As String

        '#### Dejamos el segmento solo con los datos a leer
        Cadena = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        '#### Leemos del segmento los datos que necesitemos
        arrayCadena = Split(Cadena, Delimiter)
        ' The ten positions follow the order of the Write arguments. The caller's delimiter
        ' decides how the composites split, so an unexpected delimiter shifts or merges fields.
        If UBound(arrayCadena) >= 0 Then DE4279 = arrayCadena(0)
        If UBound(arrayCadena) >= 1 Then DE4277 = arrayCadena(1)
        If UBound(arrayCadena) >= 2 Then DE1131 = arrayCadena(2)
        If UBound(arrayCadena) >= 3 Then DE3055 = arrayCadena(3)
        If UBound(arrayCadena) >= 4 Then DE4276 = arrayCadena(4)
        If UBound(arrayCadena) >= 5 Then DE4276_1 = arrayCadena(5)
        If UBound(arrayCadena) >= 6 Then DE2475 = arrayCadena(6)
        If UBound(arrayCadena) >= 7 Then DE2009 = arrayCadena(7)
        If UBound(arrayCadena) >= 8 Then DE2151 = arrayCadena(8)
        If UBound(arrayCadena) >= 9 Then DE2152 = arrayCadena(9)
    End Sub

    ''' <summary>
    ''' Segmento PCD
    ''' </summary>
    Public Sub SegmentPCDWrite(ByRef DE5245 As String, ByRef DE5482 As String, ByRef DE5249 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim wSegmento As String

        ' The segment is written only when DE5245 is not empty. Otherwise the method returns with
        ' nothing sent to EscribeSegmento.
        If DE5245 <> "" Then
            ' DE5482 is passed without TratarTexto, while the other four values get TratarTexto
            ' with 3.
            wSegmento = "PCD+" & DEComp(TratarTexto(DE5245, 3), DE5482, TratarTexto(DE5249, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), , , , , ) & "'"
            EscribeSegmento(wSegmento)
        End If
    End Sub

    Public Sub SegmentPCDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5245 As String, ByRef DE5482 As String, ByRef DE5249 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim arrayCadena As Object
        Dim Cadena As String

        '#### Dejamos el segmento solo con los datos a leer
        Cadena = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        '#### Leemos del segmento los datos que necesitemos
        arrayCadena = Split(Cadena, Delimiter)
        ' Example: "PCD+X:12:Y" split on ":" gives three pieces. DE5245 = "X", DE5482 = "12" and
        ' DE5249 = "Y", while DE1131 and DE3055 are left unchanged.
        If UBound(arrayCadena) >= 0 Then DE5245 = arrayCadena(0)
        If UBound(arrayCadena) >= 1 Then DE5482 = arrayCadena(1)
        If UBound(arrayCadena) >= 2 Then DE5249 = arrayCadena(2)
        If UBound(arrayCadena) >= 3 Then DE1131 = arrayCadena(3)
        If UBound(arrayCadena) >= 4 Then DE3055 = arrayCadena(4)
    End Sub


End Class
