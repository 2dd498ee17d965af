Option Strict Off
Option Explicit On

''' <summary>
''' Registers the class for COM clients under this ProgId, so late-bound callers create it by this
''' name rather than by the .NET type name.
''' </summary>
<System.Runtime.InteropServices.ProgIdAttribute("clsEANCOMDsig_NET.clsEANCOMDsig")> _
Public Class clsEANCOMDsig
    ''' <summary>
    ''' One certificate helper per instance, shared by every method here for the existence, validity
    ''' and serial-number lookups that pick and check the signing or verifying certificate.
    ''' </summary>
    Dim Certificado As New GestionComercial.clsDigitalCertificates

    ''' <summary>
    ''' Returns 0 on success, or the first failing check: 1 unknown algorithm, 2 missing input, 10
    ''' no sender GLN and no certificate, 3 certificate not found, 4/5/6 for validity results 2/1/3,
    ''' 7 no BGM+/USB+, 8 security segments already present, 9 runtime error while writing or
    ''' copying. DigestAlgorithm, CertificateNumber and OutputFilePath are ByRef, so the defaults
    ''' chosen here are passed back to the caller. Only the first line of the input file is read, so
    ''' the whole interchange must sit on that one line.
    ''' </summary>
    Public Function SignEANCOMMessage(ByRef InputFilePath As String, Optional ByRef CertificateNumber As String = "", Optional ByRef DigestAlgorithm As String = "", Optional ByRef IncludeDigitalCertificate As Boolean = False, Optional ByRef OutputFilePath As String = "", Optional ByRef GLNSender As String = "", Optional ByRef GLNReceiver As String = "") As Short
        Dim CertificadoDSAnt As String
        Dim CertificadoDSNuevo As String

        Dim DocumentoSinFirma As String
        Dim DocumentoSinFirmaAnt As String
        Dim DocumentoSinFirmaNuevo As String

        Dim GLNEmisor As String
        Dim GLNReceptor As String

        Dim CabeceraUNBAnt As String
        Dim CabeceraUNB As String
        Dim RegextUNB As String
        Dim ResultadoUNB As String
        Dim DocumentoTratadoAnt As String
        Dim DocumentoCodificado As String

        Dim InicioUNOUNP As Integer
        Dim FinUNOUNP As Integer
        Dim Identificador As String
        Dim ValorError As Short
        Dim Frase As String
        Dim Resumen As String
        Dim TempFicheroSalida As String
        Dim TempNombreFichero As String

        Dim BloquesBGM As Integer

        ValorError = 0

        ' An empty algorithm becomes SHA1, and the caller's variable sees that value.
        If DigestAlgorithm = "" Then
            DigestAlgorithm = "SHA1"
        End If

        ' Maps the algorithm name to the code written into the USA segment: SHA1 gives 16 and
        ' RIPEMD160 gives 14; any other name leaves Resumen empty, which the next test turns into
        ' code 1.
        If DigestAlgorithm = "SHA1" Then Resumen = "16"
        If DigestAlgorithm = "RIPEMD160" Then Resumen = "14"

        If Not (Resumen = "16") And Not (Resumen = "14") Then
            ValorError = 1
        End If

        'VERIFICAMOS EXISTENCIA DEL FICHERO DEL MENSAJE DE ENTRADA
        If ValorError = 0 Then
            If Not (ExisteFichero(InputFilePath)) Then
                ValorError = 2
            End If
        End If

        If ValorError = 0 Then
            'Chequeamos que el mensaje de entrada es un EDIFACT
            FileOpen(1, InputFilePath, OpenMode.Input)
            ' Just the first line is taken; the whole interchange is expected on it.
            RegextUNB = LineInput(1)
            FileClose(1)

            ' SegmentUNB puts element 2 of UNB in GLNEmisor and element 3 in GLNReceptor, so
            ' "UNB+UNOC:3+SENDER:14+RECEIVER:14+..." yields SENDER and RECEIVER.
            ResultadoUNB = ObtenerSegmento(RegextUNB, "UNB")
            SegmentUNB(ResultadoUNB, GLNEmisor, GLNReceptor, CabeceraUNB)

            ' Caller-supplied GLNs only fill gaps; values found in UNB take precedence.
            If GLNSender <> "" And GLNEmisor = "" Then
                GLNEmisor = GLNSender
            End If
            If GLNReceiver <> "" And GLNReceptor = "" Then
                GLNReceptor = GLNReceiver
            End If

            ' With no certificate given, the number is read from the first line of
            ' Certificados\CertificadosPropios\<sender GLN>.gln under the application directory,
            ' and the caller receives it through the ByRef argument.
            If CertificateNumber = "" Then
                If GLNEmisor <> "" And ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & GLNEmisor & ".gln") Then
                    FileOpen(1, My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & GLNEmisor & ".gln", OpenMode.Input)
                    CertificateNumber = LineInput(1)
                    FileClose(1)
                End If
            End If
            ' Code 10 only when neither a sender GLN nor a certificate number is available.
            If GLNEmisor = "" And CertificateNumber = "" Then
                ValorError = 10
            End If

            'VERIFICAMOS QUE EXISTE EL CERTIFICADO 
            If ValorError = 0 Then
                If Not (Certificado.DigitalCertificateExists(CertificateNumber)) Then
                    ValorError = 3
                End If
            End If

            'VERIFICAMOS QUE EL CERTIFICADO ES VALIDO PARA FIRMAR
            If ValorError = 0 Then
                ' IsDigitalCertificateValid results map as 2 to code 4, 1 to code 5 and 3 to code
                ' 6; other results let signing go on.
                If Certificado.IsDigitalCertificateValid(CertificateNumber, "") = 2 Then
                    ValorError = 4
                End If
                If Certificado.IsDigitalCertificateValid(CertificateNumber, "") = 1 Then
                    ValorError = 5
                End If
                If Certificado.IsDigitalCertificateValid(CertificateNumber, "") = 3 Then
                    ValorError = 6
                End If
            End If

            'VERIFICAMOS QUE NO ES UN MENSAJE YA FIRMADO ANTERIORMENTE
            If Not (InStr(RegextUNB, "BGM+") > 0 Or InStr(RegextUNB, "USB+") > 0) Then
                ' This test sits outside the ValorError = 0 guard, so a first line with neither
                ' BGM+ nor USB+ reports 7 even after an earlier certificate code.
                ValorError = 7
            End If
            If ValorError = 0 Then
                ' Any security or object tag (USC, USA, USH, UST, USR, UNO, UNP) means the
                ' interchange is already signed or carries objects, giving code 8; the Or of InStr
                ' positions is true for any nonzero position.
                If (InStr(RegextUNB, "USC+") > 0 Or _
                    InStr(RegextUNB, "USA+") Or _
                    InStr(RegextUNB, "USH+") Or _
                    InStr(RegextUNB, "UST+") Or _
                    InStr(RegextUNB, "USR+") Or _
                    InStr(RegextUNB, "UNO+") Or _
                    InStr(RegextUNB, "UNP+")) Then
                    ValorError = 8
                End If
            End If
        End If

        ' Signing runs only when every check above passed.
        If ValorError = 0 Then
            FileOpen(1, InputFilePath, OpenMode.Input)
            RegextUNB = LineInput(1)
            FileClose(1)

            ' Each pass signs one message body. Example:
            ' "UNB+..'UNH+1+ORDERS'BGM+220+1'DTM+x'UNT+4+1'UNZ+1+R'" gives the prefix
            ' "UNB+..'UNH+1+ORDERS'" (through the apostrophe before BGM) and the block
            ' "BGM+220+1'DTM+x'" (through the apostrophe before UNT). Both are then removed, so
            ' the next pass starts at "UNT+4+1'".
            Do While (InStr(RegextUNB, "'BGM+") > 0 Or InStr(RegextUNB, "'USB+"))
                ' BGM is preferred; USB is the fallback start of the block to sign.
                BloquesBGM = InStr(RegextUNB, "'BGM+")
                If BloquesBGM = 0 Then
                    BloquesBGM = InStr(RegextUNB, "'USB+")
                End If
                ' Position of the apostrophe ending the segment just before the first remaining
                ' UNT; Mid with length FinUNOUNP - BloquesBGM ends exactly on that apostrophe.
                FinUNOUNP = InStr(RegextUNB, "'UNT+")
                DocumentoSinFirmaAnt = Left(RegextUNB, BloquesBGM)
                DocumentoSinFirma = Mid(RegextUNB, BloquesBGM + 1, FinUNOUNP - BloquesBGM)
                ' The signed block (security header + body + UST + USR) replaces the plain body
                ' after the unchanged prefix.
                DocumentoCodificado = DocumentoCodificado & DocumentoSinFirmaAnt & DocumentoConFirma(DocumentoSinFirma, CertificateNumber, DigestAlgorithm, GLNEmisor, GLNReceptor)
                ' Replace drops every occurrence of each piece, not only the leading one.
                RegextUNB = Replace(RegextUNB, DocumentoSinFirmaAnt, "")
                RegextUNB = Replace(RegextUNB, DocumentoSinFirma, "")
            Loop

            ' After the loop the remainder looks like "UNT+4+1'UNZ+1+R'"; everything through the
            ' apostrophe before UNZ is appended, and "UNZ+1+R'" stays in RegextUNB.
            FinUNOUNP = InStr(RegextUNB, "'UNZ+")
            DocumentoCodificado = DocumentoCodificado & Left(RegextUNB, FinUNOUNP)

            RegextUNB = Right(RegextUNB, Len(RegextUNB) - FinUNOUNP)
            ' When asked, the certificate is inserted as UNO/UNP objects between the last UNT and
            ' UNZ; otherwise CertificadoDSAnt stays Nothing and concatenates as empty text.
            If IncludeDigitalCertificate Then
                CertificadoDSAnt = ConvertirFicheroAObjetoUNOUNP(CertificateNumber, "")
            End If

            DocumentoCodificado = DocumentoCodificado & CertificadoDSAnt & RegextUNB

            ' The leading backslash lets the same name be appended to both the application
            ' directory and Documentos\Firmados.
            Identificador = "\DOCUMENTOEANCOMSigned" & GeneraFechaHoraYValorAleatorio() & ".edi"

            ' The default output goes to the application directory, and the caller gets the chosen
            ' path back through the ByRef argument.
            If OutputFilePath = "" Then
                OutputFilePath = My.Application.Info.DirectoryPath & Identificador
            End If

            ' Only failures from here on (writing and the two copies) become code 9; earlier steps
            ' have no handler.
            On Error GoTo [ERROR]
            FileOpen(2, OutputFilePath, OpenMode.Output)
            ' PrintLine writes the whole signed interchange as one line followed by a line break.
            PrintLine(2, DocumentoCodificado)
            FileClose(2)
            ValorError = 0

            'GRABAR EL DOCUMENTO FIRMADO EN EL SUBDIRECTORIO DE DOCUMENTOS FIRMADOS
            TempNombreFichero = ObtenerNombreFichero(InputFilePath)
            ' The signed file is also archived under Documentos\Firmados with the generated name,
            ' whatever OutputFilePath is, and the input goes to Documentos\Procesados under its
            ' own file name.
            FileCopy(OutputFilePath, My.Application.Info.DirectoryPath & "\Documentos\Firmados" & Identificador)
            FileCopy(InputFilePath, My.Application.Info.DirectoryPath & "\Documentos\Procesados\" & TempNombreFichero)
        End If

        SignEANCOMMessage = ValorError

        Exit Function

[ERROR]:
        ' Reached only through On Error; any write or copy failure returns 9.
        SignEANCOMMessage = 9

        Exit Function
    End Function

    ''' <summary>
    ''' Prepends a security header (USH, algorithm USA, USC, key USA) to one message body, pads and
    ''' RSA-signs that combined text, and appends UST and USR with the signature. The same reference
    ''' text goes into USH and UST so the validator can pair them, and
    ''' ValidateEANCOMSignedMessageUNHUNT recomputes over exactly the header plus body built here.
    ''' </summary>
    Private Function DocumentoConFirma(ByRef DocumentoSinFirma As String, ByRef NumeroCertificado As String, ByRef AlgoritmoHash As String, ByRef GLNEmisor As String, ByRef GLNReceptor As String) As String

        Dim AlgoritmoHashRSA As String
        Dim FechaFirmaUST As String
        Dim Firma As String
        Dim ListaDocumentos As Object
        Dim Modulo As String
        Dim Exponente As String
        Dim PaddedTexto As String
        Dim Resultado As String
        Dim ValorCabecera As String
        Dim ValorResumen As String
        Dim ValorResumenNumero As String
        Dim ValorClave As String
        Dim ValorCertificado As String

        Dim USH As String
        Dim USA As String
        Dim USC As String
        Dim USR As String
        Dim UST As String

        If AlgoritmoHash = "SHA1" Then AlgoritmoHashRSA = "16"
        If AlgoritmoHash = "RIPEMD160" Then AlgoritmoHashRSA = "14"

        ' Exponente is taken from the value returned in Modulo and Modulo from ValorCertificado,
        ' each passed through DeFilterHEX and then FilterEDC before entering the key segment.
        Call ObtenerDatosCertificado(NumeroCertificado, ValorClave, ValorCertificado, Modulo, "", "", "", "")
        Exponente = FilterEDC(DeFilterHEX(Modulo))
        Modulo = FilterEDC(DeFilterHEX(ValorCertificado))

        ' Header value 5 when the body already contains USX+, otherwise 1.
        If InStr(DocumentoSinFirma, "USX+") Then
            ValorCabecera = "5"
        Else
            ValorCabecera = "1"
        End If

        ' Security reference: formatted date text followed by a random integer from 0 to 9999;
        ' Trim removes the leading space Str adds to positive numbers.
        FechaFirmaUST = Format(Today, "YYYYYYMMDD") & Trim(Str(Int(Rnd(1) * 10000)))
        ' Carries the sender and receiver GLNs and the signing date (yyyyMMdd) and time (HHmmss).
        USH = "USH+" & ValorCabecera & "+" & FechaFirmaUST & "+2+2+6+2+1+1::" & GLNEmisor & "::9+2::" & GLNReceptor & "::9++1:" & Format(Today, "yyyyMMdd") & ":" & Format(TimeOfDay, "HHmmss") & "'"
        ' SegmentUSA reads component 3 of element 1 back: "USA+1:::16:1'" splits into 1, "", "",
        ' 16, 1, so the validator gets "16".
        USA = "USA+1:::" & AlgoritmoHashRSA & ":1'"
        USC = "USC+" & NumeroCertificado & "'"
        ' Key segment built into the USR variable but tagged USA; its component 3 of element 1 is
        ' "10", which the validator requires. ValorClave must be text CDbl can convert.
        USR = "USA+6:16:1:10:1+14:" & Trim(Str(CDbl(ValorClave))) & "+12:" & Modulo & "+13:" & Exponente & "'"

        ' This header-plus-body text is what gets padded and signed, and what validation rebuilds
        ' from SignedMessageInicio and SignedMessage.
        Resultado = USH & USA & USC & USR & DocumentoSinFirma

        ' Padding depends on both the hash algorithm name and the key value.
        PaddedTexto = PaddingISO97962Schema2Generation(Resultado, AlgoritmoHash, ValorClave)
        Firma = FirmaRSAGenera(PaddedTexto, NumeroCertificado)

        ' UST repeats the USH security reference.
        UST = "UST+" & FechaFirmaUST & "+6'"
        ' USR is reused for the signature segment; SegmentUSR later returns the text after its
        ' first colon.
        USR = "USR+1:" & Firma & "'"

        DocumentoConFirma = Resultado & UST & USR
    End Function

    ''' <summary>
    ''' Returns 0, or 1 missing input, 2 no UNH/UNT, 4 missing security segments, 5/6/7 for
    ''' embedded-certificate validity results 2/1/3, 8 embedded certificate not converted, 3 no
    ''' serial number for Result, or 9 when no message is kept. Codes 1–4 stop before per-message
    ''' checks. DigitalSignatureMessagesError receives one OK/KO line per message, and the optional
    ''' AUTACK is signed by SignEANCOMMessage with its result in AutackGenerationError.
    ''' </summary>
    Public Function ValidateEANCOMSignedMessage(ByRef InputFilePath As String, ByRef DigitalSignatureMessagesError As String, Optional ByRef OutputFilePath As String = "", Optional ByRef GenerateAutack As Boolean = False, Optional ByRef HashAutack As String = "", Optional ByRef DigitalCertificateAutack As String = "", Optional ByRef IncludeDigitalCertificateAutack As Boolean = False, Optional ByRef OutputAutackFilePath As String = "", Optional ByRef AutackGenerationError As Short = 0, Optional ByRef IncludeErrorMessageInOutputFile As Boolean = False) As Short
        Dim BloquesBGM As String
        Dim Ficheros As Object
        Dim GenerateAutackFile As New clsEANCOMGenerateAutack
        Dim TotalBloques As Integer
        Dim ContadorBloquesKO As Double
        Dim UnaLineaKO As Boolean
        Dim FinalMessage As String
        Dim UnoUnp As String
        Dim ResultsValidateEdifact_1 As String
        Dim ResultsValidateEdifact_2_Trat As String
        Dim ErrorDetail As String
        Dim ErrorDesc As String
        Dim MissedLine As String
        Dim ErrorCode As String
        Dim ValorError As Short
        Dim InicioUNHUNT As Integer
        Dim FinUNHUNT As Integer
        Dim CurrentLine As String
        Dim UNHUNT As String
        Dim ExitStream As String
        Dim Result As String
        Dim TempiDocumentUnsigned As String
        Dim HashSoftware As String
        Dim OperationType As String
        Dim AutackDetail As String
        Dim OriginalError As String
        Dim AutackFile As String
        Dim AutackNumber As String
        Dim TempNombreFichero As String
        Dim InicioUNO As Integer
        Dim FinUNO As Integer
        Dim GLNReceiver As String
        Dim NumeroCertificado As String
        Dim CertificateNumber As String
        Dim Er_EnvioEmail As Boolean
        Dim ListaDocumentos As String

        ValorError = 0
        ' Cleared so each call reports only its own message lines.
        DigitalSignatureMessagesError = ""

        ' Generated before any check so the default OutputFilePath and the Desfirmados copy share
        ' one name.
        TempiDocumentUnsigned = "\DOCUMENTOUnsigned" & GeneraFechaHoraYValorAleatorio() & ".edi"
        If OutputFilePath = "" Then
            OutputFilePath = My.Application.Info.DirectoryPath & TempiDocumentUnsigned
        End If

        'VERIFICAMOS EXISTENCIA DEL FICHERO DEL MENSAJE DE ENTRADA
        If Not (ExisteFichero(InputFilePath)) Then
            ValorError = 1
        End If

        'LEEMOS EL FICHERO ANALIZADO
        If ValorError = 0 Then
            FileOpen(1, InputFilePath, OpenMode.Input)
            ' As in signing, only the first line of the file is examined.
            CurrentLine = LineInput(1)
            FileClose(1)

            'VERIFICAMOS QUE EL MENSAJE TIENE ESTRUCTURA EDIFACT ES DECIR QUE HAY AL MENOS UN UNH Y UN UNT
            If Not (InStr(CurrentLine, "UNH+") > 0 And InStr(CurrentLine, "UNT+") > 0) Then
                ValorError = 2
            End If

            'OBTENEMOS LOS DATOS DE LA CABECERA UNB
            If ValorError = 0 Then
                ' Result receives the UNB sender, GLNReceiver the receiver, and OriginalError the
                ' whole UNB segment text, which later goes into UNZ and the AUTACK names.
                ResultsValidateEdifact_1 = ObtenerSegmento(CurrentLine, "UNB")
                SegmentUNB(ResultsValidateEdifact_1, Result, GLNReceiver, OriginalError)
            End If

            'VERIFICAMOS QUE EL MENSAJE TIENE UNA FIRMA ELECTRÓNICA
            If ValorError = 0 Then
                ' All five security tags must appear somewhere in the line, otherwise code 4.
                If Not (InStr(CurrentLine, "USC+") > 0 And _
                        InStr(CurrentLine, "USA+") > 0 And _
                        InStr(CurrentLine, "USH+") > 0 And _
                        InStr(CurrentLine, "UST+") > 0 And _
                        InStr(CurrentLine, "USR+") > 0) Then
                    ValorError = 4
                Else
                    ResultsValidateEdifact_1 = ObtenerSegmento(CurrentLine, "USC")
                    ' Drops "USC+" and every apostrophe: "USC+12345'" gives "12345".
                    NumeroCertificado = Replace(Right(ResultsValidateEdifact_1, Len(ResultsValidateEdifact_1) - 4), "'", "")
                End If
            End If

            'VERIFICOS QUE EL NUMERO DE SERIE DEL CERTIFICADO LEIDO DE LA FIRMA EDI, EXISTE.
            If Not (Certificado.GetDigitalCertificateSerialNumber(Result) = NumeroCertificado) Then
                If ValorError = 0 Then
                    'VERIFICAMOS QUE EL MENSAJE TIENE UNA FIRMA ELECTRÓNICA Y NO EXISTE EN EL SISTEMA EL CERTIFICADO SELECCIONADO
                    If InStr(CurrentLine, "UNO+") > 0 And InStr(CurrentLine, "+62:PKCS7+") > 0 And InStr(CurrentLine, "UNP+") > 0 Then
                        Er_EnvioEmail = True
                        ' A zero return counts as success; Result is then used to look up the
                        ' certificate's serial number for the validity checks.
                        If ConvertirObjetoUNOUNPAFichero(CurrentLine, Result) = 0 Then
                            CertificateNumber = Certificado.GetDigitalCertificateSerialNumber(Result)
                            If Certificado.IsDigitalCertificateValid(CertificateNumber, "") = 2 Then
                                ValorError = 5
                            End If
                            If Certificado.IsDigitalCertificateValid(CertificateNumber, "") = 1 Then
                                ValorError = 6
                            End If
                            If Certificado.IsDigitalCertificateValid(CertificateNumber, "") = 3 Then
                                ValorError = 7
                            End If
                        Else
                            ValorError = 8
                        End If
                    End If
                End If
            End If
        End If

        ' Runs on every path and overrides any earlier code with 3 when no serial number is found
        ' for Result.
        If (Certificado.GetDigitalCertificateSerialNumber(Result)) = "" Then
            ValorError = 3
        End If

        ' Certificate codes 5–8 still let each message be checked and reported.
        If Not (ValorError = 1 Or ValorError = 2 Or ValorError = 3 Or ValorError = 4) Then
            ' Each pass takes one message from UNH+ to the apostrophe closing its UNT. For
            ' "UNB+..'UNH+1+X'..'UNT+9+1'UNZ+..", FinUNHUNT first lands on the apostrophe before
            ' UNT and the search from the next character moves it to the one after "UNT+9+1".
            Do While (InStr(CurrentLine, "UNH") > 0 And InStr(CurrentLine, "'UNT+") > 0)
                InicioUNHUNT = InStr(CurrentLine, "UNH+")
                FinUNHUNT = InStr(CurrentLine, "'UNT+")
                FinUNHUNT = InStr(FinUNHUNT + 1, CurrentLine, "'")

                'Leemos la cabecera
                UnoUnp = Left(CurrentLine, InicioUNHUNT - 1)
                UNHUNT = Mid(CurrentLine, InicioUNHUNT, FinUNHUNT - InicioUNHUNT + 1)

                'UNH+00001+ORDERS:96:1:ED:EAN192'BGM+220+1223'
                ExitStream = ""

                ' ExitStream gets an "OK-..." or "KO-..." line; ResultsValidateEdifact_2_Trat gets
                ' UNH + unsigned body + UNT.
                ValidateEANCOMSignedMessageUNHUNT(UNHUNT, ExitStream, ResultsValidateEdifact_2_Trat)

                'Añadimos la linea del error que está en ExitStream a la variable DigitalSignatureMessagesError
                If Not (DigitalSignatureMessagesError = "") Then _
                    DigitalSignatureMessagesError = DigitalSignatureMessagesError & vbNewLine
                ' Lines are joined with vbNewLine, which the AUTACK step later splits on.
                DigitalSignatureMessagesError = DigitalSignatureMessagesError & ExitStream
                ' Removes the consumed text, so the next pass starts after this UNT.
                CurrentLine = Right(CurrentLine, Len(CurrentLine) - FinUNHUNT)
                ' A failed message is dropped from the output unless
                ' IncludeErrorMessageInOutputFile is set; ContadorBloquesKO counts the messages
                ' actually written.
                If Left(ExitStream, 2) = "KO" And Not IncludeErrorMessageInOutputFile Then
                    ResultsValidateEdifact_2_Trat = ""
                Else
                    ContadorBloquesKO = ContadorBloquesKO + 1
                End If
                ' The preceding text is kept even when the message itself is dropped.
                FinalMessage = FinalMessage & UnoUnp & ResultsValidateEdifact_2_Trat
            Loop

            ' UNZ carries the kept-message count, e.g. 2 kept gives "UNZ+2+" followed by the
            ' OriginalError text.
            FinalMessage = FinalMessage & "UNZ+" & Trim(Str(ContadorBloquesKO)) & "+" & OriginalError & "'"

            ' The unsigned file is written and archived under Documentos\Desfirmados only when at
            ' least one message was kept; otherwise the result is 9.
            If ContadorBloquesKO > 0 Then
                FileOpen(1, OutputFilePath, OpenMode.Output)
                PrintLine(1, FinalMessage)
                FileClose(1)
                FileCopy(OutputFilePath, My.Application.Info.DirectoryPath & "\Documentos\Desfirmados\" & TempiDocumentUnsigned)
            Else
                ValorError = 9
            End If

            'GRABAR EL DOCUMENTO DEL PROCESO EN EL SUBDIRECTORIO DE DOCUMENTOS PROCESADOS
            TempNombreFichero = ObtenerNombreFichero(InputFilePath)
            ' The input is archived as processed whatever the outcome of the messages.
            FileCopy(InputFilePath, My.Application.Info.DirectoryPath & "\documentos\procesados\" & TempNombreFichero)

            If GenerateAutack Then
                ' The value returned here is later passed to SignEANCOMMessage as the file to
                ' sign.
                AutackNumber = GenerateAutackFile.CreateAutack("AUTACK" & OriginalError & Format(Today, "YYYYMMD") & Format(TimeOfDay, "HHmmss"), GLNReceiver, Result)

                ' Message lines become "#"-separated; the loop ends only once
                ' ObtenerDatosDetalleErrorParaAutack leaves ListaDocumentos empty.
                ListaDocumentos = Replace(DigitalSignatureMessagesError, vbNewLine, "#")
                Do While Not (ListaDocumentos = "")
                    MissedLine = ""
                    ErrorDetail = ""
                    ErrorCode = ""
                    Call ObtenerDatosDetalleErrorParaAutack(ListaDocumentos, ErrorDetail, MissedLine, ErrorCode, ErrorDesc)
                    ' KO lines pass their error description as the AUTACK error code; OK lines
                    ' pass an empty code.
                    If ErrorCode = "KO" Then
                        ErrorCode = ErrorDesc
                    Else
                        ErrorCode = ""
                    End If
                    If ValorError = "4" Then ErrorCode = "7"
                    GenerateAutackFile.DetailAutack("", OriginalError, ErrorDetail, MissedLine, ErrorCode)
                Loop

                GenerateAutackFile.CloseAutack(OriginalError)

                ' Path named after OriginalError under Documentos\Firmados, where
                ' SignEANCOMMessage writes the signed AUTACK.
                AutackFile = My.Application.Info.DirectoryPath & "\Documentos\Firmados\DOCUMENTOAUTACK" & OriginalError & ".edi"
                AutackGenerationError = SignEANCOMMessage(AutackNumber, DigitalCertificateAutack, HashAutack, IncludeDigitalCertificateAutack, AutackFile)
                ' On success the signed AUTACK is moved to OutputAutackFilePath when one was
                ' given, otherwise its own path is returned; on failure the caller gets an empty
                ' path.
                If AutackGenerationError = 0 Then
                    If Not (OutputAutackFilePath = "") Then
                        FileCopy(AutackFile, OutputAutackFilePath)
                        BorraFichero(AutackFile)
                    Else
                        OutputAutackFilePath = AutackFile
                    End If
                Else
                    OutputAutackFilePath = ""
                    BorraFichero(OutputAutackFilePath)
                End If
            End If
        End If

        ValidateEANCOMSignedMessage = ValorError
    End Function

    ''' <summary>
    ''' Returns 0 valid, 7 no security header before BGM/USB, 5 unknown algorithm, 4 key USA not
    ''' "10", 2 certificate not valid, 1 signature mismatch. After UNH and UNT are stripped, the
    ''' text splits into header (through the apostrophe before BGM or USB), body (through the
    ''' apostrophe before UST) and trailer (UST and USR). The signature is checked over header plus
    ''' body, and OutputStream gets UNH + body + UNT with no security segments.
    ''' </summary>
    Private Function ValidateEANCOMSignedMessageUNHUNT(ByVal InputStream As String, ByRef Error_Renamed As String, ByRef OutputStream As String) As Short
        Dim AlgoritmoHashRSA As String
        Dim AlgoritmoHashINUS As String
        Dim BGM As String
        Dim BloquesBGM As String
        Dim Cabecera As String
        Dim DatosFirmados As String
        Dim Nombre As String
        Dim NumeroCertificado As String
        Dim DocumentoSinFirma As String
        Dim Firma As String
        Dim Resultado As String
        Dim Contador As Integer
        Dim ResultadoValidateEdifact_1 As String
        Dim SignedMessage As String
        Dim SignedMessageInicio As String
        Dim SignedMessageFinal As String
        Dim USC As String
        Dim USA As String
        Dim USH As String
        Dim USR As String
        Dim UST As String
        Dim UNH As String
        Dim UNT As String

        Dim AlgoritmoHash As String
        Dim UNHReference As String
        Dim UNHMessageType As String
        Dim ValorError As Short

        ValorError = 0

        Resultado = InputStream
        ' SegmentUNH takes element 1 as reference and component 0 of element 2 as type:
        ' "UNH+00001+ORDERS:96:1:ED:EAN192'" gives 00001 and ORDERS.
        UNH = ObtenerSegmento(Resultado, "UNH")
        SegmentUNH(UNH, UNHMessageType, UNHReference)

        'ELIMINAMOS EL UNH DEL MENSAJE DE TRABAJO
        Resultado = Replace(Resultado, UNH, "")

        'OBTENEMOS EL UNT DEL MENSAJE DE TRABAJO
        UNT = ObtenerSegmento(Resultado, "UNT")

        'ELIMINAMOS EL UNT DEL MENSAJE DE TRABAJO
        Resultado = Replace(Resultado, UNT, "")

        'LEEMOS LA EXISTENCIA EN LA CABECERA UNB DEL SEGMENTO BGM
        BloquesBGM = InStr(Resultado, "'BGM")
        If BloquesBGM = 0 Then
            'LOCALIZOMOS EL PRIMER SEGMENTO BGM O SEGMENTO USB, PARA EXTRAER EL DOCUMENTO SIN FIRMA
            BloquesBGM = InStr(Resultado, "'USB")
        End If
        ' E.g. "USH+1+REF+..'USA+1:::16:1'USC+123'USA+6:16:1:10:1+..'BGM+220+1'..." yields
        ' everything through the apostrophe before BGM: the four header segments.
        SignedMessageInicio = Left(Resultado, BloquesBGM)

        DocumentoSinFirma = SignedMessageInicio
        ' No BGM or USB gives position 0, an empty header, and code 7.
        If DocumentoSinFirma = "" Then
            ValorError = 7
        End If
        Resultado = Replace(Resultado, SignedMessageInicio, "")

        'LEEMOS EL PRIMER SEGMENTO UST O LA PRIMERA FIRMA COMO INICIO DEL DOCUMENTO FIRMADO
        Contador = InStr(Resultado, "'UST+")
        ' Contador is the apostrophe before UST, so SignedMessageFinal is "UST+...'USR+1:...'";
        ' with no UST it is the whole remainder.
        SignedMessageFinal = Right(Resultado, Len(Resultado) - Contador)

        'DEVOLVEMOS EL VALOR A SignedMessage LA DIFERENCIA DEL DOCUMENTO LEIDO INICIALMENTE
        SignedMessage = Replace(Resultado, SignedMessageFinal, "")

        'OBTENEMOS LOS DATOS DE LA FIRMA EDIFACT USH
        USH = ObtenerSegmento(DocumentoSinFirma, "USH")
        ' Nombre gets USH element 2, the security reference that UST repeats and that appears in
        ' the result line.
        SegmentUSH(USH, Nombre)

        'OBTENEMOS Y CONVERTIMOS LOS DATOS DEL USA DE UNA FORMA EN LUGAR DE OTRA
        If ValorError = 0 Then
            USA = ObtenerSegmento(DocumentoSinFirma, "USA")
            ' The first USA is removed from the working copy so the next lookup finds the key USA
            ' instead.
            DocumentoSinFirma = Replace(DocumentoSinFirma, USA, "")
            SegmentUSA(USA, AlgoritmoHash)

            If (AlgoritmoHash <> "16") Then
                If (AlgoritmoHash <> "14") Then ValorError = 5
            End If
            ' Codes are mapped back to the names the padding check expects: 16 to SHA1, 14 to
            ' RIPEMD160.
            If AlgoritmoHash = "16" Then AlgoritmoHash = "SHA1"
            If AlgoritmoHash = "14" Then AlgoritmoHash = "RIPEMD160"
        End If

        If ValorError = 0 Then
            USA = ObtenerSegmento(DocumentoSinFirma, "USA")
            SegmentUSA(USA, ResultadoValidateEdifact_1)
            ' The key USA must carry "10": "USA+6:16:1:10:1+..." splits element 1 into 6, 16, 1,
            ' 10, 1.
            If Not (ResultadoValidateEdifact_1 = "10") Then ValorError = 4
        End If

        If ValorError = 0 Then
            USC = ObtenerSegmento(DocumentoSinFirma, "USC")
            SegmentUSC(USC, NumeroCertificado)
            ' All three rejecting validity results collapse to code 2 here.
            If Certificado.IsDigitalCertificateValid(NumeroCertificado, "") = 2 Then
                ValorError = 2
            End If
            If Certificado.IsDigitalCertificateValid(NumeroCertificado, "") = 1 Then
                ValorError = 2
            End If
            If Certificado.IsDigitalCertificateValid(NumeroCertificado, "") = 3 Then
                ValorError = 2
            End If
        End If

        If ValorError = 0 Then
            USR = ObtenerSegmento(SignedMessageFinal, "USR")
            SegmentUSR(USR, Firma)

            ' DeFilterEDC turns the USR text back into the form FirmaRSAVerifica takes; the result
            ' is compared with the padded header and body.
            Firma = DeFilterEDC(Firma)
            DatosFirmados = FirmaRSAVerifica(Firma, NumeroCertificado)

            ' Header plus body rebuild exactly the text DocumentoConFirma padded and signed.
            If PaddingISO97962Schema2Validation(SignedMessageInicio + SignedMessage, DatosFirmados, NumeroCertificado, AlgoritmoHash) Then
                ValorError = 0
            Else
                ValorError = 1
            End If
        End If

        If ValorError = 0 Then
            ' E.g. "OK-0-ORDERS-<security reference>-00001"; failures start with "KO-" and their
            ' code.
            Error_Renamed = "OK-" & Trim(Str(ValorError)) & "-" & UNHMessageType & "-" & Nombre & "-" & UNHReference
        Else
            Error_Renamed = "KO-" & Trim(Str(ValorError)) & "-" & UNHMessageType & "-" & Nombre & "-" & UNHReference
        End If

        ' Only the unsigned body is returned between UNH and UNT; the security header and trailer
        ' are dropped.
        OutputStream = UNH & SignedMessage & UNT

        ValidateEANCOMSignedMessageUNHUNT = ValorError

    End Function


