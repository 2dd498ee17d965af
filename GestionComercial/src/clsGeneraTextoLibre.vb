Option Strict Off
Option Explicit On
<System.Runtime.InteropServices.ProgIdAttribute("clsGeneraTextoLibre_NET.clsGeneraTextoLibre")> Public Class clsGeneraTextoLibre
	
	' **************************************************************
	' *                      Tipos constantes                      *
	' **************************************************************
	Structure TYPETEXTOLIBRE
		''' <summary>
		''' Texto is cut into 350-character chunks when written. Idioma is passed unchanged to every
		''' segment or element of the line and is empty by default.
		''' </summary>
		Dim Texto As String
		Dim Idioma As String
	End Structure
	
	' **************************************************************
	' *                      Tipos de datos                        *
	' **************************************************************
	' Líneas de texto libre
	Private DatosTextoLibreLinea() As TYPETEXTOLIBRE
	
	
	' Datos de la cabecera del documento
    Private DatosCabeceraTextoLibre As clsGeneraFactura.TYPECABECERADOCUMENTO
	
	' **************************************************************
	' *                      Variables Privadas                    *
	' **************************************************************
	'Variables y objetos EANCOM
	Private oFuncionesEANCOM As clsEANCOMFunciones
	Private oSegmentosEANCOM As clsEANCOMSegmentsD96AS3
	
	'Objeto factura XML AECOC
	Private oFuncionesXML As clsAECOCXMLBusTerms
	Private oDatosXML As clsAECOCXMLTypes
	Private oDatosBasicosXML As clsAECOCXMLBase
	
	' **************************************************************
	' *                      Funciones de acceso                   *
	' **************************************************************
	' Definición de datos de la cabezera del documento
	Public Sub DefinirDatosCabecera(ByRef Numero As String, ByRef Funcion As String, ByRef FechaDocumento As String, ByRef GLNEmisor As String, ByRef GLNReceptor As String)
		' Guardamos los datos del documento en el objeto
		DatosCabeceraTextoLibre.Numero = Numero
		DatosCabeceraTextoLibre.GLNEmisor = GLNEmisor
		DatosCabeceraTextoLibre.GLNReceptor = GLNReceptor
		DatosCabeceraTextoLibre.Funcion = Funcion
		' TipoMensaje is set only here, so DefinirDatosCabecera must be called before
		' GeneraGENRALEANCOMD96A for BGM to carry "14E".
		DatosCabeceraTextoLibre.FechaDocumento = FechaDocumento
		' Valores por defecto
		DatosCabeceraTextoLibre.TipoMensaje = "14E"
	End Sub
	
	
	' Anyade una línea de texto libre
	'
	Public Sub AnadirTextoLibreLinea(ByRef Texto As String, Optional ByRef Idioma As String = "")
		' Index 0 is never filled and lines are stored from 1, so UBound equals the number of
		' lines added. Repeated texts are kept, in the order they were added.
		ReDim Preserve DatosTextoLibreLinea(UBound(DatosTextoLibreLinea) + 1)
		DatosTextoLibreLinea(UBound(DatosTextoLibreLinea)).Idioma = Idioma
		DatosTextoLibreLinea(UBound(DatosTextoLibreLinea)).Texto = Texto
	End Sub

    ' Función que genera el fichero EANCOM 96A de texto libre (Recepción de mensaje de montaje de productos)
    '
    Public Function GeneraGENRALEANCOMD96A(ByRef NombreFichero As String) As Short
        ' Variables auxiliares
        Dim Puntero As Integer
        ' This is a 14-digit timestamp (yyyyMMddHHmmss), not the document number. It serves as the
        ' UNB and UNZ interchange reference and as part of the file name, so two documents
        ' generated within the same second get the same name.
        Dim NumeroUNB As String

        ' Obtenemos los datos generales del documento
        ' Damos por hecho que el Numero de documento sera unico por lo que lo utlizaremos para generar un
        ' nombre unico para el documento
        NumeroUNB = Format(Today, "yyyyMMdd") & Format(TimeOfDay, "HHmmss")

        ' Generamos las cabeceras del documento
        NombreFichero = CrearTextoLibreEANCOMD96A(NumeroUNB, DatosCabeceraTextoLibre.GLNEmisor, DatosCabeceraTextoLibre.GLNReceptor)

        ' Llamada a la función de escritura del segmento
        With oSegmentosEANCOM
            .SegmentBGMWrite(DatosCabeceraTextoLibre.TipoMensaje, "", 9, "", _
                             DatosCabeceraTextoLibre.Numero, _
                             DatosCabeceraTextoLibre.Funcion, "")
        End With

        ' Identificación de fechas
        ' 137: Fecha del documento
        With oSegmentosEANCOM
            ' Format qualifier 102 means CCYYMMDD, so FechaDocumento must be given in that form.
            .SegmentDTMWrite("137", DatosCabeceraTextoLibre.FechaDocumento, "102")
        End With

        ' Creamos los segmentos de intervinientes
        ' Escritura de detalles del emisor MS
        ' Llamada a la función Escritura de información detallada de los intervinientes
        With oFuncionesEANCOM
            ' MS is the message sender and MR the message recipient, and both are identified only
            ' by their location code.
            .fnDatosParte("MS", DatosCabeceraTextoLibre.GLNEmisor, "", "", "", "", "", "", "", "", "")
        End With

        ' Escritura de detalles del receptor MR
        ' Llamada a la función Escritura de información detallada de los intervinientes
        With oFuncionesEANCOM
            .fnDatosParte("MR", DatosCabeceraTextoLibre.GLNReceptor, "", "", "", "", "", "", "", "", "")
        End With

        ' Detalles de Texto libre
        ' ************************************************************
        For Puntero = 1 To UBound(DatosTextoLibreLinea)
            DetalleTextoLibreEANCOMD96A(DatosTextoLibreLinea(Puntero).Texto, DatosTextoLibreLinea(Puntero).Idioma)
        Next Puntero


        ' Creamos los segmentos de cierre del documento
        CerrarTextoLibreEANCOMD96A(NumeroUNB)

        ' Returns 0 when ExisteFichero finds the file and 1 otherwise. NombreFichero comes back
        ' ByRef with the full path.
        GeneraGENRALEANCOMD96A = IIf(ExisteFichero(NombreFichero), 0, 1)
    End Function


	' *****************************************************************************************
	' *****************************************************************************************
    '
    ' Función que genera el fichero XML AECOC v1.0 de texto libre (Recepción de mensaje de montaje de productos)
    '
    ' *****************************************************************************************
    ' *****************************************************************************************
    Public Function GeneraAECOCGENRALXMLv10(ByRef NombreFichero As String) As Short
        ' Variables auxiliares
        Dim Puntero As Integer
        ' This is a 14-digit timestamp used only in the file name, so two documents generated
        ' within the same second get the same name.
        Dim NumeroUNB As String

        ' Obtenemos los datos generales del documento
        ' Damos por hecho que el Numero de documento sera unico por lo que lo utlizaremos para generar un
        ' nombre unico para el documento
        NumeroUNB = Format(Today, "yyyyMMdd") & Format(TimeOfDay, "HHmmss")

        ' Generamos las cabeceras del documento
        NombreFichero = CrearTextoLibreXMLAECOCv10(NumeroUNB, DatosCabeceraTextoLibre.GLNEmisor, _
                                DatosCabeceraTextoLibre.GLNReceptor)

        ' Identificación del documento
        With oDatosXML
            .TypedEntityIdentificationType("GENERAL_PURPOSE", "", "", "", _
                                DatosCabeceraTextoLibre.Numero, DatosCabeceraTextoLibre.GLNEmisor)
        End With

        ' Generamos los interviniente
        ' Escritura del bloque Sender
        oFuncionesXML.fnPARTYSender(DatosCabeceraTextoLibre.GLNEmisor, "", "", "", "", "", "", "", "", "")

        ' Escritura del bloque Receiver
        oFuncionesXML.fnPARTYReceiver(DatosCabeceraTextoLibre.GLNReceptor, "", "", "", "", "", "", "", "", "")


        ' Detalles de Texto libre
        ' ************************************************************
        If UBound(DatosTextoLibreLinea) > 0 Then oDatosBasicosXML.OpenElement("lineDocument", False)
        ' lineDocument is opened and closed only when there is at least one line, so an empty list
        ' writes no empty element. Both checks must stay identical or the element is left
        ' unbalanced.
        For Puntero = 1 To UBound(DatosTextoLibreLinea)
            DetalleTextoLibreXMLAECOCv10(DatosTextoLibreLinea(Puntero).Texto, DatosTextoLibreLinea(Puntero).Idioma)
        Next Puntero
        If UBound(DatosTextoLibreLinea) > 0 Then oDatosBasicosXML.CloseElement("lineDocument")

        ' Creamos los segmentos de cierre del documento
        CerrarTextoLibreXMLAECOCv10()

        ' Returns 0 when ExisteFichero finds the file and 1 otherwise. NombreFichero comes back
        ' ByRef with the full path.
        GeneraAECOCGENRALXMLv10 = IIf(ExisteFichero(NombreFichero), 0, 1)
    End Function

	' ************************************************************************************************
	' ************************************************************************************************
	'
	' Funciones de creación del documento: Cabeceras, cuerpos y cierre
	'
	' ************************************************************************************************
	' ************************************************************************************************
    ' Escritura de las cabeceras del documento texto libre AECOC v1.0 XML
    '
    Private Function CrearTextoLibreXMLAECOCv10(ByRef NumeroUNB As String, ByRef GLNEmisor As String, ByRef GLNReceptor As String) As String
        ' Variables auxiliares
        Dim NombreDocumento As String

        ' Creamos el nombre del fichero destino
        NombreDocumento = My.Application.Info.DirectoryPath & "\Documentos\Generados\DOCUMENTOGENRALXML" & NumeroUNB & ".xml"

        ' Generamos la cabecera del documento
        oDatosBasicosXML.CreateAECOCXMLFile(NombreDocumento, "genralxml", Format(Now, "yyyy-MM-dd'T'HH:mm:ss"), "ORIGINAL")

        CrearTextoLibreXMLAECOCv10 = NombreDocumento
    End Function

	' ************************************************************************************************
	' ************************************************************************************************
    '
    ' Detalles de texto libre AECOC
    Private Sub DetalleTextoLibreXMLAECOCv10(ByVal Texto As String, Optional ByVal Idioma As String = "")
        ' Variables auxiliares
        Dim Puntero As Integer
        Dim Aux As String

        ' Entramos en el bucle de detalle
        Puntero = 1
        ' Puntero = 1 forces the first pass, so a line of 350 characters or fewer, even an empty
        ' one, always yields exactly one free text element.
        Do Until Not (Len(Texto) > 0 Or Puntero = 1)
            ' Incrementamos el puntero
            Puntero = Puntero + 1

            ' Obtenemos el dato a escribir
            Aux = Left(Texto, 350)

            ' Truncamos el texto orinal dependiendo del tamaño
            If Len(Texto) > 350 Then
                Texto = Right(Texto, Len(Texto) - 350)
            Else
                Texto = ""
            End If

            'Creamos el segmento free text
            ' Llamada a la función de escritura de "Free text" de texto libre AECOC XML
            oDatosXML.FreeTextType("AAI", Idioma, Aux)

        Loop

    End Sub


	' ************************************************************************************************
	' ************************************************************************************************
    '
    ' Cierre del fichero de textolibre
    Private Sub CerrarTextoLibreXMLAECOCv10()
        oDatosBasicosXML.CloseAECOCXMLFile("genralxml")
    End Sub

	' ************************************************************************************************
	' ************************************************************************************************
	'
	' Funciones de creación del documento: Cabeceras, cuerpos y cierre
	'
	' ************************************************************************************************
	' ************************************************************************************************
    ' Escritura de las cabeceras del documento texto libre
    '
    Private Function CrearTextoLibreEANCOMD96A(ByRef NumeroUNB As String, ByRef GLNEmisor As String, ByRef GLNReceptor As String) As String
        ' Variables auxiliares
        Dim NombreDocumento As String

        ' Creamos el nombre del fichero destino
        NombreDocumento = My.Application.Info.DirectoryPath & "\Documentos\Generados\DOCUMENTOGENRAL" & NumeroUNB & ".edi"

        ' Generamos la cabecera del documento
        oSegmentosEANCOM.CreateDocument(NombreDocumento)

        ' Escritura del segmento UNB (Cabecera de intercambio)
        With oSegmentosEANCOM
            ' This is syntax level UNOC, version 3. Qualifier "14" marks the sender and receiver
            ' identifiers as EAN location codes (GLN).
            .SegmentUNBWrite("UNOC", "3", GLNEmisor, "14", "", GLNReceptor, "14", "", _
                    Format(Today, "yyMMdd"), Format(TimeOfDay, "HHmm"), NumeroUNB, _
                    "", "", "", "", "", "", "")
        End With

        ' Creamos el segmento que identifica el mensaje
        ' UNH: Cabecera de mensaje
        ' Llamada a la función de escritura del segmento
        With oSegmentosEANCOM
            ' This is message reference "1", type GENRAL, directory D 96A of agency UN, with
            ' association code EAN003.
            .SegmentUNHWrite("1", "GENRAL", "D", "96A", "UN", "EAN003", "", "", "")
        End With

        CrearTextoLibreEANCOMD96A = NombreDocumento
    End Function

	' ************************************************************************************************
	' ************************************************************************************************
	'
	' Detalles de texto libre
	'
	' *************************************************************************************************
    '
    Private Sub DetalleTextoLibreEANCOMD96A(ByVal Texto As String, Optional ByVal Idioma As String = "")
        ' Variables auxiliares
        Dim Puntero As Integer
        Dim Aux As String
        Dim Aux1 As String
        Dim Aux2 As String
        Dim Aux3 As String
        Dim Aux4 As String
        Dim Aux5 As String

        ' Entramos en el bucle de detalle
        Puntero = 1
        ' Puntero = 1 forces the first pass, so a line of 350 characters or fewer, even an empty
        ' one, always yields exactly one FTX segment.
        Do Until Not (Len(Texto) > 0 Or Puntero = 1)
            ' Incrementamos el puntero
            Puntero = Puntero + 1

            ' Obtenemos el dato a escribir
            Aux = Left(Texto, 350)

            ' Truncamos el texto orinal dependiendo del tamaño
            If Len(Texto) > 350 Then
                Texto = Right(Texto, Len(Texto) - 350)
            Else
                Texto = ""
            End If

            ' Dividimos el texto a escribir según el tamaño de cada línea
            'Listas de 70
            Aux1 = Left(Aux, 70)
            ' FTX carries up to five free-text components of 70 characters each, hence the
            ' 350-character chunk. Mid returns "" past the end, so a 100-character chunk puts 70
            ' characters in Aux1 and 30 in Aux2 and leaves the rest empty.
            Aux2 = Mid(Aux, 71, 70)
            Aux3 = Mid(Aux, 141, 70)
            Aux4 = Mid(Aux, 211, 70)
            Aux5 = Mid(Aux, 281, 70)

            ' Escritura de los datos
            With oSegmentosEANCOM
                .SegmentFTXWrite("AAI", "", "", "", "", Aux1, Aux2, Aux3, Aux4, Aux5, Idioma)
            End With

        Loop

    End Sub

	' ************************************************************************************************
	' ************************************************************************************************
    '
    ' Cierre del fichero de textolibre
    Private Sub CerrarTextoLibreEANCOMD96A(ByRef NumeroUNB As String)
        ' Escritura del segmento UNT (Cola del Mensaje)
        With oSegmentosEANCOM
            ' UNT counts the segments from UNH to UNT inclusive, and the +1 adds the UNT itself.
            ' The "1" must match the message reference written in UNH.
            .SegmentUNTWrite(CStr(oSegmentosEANCOM.NumberOfSegments + 1), "1")
        End With

        ' Escritura del segmento UNZ (Cola de Intercambio)
        With oSegmentosEANCOM
            ' The "1" is the number of messages in the interchange, and NumeroUNB must repeat the
            ' reference written in UNB.
            .SegmentUNZWrite("1", NumeroUNB)
        End With

        ' This must stay the last step, after UNZ, because nothing can be written to file number 1
        ' once it is closed.
        FileClose(1)
    End Sub

    ''' <summary>
    ''' This leaves only the unused slot 0, so UBound is 0 and both generators write no text lines
    ''' until AnadirTextoLibreLinea is called.
    ''' </summary>
    Private Sub Class_Initialize_Renamed()
        ' Inicializar los arrays
        ReDim DatosTextoLibreLinea(0)
    End Sub
    ''' <summary>
    ''' The helper objects must exist before any generator runs. The header and lines are never
    ''' reset, so calling both generators on one instance writes the same data twice.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        oFuncionesXML = New clsAECOCXMLBusTerms
        oDatosXML = New clsAECOCXMLTypes
        oDatosBasicosXML = New clsAECOCXMLBase
        oFuncionesEANCOM = New clsEANCOMFunciones
        oSegmentosEANCOM = New clsEANCOMSegmentsD96AS3
        Class_Initialize_Renamed()
    End Sub
End Class
