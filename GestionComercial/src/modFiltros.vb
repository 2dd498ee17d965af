' Encodes text reversibly in two ways: as two hex digits per character, or in blocks of seven
' characters, each led by a header character recording which of them were shifted up by 64. Each
' encoder and its decoder must agree on the layout: two digits per character for hex, and the same
' header-bit position for each character for the block form.
Option Strict Off
Option Explicit On
Module modFiltros

    ''' <summary>
    ''' Each 7-character block becomes 8 characters: a header built from the template "01000000",
    ''' then the block itself. Characters whose binary form from DecimalABinario has "0" in its
    ''' second place are raised by 64 and flagged in the header. A shorter final block yields a
    ''' shorter output group, which DeFilterEDC also accepts.
    ''' </summary>
    Public Function FilterEDC(ByVal InputStream As String) As String
        Dim Outputstream, CadenaActual, stCar1, stCar2, StBinChar As String
        Dim Contador, I As Short

        Do While InputStream <> ""
            '************************************************************
            'A continuacion cogemos de 7 en 7 caracteres de EDC
            '************************************************************
            CadenaActual = Left(InputStream, 7)
            Contador = 1
            Outputstream = ""
            StBinChar = "01000000"
            Do While CadenaActual <> ""
                stCar1 = Left(CadenaActual, 1)
                stCar1 = (Asc(stCar1))
                stCar2 = DecimalABinario(stCar1)
                If Mid(stCar2, 2, 1) = "0" Then
                    stCar1 = Chr(CInt(CDbl(stCar1) + 64))
                    ' Character 1 flags header position 1 and character n (n ≥ 2) flags position
                    ' n+1, so position 2 keeps the template's "1"; e.g. the fourth character flags
                    ' position 5.
                    If Contador = 1 Then
                        StBinChar = ReemplazaBit(StBinChar, Contador)
                    Else
                        I = Contador + 1
                        StBinChar = ReemplazaBit(StBinChar, I)
                    End If
                Else
                    stCar1 = Chr(CInt(stCar1))
                End If
                '************************************************************
                'En stCar1 tenemos los bit de redundancia si son necesarios
                '************************************************************
                Outputstream = Outputstream & stCar1
                CadenaActual = Right(CadenaActual, Len(CadenaActual) - 1)
                Contador = Contador + 1
            Loop
            Outputstream = Chr(BinarioADecimal(StBinChar)) & Outputstream
            If Len(InputStream) > 7 Then
                InputStream = Right(InputStream, Len(InputStream) - 7)
            Else
                InputStream = ""
            End If
            ' The function name doubles as the accumulator; it starts as Nothing, which
            ' concatenates as empty.
            FilterEDC = FilterEDC & Outputstream
        Loop
    End Function
    Public Function DeFilterEDC(ByVal InputStream As String) As String
        Dim Outputstream, CadenaActual, stCar1 As String
        Dim stCarAux, StBinChar As String
        Dim Contador, I As Short
        Do While InputStream <> ""
            '************************************************************
            'A continuacion cogemos de 8 en 8 caracteres de EDC
            '************************************************************
            CadenaActual = Left(InputStream, 8)
            Contador = 1
            Outputstream = ""

            ' The first character of each 8-character group is the header; its binary form tells
            ' which of the next seven were raised by 64.
            StBinChar = DecimalABinario((Asc(Left(CadenaActual, 1))))
            CadenaActual = Right(CadenaActual, Len(CadenaActual) - 1)
            Do While CadenaActual <> ""
                stCar1 = Left(CadenaActual, 1)
                stCar1 = Asc(stCar1)
                If Mid(StBinChar, Contador, 1) = "1" Then
                    stCarAux = Chr(CInt(CDbl(stCar1) - 64))
                Else
                    stCarAux = Chr(CInt(stCar1))
                End If
                '************************************************************
                'En stCar1 tenemos los bit de redundancia si son necesarios
                '************************************************************
                Outputstream = Outputstream & stCarAux
                CadenaActual = Right(CadenaActual, Len(CadenaActual) - 1)
                Contador = Contador + 1
                ' Skips position 2 to mirror the mapping FilterEDC uses, so positions 1, 3, 4, …,
                ' 8 are read.
                If Contador = 2 Then Contador = 3
            Loop
            If Len(InputStream) > 8 Then
                InputStream = Right(InputStream, Len(InputStream) - 8)
            Else
                InputStream = ""
            End If
            DeFilterEDC = DeFilterEDC & Outputstream
        Loop
    End Function
    Public Function FilterHEX(ByVal InputStream As String) As String
        Dim Outputstream, CadenaActual, stCar1 As String
        Do While InputStream <> ""
            '************************************************************
            'A continuacion cogemos caracter por caracter y lo pasamos a hexadecimal
            '************************************************************
            CadenaActual = Left(InputStream, 1)
            stCar1 = Hex(Asc(CadenaActual))
            ' Pads to two digits, e.g. Chr(10) gives Hex "A" and is written "0A", keeping
            ' DeFilterHEX's fixed two-digit reads aligned.
            If Len(stCar1) = "1" Then stCar1 = "0" & stCar1
            Outputstream = Outputstream & stCar1
            InputStream = Right(InputStream, Len(InputStream) - 1)
        Loop
        FilterHEX = Outputstream
    End Function
    Public Function DeFilterHEX(ByVal InputStream As String) As String
        Dim Outputstream As String
        Do While InputStream <> ""
            '************************************************************
            'A continuacion cogemos caracter por caracter y lo pasamos a Carxteres
            '************************************************************
            Outputstream = Outputstream & Chr(CInt(CDec("&H" & Left(InputStream, 2))))
            InputStream = Right(InputStream, Len(InputStream) - 2)
        Loop
        DeFilterHEX = Outputstream
    End Function
End Module