#Region "Lectura de segmentos"
    ''' <summary>
    ''' The first segment with the tag Etiqueta (for example "UNB") in an EDIFACT text, from its
    ''' tag to its closing apostrophe included; "" when there is none.
    ''' </summary>
    Private Function ObtenerSegmento(ByVal Texto As String, ByVal Etiqueta As String) As String
        ' Nothing yields "", the same as a missing segment.
        If Texto Is Nothing Then Return ""
        Dim Inicio As Integer = -1
        ' The tag must be followed by "+", so "UNB" alone or "UNBX" does not match.
        Dim Pos As Integer = Texto.IndexOf(Etiqueta & "+")
        While Pos >= 0
            ' A segment starts the text or follows the apostrophe (or line break) that ends the previous one.
            If Pos = 0 OrElse ("'" & vbCr & vbLf).IndexOf(Texto.Chars(Pos - 1)) >= 0 Then
                Inicio = Pos
                Exit While
            End If
            Pos = Texto.IndexOf(Etiqueta & "+", Pos + 1)
        End While
        ' No properly placed tag gives "".
        If Inicio < 0 Then Return ""
        Dim i As Integer = Inicio
        While i < Texto.Length
            ' "?" releases the next character, so in "FTX+AAA+DON?'T'" the segment ends at the
            ' final apostrophe, not at "?'".
            If Texto.Chars(i) = "?"c Then
                i += 2
                Continue While
            End If
            If Texto.Chars(i) = "'"c Then Return Texto.Substring(Inicio, i - Inicio + 1)
            i += 1
        End While
        ' An unterminated segment runs to the end of the text.
        Return Texto.Substring(Inicio)
    End Function

    ''' <summary>Data elements of a segment (split at "+") and components of one (split at ":"), "?" releasing the next character.</summary>
    Private Shared Function Dividir(ByVal Texto As String, ByVal Separador As Char) As List(Of String)
        ' The release character and the character it releases are kept together, not unescaped:
        ' splitting "A?+B+C" at "+" gives "A?+B" and "C". An empty text gives one empty piece, and
        ' leading or trailing separators give empty pieces.
        Dim Partes As New List(Of String)
        Dim Actual As New System.Text.StringBuilder
        Dim i As Integer = 0
        While i < Texto.Length
            Dim c As Char = Texto.Chars(i)
            If c = "?"c AndAlso i + 1 < Texto.Length Then
                Actual.Append(c).Append(Texto.Chars(i + 1))
                i += 2
                Continue While
            End If
            If c = Separador Then
                Partes.Add(Actual.ToString)
                Actual.Clear()
            Else
                Actual.Append(c)
            End If
            i += 1
        End While
        Partes.Add(Actual.ToString)
        Return Partes
    End Function

    ''' <summary>Component Componente of element Elemento of a segment; "" when it is missing.</summary>
    Private Shared Function Componente(ByVal Segmento As String, ByVal Elemento As Integer, ByVal Componente_ As Integer) As String
        If Segmento Is Nothing OrElse Segmento = "" Then Return ""
        ' Line breaks and the closing apostrophe are removed so the last element is not polluted;
        ' element 0 is the tag itself.
        Dim Texto As String = Segmento.TrimEnd(vbCr, vbLf)
        If Texto.EndsWith("'") Then Texto = Texto.Substring(0, Texto.Length - 1)
        Dim Elementos As List(Of String) = Dividir(Texto, "+"c)
        ' Missing elements or components give "", never an error.
        If Elemento >= Elementos.Count Then Return ""
        Dim Componentes As List(Of String) = Dividir(Elementos(Elemento), ":"c)
        If Componente_ >= Componentes.Count Then Return ""
        Return Componentes(Componente_)
    End Function

    ''' <summary>UNB: sender and receiver GLN (elements 2 and 3); Cabecera keeps the whole segment.</summary>
    Private Sub SegmentUNB(ByVal Segmento As String, ByRef GLNEmisor As String, ByRef GLNReceptor As String, ByRef Cabecera As String)
        ' Element 2 is the sender and element 3 the receiver; component 0 drops the qualifier, so
        ' "SENDER:14" gives SENDER.
        GLNEmisor = Componente(Segmento, 2, 0)
        GLNReceptor = Componente(Segmento, 3, 0)
        Cabecera = Segmento
    End Sub

    ''' <summary>UNH: message type (element 2) and message reference (element 1).</summary>
    Private Sub SegmentUNH(ByVal Segmento As String, ByRef TipoMensaje As String, ByRef Referencia As String)
        Referencia = Componente(Segmento, 1, 0)
        TipoMensaje = Componente(Segmento, 2, 0)
    End Sub

    ''' <summary>USH: security reference (element 2), the one UST repeats.</summary>
    Private Sub SegmentUSH(ByVal Segmento As String, ByRef Referencia As String)
        ' Element 2 of USH, e.g. "USH+1+REF+..." gives REF.
        Referencia = Componente(Segmento, 2, 0)
    End Sub

    ''' <summary>USA: the fourth component of its first element (hash algorithm 16/14 in the first USA, 10 in the key one).</summary>
    Private Sub SegmentUSA(ByVal Segmento As String, ByRef Valor As String)
        ' Component 3 of element 1 holds 16/14 in the algorithm USA and 10 in the key USA.
        Valor = Componente(Segmento, 1, 3)
    End Sub

    ''' <summary>USC: certificate number.</summary>
    Private Sub SegmentUSC(ByVal Segmento As String, ByRef NumeroCertificado As String)
        NumeroCertificado = Componente(Segmento, 1, 0)
    End Sub

    ''' <summary>USR: the signature, everything after "USR+1:" up to the closing apostrophe.</summary>
    Private Sub SegmentUSR(ByVal Segmento As String, ByRef Firma As String)
        Firma = ""
        If Segmento Is Nothing OrElse Not Segmento.StartsWith("USR+") Then Exit Sub
        ' Drops "USR+", line breaks and the final apostrophe before splitting at the first colon:
        ' "USR+1:ABC'" gives ABC; with no colon the whole remainder is returned, released
        ' characters included.
        Dim Texto As String = Segmento.Substring(4).TrimEnd(vbCr, vbLf)
        If Texto.EndsWith("'") Then Texto = Texto.Substring(0, Texto.Length - 1)
        Dim Pos As Integer = Texto.IndexOf(":"c)
        Firma = IIf(Pos >= 0, Texto.Substring(Pos + 1), Texto)
    End Sub
#End Region

End Class
