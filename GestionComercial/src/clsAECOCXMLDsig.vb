Option Strict Off
Option Explicit On

<System.Runtime.InteropServices.ProgIdAttribute("clsAECOCXMLDsig_NET.clsAECOCXMLDsig")> Public Class clsAECOCXMLDsig


    Dim Certificado As clsDigitalCertificates

    Public Sub New()
        Certificado = New clsDigitalCertificates
    End Sub


    'NAME:              SignAECOCXMLMessage
    'ARGUMENTS:         InputFilePath      Path of the file containing the AECOC XML message to sign
    '                   CertificateNumber  Number assigned to the certificate in the db
    '                   OutputFilePath     Path of the file where to save the digitally signed AECOC XML message
    'DESCRIPTION:       This function sings digitally a AECOC XML message
    'RETURNS:           Error Code
    Public Function SignAECOCXMLMessage(ByRef InputFilePath As String, ByRef CertificateNumber As String, Optional ByRef OutputFilePath As String = "") As Short

        Dim ComandoSign As String
        Dim linea As String

        Dim FichEnt As String

        Dim ErrorCode As Short

        If OutputFilePath = "" Then ' Si no se especifica el fichero de salida

            OutputFilePath = My.Application.Info.DirectoryPath & "\documentos\firmados\DOCUMENTOAECOCXMLSigned" & GeneraFechaHoraYValorAleatorio() & ".xml"

        End If

        'Paso 1: Comprobar que el fichero que queremos enviar existe

        If Not ExisteFichero(InputFilePath) Then
            ErrorCode = 1
        End If

        'Paso 2: Comprobamos que el fichero AECOCXMLDigitalSignature.xml existe ya que de él obtendremos información

        If ErrorCode = 0 Then
            If Not ExisteFichero(My.Application.Info.DirectoryPath & "\AECOCXMLDigitalSignature.xml") Then
                ErrorCode = 2
            End If
        End If

        'Paso 3: Comprobamos que el certificado número "CertificateNumber" existe en la tabla de Certificados

        If ErrorCode = 0 Then
            If Not Certificado.DigitalCertificateExists(CertificateNumber) Then
                ErrorCode = 3
            End If
        End If

        'Paso 4: Comprobamos que el certificado digital del que se va a obtener la
        ' clave privada para firmar el mensaje es válido
        If ErrorCode = 0 Then
            If Certificado.IsDigitalCertificateValid(CertificateNumber) = 2 Then
                ' Valid but not yet, in the future
                ErrorCode = 4
            End If

            If Certificado.IsDigitalCertificateValid(CertificateNumber) = 1 Then
                ' Valid but expired
                ErrorCode = 5
            End If

            If Certificado.IsDigitalCertificateValid(CertificateNumber) = 3 Then
                ' Not Valid
                ErrorCode = 6
            End If
        End If

        'Paso 5: Comprobamos que el fichero existe y que es un mensaje AECOC XML válido

        If ErrorCode = 0 Then
            FichEnt = Space(FileLen(InputFilePath))

            FileOpen(1, InputFilePath, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
            FileGet(1, FichEnt, 1, False)
            FileClose(1)


            'despues comprobar que es de tipo AECOCv1.0.ecm
            If InStr(FichEnt, "AECOCv1.0") <= 0 Then
                ErrorCode = 7 'No es un mensaje XML del tipo AECOC válido
            End If

        End If

        'Paso 6: Comprobamos que el mensaje AECOC XML que queremos firmar
        ' no lo está ya

        If ErrorCode = 0 Then
            ' Comprobar si ya está firmado
            If InStr(FichEnt, "Signature") > 0 And InStr(FichEnt, "xmldsig") Then
                ErrorCode = 9 ' El mensaje ya está firmado
            End If
        End If

        Dim inicio As Integer

        Dim CabeceraXML As String
        Dim CopiaFichEnt As String

        If ErrorCode = 0 Then

            'Seccionar cabecera
            'buscamos el último cierre de etiqueta, antes de esto nos podremos encontrar con la cabecera
            While InStr(inicio + 1, FichEnt, "</") <> 0
                inicio = InStr(inicio + 1, FichEnt, "</")
            End While
            'los datos del mensaje estan desde el principio del fichero hasta lo que hemos encontrado en la variable inicio
            CabeceraXML = Left(FichEnt, inicio - 1)
            CopiaFichEnt = Right(FichEnt, Len(FichEnt) - inicio + 1)

            'Paso 8: Generamos el ficherroxmltemp.xml con la cabecera + una indicación de dónde tiene que ir el elemento SignatureValue
            FileOpen(3, My.Application.Info.DirectoryPath & "\ficheroxmltemp.xml", OpenMode.Output, OpenAccess.Default, OpenShare.Default)
            PrintLine(3, CabeceraXML)

            'Paso 9: Copiamos el contenido del fichero de configuración (AECOCXMLDigitalSignature.xml) en el fichero 
            ' de salida ( ficheroxmltemp.xml ), modificando la etiqueta de la firma (SignatureValue) para
            ' insertarle un Id único
            FileOpen(2, My.Application.Info.DirectoryPath & "\AECOCXMLDigitalSignature.xml", OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            While Not EOF(2)
                linea = LineInput(2)
                If Trim(linea) = "<ds:SignatureValue/>" Then
                    linea = "<ds:SignatureValue Id='AECOC" & Trim(Str(Int(Rnd(10000) * 10000))) & Format$(Today, "yyyyMMdd") & Format$(TimeOfDay, "HHmmss") & "'/>"
                End If
                PrintLine(3, linea)
            End While
            FileClose(2)

            'Paso 10 : Copiamos el contenido del mensaje AECOC XML origen una vez eliminado el elemento de
            ' cabecera, al final del fichero de salida (ficheroxmltemp.xml)
            PrintLine(3, CopiaFichEnt)
            FileClose(3)

            'Paso 11: Llamamos a xmlsec para que nos lo firme con el mismo programa usado para firmar con 
            'el DESADV
            ComandoSign = """" & My.Application.Info.DirectoryPath & "\xmlsec"" sign --pkcs12 """ & My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & CertificateNumber & "_1.p12"" --pwd CERTIFICATE_PASSWORD_PLACEHOLDER --output """ & OutputFilePath & """ """ & My.Application.Info.DirectoryPath & "\ficheroxmltemp.xml"""
            EjecutayEsperayObtieneResultado(ComandoSign)
            BorraFichero(My.Application.Info.DirectoryPath & "\ficheroxmltemp.xml")
            'Paso 12 : Considerar el fichero firmado resultante como nuestro fichero de salida
            If Not ExisteFichero(OutputFilePath) Then
                ErrorCode = 8
            End If
        End If
        SignAECOCXMLMessage = ErrorCode

    End Function

    Public Function ValidateAECOCXMLSignedMessage(ByRef InputFilePath As String, ByRef GLNSender As String, Optional ByRef OutputFilePath As String = "") As Short

        Dim Dialogo As String
        Dim ComandoValida As String

        Dim FichEnt As String

        Dim Verificado As String

        If OutputFilePath = "" Then ' Si no se especifica el fichero de salida

            OutputFilePath = My.Application.Info.DirectoryPath & "\Documentos\DesFirmados\DOCUMENTOAECOCXMLUnsigned" & GeneraFechaHoraYValorAleatorio() & ".xml"

        End If

        Dim ErrorCode As Short = 0

        'Paso 1: Comprobar que el fichero que nos mandan existe
        If Not ExisteFichero(InputFilePath) Then
            ErrorCode = 1 ' El fichero con el AECOC XML firmado digitalmente NO existe
        End If

        If ErrorCode = 0 Then
            FichEnt = Space(FileLen(InputFilePath))
            FileOpen(1, InputFilePath, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
            FileGet(1, FichEnt, 1, False)
            FileClose(1)

            If InStr(FichEnt, "AECOCv1.0") <= 0 Then
                ErrorCode = 2 'No es un mensaje XML del tipo AECOC
            End If

        End If

        If ErrorCode = 0 Then

            If Not (InStr(FichEnt, "Signature") > 0 And InStr(FichEnt, "xmldsig") > 0) Then
                ErrorCode = 3 ' El mensaje AECOC XML no está firmado no existe tal palabra en el mensaje
            End If
        End If

        'Paso 4 Obtener el certificado digital que firmó el mensaje y comprobar que fué la empresa dada 
        ' en GLNSender la que firmó el mensaje

        If ErrorCode = 0 Then
            Verificado = ObtieneCertificadoDigitalXML(InputFilePath, GLNSender)
            If Verificado <> "0" Then
                ErrorCode = 4 ' El certificado del mensaje no se pudo leer ni asociar a GLNSender
            End If
        End If

        'Paso 5: Realizar la verificación de la firma digital

        If ErrorCode = 0 Then
            ComandoValida = """" + My.Application.Info.DirectoryPath & "\xmlsec"" verify """ & InputFilePath & """"
            Dialogo = EjecutayEsperayObtieneResultado(ComandoValida)

            If Left(Dialogo, 2) = "OK" Then
                ErrorCode = 0
            Else
                ErrorCode = 9
            End If

            'Paso 6: Creamos el mensaje sin firma digital

            FileCopy(InputFilePath, OutputFilePath)
            QuitarDatosFirma(OutputFilePath)

            If Not ExisteFichero(OutputFilePath) Then
                ErrorCode = CShort(8)
            End If
        End If

        ValidateAECOCXMLSignedMessage = ErrorCode

    End Function

    Private Sub QuitarDatosFirma(ByRef FilePath As String)

        Dim Texto As String
        Dim FichIn As String
        Dim Inicio As Integer
        Dim Fin As Integer

        FichIn = Space(FileLen(FilePath))

        FileOpen(1, FilePath, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
        FileGet(1, FichIn, 1, False)
        FileClose(1)

        Inicio = InStr(FichIn, "Signature")
        Inicio = InStrRev(FichIn, "<", Inicio)
        Fin = InStrRev(FichIn, "</", -1)

        Texto = Left(FichIn, Inicio) & Right(FichIn, Len(FichIn) - Fin)

        FileOpen(1, FilePath, OpenMode.Output, OpenAccess.Default, OpenShare.Default)

        PrintLine(1, Texto)
        FileClose(1)
    End Sub


End Class
