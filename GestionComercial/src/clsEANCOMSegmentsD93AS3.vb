Option Explicit On
Imports TextBoxConFormatoVB

<System.Runtime.InteropServices.ProgId("clsEANCOMSegmentsD93AS3_NET.clsEANCOMSegmentsD93AS3")> Partial Public Class clsEANCOMSegmentsD93AS3
    'Tengo que poder controlar los segmentos grabados, en un archivo temporal
    Dim NumeroSegmento As Integer
    Dim JuegoCaracteres As String

    Public ReadOnly Property NumberOfSegments() As Integer
        Get
            ' The count is read back from numsegmentos.dat on every call, not kept in memory.
            ' The file must already exist, which CreateDocument ensures, or opening it for
            ' Input fails.
            FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Input)
            Input(13, NumeroSegmento)
            FileClose(13)
            Return NumeroSegmento
        End Get
    End Property

    Public Sub CreateDocument(ByRef DocumentFilePath As String)
        'Genera un nombre para el archivo.
        Randomize()

        ' DocumentFilePath is ByRef, so a generated name is passed back to the caller.
        If DocumentFilePath = "" Then
            ' Int(Rnd() * 1000) gives 0 to 999. Str puts a leading space before positive
            ' numbers, so Trim is needed: 0.4567 gives 456.7, then 456, then " 456", then
            ' "456".
            DocumentFilePath = My.Application.Info.DirectoryPath & "\Documentos\Generados\APIAECOC" & modFunciones.GeneraFechaHoraYValorAleatorio() & "R" & Trim(Str(Int(Rnd() * 1000))) & ".edi"
        End If
        ' File number 1 stays open after this returns. Opening it again before it is closed
        ' fails, and Output mode empties any existing file at that path.
        FileOpen(1, DocumentFilePath, OpenMode.Output)
        ' Every new document resets the shared counter file to 0, even while another document
        ' is still being written.
        FileOpen(13, My.Application.Info.DirectoryPath & "\numsegmentos.dat", OpenMode.Output)
        PrintLine(13, 0)
        FileClose(13)
    End Sub

    Public Sub SegmentAGRWrite(ByRef DE7431 As String, ByRef DE7433 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7434 As String, ByRef DE9419 As String)
        Dim Segmento As String
        Dim Valor As String
        Dim Valor2 As String

        Segmento = "AGR+"
        Valor2 = TratarTexto(DE7431, 3)
        Valor = TratarTexto(DE7433, 3)
        ' Valor2 first holds DE7431 and is then reused for the whole composite. DEComp takes
        ' ten components, so unused ones are passed as "".
        Valor2 = DEComp(Valor2, Valor, TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7434, 70), "", "", "", "", "")
        Valor = TratarTexto(DE9419, 3)
        ' DE9419 goes after the composite as a separate simple element.
        Segmento = Segmento & Valor2 & DESimp(Valor) & "'"
        EscribeSegmento(Segmento)
    End Sub

    Public Sub SegmentAGRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7431 As String, ByRef DE7433 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7434 As String, ByRef DE9419 As String)
        Dim TextoSegmento As String
        Dim Campos As Object


        'Cojo el resto de la cadena para tratar
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        'No necesito la función DarFormato del módulo VBFuncionesAuxiliares-TradEANCOM porque el delimitador está fijado a la E0.
        'Obtener el primer y sucesivos campo
        Campos = Split(TextoSegmento, Delimiter)

        ' Fields missing from the segment leave their ByRef arguments unchanged rather than
        ' cleared. Extra fields are ignored. Right(Segment, Len(Segment) - 4) drops only the
        ' 4-character tag, so a segment shorter than 4 characters raises an error. Any
        ' terminator in Segment stays in the last field.
        If UBound(Campos) >= 0 Then DE7431 = Campos(0)
        If UBound(Campos) >= 1 Then DE7433 = Campos(1)
        If UBound(Campos) >= 2 Then DE1131 = Campos(2)
        If UBound(Campos) >= 3 Then DE3055 = Campos(3)
        If UBound(Campos) >= 4 Then DE7434 = Campos(4)
        If UBound(Campos) >= 5 Then DE9419 = Campos(5)
    End Sub

    Public Sub SegmentAJTWrite(ByRef DE4465 As String, ByRef DE1082 As String)
        Dim Segmento As String

        ' When DE4465 is empty, nothing is written at all, so the segment count does not
        ' change.
        If DE4465 = "" Then Exit Sub
        Segmento = "AJT+"
        ' DE1082 does not go through TratarTexto, so its length is not limited here.
        Segmento = Segmento & DESimp(TratarTexto(DE4465, 3)) & DESimp(DE1082) & "'"
        EscribeSegmento(Segmento)
    End Sub
    Public Sub SegmentAJTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4465 As String, ByRef DE1082 As String)
        Dim TextoSegmento As String
        Dim Campos As Object

        'Cojo el resto de la cadena para tratar
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        'No necesito la función DarFormato del módulo VBFuncionesAuxiliares-TradEANCOM porque el delimitador está fijado a la E0.
        'Obtener el primer y sucesivos campos
        Campos = Split(TextoSegmento, Delimiter)

        If UBound(Campos) >= 0 Then DE4465 = Campos(0)
        If UBound(Campos) >= 1 Then DE1082 = Campos(1)
    End Sub

    Public Sub SegmentALCWrite(ByRef DE5463 As String, ByRef DE1230 As String, ByRef DE5189 As String, ByRef DE4471 As String, ByRef DE1227 As String, ByRef DE7161 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7160 As String)
        Dim Segmento As String
        ' When DE5463 is empty, no ALC segment is written, even if the other fields have
        ' values.
        If DE5463 = "" Then Exit Sub
        Segmento = "ALC+" & DESimp(TratarTexto(DE5463, 3)) & DEComp(TratarTexto(DE1230, 35), TratarTexto(DE5189, 3), "", "", "", "", "", "", "", "") & DESimp(TratarTexto(DE4471, 3)) & DESimp(TratarTexto(DE1227, 3)) & DEComp(TratarTexto(DE7161, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7160, 35), "", "", "", "", "", "") & "'"
        EscribeSegmento(Segmento)
    End Sub
    Public Sub SegmentALCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5463 As String, ByRef DE1230 As String, ByRef DE5189 As String, ByRef DE4471 As String, ByRef DE1227 As String, ByRef DE7161 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7160 As String)
        Dim TextoSegmento As String
        Dim Campos As Object

        'Cojo el resto de la cadena para tratar
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        'No necesito la función DarFormato del módulo VBFuncionesAuxiliares-TradEANCOM porque el delimitador está fijado a la E0.
        'Obtener el primer y sucesivos campos
        Campos = Split(TextoSegmento, Delimiter)

        If UBound(Campos) >= 0 Then DE5463 = Campos(0)
        If UBound(Campos) >= 1 Then DE1230 = Campos(1)
        If UBound(Campos) >= 2 Then DE5189 = Campos(2)
        If UBound(Campos) >= 3 Then DE4471 = Campos(3)
        If UBound(Campos) >= 4 Then DE1227 = Campos(4)
        If UBound(Campos) >= 5 Then DE7161 = Campos(5)
        If UBound(Campos) >= 6 Then DE1131 = Campos(6)
        If UBound(Campos) >= 7 Then DE3055 = Campos(7)
        If UBound(Campos) >= 8 Then DE7160 = Campos(8)
    End Sub

    Public Sub SegmentALIWrite(ByRef DE3239 As String, ByRef DE9213 As String, ByRef DE4183 As String, ByRef DE4183_1 As String, ByRef DE4183_2 As String, ByRef DE4183_3 As String, ByRef DE4183_4 As String)
        Dim Segmento As String

        Segmento = "ALI+" & DESimp(TratarTexto(DE3239, 3)) & DESimp(TratarTexto(DE9213, 3)) & DESimp(TratarTexto(DE4183, 3)) & DESimp(TratarTexto(DE4183_1, 3)) & DESimp(TratarTexto(DE4183_2, 3)) & DESimp(TratarTexto(DE4183_3, 3)) & DESimp(TratarTexto(DE4183_4, 3)) & "'"
        EscribeSegmento(Segmento)
    End Sub
    Public Sub SegmentALIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3239 As String, ByRef DE9213 As String, ByRef DE4183 As String, ByRef DE4183_1 As String, ByRef DE4183_2 As String, ByRef DE4183_3 As String, ByRef DE4183_4 As String)
        Dim TextoSegmento As String
        Dim Campos As Object

        'Cojo el resto de la cadena para tratar
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        'No necesito la función DarFormato del módulo VBFuncionesAuxiliares-TradEANCOM porque el delimitador está fijado a la E0.
        'Obtener el primer y sucesivos campos
        Campos = Split(TextoSegmento, Delimiter)

        If UBound(Campos) >= 0 Then DE3239 = Campos(0)
        If UBound(Campos) >= 1 Then DE9213 = Campos(1)
        If UBound(Campos) >= 2 Then DE4183 = Campos(2)
        If UBound(Campos) >= 3 Then DE4183_1 = Campos(3)
        If UBound(Campos) >= 4 Then DE4183_2 = Campos(4)
        If UBound(Campos) >= 5 Then DE4183_3 = Campos(5)
        If UBound(Campos) >= 6 Then DE4183_4 = Campos(6)
    End Sub

    Public Sub SegmentAPIWrite(ByRef DE4043 As String, ByRef DE5394 As String, ByRef DE5393 As String, ByRef DE4295 As String, ByRef DE4294 As String)
        Dim Segmento As String

        ' DE5394 does not go through TratarTexto, unlike the other components.
        Segmento = "API+" & DESimp(TratarTexto(DE4043, 3)) & DEComp(DE5394, TratarTexto(DE5393, 3), "", "", "", "", "", "", "", "") & DEComp(TratarTexto(DE4295, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "", "", "") & "'"
        EscribeSegmento(Segmento)
    End Sub
    Public Sub SegmentAPIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4043 As String, ByRef DE5394 As String, ByRef DE5393 As String, ByRef DE4295 As String, ByRef DE4294 As String)
        Dim TextoSegmento As String
        Dim Campos As Object

        'Cojo el resto de la cadena para tratar
        TextoSegmento = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        'No necesito la función DarFormato del módulo VBFuncionesAuxiliares-TradEANCOM porque el delimitador está fijado a la E0.
        'Obtener el primer y sucesivos campos
        Campos = Split(TextoSegmento, Delimiter)

        If UBound(Campos) >= 0 Then DE4043 = Campos(0)
        If UBound(Campos) >= 1 Then DE5394 = Campos(1)
        If UBound(Campos) >= 2 Then DE5393 = Campos(2)
        If UBound(Campos) >= 3 Then DE4295 = Campos(3)
        If UBound(Campos) >= 4 Then DE4294 = Campos(4)
    End Sub


End Class
