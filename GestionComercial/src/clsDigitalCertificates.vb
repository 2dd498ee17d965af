Imports System.Runtime.InteropServices

<ProgId("clsDigitalCertificates_NET.clsDigitalCertificates")> Public Class clsDigitalCertificates

    Public Function AddCeritificateRevocationList(ByRef CRLFilePath As String) As Short
        Dim strCadenaTemporal As String
        Dim strFicheroCRL As String
        Dim arrLineasBat() As String
        Dim arrFicherosABorrar(0) As Integer

        strCadenaTemporal = GeneraFechaHoraYValorAleatorio()

        If ExisteFichero(CRLFilePath) Then
            strFicheroCRL = My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "temp.crl"
            If ExisteFichero(strFicheroCRL) Then Kill(strFicheroCRL)
            FileCopy(CRLFilePath, strFicheroCRL)
            'Generamos un fichero auxiliar .bat para procesar el fichero CRL (formato DER) e interpretarlo 
            'filtrando por el serial number del certificado. De esta manera podremos ver si el certificado consta en la lista o no.
            FileOpen(1, My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "crl.bat", OpenMode.Output)
            ReDim arrLineasBat(0)
            arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" crl -inform DER -in """ &
                strFicheroCRL & """ -outform PEM -noout -text -out """ &
                My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "crl.txt"""
            PrintLine(1, arrLineasBat)
            ReDim arrLineasBat(0)
            arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" crl -inform PEM -in """ &
                strFicheroCRL & """ -outform DER -noout -text -out """ &
                My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "crl.txt"""
            PrintLine(1, arrLineasBat)

            ReDim arrFicherosABorrar(0)
            arrFicherosABorrar(0) = 1
            FileClose(arrFicherosABorrar)

            EjecutaYEspera(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "crl.bat", AppWinStyle.Hide)
            BorraFichero(strFicheroCRL)

            If ExisteFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "crl.txt") AndAlso FileLen(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "crl.txt") > 0 Then
                ProcesaListaCertificadosRevocados(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "crl.txt")
                AddCeritificateRevocationList = "0"
            Else
                AddCeritificateRevocationList = "1"
            End If
        Else
            AddCeritificateRevocationList = "2"
        End If

        BorraFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "crl.bat")
        BorraFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "crl.txt")
    End Function

    Public Function AddPKCS12DigitalCertificateToRepository(ByRef PKCS12FilePath As String, ByRef Password As String, ByRef GLNCertificatOwner As String) As String
        'Return   0: El certificado personal ha sido cargado.
        'Return   1: No ha podido ser descodificado el fichero P12.
        'Return   2: No existe el fichero .P12.

        Dim strCadenaTemporal As String
        Dim strNombreCodigoGenerado As String
        Dim strFicheroClave As String
        Dim arrLineasBat() As String
        Dim arrFicherosABorrar(0) As Integer

        strCadenaTemporal = GeneraFechaHoraYValorAleatorio()

        If ExisteFichero(PKCS12FilePath) Then
            'Copiamos el fichero proporcionado introduciendo dentro una cadena generada aleatoriamente para evitar
            'que dos identificativos coincidan y así poder borrar ficheros sin problemas de colisión.

            strNombreCodigoGenerado = My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "temp.p12"

            If ExisteFichero(strNombreCodigoGenerado) Then Kill(strNombreCodigoGenerado)
            FileCopy(PKCS12FilePath, strNombreCodigoGenerado)

            'La contraseña se entrega a openssl mediante un fichero auxiliar.
            strFicheroClave = My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "pass.txt"
            FileOpen(1, strFicheroClave, OpenMode.Output)
            Print(1, Password & vbLf)
            FileClose(1)

            'Creamos el fichero que procesará los fichero PKCS12
            FileOpen(1, My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "ProcesaFicheroPKCS12.bat", OpenMode.Output)

            'FICHERO LLAVE P12 (PP8)
            'openssl pkcs12 -in $F.p12 -out $F.pem -nodes -clcerts -password pass:"$PASS" -nocerts
            ReDim arrLineasBat(0)
            arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" pkcs12 -in """ &
                    My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "temp.p12"" -out """ &
                    My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "ClavePrivada.txt"" -nodes -clcerts -password file:""" &
                    strFicheroClave & """ -nocerts"
            PrintLine(1, arrLineasBat)

            'CERTIFICADO DEL P12 (PUB)
            '   openssl pkcs12 -in $F.p12 -nodes -clcerts -password pass:"$PASS" -nokeys | openssl x509 > $F.pub
            ReDim arrLineasBat(0)
            arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" pkcs12 -in """ &
                      My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "temp.p12"" -out """ &
                      My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "Certificado.txt"" -nodes -clcerts -password file:""" &
                      strFicheroClave & """ -nokeys"
            PrintLine(1, arrLineasBat)

            'EXTRACCION DE TODOS LOS CERTIFICADOS
            '		openssl pkcs12 -in cert.p12 -nokeys -out $1.pem 
            ReDim arrLineasBat(0)
            arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" pkcs12 -in """ &
                    My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "temp.p12"" -nokeys -out """ &
                    My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "certs.pem"" -password file:""" & strFicheroClave & """"
            PrintLine(1, arrLineasBat)

            'PASO DE ESTE CERTIFICADO AL FORMATO P7B
            '	openssl crl2pkcs7 -nocrl -certfile certs.pem -outform DER -out cert4.p7b 
            ReDim arrLineasBat(0)
            arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" crl2pkcs7 -nocrl -certfile """ &
                    My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "certs.pem"" -outform DER -out """ &
                    My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "certificado.p7b"""
            PrintLine(1, arrLineasBat)

            'OBTENEMOS LOS DATOS DEL CERTIFICADO (.cer) (PUB)
            'PASO A FORMATO PEM
            '	openssl x509 -inform DER -in cert.p7b -out cert.cer
            ReDim arrLineasBat(0)
            arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" x509 -in """ &
                    My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "Certificado.txt"" -text >""" &
                    My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "CertificadoDestripado.txt"""

            PrintLine(1, arrLineasBat)

            'OBTENEMOS LOS DATOS DE LA CLAVE PRIVADA
            '   openssl rsa -in cert.key -text -noout

            ReDim arrLineasBat(0)
            arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" rsa -in """ &
                    My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "claveprivada.txt"" -text -noout>""" &
                    My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "ClavePrivadaDestripada.txt"""

            PrintLine(1, arrLineasBat)

            'PARA DAR COMPATIBILIDAD CON EL LECTOR DE LA TARJETA DEL CMT AÑADIMOS A LA CLAVE PRIVADA WINDOWS EL CERTIFICADO FNMT
            ReDim arrLineasBat(0)
            arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" pkcs12 -export -inkey """ &
                    My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "claveprivada.txt"" -in """ &
                    My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "certificado.txt"" -password pass:""EXPORT_PASSWORD"" -out """ &
                     My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "temp1.p12"""

            PrintLine(1, arrLineasBat)

            ReDim arrFicherosABorrar(0)
            arrFicherosABorrar(0) = 1
            FileClose(arrFicherosABorrar)

            EjecutaYEspera(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "ProcesaFicheroPKCS12.bat", AppWinStyle.Hide)

            'Comprobamos el fichero de resultado.
            BorraFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "ProcesaFicheroPKCS12.bat")
            BorraFichero(strFicheroClave)

            If Not (ExisteFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "certificado.txt") And ExisteFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "claveprivada.txt") And ExisteFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "certificadodestripado.txt") And ExisteFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "claveprivadadestripada.txt")) OrElse
                    ((FileLen(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "certificado.txt") = 0) Or
                    (FileLen(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "claveprivada.txt") = 0) Or
                    (FileLen(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "certificadodestripado.txt") = 0) Or
                    (FileLen(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "claveprivadadestripada.txt") = 0)) Then
                AddPKCS12DigitalCertificateToRepository = 1
            Else
                'Es necesario que el destino sea un fichero con certificado PKCS7). Procedemos pues a pasar el nuevo fichero generado a PKCS7.
                If AddPKCS7orCERorDERDigitalCertificateToRepository(True, My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "certificado.p7b", GLNCertificatOwner, strCadenaTemporal) <> 0 Then
                    AddPKCS12DigitalCertificateToRepository = 1
                Else
                    AddPKCS12DigitalCertificateToRepository = ProcesarCertificado(strNombreCodigoGenerado, True, strCadenaTemporal)
                    FileOpen(1, My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & GLNCertificatOwner & ".gln", OpenMode.Output)
                    PrintLine(1, AddPKCS12DigitalCertificateToRepository)
                    FileClose(1)
                    AddPKCS12DigitalCertificateToRepository = 0
                End If
            End If

            'Borramos los ficheros temporales generados con posterioridad.
            BorraFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "certificado.txt")
            BorraFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "certs.pem")
            BorraFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "certificado.p7b")
            BorraFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "claveprivada.txt")
            BorraFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "certificadodestripado.txt")
            BorraFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "claveprivadadestripada.txt")
            BorraFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "temp.p12")
            BorraFichero(My.Application.Info.DirectoryPath & "\" & strCadenaTemporal & "temp1.p12")
        Else
            AddPKCS12DigitalCertificateToRepository = CStr(2)
        End If

    End Function

    Public Function AddPKCS7orCERorDERDigitalCertificateToRepository(ByRef OwnCertificate As Boolean, ByRef PKCS7orCERorDERFilePath As String, ByRef GLNCertificateOwner As String, ByRef CadenaTemporal As String) As Short
        'Return   0: El certificado fue grabado correctamente.
        'Return   1: No ha podido ser descodificado el certificado.
        'Return   2: No existe el fichero.
        'Return   4: El certificado raiz de la CAC no es descodificable.

        Dim strNombreCodigoGenerado, strNombreCertificado As String
        Dim arrLineasBat() As String
        Dim arrFicherosABorrar(0) As Integer
        Dim strNombreTemporalCertificado As String


        If CadenaTemporal = "" Then
            CadenaTemporal = GeneraFechaHoraYValorAleatorio()
        End If

        'Verificamos si existe el fichero destino
        If ExisteFichero(PKCS7orCERorDERFilePath) Then
            'Copiamos el fichero proporcionado introduciendo dentro una cadena para poder borrar ficheros sin problemas de colisión.
            strNombreCodigoGenerado = My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "temp.p7b"
            FileCopy(PKCS7orCERorDERFilePath, strNombreCodigoGenerado)

            'Creamos los comandos que procesarán los ficheros.
            FileOpen(1, My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "ProcesaFicheroPKCS7.bat", OpenMode.Output)

            'Comando para extraer los datos del certificado y ver si es válido y está operativo.
            ReDim arrLineasBat(0)
            arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" pkcs7 -inform DER -in """ &
                    My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "temp.p7b"" -out """ &
                    My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "CertificadoDestripado.txt"" -text -print_certs"
            PrintLine(1, arrLineasBat)

            ReDim arrFicherosABorrar(0)
            arrFicherosABorrar(0) = 1
            FileClose(arrFicherosABorrar)

            EjecutaYEspera(My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "ProcesaFicheroPKCS7.bat", AppWinStyle.Hide)

            If ExisteFichero(My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "certificadodestripado.txt") Then
                If FileLen(My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "certificadodestripado.txt") = 0 Then
                    'Ha finalizado el proceso pero el archivo destino no tiene contenido. 
                    'Posiblemente, sea un certificado raiz de la CAC caducado hace tiempo (probablemente hace más de veinte años).
                    AddPKCS7orCERorDERDigitalCertificateToRepository = 4
                Else
                    strNombreTemporalCertificado = ProcesarCertificado(strNombreCodigoGenerado, OwnCertificate, CadenaTemporal)

                    If OwnCertificate Then
                        'Es un certificado propio y nuevo y debe ser grabado y añadido en el directorio de certificados propios y validándose por si sólo seguidamente.
                        FileCopy(strNombreCodigoGenerado, My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & strNombreTemporalCertificado & ".p7b")
                    Else
                        'Es un certificado externo. Se carga su información para tener acceso a sus Certificate Revocation Lists y si fuese necesario su revocación.
                        FileCopy(strNombreCodigoGenerado, My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & strNombreTemporalCertificado & ".p7b")

                        FileOpen(1, My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & GLNCertificateOwner & ".gln", OpenMode.Output)
                        PrintLine(1, strNombreTemporalCertificado)
                        FileClose(1)
                    End If
                End If
            Else
                'Debe ser un fichero codificado en PEM o un CRL. Procedemos pues a pasar el nuevo fichero generado a PKCS7.
                FileOpen(1, My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "ProcesaFicheroPKCS7.bat", OpenMode.Output)

                'Comando para extraer los datos del certificado y ver si es válido y está operativo si fuese formato DER.
                ReDim arrLineasBat(0)
                arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" x509 -inform DER -in """ &
                        My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "temp.p7b"" -out """ &
                        My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "CertificadoDestripado.txt"" -outform PEM -text"
                PrintLine(1, arrLineasBat)
                'Comando para extraer los datos del certificado y ver si es válido y está operativo si fuese formato PEM.
                ReDim arrLineasBat(0)
                arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" x509 -inform PEM -in """ &
                        My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "temp.p7b"" -out """ &
                        My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "CertificadoDestripado.txt"" -outform PEM -text"
                PrintLine(1, arrLineasBat)

                'Comando para extraer los datos del certificado y ver si es válido y está operativo si fuese formato PEM-PKCS7.
                ReDim arrLineasBat(0)
                arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" crl2pkcs7 -nocrl -certfile """ &
                        My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "CertificadoDestripado.txt"" -outform DER -out """ &
                        My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "temp.p7b"""
                PrintLine(1, arrLineasBat)

                'Comando para extraer los datos del certificado y ver si es válido y está operativo si fuese formato PEM-PKCS12.
                ReDim arrLineasBat(0)
                arrLineasBat(0) = """" & My.Application.Info.DirectoryPath & "\openssl"" crl2pkcs7 -nocrl -certfile """ &
                        My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "CertificadoDestripado.txt"" -outform PEM -out """ &
                        My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "temp.p7b"""
                PrintLine(1, arrLineasBat)

                ReDim arrFicherosABorrar(0)
                arrFicherosABorrar(0) = 1
                FileClose(arrFicherosABorrar)

                EjecutaYEspera(My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "ProcesaFicheroPKCS7.bat", AppWinStyle.Hide)


                If ExisteFichero(My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "CertificadoDestripado.txt") Then
                    'Ya tenemos el certificado cargado. Ahora lo grabaremos, pero antes identificamos si es nuevo o antiguo y propio o ajeno.
                    strNombreTemporalCertificado = ProcesarCertificado(strNombreCodigoGenerado, OwnCertificate, CadenaTemporal)

                    If OwnCertificate Then
                        'Es un certificado propio y nuevo y debe ser grabado y añadido en el directorio de certificados propios y validándose por si sólo seguidamente.
                        FileCopy(strNombreCodigoGenerado, My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & strNombreTemporalCertificado & ".p7b")
                    Else
                        'Es un certificado externo. Se carga su información para tener acceso a sus Certificate Revocation Lists y si fuese necesario su revocación.
                        FileCopy(strNombreCodigoGenerado, My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & strNombreTemporalCertificado & ".p7b")

                        FileOpen(1, My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & GLNCertificateOwner & ".gln", OpenMode.Output)
                        PrintLine(1, strNombreTemporalCertificado)
                        FileClose(1)
                    End If

                    AddPKCS7orCERorDERDigitalCertificateToRepository = 0
                Else
                    AddPKCS7orCERorDERDigitalCertificateToRepository = 1
                End If

            End If

            'Borramos los ficheros temporales generados con posterioridad.
            strNombreCertificado = My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "ProcesaFicheroPKCS7.bat"
            BorraFichero(strNombreCertificado)
            If OwnCertificate = False Then
                strNombreCertificado = My.Application.Info.DirectoryPath & "\" & CadenaTemporal & "CertificadoDestripado.txt"
                BorraFichero(strNombreCertificado)
            End If
            BorraFichero(strNombreCodigoGenerado)
        Else
            AddPKCS7orCERorDERDigitalCertificateToRepository = 2
        End If

    End Function

    Public Function DigitalCertificateExists(ByRef SerialNumber As String) As Boolean
        'Verificamos los certificados propios o las PA externas.

        If ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & SerialNumber & ".key") _
                And ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & SerialNumber & ".dat") _
                And ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & SerialNumber & ".p12") _
                And ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & SerialNumber & ".p7b") _
                And ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & SerialNumber & ".cer") Then
            DigitalCertificateExists = True
        Else
            If ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & SerialNumber & ".cer") _
                    And ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & SerialNumber & ".p7b") _
                    And ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & SerialNumber & ".dat") Then
                'In the case of certificate of a Certification Authority, it didn't have a key for signing documents with.
                DigitalCertificateExists = True
            Else
                DigitalCertificateExists = False
            End If
        End If
    End Function

    Public Function IsDigitalCertificateValid(ByRef SerialNumber As String, Optional ByRef ReferenceDate As String = "") As Object
        If IsDigitalCertificateExpired(SerialNumber, ReferenceDate) = 0 Then
            If IsDigitalCertificateNotValid(SerialNumber, ReferenceDate) = 0 Then
                'Debemos verificar su estado de revocación.
                If IsDigitalCertificateRevoked(SerialNumber, ReferenceDate) = 0 Or IsDigitalCertificateRevoked(SerialNumber, ReferenceDate) = 3 Then
                    'El certificado es válido.
                    Return 0
                Else
                    'El certificado está revocado.
                    Return 3
                End If
            Else
                'El certificado no es válido por múltiples causas. Hay que analizar el resultado.
                Return 1
            End If
        Else
            If IsDigitalCertificateExpired(SerialNumber, ReferenceDate) = 2 Then
                'El certificado es válido pero es necesario proceder de manera inmediata a su renovación.
                Return 4
            Else
                'El certificado está caducado o no puede determinarse. Hay que analizar el caso concreto.
                Return 2
            End If
        End If
    End Function

    Public Function IsDigitalCertificateRevoked(ByRef SerialNumber As String, Optional ByRef FechaValidacion As String = "") As Short
        'Return = "0" El certificado no consta en la lista CRL del emisor. Se supone que no ha sido revocado.
        'Return = "1" El certificado consta en la lista CRL del emisor. Se supone que ha sido revocado.
        'Return = "2" El certificado no puede ser testeado.
        'Return = "3" No consta ninguna CRL del emisor.

        Dim strCertificadoEmitidoPor As String
        Dim strFechaRevocacion As String
        Dim strPKCS7Subject As String = ""
        Dim strPKCS7Issuer As String = ""
        Dim strPKCS7NotBefore As String = ""
        Dim strPKCS7NotAfter As String = ""
        Dim strPKCS7SerialNumber As String = ""
        Dim strPKCS7DatoAdicional As String = ""
        Dim strNombreFicheroCRL As String

        If FechaValidacion = "" Then FechaValidacion = Format(Today, "yyyyMMdd")

        If ObtenerDatosCertificado(SerialNumber, strPKCS7Subject, strPKCS7Issuer, strPKCS7NotAfter, strPKCS7NotBefore, strPKCS7SerialNumber, strPKCS7DatoAdicional, strCertificadoEmitidoPor) = 0 Then
            strNombreFicheroCRL = My.Application.Info.DirectoryPath & "\certificados\crls\" & strCertificadoEmitidoPor & ".dat"
            If ExisteFichero(strNombreFicheroCRL) Then
                If BuscarCertificadoEnCRL(SerialNumber, strFechaRevocacion, strCertificadoEmitidoPor) Then
                    'Hay que confrontar la fecha de revocación con la actual o la vigente.
                    If FechaValidacion > strFechaRevocacion Then
                        IsDigitalCertificateRevoked = 1
                    Else
                        'El certificado no estaba revocado en el momento de los hechos.
                        IsDigitalCertificateRevoked = 0
                    End If
                Else
                    'El certificado no estaba revocado.
                    IsDigitalCertificateRevoked = 0
                End If
            Else
                'No constaba ninguna CRL para esa Autoridad Certificadora.
                IsDigitalCertificateRevoked = 3
            End If
        Else
            IsDigitalCertificateRevoked = 2
        End If

    End Function

    Public Function GetDigitalCertificateSerialNumber(ByRef GLNCertificateOwner As String) As String
        'Return es el serial number en formato hexadecimal.

        If ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & GLNCertificateOwner & ".gln") Then
            FileOpen(1, My.Application.Info.DirectoryPath & "\Certificados\CertificadosPropios\" & GLNCertificateOwner & ".gln", OpenMode.Input)
            GetDigitalCertificateSerialNumber = LineInput(1)
            FileClose(1)
        End If

        If GetDigitalCertificateSerialNumber = "" Then
            If ExisteFichero(My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & GLNCertificateOwner & ".gln") Then
                FileOpen(1, My.Application.Info.DirectoryPath & "\Certificados\CertificadosExternos\" & GLNCertificateOwner & ".gln", OpenMode.Input)
                GetDigitalCertificateSerialNumber = LineInput(1)
                FileClose(1)
            End If
        End If
    End Function

End Class
