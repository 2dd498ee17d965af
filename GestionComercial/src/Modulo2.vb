''' <summary>
''' Spells out an amount in Spanish words: the whole part in words, plus "con ... centimos" when
''' there are cents. Moneda_A_Letras passes the whole number and the rounded cents separately down a
''' chain. Millones splits off millions, Miles splits off thousands, Centena handles hundreds and
''' Decena handles tens, while Unidad, D10_19 and D20_29 supply the words. Zero at any level yields
''' an empty string, which lets callers drop empty groups, and "uno" becomes "un" wherever a noun
''' follows.
''' </summary>
Public Module Modulo2

    Public Function Moneda_A_Letras(ByVal numero As Double) As String
        'Esta variable almacena temporalmente la parte decimal
        Dim decimales As String
        'Si el numero viene con decimales, los parte, los redondea y almacena
        'la parte decimal en la variable "decimales" que luego se le pondrá
        'al final de la cadena. Ej. 4,85 Dólares
        Dim resultado As String
        ' Amounts above 999,999,999 return a fixed message text in place of words.
        If numero > 999999999 Then
            Return "Llame al Proveedor del programa, ese numero no se puede imprimir"
        Else
            ' The fraction times 100 may fall just short in floating point, e.g. 4.85 can give
            ' 84.999. The Format to "0.00" rounds this to 85 before Fix truncates, and
            ' Millones(85) then gives "ochenta y cinco". A whole amount gives Millones(0), which
            ' is "".
            decimales = CStr((numero - Fix(numero)) * 100)
            'Toma la parte Entera del numero y la convierte a letras
            resultado = Millones(Fix(numero))
            'Redondea los decimales a dos cifras con la funcion format
            'y los convierte a letras
            If IsNumeric(decimales) Then decimales = Millones(Fix(CDbl(Format(CDbl(decimales), "0.00"))))

            Select Case Fix(numero)
                Case 0
                    ' Since Millones(0) returns "", a zero whole part needs its own wording, e.g.
                    ' 0.5 reads "cero con cincuenta centimos".
                    If decimales = "" Then Return "cero"
                    Return "cero con " & Replace(decimales, "uno", "un") & " centimos"
                Case 1
                    If decimales = "" Then
                        Return resultado & ""
                    Else
                        ' Shortening "uno" makes 21 cents read "veintiun centimos"; case 1 and the
                        ' Else case build the text the same way.
                        Return resultado & " con " & Replace(decimales, "uno", "un") & " centimos"
                    End If
                Case Else
                    If decimales = "" Then
                        Return resultado & ""
                    Else
                        Return resultado & " con " & Replace(decimales, "uno", "un") & " centimos"
                    End If
            End Select
        End If
    End Function
    'etapa 2
    Private Function Millones(ByVal entero As Long) As String

        'la siguiente linea de codigo se usa solo en el algoritmo de conversion a letras
        Dim cantidadMiles As Long

        'ALGORITMO DE CONVERSION
        If entero < 1000000 Then
            Millones = Miles(entero)
        Else
            ' Removing the remainder first makes the division exact, e.g. 2,500,000 gives 2,
            ' spelled "dos millones" before Miles(500000).
            cantidadMiles = (entero - entero Mod 1000000) / 1000000
            Millones = Miles(cantidadMiles)
            If cantidadMiles = 1 Then
                ' For an exact million, Miles(0) is "", so the text ends in "un millon ".
                Millones = Replace(Millones, "uno", "un") & " millon " & Miles(entero Mod 1000000)
            Else
                Millones = Replace(Millones, "uno", "un") & " millones " & Miles(entero Mod 1000000)
            End If
        End If
    End Function


    'etapa2
    Private Function Miles(ByVal entero As Long) As String
        If entero < 1000 Then
            Return Centena(entero)
        Else
            ' A thousands count of exactly 1 becomes "", so 1,500 yields " mil quinientos ", not
            ' "un mil". Other counts are spelled by Centena with "uno" shortened, e.g. 21,000
            ' gives "veintiun mil ".
            Return IIf((entero - entero Mod 1000) / 1000 = 1, "", Replace(Centena((entero - entero Mod 1000) / 1000), "uno", "un")) + " mil " + Centena(entero Mod 1000)
        End If
    End Function

    Private Function Centena(ByVal entero As Integer) As String

        If entero < 100 Then
            Centena = Decena(entero)
        Else
            Select Case entero
                'para cuando el numero es 100
                Case 100
                    Centena = "cien"
                    'Para cuando fuera entre 101 y 199 necesita a la decena
                Case 101 To 199
                    Centena = "ciento " & Decena(entero Mod 100)
                Case 700 To 799
                    Centena = "setecientos " & Decena(entero Mod 100)
                Case 500 To 599
                    Centena = "quinientos " & Decena(entero Mod 100)
                Case 900 To 999
                    Centena = "novecientos " & Decena(entero Mod 100)
                Case Else
                    ' Hundreds not caught above join the digit word to "cientos", e.g. 300 gives
                    ' "trescientos".
                    Centena = Unidad((entero - (entero Mod 100)) / 100) & "cientos " & Decena(entero Mod 100)
            End Select
        End If
    End Function

    Private Function Decena(ByVal entero As Integer) As String

        Dim resultado As String
        If entero < 10 Then
            resultado = Unidad(entero)
        Else
            ' Offsetting by 10 sends 10–19 to D10_19 and 20–29 to D20_29, while 30–99 use the tens
            ' table.
            Select Case entero - 10
                Case 0 To 9
                    resultado = D10_19(entero)
                Case 10 To 19
                    resultado = D20_29(entero)
                Case Else
                    Dim sDec As String
                    ' Each band of ten from 30 picks the tens word, and a nonzero unit adds " y ",
                    ' e.g. 47 gives "cuarenta y siete".
                    Select Case entero - 30
                        Case 0 To 9 : sDec = "treinta"
                        Case 10 To 19 : sDec = "cuarenta"
                        Case 20 To 29 : sDec = "cincuenta"
                        Case 30 To 39 : sDec = "sesenta"
                        Case 40 To 49 : sDec = "setenta"
                        Case 50 To 59 : sDec = "ochenta"
                        Case 60 To 69 : sDec = "noventa"
                    End Select
                    If (entero Mod 10) = 0 Then
                        resultado = sDec
                    Else
                        resultado = sDec & " y " & Unidad(entero Mod 10)
                    End If
            End Select
        End If
        Decena = resultado
    End Function

    Private Function Unidad(ByVal entero As Integer) As String
        Select Case entero
            Case 0
                ' Zero yields "" so a zero digit adds no word.
                Unidad = ""
            Case 1
                Unidad = "uno"
            Case 2
                Unidad = "dos"
            Case 3
                Unidad = "tres"
            Case 4
                Unidad = "cuatro"
            Case 5
                Unidad = "cinco"
            Case 6
                Unidad = "seis"
            Case 7
                Unidad = "siete"
            Case 8
                Unidad = "ocho"
            Case 9
                Unidad = "nueve"
        End Select

    End Function

    Private Function D10_19(ByVal entero As Integer) As String
        Select Case entero - 10
            Case 0
                D10_19 = "diez"
            Case 1
                D10_19 = "once"
            Case 2
                D10_19 = "doce"
            Case 3
                D10_19 = "trece"
            Case 4
                D10_19 = "catorce"
            Case 5
                D10_19 = "quince"
            Case 6
                D10_19 = "dieciseis"
            Case 7
                D10_19 = "diecisiete"
            Case 8
                D10_19 = "dieciocho"
            Case 9
                D10_19 = "diecinueve"
        End Select
    End Function

    Private Function D20_29(ByVal entero As Integer) As String
        If entero = 20 Then
            D20_29 = "veinte"
        Else
            ' The unit word is appended directly, e.g. 23 gives "veintitres".
            D20_29 = "veinti" & Unidad(entero - 20)
        End If
    End Function

End Module
