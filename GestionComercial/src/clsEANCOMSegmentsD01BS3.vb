' Builds and parses the ADR, AGR, AJT and ALC segments of an EANCOM/EDIFACT file. CreateDocument
' must run first: it opens the output file under file number 1, leaves it open and resets the
' counter file numsegmentos.dat to 0. Each write method joins the segment tag, the element strings
' from DESimp and DEComp (applied to values passed through TratarTexto) and a closing apostrophe,
' then hands the result to EscribeSegmento. Each read method drops the four-character tag prefix,
' splits the rest on the caller's delimiter and copies the parts, by position, into its ByRef
' arguments. NumberOfSegments reads the counter back from numsegmentos.dat.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<System.Runtime.InteropServices.ProgId("clsEANCOMSegmentsD01BS3_NET.clsEANCOMSegmentsD01BS3")> Partial Public Class clsEANCOMSegmentsD01BS3
    ''' <summary>
    ''' Holds the last value NumberOfSegments read. The counter itself lives in numsegmentos.dat, so
    ''' this field is only current right after that property runs.
    ''' </summary>
    Private NumeroSegmento As Integer
    Private JuegoCaracteres As String

#Region "Propiedades Segmento"



    ''' <summary>
    ''' Opens, reads and closes the counter file on every call, with the same file number 13 that
    ''' CreateDocument uses. If CreateDocument has never created the file, FileOpen raises an error.
    ''' </summary>
    Public ReadOnly Property NumberOfSegments() As Integer
        Get

            'Abro el fichero
            FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Input)

            'Leo el número de segmentos
            Input(13, NumeroSegmento)

            'Cierro el fichero
            FileClose(13)

            'Devuelvo el número de segmentos
            NumberOfSegments = NumeroSegmento

        End Get
    End Property

#End Region

