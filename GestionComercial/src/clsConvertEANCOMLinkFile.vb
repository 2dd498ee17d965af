' Converts in both directions between an EANCOM interchange and a link file. In the EANCOM
' interchange, segments end in ' and elements and components are split by + and :. The link file
' holds one segment per line as TAG= followed by Delimiter-separated values. Both public entry
' points first read the UNH header to build a directory name such as D96A, which selects the
' per-segment structure files under Repositorio\EDIFACT\<directory>S3. The segment helpers hand
' their output back through the shared fields LineaSalidaFicheroEANCOM and LineaSalidaFicheroLote,
' and the callers write and clear those fields after each segment. Both entry points return 0 with
' no errors, 1 when errors were collected in ConversionError, 2 when the output file is missing
' afterwards and 3 when the input file is missing.
Option Strict Off
Option Explicit On
''' <summary>
''' Exposes the class to COM clients under this ProgID.
''' </summary>
<System.Runtime.InteropServices.ProgId("clsConvertEANCOMLinkFile_NET.clsConvertEANCOMLinkFile")>
Public Class clsConvertEANCOMLinkFile
    ''' <summary>
    ''' Link-file line built by ValidaSegmento and ValidaDESimple for the current EANCOM segment;
    ''' ConvertEANCOMToLinkFile prints and clears it after each segment.
    ''' </summary>
    Dim LineaSalidaFicheroLote As String
    ''' <summary>
    ''' EANCOM segment produced by ConvierteSegmentoLoteaEANCOM for the current link line; an empty
    ''' value means nothing is written for that line.
    ''' </summary>
    Dim LineaSalidaFicheroEANCOM As String
    ''' <summary>
    ''' Count of simple values already written to the current link line; ValidaSegmento resets it so
    ''' that only the first value goes out without a leading Delimiter.
    ''' </summary>
    Dim PasadaEnSegmento As Integer
    ''' <summary>
    ''' Folder of the EANCOM input; IntroduceEnters builds its temporary file path from it, so it
    ''' must be set before that call.
    ''' </summary>
    Dim DirectorioFicheros As String

    ''' <summary>
    ''' Each converted segment is appended with Print, which adds no line break, so the whole
    ''' interchange is written on one line, the form IntroduceEnters expects when reading it back.
    ''' Errors are appended as "Línea n-text", one per line, after whatever ConversionError already
    ''' holds.
    ''' </summary>
    Public Function ConvertLinkFileToEANCOM(ByRef LinkFilePath As String, ByRef EANCOMFilePath As String, ByRef Delimiter As String, ByRef ConversionError As String) As Short
        Dim Linea As Integer
        Dim Directorio, ErrorSegmento, Mensaje, Segmento, VersionEAN As String

        If EANCOMFilePath = "" Then
            ' EANCOMFilePath is ByRef, so the caller receives the generated name under the
            ' application's documentos\generados folder.
            EANCOMFilePath = My.Application.Info.DirectoryPath & "\documentos\generados\DOCUMENTOLinkFileToEANCOM" & GeneraFechaHoraYValorAleatorio() & ".edi"
        End If
        If ExisteFichero(LinkFilePath) Then
            ' Must run before file number 1 is opened below, because it opens and closes number 1
            ' itself to read the header.
            ObtieneMensajeDirectorioVersionEAN(LinkFilePath, Mensaje, Directorio, VersionEAN, Delimiter)
            FileOpen(1, LinkFilePath, OpenMode.Input)
            FileOpen(2, EANCOMFilePath, OpenMode.Output)
            Do While Not EOF(1)
                Segmento = LineInput(1)
                ' Every line is counted, including lines that produce no output, so error numbers
                ' match the link file's own line numbers.
                Linea = Linea + 1
                ' Cleared first because the converter leaves the field untouched for UNA lines,
                ' which are therefore dropped from the output.
                LineaSalidaFicheroEANCOM = ""
                ConvierteSegmentoLoteaEANCOM(Segmento, Directorio, Delimiter, ErrorSegmento)
                If LineaSalidaFicheroEANCOM <> "" Then
                    Print(2, LineaSalidaFicheroEANCOM)
                End If
                If ErrorSegmento <> "" Then
                    If ConversionError <> "" Then
                        ConversionError = ConversionError & vbNewLine
                    End If
                    ConversionError = ConversionError & "Línea " & Trim(Str(Linea)) & "-" & ErrorSegmento
                    ErrorSegmento = ""
                End If
            Loop
            FileClose(1)
            FileClose(2)
            If ConversionError = "" Then
                ' With Option Strict Off, the string codes are converted to the Short result.
                ConvertLinkFileToEANCOM = "0"
            Else
                ConvertLinkFileToEANCOM = "1"
            End If
            If Not ExisteFichero(EANCOMFilePath) Then
                ConvertLinkFileToEANCOM = "2"
            End If
        Else
            ConvertLinkFileToEANCOM = "3"
        End If
    End Function

    ''' <summary>
    ''' Scans for the first line starting with UNH and splits it on Delimiter. With ";" as
    ''' Delimiter, "UNH=1;ORDERS;D;96A;UN;EAN008;" gives Mensaje ORDERS, Directorio D96A and
    ''' VersionEAN EAN008. If no UNH line exists, the ByRef outputs are left as they were.
    ''' </summary>
    Private Sub ObtieneMensajeDirectorioVersionEAN(ByRef FicheroEntrada As String, ByRef Mensaje As String, ByRef Directorio As String, ByRef VersionEAN As String, ByRef Delimiter As String)
        Dim Finde As Integer
        Dim inde As Integer
        Dim LineaCabecera As String
        FileOpen(1, FicheroEntrada, OpenMode.Input)
        Do While Not EOF(1) And Not Left(LineaCabecera, 3) = "UNH"
            LineaCabecera = LineInput(1)
        Loop
        If Left(LineaCabecera, 3) = "UNH" Then
            ' "UNH=" holds no Delimiter, so the first match is the one after the message
            ' reference; each field read takes the text between two consecutive delimiters.
            inde = InStr(LineaCabecera, Delimiter)
            Finde = InStr(inde + 1, LineaCabecera, Delimiter)
            Mensaje = Mid(LineaCabecera, inde + 1, Finde - inde - 1)
            inde = Finde
            Finde = InStr(inde + 1, LineaCabecera, Delimiter)
            inde = Finde
            Finde = InStr(inde + 1, LineaCabecera, Delimiter)
            Directorio = "D" & Mid(LineaCabecera, inde + 1, Finde - inde - 1)
            inde = Finde
            Finde = InStr(inde + 1, LineaCabecera, Delimiter)
            inde = Finde
            Finde = InStr(inde + 1, LineaCabecera, Delimiter)
            VersionEAN = Mid(LineaCabecera, inde + 1, Finde - inde - 1)
        End If
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Its result goes to LineaSalidaFicheroEANCOM and ErrorSegmento, not to the return value.
    ''' </summary>
    Private Function ConvierteSegmentoLoteaEANCOM(ByRef SegmentoEnLote As String, ByRef Directorio As String, ByRef Delimiter As String, ByRef ErrorSegmento As String) As String
        Dim inde, LongitudTAG As Integer
        Dim EstructuraLimpia, FicheroEstructura, LineaEstructura, NumeroDE, TAGSegmento As String
        Dim LongitudEstructura As Long
        Dim numero As Integer

        TAGSegmento = Left(SegmentoEnLote, 3)

        ' A line needs "=" with data after it; "UNT=" has "=" as its last character, so it falls
        ' to the error branch.
        If InStr(SegmentoEnLote, "=") <> 0 And InStr(SegmentoEnLote, "=") < Len(SegmentoEnLote) Then
            '-----quitar TAG del Segmento al contenido-----
            SegmentoEnLote = Right(SegmentoEnLote, Len(SegmentoEnLote) - 4)
            ' The first four characters are taken as the tag plus "="; UNA lines get neither
            ' output nor error.
            If TAGSegmento <> "UNA" Then
                LineaSalidaFicheroEANCOM = TAGSegmento & "+"
                FicheroEstructura = My.Application.Info.DirectoryPath & "\Repositorio\EDIFACT\" & Directorio & "S3\" & TAGSegmento & ".dat"
                If ExisteFichero(FicheroEstructura) Then
                    '-----obtener la estructura del fichero-----
                    FileOpen(3, FicheroEstructura, OpenMode.Input)
                    ' Only the first line of the structure file is used.
                    LineaEstructura = LineInput(3)
                    FileClose(3)
                    EstructuraLimpia = LimpiarEstructura(LineaEstructura)
                    ' The values come unreleased, as ConvertEANCOMToLinkFile writes them: "?" is
                    ' doubled first, then "'", ":" and "+" get their release character, so
                    ' "D'ANGELO" goes out as "D?'ANGELO". A separator used as Delimiter is left.
                    For Each Reservado As String In {"?", "'", ":", "+"}
                        If InStr(Delimiter, Reservado) = 0 Then SegmentoEnLote = Replace(SegmentoEnLote, Reservado, "?" & Reservado)
                    Next
                    LongitudTAG = 0

                    ' Each Delimiter in turn is replaced by the next separator of the cleaned
                    ' structure. With structure ":+" and content "A;B;C", where ";" is the
                    ' Delimiter, the result is "A:B+C", so the line becomes "TAG+A:B+C'" before
                    ' trimming.
                    LongitudTAG = InStr(LongitudTAG + 1, SegmentoEnLote, Delimiter)
                    Do While LongitudTAG > 0
                        numero = numero + 1
                        SegmentoEnLote = Left(SegmentoEnLote, LongitudTAG - 1) & Mid(EstructuraLimpia, numero, 1) & Right(SegmentoEnLote, Len(SegmentoEnLote) - LongitudTAG)
                        ' The search resumes after the inserted separator; once the structure has
                        ' no separators left, Mid returns "", and each further Delimiter is
                        ' removed without a replacement.
                        LongitudTAG = InStr(LongitudTAG + Len(Mid(EstructuraLimpia, numero, 1)), SegmentoEnLote, Delimiter)
                    Loop
                    ' The trailing ' closes the segment, and LimpiarSegmento trims empty trailing
                    ' parts or blanks the whole segment.
                    LineaSalidaFicheroEANCOM = LimpiarSegmento(LineaSalidaFicheroEANCOM & SegmentoEnLote & "'")
                Else
                    ErrorSegmento = "Segmento: " & TAGSegmento & " no existe en directorio: " & Directorio
                    LineaSalidaFicheroEANCOM = ""
                End If
            End If
        Else
            ' Both checks can fire together; their messages are joined with a line break and a
            ' tab.
            If InStr(SegmentoEnLote, "=") = 0 Then
                ErrorSegmento = "Estructura Errónea: " & SegmentoEnLote & " no hay Delimiter entre el TAG del segmento y los datos."
            End If
            If InStr(SegmentoEnLote, Delimiter) = 0 Then
                If ErrorSegmento <> "" Then
                    ErrorSegmento = ErrorSegmento & vbNewLine & vbTab
                End If
                ErrorSegmento = ErrorSegmento & "Estructura Errónea: " & SegmentoEnLote & " no hay datos en el segmento."
            End If
            LineaSalidaFicheroEANCOM = ""
        End If

    End Function

    Private Function LimpiarSegmento(ByRef Segmento As String) As String
        ' Each pass repeats until no match is left, e.g. "A::'" becomes "A:'" and then "A'".
        ' Together the three passes strip empty trailing components and elements; a separator
        ' released by "?" is data and stays.
        Segmento = QuitarSeparador(Segmento, ":'")
        Segmento = QuitarSeparador(Segmento, ":+")
        Segmento = QuitarSeparador(Segmento, "+'")
        LimpiarSegmento = Segmento
        ' A segment left as little more than its tag and terminator, such as "BGM'", is blanked so
        ' the caller writes nothing; "BGM+1'" has 6 characters and is kept.
        If Len(LimpiarSegmento) <= 5 Then
            LimpiarSegmento = ""
        End If
    End Function

    ''' <summary>
    ''' Drops the first four characters (tag and separator) and keeps only the ':' and '+'
    ''' characters, in order. For "XXX+a,M:b,C+c,C", the result is ":+", the sequence
    ''' ConvierteSegmentoLoteaEANCOM substitutes for delimiters.
    ''' </summary>
    Private Function LimpiarEstructura(ByRef Estructura As String) As String
        Dim inde As Short
        Dim LongitudEstructura As Short

        LimpiarEstructura = ""
        Estructura = Right(Estructura, Len(Estructura) - 4)
        LongitudEstructura = Len(Estructura)
        For inde = 1 To LongitudEstructura
            If Mid(Estructura, inde, 1) = ":" Or Mid(Estructura, inde, 1) = "+" Then LimpiarEstructura = LimpiarEstructura & Mid(Estructura, inde, 1)
        Next inde

    End Function

    Public Function ConvertEANCOMToLinkFile(ByRef EANCOMFilePath As String, ByRef LinkFilePath As String, ByRef Delimiter As String, ByRef ConversionError As String) As Short
        Dim Linea As Integer
        Dim Directorio, ErrorSegmento, Mensaje, Segmento, VersionEAN As String

        ' LastIndexOf is zero-based, so for "C:\in\a.edi" it returns 5 and Mid keeps "C:\in", the
        ' folder without its trailing backslash.
        DirectorioFicheros = Mid(EANCOMFilePath, 1, EANCOMFilePath.LastIndexOf("\"))
        If LinkFilePath = "" Then
            LinkFilePath = DirectorioFicheros & "\Documentos\EANCOMToLink\DOCUMENTOEANCOMtoLink" & GeneraFechaHoraYValorAleatorio() & ".txt"
        End If
        If ExisteFichero(EANCOMFilePath) Then
            ' The work copy has one segment per line and is read instead of the original.
            Dim NombreFicheroEntrada As String = IntroduceEnters(EANCOMFilePath)
            ObtenerMensajeYDirectorio(NombreFicheroEntrada, Mensaje, Directorio, VersionEAN)
            ' File 20 is opened before Try, so the Finally block also closes it and deletes the
            ' temporary copy when opening file 3 or reading fails.
            FileOpen(20, LinkFilePath, OpenMode.Output)
            Try
            FileOpen(3, NombreFicheroEntrada, OpenMode.Input)

            Do While Not EOF(3)
                Segmento = LineInput(3)
                Linea = Linea + 1
                ' Blank lines, such as the one left by the final break IntroduceEnters adds, are
                ' skipped; Linea still counts them.
                If Segmento <> "" Then
                    ValidaSegmento(Segmento, Directorio, ErrorSegmento, Delimiter)
                    ' PrintLine puts each segment on its own line; a UNA segment is written as
                    ' just "UNA=".
                    PrintLine(20, LineaSalidaFicheroLote)
                    LineaSalidaFicheroLote = ""
                    If ErrorSegmento <> "" Then
                        If ConversionError <> "" Then
                            ConversionError = ConversionError & vbNewLine
                        End If
                        ConversionError = ConversionError & "Segmento " & Trim(Str(Linea)) & "-" & ErrorSegmento
                        ErrorSegmento = ""
                    End If
                End If
            Loop
            Finally
            FileClose(3)
            FileClose(20)
            Kill(NombreFicheroEntrada)
            End Try
            If ConversionError = "" Then
                ConvertEANCOMToLinkFile = "0"
            Else
                ConvertEANCOMToLinkFile = "1"
            End If
            If Not ExisteFichero(LinkFilePath) Then
                ConvertEANCOMToLinkFile = "2"
            End If
        Else
            ConvertEANCOMToLinkFile = "3"
        End If
    End Function

    ''' <summary>
    ''' Reads only the first line of the input, so the interchange is expected on one line; it
    ''' returns the path of a copy with a line break after every segment terminator.
    ''' </summary>
    Private Function IntroduceEnters(ByRef FicheroEntrada As String) As String
        Dim Linea As String
        Dim Ficherotem As String = DirectorioFicheros & "\temp\ficherotemp" & GeneraFechaHoraYValorAleatorio() & ".edi"

        FileOpen(1, FicheroEntrada, OpenMode.Input)
        FileOpen(2, Ficherotem, OpenMode.Output)
        Linea = LineInput(1)
        ' "??" is protected before "?'" so that in "X??'Y'" the apostrophe after the released "?"
        ' still ends a segment, giving "X??'" and "Y'"; a released apostrophe as in "D?'ANGELO"
        ' stays inside its segment.
        Linea = Replace(Linea, "??", "$&$&")
        Linea = Replace(Linea, "?'", "$%$%")
        Linea = Replace(Linea, "'", "'" & vbNewLine)
        Linea = Replace(Linea, "$%$%", "?'")
        Linea = Replace(Linea, "$&$&", "??")
        PrintLine(2, Linea)
        FileClose(2)
        FileClose(1)
        IntroduceEnters = Ficherotem
    End Function

    ''' <summary>
    ''' Returns True only when a UNH line was found; otherwise the ByRef outputs are left unchanged.
    ''' </summary>
    Private Function ObtenerMensajeYDirectorio(ByRef FicheroEntrada As String, ByRef Mensaje As String, ByRef Directorio As String, ByRef VersionEAN As String) As Boolean
        Dim Cadena, DEString, Valor As String
        Dim Estructura As String
        Dim Inicio As Integer

        FileOpen(1, FicheroEntrada, OpenMode.Input)

        Do While Not Left(Cadena, 3) = "UNH" And Not EOF(1)
            Cadena = LineInput(1)
        Loop
        FileClose(1)
        ' Position 5 skips "UNH+".
        Inicio = 5

        If Left(Cadena, 3) = "UNH" Then
            ' Estructura receives the separator each call stopped at and passes it as the next
            ' call's Delimiter; since the scan ends at separators, no data character is lost
            ' through it.
            DEString = ObtieneDE(Cadena, Inicio, Estructura)
            Mensaje = ObtieneDE(Cadena, Inicio, Estructura)
            Valor = ObtieneDE(Cadena, Inicio, Estructura)
            Directorio = ObtieneDE(Cadena, Inicio, Estructura)
            DEString = ObtieneDE(Cadena, Inicio, Estructura)
            VersionEAN = ObtieneDE(Cadena, Inicio, Estructura)
            ' For "UNH+1+ORDERS:D:96A:UN:EAN008'", Valor "D" and release "96A" give "D96A", the
            ' same form ObtieneMensajeDirectorioVersionEAN builds from a link file.
            Directorio = Valor & Directorio
            ObtenerMensajeYDirectorio = True
        End If

    End Function

    ''' <summary>
    ''' Returns one element or component starting at Inicio, leaving Inicio just past the separator
    ''' that ended it and Delimiter set to that separator, so repeated calls walk the segment.
    ''' </summary>
    Private Function ObtieneDE(ByRef Cadena As String, ByRef Inicio As Integer, ByRef Delimiter As String) As String
        Dim Caracter As String
        Dim Valor As String

        Valor = Mid(Cadena, Inicio, 1)
        ' The scan stops at an unescaped '+', ':' or ''', or at the end of the line. For
        ' "UNH+1+ORDERS:D:96A:UN:EAN008'" the successive calls return 1,
        ' ORDERS, D, 96A, UN and EAN008.
        Do While Valor <> "+" And Valor <> ":" And Valor <> "'" And Valor <> ""
            Inicio = Inicio + 1
            ' Ñ and ñ are folded to N and n, and "&" is dropped from the value.
            If Valor = "Ñ" Then Valor = "N"
            If Valor = "ñ" Then Valor = "n"
            If Valor = "&" Then Valor = ""

            ' A "?" releases only +, :, ' or ?; before any other character it is kept as data.
            If Valor = "?" Then
                Caracter = Mid(Cadena, Inicio, 1)
                If Caracter = "+" Or Caracter = ":" Or Caracter = "'" Or Caracter = "?" Then
                    Inicio = Inicio + 1
                    Valor = Caracter
                End If
            End If

            If Valor <> Delimiter Then
                ObtieneDE = ObtieneDE & Valor
            End If

            Valor = Mid(Cadena, Inicio, 1)
        Loop

        Delimiter = Valor
        Inicio = Inicio + 1
    End Function

    ''' <summary>
    ''' Builds the link line for one EANCOM segment while checking it against its structure, and
    ''' appends every problem to ErrorSegmento. Returns True only for a non-UNA segment with no
    ''' errors.
    ''' </summary>
    Private Function ValidaSegmento(ByVal Segmento As String, ByRef Directorio As String, ByRef ErrorSegmento As String, ByRef Delimiter As String) As Boolean
        Dim inde1, inde2 As Integer
        Dim ErrorDE, Estructura, DE, EstructuraLote, StatusDE As String
        Dim FicheroStructure, DECompuesto As String

        Dim TAGSegmento As String
        TAGSegmento = Left(Segmento, 3)
        LineaSalidaFicheroLote = TAGSegmento & "="

        ' Drops the tag and the separator after it.
        Segmento = Right(Segmento, Len(Segmento) - 4)
        PasadaEnSegmento = 0

        If TAGSegmento <> "UNA" Then
            FicheroStructure = My.Application.Info.DirectoryPath & "\Repositorio\EDIFACT\" & Directorio & "S3\" & TAGSegmento & ".dat"
            ' An empty structure is reported as a segment not allowed in the message.
            EstructuraLote = ObtieneEstructura(Directorio, TAGSegmento)

            If EstructuraLote <> "" Then
                ' The terminator is swapped for "+" so every element, the last included, ends in
                ' an unreleased separator: "220+PO1'" becomes "220+PO1+".
                Segmento = Left(Segmento, Len(Segmento) - 1) & "+"
                EstructuraLote = EstructuraLote & "+"
                inde1 = InStr(EstructuraLote, "+")
                EstructuraLote = Right(EstructuraLote, Len(EstructuraLote) - inde1)

                inde2 = BuscaSeparador(Segmento, "+")
                ' Elements and structure entries are paired in order; if the segment runs out
                ' first, the remaining entries are checked and written with empty values.
                Do While inde2 > 0 Or EstructuraLote <> ""
                    inde1 = InStr(EstructuraLote, "+")

                    Estructura = Left(EstructuraLote, inde1 - 1)
                    If inde2 <> 0 Then
                        DE = Left(Segmento, inde2 - 1)
                    Else
                        DE = ""
                    End If

                    ' An entry starting with "*" is a composite: four-character name at positions
                    ' 2 to 5, status at 7, and components split by ':' from position 9.
                    If Left(Estructura, CStr("1")) <> "*" Then
                        ' Simple elements get a parent status of M, so their own M status is
                        ' enough to make them mandatory.
                        ValidaDESimple(DE, Estructura, ErrorDE, "M", Delimiter)
                    Else
                        DECompuesto = Mid(Estructura, 2, 4)
                        StatusDE = Mid(Estructura, 7, 1)
                        If StatusDE = "N" And DE <> "" Then ErrorDE = "El elemento de datos compuesto: " & DECompuesto & " no se utiliza"
                        If StatusDE = "M" And DE = "" Then ErrorDE = "El elemento de datos compuesto: " & DECompuesto & " es obligatorio"
                        Estructura = Right(Estructura, Len(Estructura) - 8)
                        ' When the composite's status check fails, its components are neither
                        ' validated nor written to the link line.
                        If ErrorDE = "" Then ValidaDECompuesto(DE, Estructura, ErrorDE, DECompuesto, StatusDE, Delimiter)
                    End If

                    If ErrorDE <> "" Then
                        If ErrorSegmento <> "" Then
                            ErrorSegmento = ErrorSegmento & vbNewLine
                        End If
                        ErrorSegmento = ErrorSegmento & "Segmento: " & TAGSegmento & ": " & ErrorDE
                        ErrorDE = ""
                    End If

                    EstructuraLote = Right(EstructuraLote, Len(EstructuraLote) - inde1)
                    Segmento = Right(Segmento, Len(Segmento) - inde2)

                    ' Leftover elements beyond the structure are reported once without their final
                    ' "+", and the loop then stops.
                    If EstructuraLote = "" And Segmento <> "" Then
                        If ErrorSegmento <> "" Then
                            ErrorSegmento = ErrorSegmento & vbNewLine
                        End If
                        ErrorSegmento = ErrorSegmento & "Elementos de Datos: " & Left(Segmento, Len(Segmento) - 1) & " no permitidos en segmento " & TAGSegmento
                        Segmento = ""
                    End If

                    inde2 = BuscaSeparador(Segmento, "+")
                Loop
            Else
                If ErrorSegmento <> "" Then
                    ErrorSegmento = ErrorSegmento & vbNewLine
                End If
                ErrorSegmento = "El segmento " & TAGSegmento & " no está permitido en el mensaje."
            End If

            If ErrorSegmento = "" Then
                ValidaSegmento = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Pairs the components of one composite with its component structures in the same way
    ''' ValidaSegmento pairs elements.
    ''' </summary>
    Private Function ValidaDECompuesto(ByVal Valor As String, ByVal Estructura As String, ByRef ErrorDECompuesto As String, ByRef DECompuesto As String, _
                                       ByRef StatusDECompuesto As String, ByRef Delimiter As String) As Boolean

        Dim EstructuraSimple, Error_Renamed As String
        Dim inde1, inde2 As Integer

        Valor = Valor & ":"
        Estructura = Estructura & ":"
        inde1 = BuscaSeparador(Valor, ":")
        Do While inde1 > 0 Or Estructura <> ""
            inde2 = InStr(Estructura, ":")
            EstructuraSimple = Left(Estructura, inde2 - 1)
            Dim ValorSimple As String
            If inde1 <> 0 Then
                ValorSimple = Left(Valor, inde1 - 1)
            Else
                ValorSimple = ""
            End If

            ' The composite's status is passed as the parent, so mandatory components of an absent
            ' optional composite are not reported.
            If Not ValidaDESimple(ValorSimple, EstructuraSimple, Error_Renamed, StatusDECompuesto, Delimiter) Then
                If ErrorDECompuesto <> "" Then
                    ErrorDECompuesto = ErrorDECompuesto & vbNewLine
                End If
                ErrorDECompuesto = ErrorDECompuesto & Error_Renamed
                Error_Renamed = ""
            End If
            Estructura = Right(Estructura, Len(Estructura) - inde2)
            Valor = Right(Valor, Len(Valor) - inde1)

            If Estructura = "" And Valor <> "" Then
                If ErrorDECompuesto <> "" Then
                    ErrorDECompuesto = ErrorDECompuesto & vbNewLine
                End If
                ErrorDECompuesto = ErrorDECompuesto & "Elementos de Datos: " & Left(Valor, Len(Valor) - 1) & " no permitidos en " & DECompuesto
                Valor = ""
            End If

            inde1 = BuscaSeparador(Valor, ":")
        Loop

        If ErrorDECompuesto = "" Then
            ValidaDECompuesto = True
        End If

    End Function

    ''' <summary>
    ''' Each structure is "NAME,STATUS,SIZE," and needs at least three commas. Appends the
    ''' unreleased value to the link line, then checks the mandatory, not-used and length rules.
    ''' </summary>
    Private Function ValidaDESimple(ByRef Valor As String, ByRef Estructura As String, ByRef Error_Renamed As String, ByRef StatusSuperior As String, ByRef Delimiter As String) As Boolean
        Dim inde1, inde2, inde3 As Short
        Dim NombreDE, StatusDE, Tamanio, Tipo, LongitudDE, RestoEstructura As String

        PasadaEnSegmento = PasadaEnSegmento + 1
        ' obtener el nombre del elemento de dato-----
        inde1 = InStr(Estructura, ",")
        NombreDE = Left(Estructura, inde1 - 1)
        ' obtener el estado del elemento-----
        inde2 = InStr(inde1 + 1, Estructura, ",")
        StatusDE = Mid(Estructura, inde1 + 1, inde2 - inde1 - 1)
        ' obtener la longitud del elemento, si existe
        inde1 = inde2
        inde2 = InStr(inde1 + 1, Estructura, ",")
        Tamanio = Mid(Estructura, inde1 + 1, inde2 - inde1 - 1)
        ' obtener el tipo del elemento, si existe
        Tamanio = Replace(Tamanio, ".", "")
        If Left(Tamanio, 2) = "an" Then
            Tipo = Left(Tamanio, 2)
        Else
            Tipo = Left(Tamanio, 1)
        End If
        Tamanio = Replace(Tamanio, Tipo, "")
        LongitudDE = Tamanio
        RestoEstructura = Right(Estructura, Len(Estructura) - inde2)

        Valor = EliminaCaracteresEscape(Valor)

        ' Each call after the first in a segment adds a Delimiter first, so components of
        ' composites are flattened into the same list as simple elements.
        If PasadaEnSegmento <> 1 Then LineaSalidaFicheroLote = LineaSalidaFicheroLote & Delimiter
        ' Delimiter characters are removed from the written value so they cannot split a field;
        ' the length check below still counts them.
        LineaSalidaFicheroLote = LineaSalidaFicheroLote & Replace(Valor, Delimiter, "")

        ' A value of "ABCD" against an..3 fails below because 4 is greater than 3.
        If StatusDE = "M" And Valor = "" And StatusSuperior = "M" Then
            If Error_Renamed <> "" Then
                Error_Renamed = Error_Renamed & vbNewLine
            End If
            Error_Renamed = Error_Renamed & NombreDE & " es obligatorio"
        End If
        If StatusDE = "N" And Valor <> "" Then
            If Error_Renamed <> "" Then
                Error_Renamed = Error_Renamed & vbNewLine
            End If
            Error_Renamed = Error_Renamed & NombreDE & " no está permitido"
        End If
        If Len(Valor) > Val(LongitudDE) Then
            ValidaDESimple = False
            If Error_Renamed <> "" Then
                Error_Renamed = Error_Renamed & vbNewLine
            End If
            Error_Renamed = Error_Renamed & NombreDE & " supera la longitud permitida: " & LongitudDE
        End If
        If Error_Renamed = "" Then
            ValidaDESimple = True
        End If
    End Function

    ''' <summary>
    ''' "??" is handled first, so "50??" becomes "50?" and "D?'ANGELO" becomes "D'ANGELO".
    ''' </summary>
    Private Function EliminaCaracteresEscape(ByRef CadenaTexto As String) As String
        EliminaCaracteresEscape = Replace(CadenaTexto, "??", "?")
        EliminaCaracteresEscape = Replace(EliminaCaracteresEscape, "?'", "'")
        EliminaCaracteresEscape = Replace(EliminaCaracteresEscape, "?+", "+")
        EliminaCaracteresEscape = Replace(EliminaCaracteresEscape, "?:", ":")
    End Function

    ''' <summary>
    ''' Returns the position of the first unreleased Separator, or 0 if there is none; a "?" skips
    ''' the character after it, so "A?+B+C" with "+" gives 5.
    ''' </summary>
    Private Function BuscaSeparador(ByVal Cadena As String, ByVal Separador As String) As Integer
        Dim inde As Integer
        inde = 1
        BuscaSeparador = 0
        Do While inde <= Len(Cadena)
            If Mid(Cadena, inde, 1) = "?" Then
                inde = inde + 2
            ElseIf Mid(Cadena, inde, 1) = Separador Then
                BuscaSeparador = inde
                Exit Do
            Else
                inde = inde + 1
            End If
        Loop
    End Function

End Class
