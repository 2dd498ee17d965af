' Builds and parses the EANCOM VLI segment, and supplies the shared helpers that format and write
' segments. On write, each value is cut to its maximum length and escaped by TratarTexto, then
' joined by DEComp and DESimp into '+'-separated elements with ':'-separated components.
' EscribeSegmento then trims empty trailing separators through LimpiarSegmento, prints the segment
' to file number 1 and increments a segment counter kept on disk. Reading drops the tag and
' assigns the split pieces to the outputs by position.
Option Strict Off
Option Explicit On

Partial Public Class clsEANCOMSegmentsD01BS3

#Region "Segmentos"

    ''' <summary>
    ''' Nothing is written when DE1518 is empty. Other empty values become empty components that
    ''' LimpiarSegmento trims away.
    ''' </summary>
    Public Sub SegmentVLIWrite(ByRef DE1518 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE1514 As String, ByRef DE1507 As String, ByRef DE1505 As String, ByRef DE7037 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7036 As String, ByRef DE7036_1 As String, ByRef DE4513 As String)
        Dim Segmento As String
        If DE1518 <> "" Then
            Segmento = "VLI+"
            ' Each number is the maximum character count of that value before escaping.
            Segmento = Segmento & DEComp(TratarTexto(DE1518, 35), TratarTexto(DE7405, 3))
            Segmento = Segmento & DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3))
            Segmento = Segmento & DESimp(TratarTexto(DE4405, 3))
            Segmento = Segmento & DESimp(TratarTexto(DE1514, 70))
            Segmento = Segmento & DESimp(TratarTexto(DE1507, 3))
            Segmento = Segmento & DESimp(TratarTexto(DE1505, 3))
            Segmento = Segmento & DEComp(TratarTexto(DE7037, 17), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE7036, 35), TratarTexto(DE7036_1, 35))
            Segmento = Segmento & DESimp(TratarTexto(DE4513, 3))
            Segmento = Segmento & "'"

            EscribeSegmento(Segmento)
        End If
    End Sub

    Public Sub SegmentVLIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1518 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE1514 As String, ByRef DE1507 As String, ByRef DE1505 As String, ByRef DE7037 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7036 As String, ByRef DE7036_1 As String, ByRef DE4513 As String)
        Dim Resto As String
        ' Drops the four characters "VLI+". A segment shorter than four characters gives a
        ' negative length, which Right rejects with an exception.
        Resto = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        Dim DEs
        DEs = Split(Resto, Delimiter)
        ' Each guard leaves the caller's ByRef value untouched when the split yields fewer pieces.
        If UBound(DEs) >= 0 Then DE1518 = DEs(0)
        If UBound(DEs) >= 1 Then DE7405 = DEs(1)
        If UBound(DEs) >= 2 Then DE3039 = DEs(2)
        If UBound(DEs) >= 3 Then DE1131 = DEs(3)
        If UBound(DEs) >= 4 Then DE3055 = DEs(4)
        If UBound(DEs) >= 5 Then DE4405 = DEs(5)
        If UBound(DEs) >= 6 Then DE1514 = DEs(6)
        If UBound(DEs) >= 7 Then DE1507 = DEs(7)
        If UBound(DEs) >= 8 Then DE1505 = DEs(8)
        If UBound(DEs) >= 9 Then DE7037 = DEs(9)
        If UBound(DEs) >= 10 Then DE1131_1 = DEs(10)
        If UBound(DEs) >= 11 Then DE3055_1 = DEs(11)
        If UBound(DEs) >= 12 Then DE7036 = DEs(12)
        If UBound(DEs) >= 13 Then DE7036_1 = DEs(13)
        If UBound(DEs) >= 14 Then DE4513 = DEs(14)
    End Sub

#End Region

