' Writes and parses the MEA, MEM and MOA segments of this partial class. Each writer exits when
' its first element is empty. Otherwise it runs values through TratarTexto with a per-element
' number, wraps single elements with DESimp and groups of ten with DEComp, and joins them with
' "+". It closes the string with "'" and hands it to EscribeSegmento. Each reader drops the
' segment's first four characters, splits the rest on the caller's delimiter and copies the fields
' by position into its ByRef arguments.
Imports System.Runtime.InteropServices

Partial Public Class clsEANCOMSegmentsD93AS3

#Region "Segmentos MEA"

    'UNH+MyMessageRef+ORDERS:D:93S3:UN:EAN006''

    Public Sub SegmentMEAWrite(ByRef DE6311 As String, ByRef DE6313 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE6411 As String, ByRef DE6314 As String, ByRef DE6162 As String, ByRef DE6152 As String, ByRef DE7383 As String)

        Dim cadena As String

        ' An empty DE6311 jumps straight to the end label, so no MEA segment is emitted and no
        ' error is raised.
        If DE6311 = "" Then GoTo HayError

        ' Element order is fixed: DE6311, two composites, then DE7383. In the second composite,
        ' DE6314, DE6162 and DE6152 bypass TratarTexto, unlike every other value here. DEComp
        ' always receives ten arguments, with unused slots filled with empty strings.
        cadena = "MEA+" & _
            DESimp(TratarTexto(DE6311, 3)) & "+" & _
            DEComp(TratarTexto(DE6313, 3), TratarTexto(DE6321, 3), TratarTexto(DE6155, 3), "", "", "", "", "", "", "") & "+" & _
            DEComp(TratarTexto(DE6411, 3), DE6314, DE6162, DE6152, "", "", "", "", "", "") & "+" & _
            DESimp(TratarTexto(DE7383, 3)) & "'"
        ' Reached only when DE6311 is non-empty.
        EscribeSegmento(cadena)

' Both the written path and the empty-first-element path end here, so this label is just the exit.
HayError:

    End Sub
    Public Sub SegmentMEARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6311 As String, ByRef DE6313 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE6411 As String, ByRef DE6314 As String, ByRef DE6162 As String, ByRef DE6152 As String, ByRef DE7383 As String)

        Dim TextoSegmento As String
        Dim Campos


        ' Removes the three-letter tag and its separator. A Segment shorter than four characters
        ' gives a negative length, which makes Right raise an ArgumentException.
        TextoSegmento = Right(Segment, Len(Segment) - 4)

        ' Simple and composite elements are not told apart, so each value's index depends only on
        ' how many delimiters come before it.
        Campos = Split(TextoSegmento, Delimiter)

        ' Each assignment is guarded by UBound, so a short segment fills only the leading
        ' arguments and leaves the rest as the caller passed them. Example: Segment "MEA+PD+AAB"
        ' with Delimiter "+" gives Campos ("PD","AAB") and UBound 1, so only DE6311 and DE6313
        ' change.
        If UBound(Campos) >= 0 Then DE6311 = Campos(0)
        If UBound(Campos) >= 1 Then DE6313 = Campos(1)
        If UBound(Campos) >= 2 Then DE6321 = Campos(2)
        If UBound(Campos) >= 3 Then DE6155 = Campos(3)
        If UBound(Campos) >= 4 Then DE6411 = Campos(4)
        If UBound(Campos) >= 5 Then DE6314 = Campos(5)
        If UBound(Campos) >= 6 Then DE6162 = Campos(6)
        If UBound(Campos) >= 7 Then DE6152 = Campos(7)
        If UBound(Campos) >= 8 Then DE7383 = Campos(8)

    End Sub
#End Region

