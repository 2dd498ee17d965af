Option Strict Off
Option Explicit On
''' <summary>
''' Builds each segment as a string, strips its empty trailing parts, writes it to file number 1
''' and counts it in NumeroSegmento.
''' </summary>
Friend Class clsEANCOMSegmentos

    ' Purpose  : Modulo para facturar con el formato EANCOM D96AS3
    '            Estructura de Segmentos

    Private NumeroSegmento As Integer
    Private NumeroLineas As Integer
    ''' <summary>
    ''' Set by SegmentUNB. TratarTexto checks it, so text treated before UNB is not upper-cased.
    ''' </summary>
    Dim JuegoCaracteres As String

#Region "Segmentos de Servicio"
    ''' <summary>
    ''' Must run first: it stores the character set and writes UNA ahead of UNB. Both count in
    ''' NumeroSegmento.
    ''' </summary>
    Public Sub SegmentUNB(ByRef DE0001 As String, ByRef DE0002 As String, ByRef DE0004 As String, ByRef DE0007_1 As String, ByRef DE0008 As String, ByRef DE0010 As String, ByRef DE0007_2 As String, ByRef DE0014 As String, ByRef DE0017 As String, ByRef DE0019 As String, ByRef DE0020 As String, Optional ByRef DE0022 As String = "", Optional ByRef DE0025 As String = "", Optional ByRef DE0026 As String = "", Optional ByRef DE0029 As String = "", Optional ByRef DE0031 As String = "", Optional ByRef DE0032 As String = "", Optional ByRef DE0035 As String = "")
        Dim SegmentoS As String

        'Guarda el Juego de Caracteres
        JuegoCaracteres = DE0001
        SegmentoS = "UNA:+.? '"
        Print(1, SegmentoS)
        NumeroSegmento = NumeroSegmento + 1
        'Grabamos el Segmento UNB
        SegmentoS = "UNB+" & DEComp(DE0001, DE0002) & DEComp(DE0004, DE0007_1, DE0008) & DEComp(DE0010, DE0007_2, DE0014) & DEComp(DE0017, DE0019) & DESimp(DE0020) & DEComp(DE0022, DE0025) & DESimp(DE0026) & DESimp(DE0029) & DESimp(DE0031) & DESimp(DE0032) & DESimp(DE0035) & "'"
        EscribeSegmento(SegmentoS)
    End Sub

    Public Sub SegmentUNH(ByRef DE0062 As String, ByRef DE0065 As String, ByRef DE0052 As String, ByRef DE0054 As String, ByRef DE0051 As String, ByRef DE0057 As String, Optional ByRef DE0068 As String = "", Optional ByRef DE0070 As String = "", Optional ByRef DE0073 As String = "")
        Dim SegmentoS As String

        'Segmento UNH
        NumeroSegmento = 0
        SegmentoS = "UNH+" & DESimp(DE0062) & DEComp(DE0065, DE0052, DE0054, DE0051, DE0057) & DESimp(DE0068) & DEComp(DE0070, DE0073) & "'"
        EscribeSegmento(SegmentoS)
    End Sub

    Public Sub SegmentUNS(ByRef DE0081 As String)
        Dim SegmentoS As String

        'Segmento UNS
        SegmentoS = "UNS+" & DESimp(DE0081) & "'"
        EscribeSegmento(SegmentoS)
    End Sub

    Public Sub SegmentUNT(ByRef DE0062 As String)
        Dim SegmentoS As String

        'Segmento UNT
        SegmentoS = "UNT+" & DESimp(Trim(Microsoft.VisualBasic.Str(NumeroSegmento + 1))) & DESimp(DE0062) & "'"
        EscribeSegmento(SegmentoS)
    End Sub
    Public Sub SegmentUNZ(ByRef DE0036 As String, ByRef DE0020 As String)
        Dim SegmentoS As String

        'Segmento UNZ
        SegmentoS = "UNZ+" & DESimp(DE0036) & DESimp(DE0020) & "'"
        EscribeSegmento(SegmentoS)
    End Sub

    Public Sub SegmentUSB(ByRef DE0503 As String, ByRef DE0517 As String, ByRef DE0338 As String, ByRef DE0314 As String, ByRef DE0336 As String, ByRef DE0004 As String, ByRef DE0007_1 As String, ByRef DE0008 As String, ByRef DE0010 As String, ByRef DE0007_2 As String, Optional ByRef DE0014 As String = "")
        Dim SegmentoS As String

        SegmentoS = "USB+" & DESimp(DE0503) & DEComp(DE0517, DE0338, DE0314, DE0336) & DEComp(DE0004, DE0007_1, DE0008) & DEComp(DE0010, DE0007_2, DE0014) & "'"
        EscribeSegmento(SegmentoS)
    End Sub
    Public Sub SegmentUSX(ByRef DE0020 As String, ByRef DE0004 As String, ByRef DE0007_1 As String, ByRef DE0008 As String, ByRef DE0010 As String, ByRef DE0007_2 As String, ByRef DE0014 As String, ByRef DE0048 As String, ByRef DE0040 As String, ByRef DE0007_3 As String, ByRef DE0044 As String, ByRef DE0007_4 As String, ByRef DE0062 As String, Optional ByRef DE0065 As String = "", Optional ByRef DE0052 As String = "", Optional ByRef DE0054 As String = "", Optional ByRef DE0051 As String = "", Optional ByRef DE0057 As String = "", Optional ByRef DE0800 As String = "", Optional ByRef DE0517 As String = "", Optional ByRef DE0338 As String = "", Optional ByRef DE0314 As String = "", Optional ByRef DE0336 As String = "")
        Dim SegmentoS As String

        SegmentoS = "USX+" & DESimp(DE0020) & DEComp(DE0004, DE0007_1, DE0008) & DEComp(DE0010, DE0007_2, DE0014) & DESimp(DE0048) & DEComp(DE0040, DE0007_3) & DEComp(DE0044, DE0007_4) & DESimp(DE0062) & DEComp(DE0065, DE0052, DE0054, DE0051, DE0057) & DESimp(DE0800) & DEComp(DE0517, DE0338, DE0314, DE0336) & "'"
        EscribeSegmento(SegmentoS)
    End Sub
    Public Sub SegmentUSY(ByRef DE0534 As String, Optional ByRef DE0563_1 As String = "", Optional ByRef DE0560_1 As String = "", Optional ByRef DE0563_2 As String = "", Optional ByRef DE0560_2 As String = "", Optional ByRef DE0571 As String = "")
        Dim SegmentoS As String

        SegmentoS = "USY+" & DESimp(DE0534) & DEComp(DE0563_1, DE0560_1) & DEComp(DE0563_2, DE0560_2) & DESimp(DE0571) & "'"
        EscribeSegmento(SegmentoS)
    End Sub

#End Region
    ''' <summary>
    ''' Expects file number 1 open for output. Print adds no line break, so segments follow each
    ''' other, each ended by its apostrophe. The count rises even when cleaning leaves an empty
    ''' string.
    ''' </summary>
    Private Sub EscribeSegmento(ByRef Segmento As String)
        Dim SegmentoPuro As String
        ' Segmento is ByRef and rewritten in place, so the caller's variable ends up holding
        ' the cleaned text.
        SegmentoPuro = LimpiarSegmento(Segmento)
        Print(1, SegmentoPuro)
        'Acumula el número de Segmentos
        NumeroSegmento = NumeroSegmento + 1
    End Sub

    Private Function LimpiarSegmento(ByRef Segmento As String) As String
        'Eliminar los DataElements vacios compuestos seguidos de elemento fin de Segmento
        'solo si tienen 2 o más elementos vacios : '
        Segmento = QuitarSeparador(Segmento, ":'")
        ' Also drops empty trailing components of composites in mid-segment, "UNOA:2::::::::+"
        ' gives "UNOA:2+". Colons go first so an empty composite becomes a bare "+" that the next
        ' call can remove.
        Segmento = QuitarSeparador(Segmento, ":+")
        'Eliminar los DataElements vacios simples seguidos de elemento fin de Segmento
        ' Only trailing empty elements go. An empty element between filled ones stays as
        ' "++", so later elements keep their position.
        Segmento = QuitarSeparador(Segmento, "+'")
        'Si el segmento contiene solo la etiqueta y el elemento fin de segmento es vacio.
        LimpiarSegmento = Segmento
        ' A segment left as tag plus apostrophe, such as "UNS'" (4 characters), becomes empty.
        ' "UNS+2'" (6) is kept.
        If Len(LimpiarSegmento) <= 5 Then
            LimpiarSegmento = ""
        End If
    End Function

