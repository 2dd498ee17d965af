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
        Dim DE As String
        Dim Valor As String
        Dim Valor2 As String

        DE = "AGR+"
        Valor2 = TratarTexto(DE7431, 3)
        Valor = TratarTexto(DE7433, 3)
        ' Valor2 first holds DE7431 and is then reused for the whole composite. DEComp takes
        ' ten components, so unused ones are passed as "".
        Valor2 = DEComp(Valor2, Valor, TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7434, 70), "", "", "", "", "")
        Valor = TratarTexto(DE9419, 3)
        ' DE9419 goes after the composite as a separate simple element.
        DE = DE & Valor2 & DESimp(Valor) & "'"
        EscribeSegmento(DE)
    End Sub

    Public Sub SegmentAGRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7431 As String, ByRef DE7433 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7434 As String, ByRef DE9419 As String)
        Dim Actuales As String
        Dim Cadena As Object


        'Cojo el resto de la cadena para tratar
        Actuales = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        'No necesito la función DarFormato del módulo VBFuncionesAuxiliares-TradEANCOM porque el delimitador está fijado a la E0.
        'Obtener el primer y sucesivos campo
        Cadena = Split(Actuales, Delimiter)

        ' Fields missing from the segment leave their ByRef arguments unchanged rather than
        ' cleared. Extra fields are ignored. Right(Segment, Len(Segment) - 4) drops only the
        ' 4-character tag, so a segment shorter than 4 characters raises an error. Any
        ' terminator in Segment stays in the last field.
        If UBound(Cadena) >= 0 Then DE7431 = Cadena(0)
        If UBound(Cadena) >= 1 Then DE7433 = Cadena(1)
        If UBound(Cadena) >= 2 Then DE1131 = Cadena(2)
        If UBound(Cadena) >= 3 Then DE3055 = Cadena(3)
        If UBound(Cadena) >= 4 Then DE7434 = Cadena(4)
        If UBound(Cadena) >= 5 Then DE9419 = Cadena(5)
    End Sub

    Public Sub SegmentAJTWrite(ByRef DE4465 As String, ByRef DE1082 As String)
        Dim DE As String

        ' When DE4465 is empty, nothing is written at all, so the segment count does not
        ' change.
        If DE4465 = "" Then Exit Sub
        DE = "AJT+"
        ' DE1082 does not go through TratarTexto, so its length is not limited here.
        DE = DE & DESimp(TratarTexto(DE4465, 3)) & DESimp(DE1082) & "'"
        EscribeSegmento(DE)
    End Sub
    Public Sub SegmentAJTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4465 As String, ByRef DE1082 As String)
        Dim Actuales As String
        Dim Cadena As Object

        'Cojo el resto de la cadena para tratar
        Actuales = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        'No necesito la función DarFormato del módulo VBFuncionesAuxiliares-TradEANCOM porque el delimitador está fijado a la E0.
        'Obtener el primer y sucesivos campos
        Cadena = Split(Actuales, Delimiter)

        If UBound(Cadena) >= 0 Then DE4465 = Cadena(0)
        If UBound(Cadena) >= 1 Then DE1082 = Cadena(1)
    End Sub

    Public Sub SegmentALCWrite(ByRef DE5463 As String, ByRef DE1230 As String, ByRef DE5189 As String, ByRef DE4471 As String, ByRef DE1227 As String, ByRef DE7161 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7160 As String)
        Dim DE As String
        ' When DE5463 is empty, no ALC segment is written, even if the other fields have
        ' values.
        If DE5463 = "" Then Exit Sub
        DE = "ALC+" & DESimp(TratarTexto(DE5463, 3)) & DEComp(TratarTexto(DE1230, 35), TratarTexto(DE5189, 3), "", "", "", "", "", "", "", "") & DESimp(TratarTexto(DE4471, 3)) & DESimp(TratarTexto(DE1227, 3)) & DEComp(TratarTexto(DE7161, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7160, 35), "", "", "", "", "", "") & "'"
        EscribeSegmento(DE)
    End Sub
    Public Sub SegmentALCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5463 As String, ByRef DE1230 As String, ByRef DE5189 As String, ByRef DE4471 As String, ByRef DE1227 As String, ByRef DE7161 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7160 As String)
        Dim Actuales As String
        Dim Cadena As Object

        'Cojo el resto de la cadena para tratar
        Actuales = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)

        'No necesito la función DarFormato del módulo VBFuncionesAuxiliares-TradEANCOM porque el delimitador está fijado a la E0.
        'Obtener el primer y sucesivos campos
        Cadena = Split(Actuales, Delimiter)

        If UBound(Cadena) >= 0 Then DE5463 = Cadena(0)
        If UBound(Cadena) >= 1 Then DE1230 = Cadena(1)
        If UBound(Cadena) >= 2 Then DE5189 = Cadena(2)
        If UBound(Cadena) >= 3 Then DE4471 = Cadena(3)
        If UBound(Cadena) >= 4 Then DE1227 = Cadena(4)
        If UBound(Cadena) >= 5 Then DE7161 = Cadena(5)
        If UBound(Cadena) >= 6 Then DE1131 = Cadena(6)
        If UBound(Cadena) >= 7 Then DE3055 = Cadena(7)
        If UBound(Cadena) >= 8 Then DE7160 = Cadena(8)
    End Sub

    Public Sub SegmentALIWrite(ByRef DE3239 As String, ByRef DE9213 As String, ByRef DE4183 As String, ByRef DE4183_1 As String, ByRef DE4183_2 As String, ByRef DE4183_3 As String, ByRef DE4183_4 As String)
        Dim DE As String

        DE = "ALI+" & DESimp(TratarTexto(DE3239, 3)) & DESimp(TratarTexto(DE9213, 3)) & DESimp(TratarTexto(DE4183, 3)) & DESimp(TratarTexto(DE4183_1, 3)) & DESimp(TratarTexto(DE4183_2, 3)) & DESimp(TratarTexto(DE4183_3, 3)) & DESimp(TratarTexto(DE4183_4, 3)) & "'"
        EscribeSegmento(DE)
    End Sub
    Public Sub SegmentALIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3239 As String, ByRef DE9213 As String, ByRef DE4183 As String, ByRef DE4183_1 As String, ByRef DE4183_2 As String, ByRef DE4183_3 As String, ByRef DE4183_4 As String)
        Dim Actuales As String
        Dim Cadena As Object

        'Cojo el resto de la cadena para tratar
        Actuales = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        'No necesito la función DarFormato del módulo VBFuncionesAuxiliares-TradEANCOM porque el delimitador está fijado a la E0.
        'Obtener el primer y sucesivos campos
        Cadena = Split(Actuales, Delimiter)

        If UBound(Cadena) >= 0 Then DE3239 = Cadena(0)
        If UBound(Cadena) >= 1 Then DE9213 = Cadena(1)
        If UBound(Cadena) >= 2 Then DE4183 = Cadena(2)
        If UBound(Cadena) >= 3 Then DE4183_1 = Cadena(3)
        If UBound(Cadena) >= 4 Then DE4183_2 = Cadena(4)
        If UBound(Cadena) >= 5 Then DE4183_3 = Cadena(5)
        If UBound(Cadena) >= 6 Then DE4183_4 = Cadena(6)
    End Sub

    Public Sub SegmentAPIWrite(ByRef DE4043 As String, ByRef DE5394 As String, ByRef DE5393 As String, ByRef DE4295 As String, ByRef DE4294 As String)
        Dim DE As String

        ' DE5394 does not go through TratarTexto, unlike the other components.
        DE = "API+" & DESimp(TratarTexto(DE4043, 3)) & DEComp(DE5394, TratarTexto(DE5393, 3), "", "", "", "", "", "", "", "") & DEComp(TratarTexto(DE4295, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "", "", "") & "'"
        EscribeSegmento(DE)
    End Sub
    Public Sub SegmentAPIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4043 As String, ByRef DE5394 As String, ByRef DE5393 As String, ByRef DE4295 As String, ByRef DE4294 As String)
        Dim Actuales As String
        Dim Cadena As Object

        'Cojo el resto de la cadena para tratar
        Actuales = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        'No necesito la función DarFormato del módulo VBFuncionesAuxiliares-TradEANCOM porque el delimitador está fijado a la E0.
        'Obtener el primer y sucesivos campos
        Cadena = Split(Actuales, Delimiter)

        If UBound(Cadena) >= 0 Then DE4043 = Cadena(0)
        If UBound(Cadena) >= 1 Then DE5394 = Cadena(1)
        If UBound(Cadena) >= 2 Then DE5393 = Cadena(2)
        If UBound(Cadena) >= 3 Then DE4295 = Cadena(3)
        If UBound(Cadena) >= 4 Then DE4294 = Cadena(4)
    End Sub


End Class
