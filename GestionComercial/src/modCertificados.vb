''' <summary>
''' Manages a certificate store under the application's Certificados folder. ProcesarCertificado
''' parses a text dump of a certificate into a seven-line .dat record, plus .cer and .p12 copies
''' named by the serial number. ObtenerDatosCertificado reads that record back for the expiry and
''' not-yet-valid checks. Revocation lists are filed under the Hash(…, "SHA1") value of their issuer
''' line, so BuscarCertificadoEnCRL can find them by the issuer value stored as the seventh .dat
''' line. Other functions wrap PKCS7 text in UNO/UNP segments, unwrap it, or pull the certificate
''' out of an XML signature, handing it to the shared oCertificados repository; every file open is
''' closed before the next call.
''' </summary>
Module modCertificados

    ''' <summary>
    ''' Single module-wide repository object; both ConvertirObjetoUNOUNPAFichero and
    ''' ObtieneCertificadoDigitalXML return whatever its
    ''' AddPKCS7orCERorDERDigitalCertificateToRepository call returns.
    ''' </summary>
    Private oCertificados As New clsDigitalCertificates

    Public Function ConvertirFicheroAObjetoUNOUNP(ByRef NumeroEnlace As String, ByRef NombreFichero As String) As String

        Dim CadenaFichero As String
        Dim CadenaSigned As String
        Dim ObjetoUNO As String
        Dim ObjetoUNP As String
        Dim LongitudFichero As Integer
        Dim SignedText As String

        ' NombreFichero is ByRef and overwritten here, so the caller gets back the full path of
        ' the own certificate's .p7b that was read.
        NombreFichero = My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & NumeroEnlace & ".p7b"

        LongitudFichero = FileLen(NombreFichero)
        ' The buffer is pre-sized to the file length because FileGet with a String reads exactly
        ' as many characters as the string already holds.
        CadenaFichero = Space(LongitudFichero)

        FileOpen(1, NombreFichero, OpenMode.Binary)
        FileGet(1, CadenaFichero, 1, False)
        FileClose(1)

        SignedText = FilterEDC(CadenaFichero)

        ' Str puts a leading space before positive numbers, which Trim removes. For a
        ' 1234-character SignedText the header ends in "+62:PKCS7+1234'" and the trailer is
        ' "UNP+1234+AEC000001'", so ConvertirObjetoUNOUNPAFichero can later read the length back.
        ObjetoUNO = "UNO+AEC000001+1:" & NumeroEnlace & "+46:EDC+62:PKCS7+" & Trim(Str(Len(SignedText))) & "'"

        ObjetoUNP = "UNP+" & Trim(Str(Len(SignedText))) & "+AEC000001'"

        ConvertirFicheroAObjetoUNOUNP = ObjetoUNO & SignedText & ObjetoUNP

    End Function

    Public Function ConvertirObjetoUNOUNPAFichero(ByRef InputStream As String, ByRef GLNCertificateOwner As String) As String

        Dim CadenaFichero As String
        Dim UNPString As String
        Dim SignedText As String
        Dim DigitalSign As String
        Dim TmpString As String
        Dim NumUNP As Integer
        Dim CadenaFicheroTemp As String
        Dim TemporalFilesPostFix As String

        NumUNP = InStr(InputStream, "46:EDC+62:PKCS7+", CompareMethod.Binary)
        ' Keeps everything after the 16-character marker "46:EDC+62:PKCS7+". For
        ' "...46:EDC+62:PKCS7+5'ABCDEUNP+5+AEC000001'" CadenaFichero becomes
        ' "5'ABCDEUNP+5+AEC000001'".
        CadenaFichero = Right(InputStream, Len(InputStream) - NumUNP - Len("46:EDC+62:PKCS7+") + 1)
        NumUNP = InStr(CadenaFichero, "'", CompareMethod.Binary)
        UNPString = Left(CadenaFichero, NumUNP - 1)
        ' The digits before the first apostrophe give the payload length: in the example UNPString
        ' is "5" and SignedText is "ABCDE". Val stops at the first non-numeric character.
        SignedText = Mid(CadenaFichero, NumUNP + 1, Val(UNPString))
        ' InputStream is ByRef, so the caller's string loses every occurrence of the payload and
        ' keeps only the UNO header and UNP trailer.
        InputStream = Replace(InputStream, SignedText, "", 1, -1, CompareMethod.Binary)

        '*** Procesamos el XML para que solo incluya la firma.

        DigitalSign = DeFilterEDC(SignedText)

        '*** Obtenemos postfijo para los ficheros temporales

        TemporalFilesPostFix = GeneraFechaHoraYValorAleatorio()

        '*** Grabamos el único certificado en un fichero temporal para incorporarlo al repositorio

        FileOpen(1, My.Application.Info.DirectoryPath & "\" & TemporalFilesPostFix & "tempunounp.p7b", OpenMode.Output)
        ' The same prefixed temporary name is built three times (write, add to repository,
        ' delete); any change must keep all three identical.
        PrintLine(1, DigitalSign)
        FileClose(1)

        '*** Incorporamos el certificado al repositorio de certificados.

        ConvertirObjetoUNOUNPAFichero = oCertificados.AddPKCS7orCERorDERDigitalCertificateToRepository(False, My.Application.Info.DirectoryPath & "\" & TemporalFilesPostFix & "tempunounp.p7b", GLNCertificateOwner, "")

        ' The temporary file is deleted only after the repository call has returned.
        BorraFichero(My.Application.Info.DirectoryPath & "\" & TemporalFilesPostFix & "tempunounp.p7b")

    End Function


    ''' <summary>
    ''' Turns a space-stripped date such as "Jan512:00:002020" into "yyyyMMdd". Sixteen characters
    ''' mean a one-digit day, so a "0" is inserted: "Jan0512:00:002020", giving year "2020", month
    ''' "01" and day "05", hence "20200105". Fecha is ByRef and keeps the padded form.
    ''' </summary>
    Public Function ProcesaFecha(ByRef Fecha As String) As String

        Dim Anho As String
        Dim MesTexto As String
        Dim NumeroMes As String
        Dim Dia As String

        If Len(Fecha) = 16 Then
            Fecha = Left(Fecha, 3) & "0" & Right(Fecha, Len(Fecha) - 3)

        End If

        ' Positions 14–17 hold the year only when the string is exactly 17 characters after
        ' padding: month, two-digit day, eight-character time and four-digit year.
        Anho = Mid(Fecha, 14, 4)
        MesTexto = Mid(Fecha, 1, 3)
        NumeroMes = EquivalenciaMes(MesTexto)
        Dia = Mid(Fecha, 4, 2)


        ProcesaFecha = Anho & NumeroMes & Dia

    End Function

    ''' <summary>
    ''' MesTexto is ByRef and is uppercased in place, so "Jan", "jan" and "JAN" all match.
    ''' </summary>
    Public Function EquivalenciaMes(ByRef MesTexto As String) As String

        Dim NumeroMes As String

        MesTexto = UCase(MesTexto)

        If MesTexto = "JAN" Then
            NumeroMes = "01"
        End If

        If MesTexto = "FEB" Then
            NumeroMes = "02"
        End If

        If MesTexto = "MAR" Then
            NumeroMes = "03"
        End If

        If MesTexto = "APR" Then
            NumeroMes = "04"
        End If

        If MesTexto = "MAY" Then
            NumeroMes = "05"
        End If

        If MesTexto = "JUN" Then
            NumeroMes = "06"
        End If

        If MesTexto = "JUL" Then
            NumeroMes = "07"
        End If

        If MesTexto = "AUG" Then
            NumeroMes = "08"
        End If

        If MesTexto = "SEP" Then
            NumeroMes = "09"
        End If

        If MesTexto = "OCT" Then
            NumeroMes = "10"
        End If


        If MesTexto = "NOV" Then
            NumeroMes = "11"
        End If


        If MesTexto = "DEC" Then
            NumeroMes = "12"
        End If

        ' An unrecognised abbreviation leaves NumeroMes unassigned, so the result is Nothing and
        ' ProcesaFecha then builds a six-character string.
        EquivalenciaMes = NumeroMes

    End Function


    ''' <summary>
    ''' Fills the ByRef arguments with the seven lines of the .dat record in the order
    ''' ProcesarCertificado writes them: key bits, modulus, exponent, start date, end date, subject,
    ''' and issuer hash.
    ''' </summary>
    Public Function ObtenerDatosCertificado(ByRef NumeroCertificado As String, ByRef LongitudClave As String, ByRef ModuloClavePublica As String, ByRef ExponenteClavePublica As String, ByRef FechaInicioValidez As String, ByRef FechaFinValidez As String, ByRef Propietario As String, ByRef Emisor As String) As Short

        'Devuelve cero si todo ha ido bien y el certificado existe o uno en otro caso.

        Dim Ruta As String
        Dim RutaCertificado As String

        'Primero miramos si existe el certificado, si no existe, retornamos 1

        Ruta = My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & NumeroCertificado & ".dat"

        If ExisteFichero(Ruta) Then
            RutaCertificado = "Certificados\CertificadosPropios"
        End If

        ' Both folders are checked in turn. If the same serial exists in both, the external one
        ' wins because its assignment comes second.
        Ruta = My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & NumeroCertificado & ".dat"

        If ExisteFichero(Ruta) Then
            RutaCertificado = "Certificados\CertificadosExternos"
        End If

        ' RutaCertificado stays empty only when neither .dat file exists, which leads to the
        ' return value 1.
        If Not RutaCertificado = "" Then

            FileOpen(1, My.Application.Info.DirectoryPath & "\" & RutaCertificado & "\" & NumeroCertificado & ".dat", OpenMode.Input)

            LongitudClave = LineInput(1)
            ModuloClavePublica = LineInput(1)
            ExponenteClavePublica = LineInput(1)
            FechaInicioValidez = LineInput(1)
            FechaFinValidez = LineInput(1)
            Propietario = LineInput(1)
            Emisor = LineInput(1)

            FileClose(1)


            ObtenerDatosCertificado = 0

        Else

            ObtenerDatosCertificado = 1

        End If

    End Function


    ''' <summary>
    ''' CadenaTemporal is the prefix of the temporary files read here (the certificate dump,
    ''' claveprivada.txt and temp1.p12). The returned serial-number hex is also the base name of
    ''' every stored file.
    ''' </summary>
    Public Function ProcesarCertificado(ByRef NombreCertificado As String, ByRef CertificadoPropio As Boolean, ByRef CadenaTemporal As String) As String


        'Devuelve Cadena vacia si no ha podido generar correctamente las cadenas

        Dim CadenaFichero As String
        Dim CertChain As String
        Dim DER As String
        Dim PublicKey As String
        Dim E1 As String
        Dim FechaInicio As String
        Dim FechaFin As String
        Dim Emisor As String
        Dim E2 As String
        Dim E3 As String
        Dim InicioEstructura As String
        Dim FinEstructura As String
        Dim CadenaTmp As String
        Dim Issuer As String
        Dim Subject As String

        CadenaFichero = Space(FileLen(My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "CertificadoDestripado.txt"))

        FileOpen(1, My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "CertificadoDestripado.txt", OpenMode.Binary)
        FileGet(1, CadenaFichero, 1, False)
        FileClose(1)

        InicioEstructura = InStr(CadenaFichero, "-----BEGIN CERTIFICATE-----", CompareMethod.Binary)
        FinEstructura = InStr(CadenaFichero, "-----END CERTIFICATE-----", CompareMethod.Binary)

        ' CertChain keeps only the first PEM block, from its BEGIN line through the end of its END
        ' marker, found in the unmodified text.
        CertChain = Mid(CadenaFichero, InicioEstructura, (FinEstructura - InicioEstructura) + Len("-----END CERTIFICATE-----"))

        CadenaTmp = CadenaFichero

        CadenaTmp = Replace(CadenaTmp, " ", "", 1, -1, CompareMethod.Binary)
        ' Spaces are removed and each line feed becomes "#$#", so labels like "Serial Number:"
        ' become "SerialNumber:" and line ends stay findable as a three-character marker.
        CadenaTmp = Replace(CadenaTmp, vbLf, "#$#", 1, -1, CompareMethod.Binary)

        InicioEstructura = InStr(CadenaTmp, "SerialNumber:", CompareMethod.Binary)
        ' The offset 16 skips the 13-character "SerialNumber:" plus the 3-character "#$#". Thus
        ' "SerialNumber:#$#0a:1b:2c#$#" yields "0a:1b:2c", then "0a1b2c" once colons are removed.
        FinEstructura = InStr(InicioEstructura + 16, CadenaTmp, "#$#", CompareMethod.Binary)

        PublicKey = Mid(CadenaTmp, InicioEstructura + 16, FinEstructura - InicioEstructura - 16)
        PublicKey = Replace(PublicKey, ":", "", 1, -1, CompareMethod.Binary)

        ' Pads an odd hex length to whole bytes: "abc" becomes "0abc".
        If Len(PublicKey) Mod 2 = 1 Then
            PublicKey = "0" & PublicKey
        End If

        InicioEstructura = InStr(CadenaTmp, "Issuer:", CompareMethod.Binary)

        ''Extraemos identificador de structura.


        E1 = ObtieneDatos(CadenaTmp, "RSAPublicKey", ":(", "bit)")

        ''Extraemos modulo de clave pública.

        DER = UCase(ObtieneDatos(CadenaTmp, "Modulus", "):", "Exponent"))
        ' The modulus spans several dump lines, so the colons and the "#" and "$" of each line-end
        ' marker must all be removed to leave plain hex.
        DER = Replace(DER, ":", "", 1, -1, CompareMethod.Binary)
        DER = Replace(DER, "#", "", 1, -1, CompareMethod.Binary)
        DER = Replace(DER, "$", "", 1, -1, CompareMethod.Binary)

        'Ajustamos para eliminar ceros a la izquierda si los hubiera.

        If (Len(DER) / 2) > (Val(E1) / 8) Then
            DER = Right(DER, Len(DER) - 2)
        End If

        ''Extraemos exponente de clave pública.

        E2 = UCase(ObtieneDatos(CadenaTmp, "Exponent", "0x", ")"))

        ''Ajustamos exponente de la clave pública.

        If Len(E2) Mod 2 = 1 Then
            E2 = "0" & E2
        End If

        ''Extraemos fecha de inicio de validez.

        FechaInicio = ProcesaFecha(ObtieneDatos(CadenaTmp, "NotBefore", "e:", "GMT"))

        ''Extraemos fecha de fin de validez.

        FechaFin = ProcesaFecha(ObtieneDatos(CadenaTmp, "NotAfter", "r:", "GMT"))

        Issuer = ObtieneDatos(CadenaTmp, "Issuer", "r:", "#$#")
        ' The issuer line is stored as this hash so it matches the file name
        ' ProcesaListaCertificadosRevocados gives the revocation list of the same issuer.
        Emisor = Hash(Issuer, "SHA1")

        Subject = ObtieneDatos(CadenaTmp, "Subject", "t:", "#$#")

        ' All four values must be non-empty; otherwise nothing is written and the empty string is
        ' returned.
        If Not (DER = "") And Not (E2 = "") And Not (E1 = "") And Not (PublicKey = "") Then

            ProcesarCertificado = PublicKey

            If CertificadoPropio Then

                ' Own certificates overwrite any existing files of the same serial number, because
                ' FileCopy and Output mode replace the target.
                FileCopy(NombreCertificado, My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & PublicKey & ".p12")


                FileOpen(1, My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & PublicKey & ".dat", OpenMode.Output)

                PrintLine(1, E1)
                PrintLine(1, DER)
                PrintLine(1, E2)
                PrintLine(1, FechaInicio)
                PrintLine(1, FechaFin)
                PrintLine(1, Subject)
                PrintLine(1, Emisor)
                FileClose(1)

                FileOpen(1, My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & PublicKey & ".cer", OpenMode.Output)
                PrintLine(1, CertChain)
                FileClose(1)

                FileCopy(My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "claveprivada.txt", My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & PublicKey & ".key")
                FileCopy(My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "temp1.p12", My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & PublicKey & "_1.p12")


            Else

                ' External certificates keep whatever files already exist for that serial number;
                ' each file is written only when missing.
                If Not ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & PublicKey & ".p7b") Then
                    FileCopy(NombreCertificado, My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & PublicKey & ".p7b")
                End If

                If Not ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & PublicKey & ".dat") Then

                    FileOpen(1, My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & PublicKey & ".dat", OpenMode.Output)

                    PrintLine(1, E1)
                    PrintLine(1, DER)
                    PrintLine(1, E2)
                    PrintLine(1, FechaInicio)
                    PrintLine(1, FechaFin)
                    PrintLine(1, Subject)
                    PrintLine(1, Emisor)
                    FileClose(1)

                End If

                If Not ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & PublicKey & ".cer") Then

                    FileOpen(1, My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & PublicKey & ".cer", OpenMode.Output)
                    PrintLine(1, CertChain)
                    FileClose(1)

                End If

            End If

        Else

            ProcesarCertificado = ""

        End If

    End Function

    ''' <summary>
    ''' Returns True only when the public-exponent field is non-empty; the other four fields are
    ''' extracted but do not affect the result.
    ''' </summary>
    Public Function ProcesarClavePrivada(ByRef PrivateKeyPath As String) As Boolean

        Dim StringFichero As String
        Dim Q1 As String
        Dim Q2 As String
        Dim Dp As String
        Dim Dq As String
        Dim E As String
        Dim E2 As String

        ProcesarClavePrivada = False

        FileOpen(1, PrivateKeyPath, OpenMode.Input)

        StringFichero = ""
        Do While Not EOF(1)
            StringFichero = StringFichero & LineInput(1) & vbLf
        Loop

        FileClose(1)

        ' The "FIN" sentinel gives the last field, exponent2, an end marker for ObtieneDatos.
        StringFichero = StringFichero & "FIN"

        Dim Cadena2 As String

        Cadena2 = StringFichero

        Cadena2 = Replace(Cadena2, " ", "", 1, -1, CompareMethod.Binary)
        ' Unlike ProcesarCertificado, line feeds are removed outright, so multi-line hex fields
        ' join into one string.
        Cadena2 = Replace(Cadena2, vbLf, "", 1, -1, CompareMethod.Binary)

        E = UCase(ObtieneDatos(Cadena2, "PublicExponent", "t:", "prime1"))
        E = Replace(E, ":", "", 1, -1, CompareMethod.Binary)

        ' After cutting the text at "prime1", the "1:" is its own label ending, so the value
        ' starts right after "prime1:".
        Q1 = UCase(ObtieneDatos(Cadena2, "prime1", "1:", "prime2"))
        Q1 = Replace(Q1, ":", "", 1, -1, CompareMethod.Binary)

        Q2 = UCase(ObtieneDatos(Cadena2, "prime2", "2:", "exponent1"))
        Q2 = Replace(Q2, ":", "", 1, -1, CompareMethod.Binary)

        Dp = UCase(ObtieneDatos(Cadena2, "exponent1", "1:", "exponent2"))
        Dp = Replace(Dp, ":", "", 1, -1, CompareMethod.Binary)

        Dq = UCase(ObtieneDatos(Cadena2, "exponent2", "2:", "FIN"))
        Dq = Replace(Dq, ":", "", 1, -1, CompareMethod.Binary)

        If Not E = "" Then
            ProcesarClavePrivada = True
        End If


    End Function

    ''' <summary>
    ''' Returns the text after the first two-character BytesInicio that follows Concepto, up to the
    ''' next ByteFin. For "NotBefore:Jan512:00:002020GMT" with "e:" and "GMT", the cut removes the
    ''' 10 characters "NotBefore:" and returns "Jan512:00:002020".
    ''' </summary>
    Public Function ObtieneDatos(ByRef InputStream As String, ByRef Concepto As String, ByRef BytesInicio As String, ByRef ByteFin As String) As String

        Dim CadenaTemporal As String
        Dim PosicionComienzo As Short
        Dim PosicionFin As Short

        CadenaTemporal = InputStream

        PosicionComienzo = InStr(CadenaTemporal, Concepto, CompareMethod.Binary)
        CadenaTemporal = Right(CadenaTemporal, Len(CadenaTemporal) - PosicionComienzo + 1)
        PosicionComienzo = InStr(CadenaTemporal, BytesInicio, CompareMethod.Binary)
        ' Subtracting pos + 1 characters assumes BytesInicio is two characters long; a longer
        ' marker would leave part of it in the result.
        CadenaTemporal = Right(CadenaTemporal, Len(CadenaTemporal) - PosicionComienzo - 1)
        PosicionFin = InStr(CadenaTemporal, ByteFin, CompareMethod.Binary)
        ' ByteFin must appear after the start marker, because a zero PosicionFin gives Left a
        ' negative length.
        ObtieneDatos = Left(CadenaTemporal, PosicionFin - 1)


    End Function

    Public Sub ProcesaListaCertificadosRevocados(ByRef CRLFilePath As String)

        Dim TmpStr As String
        Dim Metodo1 As String
        Dim Metodo2 As String
        Dim Metodo3 As String
        Dim Metodo4 As String
        Dim EmisorWithColon As String
        Dim EmisorWithoutColon As String
        Dim CadenaFichero As String

        Dim NumSerie As String
        Dim FechaRevocacion As String
        Dim MotivoRevocacion As String

        Dim PosicionFin As Integer
        Dim PosicionInicio As Integer
        Dim Longitud As Integer
        Dim Posicion As Integer

        ' Only the first 4096 characters are read, which is enough for the issuer header before
        ' the revoked entries. The whole file is still copied later.
        CadenaFichero = Space(4096)
        FileOpen(1, CRLFilePath, OpenMode.Binary)
        FileGet(1, CadenaFichero, 1, False)
        FileClose(1)

        PosicionFin = InStr(CadenaFichero, "Revoked Certificates:")
        TmpStr = Left(CadenaFichero, PosicionFin)

        TmpStr = Replace(TmpStr, " ", "", 1, -1, CompareMethod.Binary)
        TmpStr = Replace(TmpStr, vbLf, "", 1, -1, CompareMethod.Binary)

        ' The issuer runs from "Issuer:" to the following "Last" label once spaces and line feeds
        ' are gone, and is hashed the same way as in ProcesarCertificado.
        EmisorWithoutColon = Hash(ObtieneDatos(TmpStr, "Issuer:", "r:", "Last"), "SHA1")

        FileCopy(CRLFilePath, My.Application.Info.DirectoryPath & "\Certificados\crls\" & EmisorWithoutColon & ".dat")

    End Sub

    ''' <summary>
    ''' Reads the revocation list filed under the issuer hash Emisor and matches the exact line
    ''' "Serial Number: " plus NumeroSerie, case-sensitively. On a match it sets FechaRevocacion and
    ''' returns True; otherwise FechaRevocacion is left unchanged.
    ''' </summary>
    Public Function BuscarCertificadoEnCRL(ByRef NumeroSerie As String, ByRef FechaRevocacion As String, ByRef Emisor As String) As Boolean

        Dim CadenaFichero As String
        Dim Metodo1 As String
        Dim Metodo2 As String
        Dim Metodo3 As String
        Dim Metodo4 As String
        Dim EmisorWithColon As String
        Dim EmisorWithoutColon As String
        Dim PosicionInicio As Integer

        FileOpen(1, My.Application.Info.DirectoryPath & "\Certificados\CRLs\" & Emisor & ".dat", OpenMode.Input)

        BuscarCertificadoEnCRL = False
        CadenaFichero = ""
        Do While Not EOF(1)
            CadenaFichero = CadenaFichero & LineInput(1) & vbLf
        Loop

        FileClose(1)

        PosicionInicio = InStr(CadenaFichero, "Serial Number: " & NumeroSerie & vbLf, CompareMethod.Binary)

        If PosicionInicio > 0 Then
            PosicionInicio = InStr(PosicionInicio + 1, CadenaFichero, "Revocation Date: ", CompareMethod.Binary)
            ' Twenty characters cover "Jan  5 12:00:00 2020"; removing spaces gives
            ' "Jan512:00:002020", which ProcesaFecha turns into "20200105".
            FechaRevocacion = Mid(CadenaFichero, PosicionInicio + Len("Revocation Date: "), 20)
            FechaRevocacion = ProcesaFecha(Replace(FechaRevocacion, " ", "", 1, -1, CompareMethod.Binary))

            BuscarCertificadoEnCRL = True
        End If

    End Function

    Public Function IsDigitalCertificateExpired(ByRef SerialNumber As String, Optional ByRef ReferenceDate As String = "") As Short

        'Retorna 2 si no consigue obtener los datos del certificado digital.
        'Retorna 1 si ha expirado
        'Retorna 0 si no ha expirado.


        Dim FechaFinValidez As String
        Dim LongitudClave As String
        Dim ModuloClavePublica As String
        Dim ExponenteClavePublica As String
        Dim FechaInicioValidez As String
        Dim FechaActual As String
        Dim Propietario As String
        Dim Emisor As String

        If ObtenerDatosCertificado(SerialNumber, LongitudClave, ModuloClavePublica, ExponenteClavePublica, FechaInicioValidez, FechaFinValidez, Propietario, Emisor) = 0 Then

            If ReferenceDate = "" Then
                ReferenceDate = Format(Today, "yyyyMMdd")
            End If

            ' Both dates are fixed-width "yyyyMMdd" strings, so string order equals date order:
            ' "20231231" < "20240101" yields 1.
            If FechaFinValidez < ReferenceDate Then
                IsDigitalCertificateExpired = 1
            Else
                IsDigitalCertificateExpired = 0
            End If
        Else
            IsDigitalCertificateExpired = 2
        End If

    End Function

    Public Function IsDigitalCertificateNotValid(ByRef SerialNumber As String, Optional ByRef ReferenceDate As String = "") As Short

        'Retorna 2 si no consigue obtener los datos del certificado digital.
        'Retorna 1 si no es válido todavía
        'Retorna 0 si es válido.


        Dim FechaFinValidez As String
        Dim LongitudClave As String
        Dim ModuloClavePublica As String
        Dim ExponenteClavePublica As String
        Dim FechaInicioValidez As String
        Dim FechaActual As String
        Dim Propietario As String
        Dim Emisor As String

        If ObtenerDatosCertificado(SerialNumber, LongitudClave, ModuloClavePublica, ExponenteClavePublica, FechaInicioValidez, FechaFinValidez, Propietario, Emisor) = 0 Then

            If ReferenceDate = "" Then
                ReferenceDate = Format(Today, "yyyyMMdd")
            End If

            ' Mirrors the expiry check using the start date; a ReferenceDate passed empty is ByRef
            ' and comes back filled with today's date.
            If FechaInicioValidez > ReferenceDate Then
                IsDigitalCertificateNotValid = 1
            Else
                IsDigitalCertificateNotValid = 0
            End If
        Else
            IsDigitalCertificateNotValid = 2
        End If

    End Function

    Public Function ObtieneCertificadoDigitalXML(ByRef FicheroXML As String, ByRef GLNPropietario As String) As String

        'Retorna el código hash del certificado incorporado a partir del propio fichero XML.
        'Adicionalmente valida el GLN del emisor del certificado digital

        Dim LongitudEstructura As String
        Dim PosicionTemporal As Integer
        Dim PosicionInicio As Integer
        Dim PosicionFinal As Integer
        Dim CadenaXML As String

        Dim CertificadoDigital As String
        Dim XML2003DS As String
        Dim CadenaTemporal As String
        Dim NombreFicheroXML As String
        Dim Cadena64 As String
        Dim SerialNumber As String
        Dim PostfijoTemp As String

        ' LongitudEstructura holds the whole XML file text, read into a buffer sized to the file.
        LongitudEstructura = Space(FileLen(FicheroXML))
        FileOpen(1, FicheroXML, OpenMode.Binary)
        FileGet(1, LongitudEstructura, 1, False)
        FileClose(1)

        PostfijoTemp = GeneraFechaHoraYValorAleatorio()

        NombreFicheroXML = My.Application.Info.DirectoryPath & "\" & PostfijoTemp & "certificadotemp.cer"

        PosicionTemporal = InStr(LongitudEstructura, "X509Certificate", CompareMethod.Binary)

        If PosicionTemporal > 0 Then

            ' Locates the end of the opening certificate tag; PosicionInicio then finds the
            ' closing tag's name and walks back to its "<", so a namespace prefix such as "ds:"
            ' still works.
            PosicionTemporal = InStr(PosicionTemporal + 1, LongitudEstructura, ">", CompareMethod.Binary)
            PosicionInicio = InStr(PosicionTemporal + 1, LongitudEstructura, "X509Certificate", CompareMethod.Binary)
            PosicionInicio = InStrRev(LongitudEstructura, "<", PosicionInicio, CompareMethod.Binary)

            CadenaXML = Mid(LongitudEstructura, PosicionTemporal + 1, PosicionInicio - PosicionTemporal - 1)

            ' Leading and trailing CR/LF are trimmed so the base64 sits directly between the PEM
            ' marker lines.
            While (Left(CadenaXML, 1) = Chr(10) Or Left(CadenaXML, 1) = Chr(13))
                CadenaXML = Right(CadenaXML, Len(CadenaXML) - 1)
            End While

            While (Right(CadenaXML, 1) = Chr(10) Or Right(CadenaXML, 1) = Chr(13))
                CadenaXML = Left(CadenaXML, Len(CadenaXML) - 1)
            End While

            FileOpen(1, NombreFicheroXML, OpenMode.Output)
            PrintLine(1, "-----BEGIN CERTIFICATE-----")
            PrintLine(1, CadenaXML)
            PrintLine(1, "-----END CERTIFICATE-----")

            FileClose(1)

            ' When no certificate element exists, the function returns without assigning a result,
            ' so the caller gets Nothing.
            ObtieneCertificadoDigitalXML = oCertificados.AddPKCS7orCERorDERDigitalCertificateToRepository(False, NombreFicheroXML, GLNPropietario, "")

            BorraFichero(NombreFicheroXML)

        End If

    End Function

    Public Function ObtieneCadenaEDCFichero(ByRef NombreFichero As String) As String

        Dim CadenaFichero As String
        Dim Prefijo As String

        CadenaFichero = Space(FileLen(NombreFichero))
        FileOpen(1, NombreFichero, OpenMode.Binary)
        FileGet(1, CadenaFichero, 1, False)
        FileClose(1)

        Prefijo = FilterEDC(CadenaFichero)

        ' Uses file number 2; PrintLine adds a line terminator after the returned text.
        FileOpen(2, NombreFichero & ".edc", OpenMode.Output)
        PrintLine(2, Prefijo)
        FileClose(2)

        ObtieneCadenaEDCFichero = Prefijo

    End Function

    Public Function ObtieneCertificadoCadenaEDC(ByRef NombreFichero As String) As String

        Dim CadenaFichero As String
        Dim Prefijo As String

        CadenaFichero = Space(FileLen(NombreFichero))
        FileOpen(1, NombreFichero, OpenMode.Binary)
        FileGet(1, CadenaFichero, 1, False)
        FileClose(1)

        Prefijo = DeFilterEDC(CadenaFichero)

        ' Inverse of ObtieneCadenaEDCFichero: the DeFilterEDC result is written beside the input
        ' with ".p7b" appended.
        FileOpen(2, NombreFichero & ".p7b", OpenMode.Output)
        PrintLine(2, Prefijo)
        FileClose(2)

        ObtieneCertificadoCadenaEDC = Prefijo

    End Function

End Module
