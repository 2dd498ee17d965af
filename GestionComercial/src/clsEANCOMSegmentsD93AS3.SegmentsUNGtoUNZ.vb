' Builds and parses the EDIFACT envelope segments UNG, UNH, UNS, UNT and UNZ as plain strings.
' Each Write method checks its mandatory values, assembles the segment from DESimp and DEComp
' pieces and passes it to EscribeSegmento. EscribeSegmento trims empty trailing data, prints the
' segment to file number 1 and increments a counter kept in numsegmentos.dat beside the
' executable. SegmentUNHWrite resets that counter to 1, and SegmentUNZWrite closes file 1 and
' deletes the counter file, so UNZ must be the last segment written. Each Read method splits a
' received segment and copies its pieces to its ByRef arguments by position.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class clsEANCOMSegmentsD93AS3


        ''' <summary>
        ''' Writes nothing when any of DE0038, DE0040, DE0044, DE0017, DE0019, DE0048, DE0051,
        ''' DE0052 or DE0054 is empty; DE0007, DE0007_1, DE0057 and DE0058 may be empty, and
        ''' LimpiarSegmento handles the empty trailing parts they leave.
        ''' </summary>
        Public Sub SegmentUNGWrite(ByRef DE0038 As String, ByRef DE0040 As String, ByRef DE0007 As String, ByRef DE0044 As String, ByRef DE0007_1 As String, ByRef DE0017 As String, ByRef DE0019 As String, ByRef DE0048 As String, ByRef DE0051 As String, ByRef DE0052 As String, ByRef DE0054 As String, ByRef DE0057 As String, ByRef DE0058 As String)

            Dim StrSegment As String

            'Obligatoria
            If DE0038 <> "" And DE0040 <> "" And DE0044 <> "" And DE0017 <> "" And DE0019 <> "" And DE0048 <> "" And DE0051 <> "" And DE0052 <> "" And DE0054 <> "" Then

                ' Every value goes through TratarTexto with a length argument except DE0017 and
                ' DE0019, which are used as given; DEComp always receives ten arguments, with the
                ' unused ones padded as empty strings.
                StrSegment = "UNG+" & DESimp(TratarTexto(DE0038, 6)) & _
                     DEComp(TratarTexto(DE0040, 35), (TratarTexto(DE0007, 4)), "", "", "", "", "", "", "", "") & _
                     DEComp(TratarTexto(DE0044, 35), (TratarTexto(DE0007_1, 4)), "", "", "", "", "", "", "", "") & _
                     DEComp(DE0017, DE0019, "", "", "", "", "", "", "", "") & _
                     DESimp(TratarTexto(DE0048, 14)) & _
                     DESimp(TratarTexto(DE0051, 2)) & _
                     DEComp(TratarTexto(DE0052, 3), TratarTexto(DE0054, 3), (TratarTexto(DE0057, 6)), "", "", "", "", "", "", "") & _
                     DESimp(TratarTexto(DE0058, 14)) & _
                      "'"

                EscribeSegmento(StrSegment)

            End If

        End Sub

        ''' <summary>
        ''' The Read methods all share this pattern: drop the first four characters (tag and
        ''' separator), Split the rest on Delimiter and copy pieces by index. An argument keeps its
        ''' old value when the segment has fewer pieces. Segment must be at least four characters
        ''' long, or Right raises an error.
        ''' </summary>
        Public Sub SegmentUNGRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0038 As String, ByRef DE0040 As String, ByRef DE0007 As String, ByRef DE0044 As String, ByRef DE0007_1 As String, ByRef DE0017 As String, ByRef DE0019 As String, ByRef DE0048 As String, ByRef DE0051 As String, ByRef DE0052 As String, ByRef DE0054 As String, ByRef DE0057 As String, ByRef DE0058 As String)

            Dim StrSegment As String
            Dim StrSegment_2
            ' Any terminator still on the input stays in the last piece, so "UNS+S'" leaves "S'"
            ' as the final value.
            StrSegment = Right(Segment, Len(Segment) - 4)
            StrSegment_2 = Split(StrSegment, Delimiter)

            ' Indexes count every piece Split yields, so composite parts take separate positions
            ' (DE0040 at 1, DE0007 at 2). This matches only when the components are separated by
            ' Delimiter as well.
            If UBound(StrSegment_2) >= 0 Then DE0038 = StrSegment_2(0)
            If UBound(StrSegment_2) >= 1 Then DE0040 = StrSegment_2(1)
            If UBound(StrSegment_2) >= 2 Then DE0007 = StrSegment_2(2)
            If UBound(StrSegment_2) >= 3 Then DE0044 = StrSegment_2(3)
            If UBound(StrSegment_2) >= 4 Then DE0007_1 = StrSegment_2(4)
            If UBound(StrSegment_2) >= 5 Then DE0017 = StrSegment_2(5)
            If UBound(StrSegment_2) >= 6 Then DE0019 = StrSegment_2(6)
            If UBound(StrSegment_2) >= 7 Then DE0048 = StrSegment_2(7)
            If UBound(StrSegment_2) >= 8 Then DE0051 = StrSegment_2(8)
            If UBound(StrSegment_2) >= 9 Then DE0052 = StrSegment_2(9)
            If UBound(StrSegment_2) >= 10 Then DE0054 = StrSegment_2(10)
            If UBound(StrSegment_2) >= 11 Then DE0057 = StrSegment_2(11)
            If UBound(StrSegment_2) >= 12 Then DE0058 = StrSegment_2(12)

        End Sub

        ''' <summary>
        ''' Writes nothing if DE0062, DE0065, DE0052, DE0054 or DE0051 is empty, but the counter
        ''' reset below runs either way.
        ''' </summary>
        Public Sub SegmentUNHWrite(ByRef DE0062 As String, ByRef DE0065 As String, ByRef DE0052 As String, ByRef DE0054 As String, ByRef DE0051 As String, ByRef DE0057 As String, ByRef DE0068 As String, ByRef DE0070 As String, ByRef DE0073 As String)

            Dim StrSegment As String

            'Obligatoria
            If DE0062 <> "" And DE0065 <> "" And DE0052 <> "" And DE0054 <> "" And DE0051 <> "" Then

                StrSegment = "UNH+" & DESimp(TratarTexto(DE0062, 14)) & _
                    DEComp((TratarTexto(DE0065, 6)), (TratarTexto(DE0052, 3)), (TratarTexto(DE0054, 3)), (TratarTexto(DE0051, 2)), (TratarTexto(DE0057, 6)), "", "", "", "", "") & _
                    DESimp(TratarTexto(DE0068, 35)) & _
                    DEComp(DE0070, (TratarTexto(DE0073, 1)), "", "", "", "", "", "", "", "") & _
                      "'"

                ' EscribeSegmento reads the counter file before the reset below, so
                ' numsegmentos.dat must already exist when UNH is written.
                EscribeSegmento(StrSegment)

            End If

            ' Overwrites the counter with 1 after UNH has been counted, so the count starts with
            ' UNH itself and each later segment adds one: UNH, two data segments and UNT leave 4.
            FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Output)
            PrintLine(13, 1)
            FileClose(13)

        End Sub

        Public Sub SegmentUNHRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0062 As String, ByRef DE0065 As String, ByRef DE0052 As String, ByRef DE0054 As String, ByRef DE0051 As String, ByRef DE0057 As String, ByRef DE0068 As String, ByRef DE0070 As String, ByRef DE0073 As String)

            Dim StrSegment As String
            Dim StrSegment_2
            StrSegment = Right(Segment, Len(Segment) - 4)
            StrSegment_2 = Split(StrSegment, Delimiter)

            If UBound(StrSegment_2) >= 0 Then DE0062 = StrSegment_2(0)
            If UBound(StrSegment_2) >= 1 Then DE0065 = StrSegment_2(1)
            If UBound(StrSegment_2) >= 2 Then DE0052 = StrSegment_2(2)
            If UBound(StrSegment_2) >= 3 Then DE0054 = StrSegment_2(3)
            If UBound(StrSegment_2) >= 4 Then DE0051 = StrSegment_2(4)
            If UBound(StrSegment_2) >= 5 Then DE0057 = StrSegment_2(5)
            If UBound(StrSegment_2) >= 6 Then DE0068 = StrSegment_2(6)
            If UBound(StrSegment_2) >= 7 Then DE0070 = StrSegment_2(7)
            ' DE0070 and DE0073 sit at 7 and 8 because the UNH composite contributes five parts at
            ' positions 1 to 5.
            If UBound(StrSegment_2) >= 8 Then DE0073 = StrSegment_2(8)

        End Sub

        Public Sub SegmentUNSWrite(ByRef DE0081 As String)
            Dim StrSegment As String
            'Obligatoria
            If DE0081 <> "" Then
                StrSegment = "UNS+" & DESimp(TratarTexto(DE0081, 1)) & "'"
                EscribeSegmento(StrSegment)
            End If
        End Sub

        Public Sub SegmentUNSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0081 As String)

            Dim StrSegment As String
            Dim StrSegment_2
            StrSegment = Right(Segment, Len(Segment) - 4)
            StrSegment_2 = Split(StrSegment, Delimiter)

            If UBound(StrSegment_2) >= 0 Then DE0081 = StrSegment_2(0)

        End Sub

        Public Sub SegmentUNTWrite(ByRef DE0074 As String, ByRef DE0062 As String)

            Dim StrSegment As String

            'Obligatoria
            If DE0074 <> "" And DE0062 <> "" Then

                ' DE0074 is used as given; at this point the field NumeroSegmento holds the number
                ' of segments written since UNH, not yet including UNT.
                StrSegment = "UNT+" & DESimp(DE0074) & DESimp(TratarTexto(DE0062, 14)) & "'"
                EscribeSegmento(StrSegment)

            End If

        End Sub

        Public Sub SegmentUNTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0074 As String, ByRef DE0062 As String)

            Dim StrSegment As String
            Dim StrSegment_2
            StrSegment = Right(Segment, Len(Segment) - 4)
            StrSegment_2 = Split(StrSegment, Delimiter)

            If UBound(StrSegment_2) >= 0 Then DE0074 = StrSegment_2(0)
            If UBound(StrSegment_2) >= 1 Then DE0062 = StrSegment_2(1)

        End Sub

        Public Sub SegmentUNZWrite(ByRef DE0036 As String, ByRef DE0020 As String)

            Dim StrSegment As String

            'Obligatoria
            If DE0036 <> "" And DE0020 <> "" Then
                ' Both values are mandatory; DE0036 is used as given.
                StrSegment = "UNZ+" & DESimp(DE0036) & DESimp(TratarTexto(DE0020, 14)) & "'"
                EscribeSegmento(StrSegment)
            End If

            ' Closes file 1 and deletes the counter whether or not UNZ was written, so no segment
            ' can be written after this call until both exist again.
            FileClose(1)

            modFunciones.BorraFichero(My.Application.Info.DirectoryPath & "\numsegmentos.dat")

        End Sub

        Public Sub SegmentUNZRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0036 As String, ByRef DE0020 As String)

            Dim StrSegment As String
            Dim StrSegment_2
            StrSegment = Right(Segment, Len(Segment) - 4)
            StrSegment_2 = Split(StrSegment, Delimiter)

            If UBound(StrSegment_2) >= 0 Then DE0036 = StrSegment_2(0)
            If UBound(StrSegment_2) >= 1 Then DE0020 = StrSegment_2(1)

        End Sub

        ''' <summary>
        ''' Print adds no line break, so segments follow one another on one line. The counter is
        ''' incremented even when LimpiarSegmento returns an empty string and nothing is printed.
        ''' </summary>
        Private Sub EscribeSegmento(ByRef Segmento As String)

            Dim SegmentoLimpio As String
            SegmentoLimpio = LimpiarSegmento(Segmento)
            Print(1, SegmentoLimpio)

            ' The counter file is reopened for each segment rather than kept open, holding a
            ' single number between calls; file number 13 must be free here.
            FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Input)

            Input(13, NumeroSegmento)
            FileClose(13)
            NumeroSegmento = NumeroSegmento + 1
            FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Output)
            PrintLine(13, NumeroSegmento)
            FileClose(13)

        End Sub

        ''' <summary>
        ''' Drops empty trailing components and elements, a whole run at a time: "A:::'" becomes
        ''' "A'". A separator released by "?" is data and stays.
        ''' </summary>
        Private Function LimpiarSegmento(ByRef Segmento As String) As String

            ' Trailing empty components go first. Removing ":+" can create a new "+'" ending,
            ' which the last pass removes: "A:+'" becomes "A+'" and then "A'".
            Segmento = QuitarSeparador(Segmento, ":'")

            Segmento = QuitarSeparador(Segmento, ":+")

            Segmento = QuitarSeparador(Segmento, "+'")

            LimpiarSegmento = Segmento
            ' Five characters or fewer means only a tag and separators remain: "UNS+'" (5) becomes
            ' empty and prints nothing, while "UNS+S'" (6) is kept.
            If Len(LimpiarSegmento) <= 5 Then LimpiarSegmento = ""

        End Function

    End Class
