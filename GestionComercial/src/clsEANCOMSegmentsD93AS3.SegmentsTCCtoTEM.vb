' Reads and writes the TCC, TDT and TEM segments of this EANCOM class, one routine per direction,
' with all data passed through ByRef string parameters named after their data elements. The read
' routines drop the first four characters of the segment, split what remains on a single
' delimiter, and copy each piece by position into the matching parameter. The write routines pass
' each value through TratarTexto, join the pieces with DESimp and DEComp in a fixed order, close
' the text with an apostrophe, and hand it to EscribeSegmento. For TDT, the order of pieces in the
' write matches the order of parameters in the read.
Partial Public Class clsEANCOMSegmentsD93AS3

    ''****************************************************************
    ''* Fecha de creación: 09/11/00
    ''* Segmento: TCC_13 -
    ''****************************************************************
    Public Sub SegmentTCCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8023 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE8022 As String, ByRef DE4237 As String, ByRef DE5243 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5275_1 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7357 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5243_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String)
        'Leemos un segmento y asignamos los valores a las variables
        Dim strStringValue As String
        ' Declared as Object, so the indexing below is late bound on the array that Split returns.
        Dim strValues As Object

        ' The first four characters, such as "TCC+", are dropped, so Segment must be at least four
        ' characters long or Right is given a negative length. Nothing is trimmed from the end, so
        ' a terminator left on Segment stays in the last field read.
        strStringValue = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        ' All separators are treated alike, so simple and composite elements come out as one flat
        ' list. For example, "TCC+A:B" split on ":" gives {"A","B"}, so DE8023 = "A" and DE1131 =
        ' "B".
        strValues = Split(strStringValue, Delimiter)

        ' Each guard assigns only the positions the segment actually has. Parameters past the last
        ' piece keep whatever value the caller passed in; they are not cleared. Splitting an empty
        ' remainder still gives one empty piece, so this first check passes.
        If UBound(strValues) >= 0 Then
            DE8023 = strValues(0)
        End If
        If UBound(strValues) >= 1 Then
            DE1131 = strValues(1)
        End If
        If UBound(strValues) >= 2 Then
            DE3055 = strValues(2)
        End If
        If UBound(strValues) >= 3 Then
            DE8022 = strValues(3)
        End If
        If UBound(strValues) >= 4 Then
            DE4237 = strValues(4)
        End If
        If UBound(strValues) >= 5 Then
            DE5243 = strValues(5)
        End If
        If UBound(strValues) >= 6 Then
            DE1131_1 = strValues(6)
        End If
        If UBound(strValues) >= 7 Then
            DE3055_1 = strValues(7)
        End If
        If UBound(strValues) >= 8 Then
            DE5242 = strValues(8)
        End If
        If UBound(strValues) >= 9 Then
            DE5275 = strValues(9)
        End If
        If UBound(strValues) >= 10 Then
            DE1131_2 = strValues(10)
        End If
        If UBound(strValues) >= 11 Then
            DE3055_2 = strValues(11)
        End If
        If UBound(strValues) >= 12 Then
            DE5275_1 = strValues(12)
        End If
        If UBound(strValues) >= 13 Then
            DE1131_3 = strValues(13)
        End If
        If UBound(strValues) >= 14 Then
            DE3055_3 = strValues(14)
        End If
        If UBound(strValues) >= 15 Then
            DE7357 = strValues(15)
        End If
        If UBound(strValues) >= 16 Then
            DE1131_4 = strValues(16)
        End If
        If UBound(strValues) >= 17 Then
            DE3055_4 = strValues(17)
        End If
        If UBound(strValues) >= 18 Then
            DE5243_1 = strValues(18)
        End If
        If UBound(strValues) >= 19 Then
            DE1131_5 = strValues(19)
        End If
        If UBound(strValues) >= 20 Then
            DE3055_5 = strValues(20)
        End If

    End Sub

    ''****************************************************************
    ''* Fecha de creación: 10/11/00
    ''* Segmento: TDT_13 - Detalles del transporte
    ''****************************************************************
    Public Sub SegmentTDTWrite(ByRef DE8051 As String, ByRef DE8028 As String, ByRef DE8067 As String, ByRef DE8066 As String, ByRef DE8179 As String, ByRef DE8178 As String, ByRef DE3127 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3128 As String, ByRef DE8101 As String, ByRef DE8457 As String, ByRef DE8459 As String, ByRef DE7130 As String, ByRef DE8213 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE8212 As String, ByRef DE8453 As String)
        ' The values are assembled in a fixed order. That order must match the index order used by
        ' SegmentTDTRead for data written here to read back into the same parameters.
        Dim TextW As String
        ' A TDT segment is written only when DE8051 has a value. With an empty DE8051, no segment
        ' is emitted, even if other elements are filled.
        If DE8051 <> "" Then
            ' Each DEComp call groups several values into one element, while single values go
            ' through DESimp. The number given to TratarTexto differs per element (3, 8, 9, 17 or
            ' 35). The apostrophe closes the segment.
            TextW = "TDT+" & DESimp(TratarTexto(DE8051, 3)) & DESimp(TratarTexto(DE8028, 17)) & DEComp(TratarTexto(DE8067, 3), TratarTexto(DE8066, 17)) & DEComp(TratarTexto(DE8179, 8), TratarTexto(DE8178, 17)) & DEComp(TratarTexto(DE3127, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3128, 35)) & DESimp(TratarTexto(DE8101, 3)) & DEComp(TratarTexto(DE8457, 3), TratarTexto(DE8459, 3), TratarTexto(DE7130, 17)) & DEComp(TratarTexto(DE8213, 9), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE8212, 17), TratarTexto(DE8453, 3)) & "'"
            ' Only the finished segment text is handed on; how it is stored is left to
            ' EscribeSegmento.
            EscribeSegmento(TextW)
        End If
    End Sub

    ''****************************************************************
    ''* Fecha de creación: 10/11/00
    ''* Segmento: TDT_13 - Detalles del transporte
    ''****************************************************************
    Public Sub SegmentTDTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8051 As String, ByRef DE8028 As String, ByRef DE8067 As String, ByRef DE8066 As String, ByRef DE8179 As String, ByRef DE8178 As String, ByRef DE3127 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3128 As String, ByRef DE8101 As String, ByRef DE8457 As String, ByRef DE8459 As String, ByRef DE7130 As String, ByRef DE8213 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE8212 As String, ByRef DE8453 As String)
        'Leemos un segmento y asignamos los valores a las variables
        Dim strStringValue As String
        Dim strValues As Object

        ' As in SegmentTCCRead, the four-character tag-and-separator prefix is removed, so shorter
        ' input makes Right fail.
        strStringValue = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        ' Index 0 through 18 correspond, in order, to DE8051 through DE8453 as listed in
        ' SegmentTDTWrite, so nineteen pieces fill every parameter.
        strValues = Split(strStringValue, Delimiter)

        ' Missing trailing pieces leave the matching ByRef parameters unchanged. For example,
        ' "TDT+20+1" fills only DE8051 and DE8028.
        If UBound(strValues) >= 0 Then
            DE8051 = strValues(0)
        End If
        If UBound(strValues) >= 1 Then
            DE8028 = strValues(1)
        End If
        If UBound(strValues) >= 2 Then
            DE8067 = strValues(2)
        End If
        If UBound(strValues) >= 3 Then
            DE8066 = strValues(3)
        End If
        If UBound(strValues) >= 4 Then
            DE8179 = strValues(4)
        End If
        If UBound(strValues) >= 5 Then
            DE8178 = strValues(5)
        End If
        If UBound(strValues) >= 6 Then
            DE3127 = strValues(6)
        End If
        If UBound(strValues) >= 7 Then
            DE1131 = strValues(7)
        End If
        If UBound(strValues) >= 8 Then
            DE3055 = strValues(8)
        End If
        If UBound(strValues) >= 9 Then
            DE3128 = strValues(9)
        End If
        If UBound(strValues) >= 10 Then
            DE8101 = strValues(10)
        End If
        If UBound(strValues) >= 11 Then
            DE8457 = strValues(11)
        End If
        If UBound(strValues) >= 12 Then
            DE8459 = strValues(12)
        End If
        If UBound(strValues) >= 13 Then
            DE7130 = strValues(13)
        End If
        If UBound(strValues) >= 14 Then
            DE8213 = strValues(14)
        End If
        If UBound(strValues) >= 15 Then
            DE1131_1 = strValues(15)
        End If
        If UBound(strValues) >= 16 Then
            DE3055_1 = strValues(16)
        End If
        If UBound(strValues) >= 17 Then
            DE8212 = strValues(17)
        End If
        If UBound(strValues) >= 18 Then
            DE8453 = strValues(18)
        End If

    End Sub

    ''****************************************************************
    ''* Fecha de creación: 10/11/00
    ''* Segmento: TEM_13 - Identificación del equipo
    ''****************************************************************
    Public Sub SegmentTEMWrite(ByRef DE4415 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4416 As String, ByRef DE4419 As String, ByRef DE3077 As String, ByRef DE6311 As String, ByRef DE7188 As String, ByRef DE4425 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4424 As String)
        Dim TextW As String
        ' Unlike TDT, this segment is always built, even when every value is empty. The 70 and 35
        ' passed to TratarTexto for DE4416 and DE4424 are the widest limits in this class. Two
        ' DEComp groups bracket four single elements.
        TextW = "TEM+" & DEComp(TratarTexto(DE4415, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4416, 70)) & DESimp(TratarTexto(DE4419, 3)) & DESimp(TratarTexto(DE3077, 3)) & DESimp(TratarTexto(DE6311, 3)) & DESimp(TratarTexto(DE7188, 30)) & DEComp(TratarTexto(DE4425, 17), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE4424, 35)) & "'"
        ' EscribeSegmento receives the complete segment, including the closing apostrophe.
        EscribeSegmento(TextW)
    End Sub


End Class
