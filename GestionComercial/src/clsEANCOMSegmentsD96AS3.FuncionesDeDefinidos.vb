Partial Public Class clsEANCOMSegmentsD96AS3
#Region "Funciones de Definidos"
    'Funcion que crea un DataElement Compuesto
    Private Function DEComp(ByRef DE1 As String, Optional ByRef DE2 As String = "", Optional ByRef DE3 As String = "", Optional ByRef DE4 As String = "", Optional ByRef DE5 As String = "", Optional ByRef DE6 As String = "", Optional ByRef DE7 As String = "", Optional ByRef DE8 As String = "", Optional ByRef DE9 As String = "", Optional ByRef DE10 As String = "") As String
        ' Always emits ten components joined by colons, however many are passed.
        ' DEComp("UNOA","2") gives "UNOA:2::::::::+", and the trailing colons stay unless
        ' something strips them afterwards.
        DEComp = DE1 & ":" & DE2 & ":" & DE3 & ":" & DE4 & ":" & DE5 & ":" & DE6 & ":" & DE7 & ":" & DE8 & ":" & DE9 & ":" & DE10 & "+"
    End Function
    'Funcion que crea un DataElement Simple
    Private Function DESimp(ByRef DElement As String) As String
        DESimp = DElement & "+"
    End Function
    'Funcion que trata las cadenas de Texto de longitud variable
    Private Function TratarTexto(ByRef Texto As String, ByRef Longitud As String) As String

        ' Truncation happens before escaping, so the result can be longer than Longitud. "A+B"
        ' cut to 3 comes back as "A?+B".
        TratarTexto = Microsoft.VisualBasic.Left(Texto, Longitud)
        'Solo el juego de Caracteres A es todo mayusculas
        If JuegoCaracteres = "UNOA" Then
            ' UCase runs first so only the upper-case accented forms need mapping. "á" becomes
            ' "Á" and then "A".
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
        ' The ? was doubled just above, before any ? is added here. Doing it afterwards would
        ' turn "?'" into "??'".
        TratarTexto = Replace(TratarTexto, "'", "?'")
        TratarTexto = Replace(TratarTexto, ":", "?:")
        TratarTexto = Replace(TratarTexto, "+", "?+")
    End Function

    'Función que trata los números redondeando y quitando los espacios
    Private Function TratarNumero(ByRef Numero As String, ByRef Decimales As Short) As String
        ' Empty input returns Nothing, which concatenates as an empty string. Str always
        ' writes "." as the decimal mark and puts a space before positive numbers, hence Trim.
        ' Val stops at the first character it cannot read, so "12,5" gives 12. Math.Round
        ' sends midpoints to the even digit, so "2.5" with 0 decimals gives "2".
        If Numero <> "" Then
            'Redondea, formatea a String y quita los espacios
            TratarNumero = Trim(Microsoft.VisualBasic.Str(System.Math.Round(Val(Numero), Decimales)))
        End If
    End Function
#End Region
End Class