#Region "Métodos Segmento"

    ''' <summary>
    ''' The path is ByRef. When the caller passes an empty string, the generated path is written
    ''' back so the caller learns which file was created. OpenMode.Output empties an existing file
    ''' at that path. File number 1 is left open here and is not closed by any method in this class.
    ''' </summary>
    Public Sub CreateDocument(ByRef DocumentFilePath As String)
        'Inicializo la variable aleatoria
        Randomize()

        ' Example suffix: if Rnd() returns 0.4379, then 437.9 becomes 437 through Int. Str gives "
        ' 437" with a leading sign space, Trim removes it, and the name ends in "R437.edi".
        ' Randomize above seeds Rnd so repeated runs differ.
        If DocumentFilePath = "" Then DocumentFilePath = My.Application.Info.DirectoryPath & "\Documentos\Generados\" & "APIAECOC" & GeneraFechaHoraYValorAleatorio() & "R" & Trim(Str(Int((Rnd() * 1000)))) & ".edi"

        'Abro el fichero donde voy a ir metiendo cada mensaje EDIFACT
        FileOpen(1, DocumentFilePath, OpenMode.Output)

        'Crea el documento donde almacena el número de segmentos
        FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Output)

        'Inicializa el contador de segmentos a 0
        PrintLine(13, 0)

        'Cierro el fichero
        FileClose(13)

    End Sub
#End Region

#Region "Segmentos Ubicación"

    '/SG9/
    Public Sub SegmentADRWrite(ByRef DE3299 As String, ByRef DE3131 As String, ByRef DE3475 As String, ByRef DE3477 As String, ByRef DE3286 As String, ByRef DE3286_1 As String, ByRef DE3286_2 As String, ByRef DE3286_3 As String, ByRef DE3286_4 As String, ByRef DE3164 As String, ByRef DE3251 As String, ByRef DE3207 As String, ByRef DE3229 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3228 As String, ByRef DE3225 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3224 As String)
        ' The segment is always emitted, even when every value is empty. DEComp always receives
        ' ten arguments, and slots this segment does not use are passed as empty strings. Each
        ' value goes through TratarTexto with its own numeric limit, passed as text through CStr.
        Dim ADR As String

        '/SG9/
        ADR = "ADR+" & _
        DEComp(TratarTexto(DE3299, CStr(3)), TratarTexto(DE3131, CStr(3)), TratarTexto(DE3475, CStr(3)), "", "", "", "", "", "", "") & _
        DEComp(TratarTexto(DE3477, CStr(3)), TratarTexto(DE3286, CStr(70)), TratarTexto(DE3286_1, CStr(70)), TratarTexto(DE3286_2, CStr(70)), TratarTexto(DE3286_3, CStr(70)), TratarTexto(DE3286_4, CStr(70)), "", "", "", "") & _
        DESimp(TratarTexto(DE3164, CStr(35))) & _
        DESimp(TratarTexto(DE3251, CStr(17))) & _
        DESimp(TratarTexto(DE3207, CStr(3))) & _
        DEComp(TratarTexto(DE3229, CStr(9)), TratarTexto(DE1131, CStr(17)), TratarTexto(DE3055, CStr(3)), TratarTexto(DE3228, CStr(70)), "", "", "", "", "", "") & _
        DEComp(TratarTexto(DE3225, CStr(25)), TratarTexto(DE1131_1, CStr(17)), TratarTexto(DE3055_1, CStr(3)), TratarTexto(DE3224, CStr(256)), "", "", "", "", "", "") & "'"

        'Ecribe el segmento
        EscribeSegmento(ADR)

    End Sub

    '/SG9/
    Public Sub SegmentADRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3299 As String, ByRef DE3131 As String, ByRef DE3475 As String, ByRef DE3477 As String, ByRef DE3286 As String, ByRef DE3286_1 As String, ByRef DE3286_2 As String, ByRef DE3286_3 As String, ByRef DE3286_4 As String, ByRef DE3164 As String, ByRef DE3251 As String, ByRef DE3207 As String, ByRef DE3229 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3228 As String, ByRef DE3225 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3224 As String)
        ' Right(Segment, Len(Segment) - 4) assumes the segment starts with "ADR+". A segment
        ' shorter than four characters gives a negative length and raises an error. Composite and
        ' simple elements are split with the same delimiter into one flat list, so index 0 to 19
        ' matches the arguments only if the caller's delimiter yields one part per value.
        Dim Elementos     'Almacena los elementos del segmento separados
        Dim Cadena As String    'Cadena auxiliar

        '/SG9/
        Cadena = Right(Segment, Len(Segment) - 4)
        Elementos = Split(Cadena, Delimiter)

        ' Each guard keeps its argument's incoming value when the split yields fewer parts.
        ' Example: "ADR+A+B" split on "+" sets only DE3299 to "A" and DE3131 to "B". A trailing
        ' apostrophe in Segment stays on the last part.
        If UBound(Elementos) >= 0 Then
            DE3299 = CStr(Elementos(0))
        End If
        If UBound(Elementos) >= 1 Then
            DE3131 = CStr(Elementos(1))
        End If
        If UBound(Elementos) >= 2 Then
            DE3475 = CStr(Elementos(2))
        End If
        If UBound(Elementos) >= 3 Then
            DE3477 = CStr(Elementos(3))
        End If
        If UBound(Elementos) >= 4 Then
            DE3286 = CStr(Elementos(4))
        End If
        If UBound(Elementos) >= 5 Then
            DE3286_1 = CStr(Elementos(5))
        End If
        If UBound(Elementos) >= 6 Then
            DE3286_2 = CStr(Elementos(6))
        End If
        If UBound(Elementos) >= 7 Then
            DE3286_3 = CStr(Elementos(7))
        End If
        If UBound(Elementos) >= 8 Then
            DE3286_4 = CStr(Elementos(8))
        End If
        If UBound(Elementos) >= 9 Then
            DE3164 = CStr(Elementos(9))
        End If
        If UBound(Elementos) >= 10 Then
            DE3251 = CStr(Elementos(10))
        End If
        If UBound(Elementos) >= 11 Then
            DE3207 = CStr(Elementos(11))
        End If
        If UBound(Elementos) >= 12 Then
            DE3229 = CStr(Elementos(12))
        End If
        If UBound(Elementos) >= 13 Then
            DE1131 = CStr(Elementos(13))
        End If
        If UBound(Elementos) >= 14 Then
            DE3055 = CStr(Elementos(14))
        End If
        If UBound(Elementos) >= 15 Then
            DE3228 = CStr(Elementos(15))
        End If
        If UBound(Elementos) >= 16 Then
            DE3225 = CStr(Elementos(16))
        End If
        If UBound(Elementos) >= 17 Then
            DE1131_1 = CStr(Elementos(17))
        End If
        If UBound(Elementos) >= 18 Then
            DE3055_1 = CStr(Elementos(18))
        End If
        If UBound(Elementos) >= 19 Then
            DE3224 = CStr(Elementos(19))
        End If

    End Sub

    'AGR
    Public Sub SegmentAGRWrite(ByRef DE7431 As String, ByRef DE7433 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7434 As String, ByRef DE9419 As String)
        Dim AGR As String

        ' Unlike AJT and ALC, AGR has no emptiness check, so it is written even with all values
        ' empty.
        AGR = "AGR+" & _
        DEComp(TratarTexto(DE7431, CStr(3)), TratarTexto(DE7433, CStr(3)), TratarTexto(DE1131, CStr(17)), TratarTexto(DE3055, CStr(3)), TratarTexto(DE7434, CStr(70)), "", "", "", "", "") & _
        DESimp(TratarTexto(DE9419, CStr(3))) & _
        "'"

        'Ecribe el segmento
        EscribeSegmento(AGR)

    End Sub

    'AGR
    Public Sub SegmentAGRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7431 As String, ByRef DE7433 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7434 As String, ByRef DE9419 As String)
        ' Same positional split as the ADR reader. Parts 0 to 5 go to the six arguments, and any
        ' argument without a matching part keeps its incoming value.
        Dim Elementos As Object     'Almacena los elementos del segmento separados
        Dim Cadena As String    'Cadena auxiliar

        ' Assumes a four-character "AGR+" prefix. A shorter Segment raises an error.
        Cadena = Right(Segment, Len(Segment) - 4)
        Elementos = Split(Cadena, Delimiter)

        If UBound(Elementos) >= 0 Then
            DE7431 = CStr(Elementos(0))
        End If
        If UBound(Elementos) >= 1 Then
            DE7433 = CStr(Elementos(1))
        End If
        If UBound(Elementos) >= 2 Then
            DE1131 = CStr(Elementos(2))
        End If
        If UBound(Elementos) >= 3 Then
            DE3055 = CStr(Elementos(3))
        End If
        If UBound(Elementos) >= 4 Then
            DE7434 = CStr(Elementos(4))
        End If
        If UBound(Elementos) >= 5 Then
            DE9419 = CStr(Elementos(5))
        End If
 
    End Sub

    '/SG2/
    Public Sub SegmentAJTWrite(ByRef DE4465 As String, ByRef DE1082 As String)
        Dim AJT As String

        ' An empty DE4465 suppresses the whole segment, so nothing is passed to EscribeSegmento
        ' even if DE1082 has a value.
        If DE4465 <> "" Then
            '/SG2/
            AJT = "AJT+" & DESimp(TratarTexto(DE4465, CStr(3))) & DESimp(TratarTexto(DE1082, CStr(6))) & "'"

            'Ecribe el segmento
            EscribeSegmento(AJT)
        End If

    End Sub

    '/SG2/
    Public Sub SegmentAJTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4465 As String, ByRef DE1082 As String)
        ' Same positional split as the ADR reader. Part 0 goes to DE4465 and part 1 to DE1082, and
        ' a missing part leaves the argument unchanged.
        Dim Elementos     'Almacena los elementos del segmento separados
        Dim Cadena As String    'Cadena auxiliar

        '/SG2/
        Cadena = Right(Segment, Len(Segment) - 4)
        Elementos = Split(Cadena, Delimiter)

        If UBound(Elementos) >= 0 Then
            DE4465 = CStr(Elementos(0))
        End If
        If UBound(Elementos) >= 1 Then
            DE1082 = CStr(Elementos(1))
        End If
 
    End Sub

    '/SG37/
    Public Sub SegmentALCWrite(ByRef DE5463 As String, ByRef DE1230 As String, ByRef DE5189 As String, ByRef DE4471 As String, ByRef DE1227 As String, ByRef DE7161 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7160 As String, ByRef DE7160_1 As String)
        Dim ALC As String

        ' The segment is written only when DE5463 is non-empty. Otherwise every other argument is
        ' ignored and no segment reaches EscribeSegmento.
        If DE5463 <> "" Then
            '/SG37/
            ALC = "ALC+" & _
            DESimp(TratarTexto(DE5463, CStr(3))) & _
            DEComp(TratarTexto(DE1230, CStr(35)), TratarTexto(DE5189, CStr(3)), "", "", "", "", "", "", "", "") & _
            DESimp(TratarTexto(DE4471, CStr(3))) & _
            DESimp(TratarTexto(DE1227, CStr(3))) & _
            DEComp(TratarTexto(DE7161, CStr(3)), TratarTexto(DE1131, CStr(17)), TratarTexto(DE3055, CStr(3)), TratarTexto(DE7160, CStr(35)), TratarTexto(DE7160_1, CStr(35)), "", "", "", "", "") & _
            "'"

            'Ecribe el segmento
            EscribeSegmento(ALC)
        End If

    End Sub


#End Region
End Class