#Region "Funciones de Definidos"
    'Funcion que crea un DataElement Compuesto
    Private Function DEComp(ByRef DE1 As String, ByRef DE2 As String, Optional ByRef DE3 As String = "", Optional ByRef DE4 As String = "", Optional ByRef DE5 As String = "", Optional ByRef DE6 As String = "", Optional ByRef DE7 As String = "", Optional ByRef DE8 As String = "", Optional ByRef DE9 As String = "", Optional ByRef DE10 As String = "") As String
        DEComp = DE1 & ":" & DE2 & ":" & DE3 & ":" & DE4 & ":" & DE5 & ":" & DE6 & ":" & DE7 & ":" & DE8 & ":" & DE9 & ":" & DE10 & "+"
    End Function
    'Funcion que crea un DataElement Simple
    Private Function DESimp(ByRef DElement As String) As String
        DESimp = DElement & "+"
    End Function
    'Funcion que trata las cadenas de Texto de longitud variable
    Private Function TratarTexto(ByRef Texto As String, ByRef Longitud As String) As String

        ' Escaping comes after truncation, so the result can exceed Longitud.
        TratarTexto = Microsoft.VisualBasic.Left(Texto, Longitud)
        'Solo el juego de Caracteres A es todo mayusculas
        If JuegoCaracteres = "UNOA" Then
            TratarTexto = UCase(TratarTexto)
            'Retiramos los Acentos
            TratarTexto = Replace(TratarTexto, "À", "A")
            TratarTexto = Replace(TratarTexto, "Á", "A")
            TratarTexto = Replace(TratarTexto, "È", "E")
            TratarTexto = Replace(TratarTexto, "É", "E")
            TratarTexto = Replace(TratarTexto, "Ì", "I")
            TratarTexto = Replace(TratarTexto, "Í", "I")
            TratarTexto = Replace(TratarTexto, "Ò", "O")
            TratarTexto = Replace(TratarTexto, "Ó", "O")
            TratarTexto = Replace(TratarTexto, "Ù", "U")
            TratarTexto = Replace(TratarTexto, "Ú", "U")
            'Retiramos la Ç y la Ñ
            TratarTexto = Replace(TratarTexto, "Ç", "C")
            TratarTexto = Replace(TratarTexto, "Ñ", "N")
        End If
        'Si hay que Escapar Caracteres los escapa
        TratarTexto = Replace(TratarTexto, "?", "??")
        ' ? was doubled above first, so the escape characters added here are not doubled
        ' again.
        TratarTexto = Replace(TratarTexto, "'", "?'")
        TratarTexto = Replace(TratarTexto, ":", "?:")
        TratarTexto = Replace(TratarTexto, "+", "?+")
    End Function

    'Función que trata los números redondeando y quitando los espacios
    Private Function TratarNumero(ByRef Numero As String, ByRef Decimales As Short) As String
        If Numero <> "" Then
            'Redondea, formatea a String y quita los espacios
            TratarNumero = Trim(Microsoft.VisualBasic.Str(System.Math.Round(Val(Numero), Decimales)))
        End If

    End Function
#End Region

End Class
