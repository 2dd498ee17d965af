Module modPadding

    Public Function PaddingISO97962Schema2Generation(ByRef InputStream As String, ByRef AlgoritmoHash As String, ByRef LongitudClave As String) As String
        Dim m As String 'DATOS NECESARIOS PARA EL FIRMADO DE DATOS (PAYLOAD)
        Dim EM As String 'DATOS FIRMADOS MAS PADDING 
        Dim DB, maskedDB As String
        Dim ID As String
        Dim LongBytesID As Short
        Dim StringLongitudM As String
        Dim DBMask As String
        Dim EMHash As String
        Dim Lh As Short
        Dim Length_ As Short
        Dim alfa As String
        Dim Padding As String
        Dim LenBitsData, LenBitsData64 As Short
        Dim DatosHash, AAA As String

        'ANTES DE SEGUIR PONEMOS LA CLAVE DEL CERTIFICADO FIRMAAndTrySIGN_PKSC7 EN BITS (LA LONGITUD DEL MODULO)
        Dim Kbit, Bytes_service_providers_message, octetos_hash_value, BytesMaskedDB, PaddingBits As Short
        Dim datos As String

        Kbit = Val(LongitudClave)
        'ESPECIFICAMOS LAS CABECERAS QUE VAN EN CRUDO -> BB PARA SHA y CC PARA RIPEMD160
        Bytes_service_providers_message = 2
        'Longitud del Hash value
        octetos_hash_value = 160
        'ALFA ,CABECERA QUE ID PARA EL CASO CONCRETO DE FCC NO VA BIEN CON LA DEL FIRMADO PKCS1 V 1.5
        If AlgoritmoHash = "SHA1" Then
            alfa = "33CC"
        End If
        If AlgoritmoHash = "RIPEMD160" Then
            alfa = "31CC"
        End If

        'Longitud bits de relleno
        Lh = 160 'ya que es la longitud Risultante del Hash RIPEMD o SHA1 que son los que pueden utilizarse
        PaddingBits = (1 - Kbit) Mod 8 + 8 ' ES DE ORDEN IGUAL A  MOD 8 (SEGUN EL ART 9.2 DE LA ISO 97962

        Length_ = ((Kbit - Lh) - octetos_hash_value) - 8 * Bytes_service_providers_message - 2 'Cuantos bits debe ocupar el valor de m


        'GENERACION DE PAYLOAD ,CABECERA ID Y HASH DEL PAYLOAD

        'Cogemos el payload y el resto de datos a firmar
        m = InputStream

        datos = m
        DB = Left(datos, Int(Length_ / 8))
        LongBytesID = Len(DB)
        EM = Right(datos, Len(datos) - Int(Length_ / 8))

        Dim BytesRelleno(CInt(octetos_hash_value / 8) - 1) As Byte
        Using Generador As New System.Security.Cryptography.RNGCryptoServiceProvider()
            Generador.GetBytes(BytesRelleno)
        End Using
        For Each ByteRelleno As Byte In BytesRelleno
            Padding = Padding + Chr(ByteRelleno)
        Next

        'conversion de la longitud del segmento de datos en binario 
        LenBitsData = Len(DB) * 8
        LenBitsData64 = 64
        StringLongitudM = ConvertBitString(LenBitsData, LenBitsData64)

        'obtenemos el hash del campo datos (m)
        EMHash = Hash(EM, AlgoritmoHash)
        EMHash = DeFilterHEX(EMHash)
        'Le meto el string del hash y relleno
        DatosHash = StringLongitudM & DB & EMHash & Padding
        ID = Hash(DatosHash, AlgoritmoHash)

        'GENERACION DE DATA BLOCK JUNTO A OTROS DATOS NECESARIOS.
        'CASO PARTICULAR PARA EL CASO DEL GLOBAL EANCOM cabecera = 01
        Dim Cabecera As String
        Cabecera = "01"

        DBMask = Cabecera & FilterHEX(DB) & FilterHEX(Padding) & ID & alfa
        'CALCULO DE LA MASCARA 

        BytesMaskedDB = ((Kbit + 1) - Lh - 8 * Bytes_service_providers_message - 1)
        AAA = MaskGeneration(ID, BytesMaskedDB, Lh, AlgoritmoHash)

        maskedDB = MascaraXor(DBMask, AAA, PaddingBits)
        'CREACION DE LA SALIDA
        PaddingISO97962Schema2Generation = maskedDB & ID & alfa
        Exit Function
    End Function

    Public Function PaddingISO97962Schema2Validation(ByRef InputStream As String, ByRef F_Recovered As String, ByRef NumeroCertificado As String, Optional ByRef HashDocEANCOM As String = "") As Boolean

        'MENSAJE PRIVADO :

        'MENSAJE =m || PADDING [ m || HASH [m] ||ID]
        'RECUPERADO [ m ID y HASH ]

        Dim DBHash, DBMask, BitsData, Hash_Data, Data_block As String
        Dim data_, maskeddata_, Algoritmo_hash, hash_coded_data, DBHash1 As String
        Dim EM As String
        Dim StringLongitudM, AAA, MaskedBits, alfa3 As String
        '   *****************************************************************************************
        '   'RECUPERACION DE PARAMETROS NECESARIOS
        Dim ModuloBits As String
        Dim Kbit, octetos_hash_value, Length_, maskedDBlength, BytesData, PaddingBits, HashLen, PosicionID3, PosicionID4 As Short

        'ANTES DE SEGUIR PONEMOS LA CLAVE DEL CERTIFICADO FIRMAAndTrySIGN_PKSC7 EN BITS
        'Obtenemos la info del certificado
        Dim DatosUsuario As String = ""
        Dim NumeroSerieCertificado As String = ""
        Dim Emisor As String = ""
        Dim Sujeto As String = ""
        Dim FechaInicio As String = ""
        Dim FechaFin As String = ""

        ObtenerDatosCertificado(NumeroCertificado, ModuloBits, DatosUsuario, NumeroSerieCertificado, Emisor, Sujeto, FechaInicio, FechaFin)
        Kbit = Val(ModuloBits)

        'Longitud del Hash value
        octetos_hash_value = 160

        'Longitud bits de relleno
        PaddingBits = (1 - Kbit) Mod 8 + 8 ' ES DE ORDEN IGUAL A  MOD 8 (SEGUN EL ART 9.2 DE LA ISO 97962)

        '   *****************************************************************************************
        'PASAMOS EL VALOR DE LA ENTREGA AL FORMATO HEXADECIMAL
        data_ = F_Recovered
        maskeddata_ = FilterHEX(data_)
        'separamos los campos 
        If Right(maskeddata_, 2) = "BC" Then
            alfa3 = "BC"
            Algoritmo_hash = HashDocEANCOM
            PosicionID3 = 1
        Else
            alfa3 = Right(maskeddata_, 4)
            PosicionID3 = 2
            If alfa3 = "33CC" Then
                Algoritmo_hash = "SHA1"
            End If

            If alfa3 = "31CC" Then
                Algoritmo_hash = "RIPEMD160"
            End If
        End If

        If alfa3 = "33CC" Or alfa3 = "31CC" Or (alfa3 = "BC" And Algoritmo_hash <> "") Then


            'A PARTIR DE AQUI SE DESENCRIPTA EL MENSAJE*****************************************************

            'CALCULO VARIABLES NECESARIAS PARA EL DESENCRIPTADO
            Length_ = ((Kbit - octetos_hash_value) - octetos_hash_value) - 8 * PosicionID3 - 2 'cuantos bits debe ocupar el valor de m
            maskedDBlength = ((Kbit + 1) - octetos_hash_value - 8 * PosicionID3 - 1)

            'EXTRAIGO LA INFORMACIÓN ENCRIPTADA
            data_ = InputStream
            BitsData = data_
            Data_block = Left(BitsData, Int(Length_ / 8))
            BytesData = Len(Data_block)
            Hash_Data = Right(BitsData, Len(BitsData) - Int(Length_ / 8))
            DBMask = Left(maskeddata_, maskedDBlength / 8 * 2)
            MaskedBits = Mid(maskeddata_, maskedDBlength / 8 * 2 + 1, octetos_hash_value / 4)
            AAA = MaskGeneration(MaskedBits, maskedDBlength, octetos_hash_value, Algoritmo_hash)
            DBHash = MascaraXor(DBMask, AAA, PaddingBits)
            'despues calculo el valor de resto
            hash_coded_data = Right(DBHash, octetos_hash_value / 8 * 2)
            data_ = Mid(DBHash, 3, Len(DBHash) - octetos_hash_value / 8 * 2 - 2)
            'QUITO LA CABECERA
            'QUITO 1 OCTETO DEL PADDING (LA CABECERA)

            'BUSCAMOS EL HASH
            PosicionID4 = Len(data_) / 2 * 8

            HashLen = 64
            StringLongitudM = ConvertBitString(PosicionID4, HashLen)
            DBHash1 = Hash(Hash_Data, Algoritmo_hash)
            DBHash1 = DeFilterHEX(DBHash1)
            DBHash = StringLongitudM & DeFilterHEX(data_) & DBHash1 & DeFilterHEX(hash_coded_data)
            EM = Hash(DBHash, Algoritmo_hash)

            DBHash = StringLongitudM & DeFilterHEX(data_) & DBHash1 & DeFilterHEX(hash_coded_data)

            If Hash(DBHash, Algoritmo_hash) = MaskedBits Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    Public Function MaskGeneration(ByRef Z As String, ByRef Ln As Short, ByRef Lh As Short, ByRef AlgoritmoHash As String) As String
        Dim T, HashTotal_Hex, HashTotal As String
        Dim counter As Short
        Do While counter < (Ln / Lh)
            T = ConvertBitString(counter, 32)
            HashTotal_Hex = FilterHEX(HashTotal)
            HashTotal = DeFilterHEX(HashTotal_Hex & Hash(DeFilterHEX(Z) & T, AlgoritmoHash))
            counter = counter + 1
        Loop
        MaskGeneration = FilterHEX(Left(HashTotal, Ln / 8)) 'EN FUNCION DE LA LONGITUD DE DB
    End Function

    Public Function MascaraXor(ByRef D As String, ByRef N As String, ByRef Delta As Short) As String
        Dim S, Sxor, Mascara As String
        Dim counter As Short

        For counter = 1 To 8
            If counter <= Delta Then
                S = S & "0"
            Else
                S = S & "1"
            End If
        Next

        Mascara = Hex(BinarioADecimal(S))

        For counter = 1 To Len(N)
            Sxor = Sxor & Hex(CLng("&H" & Mid(D, counter, 1)) Xor CLng("&H" & Mid(N, counter, 1)))
            If counter = 2 Then
                Sxor = Hex(CLng("&H" & Sxor) And CLng("&H" & Mascara))
            End If
        Next

        If Len(Sxor) Mod 2 = 1 Then
            Sxor = "0" & Sxor
        End If

        MascaraXor = Sxor
        Exit Function

    End Function

    Public Function ConvertBitString(ByRef x As Short, ByRef l As Short) As String
        Dim valor As Short
        Dim ex2 As String
        ex2 = DecimalABinario(x)
        Do While Len(ex2) < l
            ex2 = "0" & ex2
        Loop

        For valor = 1 To l / 8
            ConvertBitString = ConvertBitString & Chr(BinarioADecimal(Left(ex2, 8)))
            ex2 = Right(ex2, Len(ex2) - 8)
        Next
    End Function

End Module
