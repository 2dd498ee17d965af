' Produces and checks raw RSA signatures by running the openssl command-line tool through
' temporary batch files in the application folder. Each call writes its input to a file, writes a
' one-line batch command, runs it through EjecutaYEspera with a hidden window style, reads the
' tool's output file back as bytes and deletes all three temporary files. Signing decodes hex
' input first and encodes the signature with FilterEDC; verification passes its input and output
' through unchanged. Key and certificate names pass through LimpiaParametroComando before entering
' the command line.
Option Strict Off
Option Explicit On
Module modFirmaRSA
    '************************************************************
    'Esta funcion firma RSA y despues aplica el filtro EDC.
    '
    '************************************************************
    Public Function FirmaRSAGenera(ByRef InputStream As String, ByRef NumeroCertificado As String) As String
        Dim Fecha As String
        Dim CadenaFilter As String
        Dim longitud As Integer


        'Generamos un sufijo que identifique este proceso
        Fecha = GeneraFechaHoraYValorAleatorio()
        '************************************************************
        'Graba fichero de entrada codificado
        '************************************************************
        FileOpen(1, My.Application.Info.DirectoryPath & "\" & Fecha & "inputstream.txt", OpenMode.Output)
        ' Print adds no line ending, so the file holds exactly the characters decoded from the hex
        ' input; with -raw openssl adds no padding, so that length must equal the key modulus
        ' size.
        Print(1, DeFilterHEX(InputStream))
        FileClose(1)
        '************************************************************
        'Graba fichero bat que obtiene la firma digital
        '************************************************************
        FileOpen(1, My.Application.Info.DirectoryPath & "\" & Fecha & "firmar.bat", OpenMode.Output)
        PrintLine(1, """" & My.Application.Info.DirectoryPath & "\openssl"" rsautl -raw -sign -in """ & My.Application.Info.DirectoryPath & "\" & Fecha & "inputstream.txt"" -out """ & My.Application.Info.DirectoryPath & "\" & Fecha & "FirmaDigital.txt"" -inkey """ & My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & LimpiaParametroComando(NumeroCertificado) & ".key""")
        FileClose(1)
        '************************************************************
        'Ejecuta el bat y generamos la cadena a devolver
        '************************************************************
        EjecutaYEspera(My.Application.Info.DirectoryPath & "\" & Fecha & "firmar.bat", AppWinStyle.Hide)

        ' The output file must exist once the batch returns; Windows ignores case, so
        ' "firmadigital.txt" names the file written as "FirmaDigital.txt".
        longitud = FileLen(My.Application.Info.DirectoryPath & "\" & Fecha & "firmadigital.txt")
        ' Space(longitud) sizes the string so FileGet reads the whole file in one call from byte
        ' 1.
        CadenaFilter = Space(longitud)
        FileOpen(1, My.Application.Info.DirectoryPath & "\" & Fecha & "firmadigital.txt", OpenMode.Binary)
        FileGet(1, CadenaFilter, 1)
        FileClose(1)
        BorraFichero(My.Application.Info.DirectoryPath & "\" & Fecha & "firmar.bat")
        BorraFichero(My.Application.Info.DirectoryPath & "\" & Fecha & "firmadigital.txt")
        BorraFichero(My.Application.Info.DirectoryPath & "\" & Fecha & "inputstream.txt")
        ' The raw signature bytes are re-encoded with FilterEDC, giving one 8-character group per
        ' 7 bytes.
        FirmaRSAGenera = FilterEDC(CadenaFilter)

    End Function

    '************************************************************
    'Esta Funcion verifica la firma con el certificado externo
    'y devuelve el resultado de la extraccion de la firma
    '************************************************************

    Public Function FirmaRSAVerifica(ByRef Firma As String, ByRef NumeroSerie As String) As String
        Dim Fecha, Salida As String
        Dim longitud As Integer
        'Generamos un sufijo que identifique este proceso
        Fecha = GeneraFechaHoraYValorAleatorio()
        '************************************************************
        'Graba fichero de entrada codificado
        '************************************************************
        FileOpen(1, My.Application.Info.DirectoryPath & "\" & Fecha & "firma.txt", OpenMode.Output)
        ' The signature is written exactly as received, with no hex or EDC decoding.
        Print(1, Firma)
        FileClose(1)
        '************************************************************
        'Graba fichero bat que verifica la firma digital
        '************************************************************

        FileOpen(1, My.Application.Info.DirectoryPath & "\" & Fecha & "DeshacerFirma.bat", OpenMode.Output)
        ' -certin takes the public key from the external certificate and the redirect captures
        ' openssl's output in a file; the mixed "/" and "\" separators are both accepted on
        ' Windows.
        PrintLine(1, """" & My.Application.Info.DirectoryPath & "\openssl"" rsautl -verify -in """ & My.Application.Info.DirectoryPath & "\" & Fecha & "firma.txt"" -inkey """ & My.Application.Info.DirectoryPath & "/Certificados\CertificadosExternos/" & LimpiaParametroComando(NumeroSerie) & ".cer"" -certin -raw > """ & My.Application.Info.DirectoryPath & "\" & Fecha & "SalidaValidaFirma.txt""")
        FileClose(1)
        '************************************************************
        'Ejecuta el bat y generamos la cadena a devolver
        '************************************************************

        EjecutaYEspera(My.Application.Info.DirectoryPath & "\" & Fecha & "deshacerfirma.bat", AppWinStyle.Hide)
        longitud = FileLen(My.Application.Info.DirectoryPath & "\" & Fecha & "salidavalidafirma.txt")
        Salida = Space(longitud)


        FileOpen(1, My.Application.Info.DirectoryPath & "\" & Fecha & "salidavalidafirma.txt", OpenMode.Binary)
        FileGet(1, Salida, 1)
        FileClose(1)
        BorraFichero(My.Application.Info.DirectoryPath & "\" & Fecha & "deshacerfirma.bat")
        BorraFichero(My.Application.Info.DirectoryPath & "\" & Fecha & "salidavalidafirma.txt")
        BorraFichero(My.Application.Info.DirectoryPath & "\" & Fecha & "firma.txt")

        ' With -raw the result is the recovered block itself, returned without any filter.
        FirmaRSAVerifica = Salida

    End Function

    '************************************************************
    'Quita los caracteres especiales del interprete de comandos
    '************************************************************
    Private Function LimpiaParametroComando(ByVal Valor As String) As String
        Dim Caracter As String
        ' Removing these cmd characters keeps a value inside its quoted argument, e.g. "A&B"
        ' becomes "AB".
        For Each Caracter In New String() {"""", "%", "&", "|", "<", ">", "^"}
            Valor = Replace(Valor, Caracter, "")
        Next
        Return Valor
    End Function

End Module