#Region "Segmento MEM"

    'UNH+MyMessageRef+ORDERS:D:93S3:UN:EAN006''
    '     BGM+105+MyOrder2+09''
    '         DTM+137:20000131:102''

    'DE 1131 Lista de códigos DE3055
    'DE 3055 Agencia responsable
    Public Sub SegmentMEMWrite(ByRef DE7449 As String, ByRef DE7451 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7450 As String, ByRef DE7453 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7452 As String, ByRef DE7455 As String, ByRef DE7457 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7456 As String, ByRef DE5243 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5275_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4295 As String, ByRef DE1131_6 As String, ByRef DE3055_6 As String, ByRef DE4294 As String)

        Dim cadena As String


        ' Same early exit as MEA: an empty DE7449 writes nothing.
        If DE7449 = "" Then GoTo HayError
        'MEM+AAG+201++001++111+08+:24'
    
        cadena = "MEM+" & _
            DESimp(TratarTexto(DE7449, 3)) & "+" & _
            DEComp(TratarTexto(DE7451, 4), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7450, 35), "", "", "", "", "", "") & "+" & _
            DEComp(TratarTexto(DE7453, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE7452, 35), "", "", "", "", "", "") & "+" & _
            DEComp(TratarTexto(DE7455, 3), TratarTexto(DE7457, 9), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), TratarTexto(DE7456, 35), "", "", "", "", "") & "+" & _
            DEComp(TratarTexto(DE5243, 9), TratarTexto(DE1131_3, 3), TratarTexto(DE3055_3, 3), TratarTexto(DE5242, 35), TratarTexto(DE5275, 6), TratarTexto(DE1131_4, 3), TratarTexto(DE3055_4, 3), TratarTexto(DE5275_1, 6), TratarTexto(DE1131_5, 3), TratarTexto(DE3055_5, 3)) & "+" & _
            DEComp(TratarTexto(DE4295, 3), TratarTexto(DE1131_6, 3), TratarTexto(DE3055_6, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "") & "'"

        ' The fourth composite, DE5243 through DE3055_5, is the only one in this class that fills
        ' all ten DEComp slots.
        EscribeSegmento(cadena)

HayError:

    End Sub
    Public Sub SegmentMEMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7449 As String, ByRef DE7451 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7450 As String, ByRef DE7453 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7452 As String, ByRef DE7455 As String, ByRef DE7457 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7456 As String, ByRef DE5243 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5275_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4295 As String, ByRef DE1131_6 As String, ByRef DE3055_6 As String, ByRef DE4294 As String)

        Dim TextoSegmento As String
        Dim Campos


        ' Same four-character strip as MEA. DE4294 is set only if the text after the tag holds at
        ' least 27 delimiters.
        TextoSegmento = Right(Segment, Len(Segment) - 4)

        Campos = Split(TextoSegmento, Delimiter)

        ' Indices 0 to 27 map onto the arguments in declaration order. Any index beyond UBound
        ' leaves that argument unchanged.
        If UBound(Campos) >= 0 Then DE7449 = Campos(0)
        If UBound(Campos) >= 1 Then DE7451 = Campos(1)
        If UBound(Campos) >= 2 Then DE1131 = Campos(2)
        If UBound(Campos) >= 3 Then DE3055 = Campos(3)
        If UBound(Campos) >= 4 Then DE7450 = Campos(4)
        If UBound(Campos) >= 5 Then DE7453 = Campos(5)
        If UBound(Campos) >= 6 Then DE1131_1 = Campos(6)
        If UBound(Campos) >= 7 Then DE3055_1 = Campos(7)
        If UBound(Campos) >= 8 Then DE7452 = Campos(8)
        If UBound(Campos) >= 9 Then DE7455 = Campos(9)
        If UBound(Campos) >= 10 Then DE7457 = Campos(10)
        If UBound(Campos) >= 11 Then DE1131_2 = Campos(11)
        If UBound(Campos) >= 12 Then DE3055_2 = Campos(12)
        If UBound(Campos) >= 13 Then DE7456 = Campos(13)
        If UBound(Campos) >= 14 Then DE5243 = Campos(14)
        If UBound(Campos) >= 15 Then DE1131_3 = Campos(15)
        If UBound(Campos) >= 16 Then DE3055_3 = Campos(16)
        If UBound(Campos) >= 17 Then DE5242 = Campos(17)
        If UBound(Campos) >= 18 Then DE5275 = Campos(18)
        If UBound(Campos) >= 19 Then DE1131_4 = Campos(19)
        If UBound(Campos) >= 20 Then DE3055_4 = Campos(20)
        If UBound(Campos) >= 21 Then DE5275_1 = Campos(21)
        If UBound(Campos) >= 22 Then DE1131_5 = Campos(22)
        If UBound(Campos) >= 23 Then DE3055_5 = Campos(23)
        If UBound(Campos) >= 24 Then DE4295 = Campos(24)
        If UBound(Campos) >= 25 Then DE1131_6 = Campos(25)
        If UBound(Campos) >= 26 Then DE3055_6 = Campos(26)
        If UBound(Campos) >= 27 Then DE4294 = Campos(27)

    End Sub
#End Region

#Region "Segmento MOA"

    'UNH+MyMessageRef+ORDERS:D:93S3:UN:EAN006''
    '     BGM+105+MyOrder2+09''
    '         DTM+137:20000131:102''
    '             RFF+AAG:00013''
    '                 NAD+BY+0000000073027::16''
    'DE 5025 Cualificador de cantidad
    '=================================================================================================
    'DE 5004 Cantidad
    'DE 6345 Código divisa
    'DE 6343 Cualificador divisa
    'DE 4405 Código de indicador de estado
    Public Sub SegmentMOAWrite(ByRef DE5025 As String, ByRef DE5004 As String, ByRef DE6345 As String, ByRef DE6343 As String, ByRef DE4405 As String)

        Dim cadena As String

        ' An empty DE5025 skips the segment entirely.
        If DE5025 = "" Then GoTo HayError

        ' MOA carries a single composite. DE5004 is passed as given, the other four values go
        ' through TratarTexto with 3, and the remaining five DEComp slots are empty.
        cadena = "MOA+" & DEComp(TratarTexto(DE5025, 3), DE5004, TratarTexto(DE6345, 3), TratarTexto(DE6343, 3), TratarTexto(DE4405, 3), "", "", "", "", "") & "'"
        EscribeSegmento(cadena)

HayError:

    End Sub

#End Region


End Class