#Region "Subrutinas independientes"

    ''' <summary>
    ''' File number 1 must already be open for output, and numsegmentos.dat must exist in the
    ''' application folder holding a number. Each call reads that number into NumeroSegmento, adds
    ''' one and rewrites the file, so the count carries across runs.
    ''' </summary>
    Private Sub EscribeSegmento(ByRef Segmento As String)
        Print(1, LimpiarSegmento(Segmento))
        FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Input)
        Input(13, NumeroSegmento)
        FileClose(13)
        NumeroSegmento = NumeroSegmento + 1
        FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Output)
        PrintLine(13, NumeroSegmento)
        FileClose(13)
    End Sub

    Private Function LimpiarSegmento(ByRef Segmento As String) As String

        ' Each pass repeats because one removal can expose another trailing separator, e.g. "X:::'"
        ' becomes "X'".
        Segmento = QuitarSeparador(Segmento, ":'")

        Segmento = QuitarSeparador(Segmento, ":+")

        Segmento = QuitarSeparador(Segmento, "+'")

        LimpiarSegmento = Segmento
        ' A result of five characters or fewer holds no data beyond the tag, for example "VLI'" (4
        ' characters), so it becomes empty.
        If Len(LimpiarSegmento) <= 5 Then LimpiarSegmento = ""
    End Function

    Private Function DEComp(ByRef DE1 As String, Optional ByRef DE2 As String = "", Optional ByRef DE3 As String = "", Optional ByRef DE4 As String = "", Optional ByRef DE5 As String = "", Optional ByRef DE6 As String = "", Optional ByRef DE7 As String = "", Optional ByRef DE8 As String = "", Optional ByRef DE9 As String = "", Optional ByRef DE10 As String = "") As String
        ' Always emits ten components, so unused ones leave trailing colons. For example,
        ' DEComp("A","B") gives "A:B::::::::+".
        DEComp = DE1 & ":" & DE2 & ":" & DE3 & ":" & DE4 & ":" & DE5 & ":" & DE6 & ":" & DE7 & ":" & DE8 & ":" & DE9 & ":" & DE10 & "+"
    End Function

    Private Function DESimp(ByRef DElement As String) As String
        DESimp = DElement & "+"
    End Function

    Private Function TratarTexto(ByRef Texto As String, ByRef Longitud As String) As String
        Dim Tratado As String
        ' Truncation happens before escaping, so the result can exceed Longitud. For example,
        ' "A:B" with length 3 becomes "A?:B".
        Tratado = Microsoft.VisualBasic.Left(Texto, CInt(Longitud))
        If JuegoCaracteres = "UNOA" Then
            ' Uppercasing first lets lowercase accented letters reach the uppercase replacements,
            ' so "é" becomes "É" and then "E".
            Tratado = UCase(Tratado)
            Tratado = Replace(Tratado, "À", "A")
            Tratado = Replace(Tratado, "Á", "A")
            Tratado = Replace(Tratado, "È", "E")
            Tratado = Replace(Tratado, "É", "E")
            Tratado = Replace(Tratado, "Ì", "I")
            Tratado = Replace(Tratado, "Í", "I")
            Tratado = Replace(Tratado, "Ò", "O")
            Tratado = Replace(Tratado, "Ó", "O")
            Tratado = Replace(Tratado, "Ù", "U")
            Tratado = Replace(Tratado, "Ú", "U")
            Tratado = Replace(Tratado, "Ç", "C")
            Tratado = Replace(Tratado, "Ñ", "N")
        End If
        ' "?" is escaped first so the release characters added by the next three lines are not
        ' doubled.
        Tratado = Replace(Tratado, "?", "??")
        Tratado = Replace(Tratado, "'", "?'")
        Tratado = Replace(Tratado, ":", "?:")
        Tratado = Replace(Tratado, "+", "?+")
        TratarTexto = Tratado
    End Function

    Private Function TratarNumero(ByRef Numero As String, ByRef Decimales As Short) As String
        If Numero <> "" Then
            ' Str uses "." and adds a leading space that Trim removes. For example, "3.14159" with
            ' 2 decimals gives "3.14". Empty input returns Nothing, because the result is never
            ' assigned.
            TratarNumero = Microsoft.VisualBasic.Trim(Str(System.Math.Round(Val(Numero), Decimales)))
        End If
    End Function

#End Region

End Class
