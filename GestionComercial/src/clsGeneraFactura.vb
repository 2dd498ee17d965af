' Collects the data of one invoice through a series of Definir and Anadir calls, then writes it
' out as an EANCOM INVOIC EDI file in a D93A or D96A variant, or as an AECOC XML invoice. The
' header and the totals are single structures that each Definir call overwrites; parties, payment
' terms, global discounts, global taxes and lines are dynamic arrays whose slot 0 is left empty by
' the constructor and which grow by one element per Anadir call. A generator must run after the
' data is stored: it creates the file in the folder passed in NombreFichero, walks the stored data
' in a fixed segment or element order through the helper objects, closes the file and returns 1 if
' the file exists afterwards, otherwise 0. The stored data is never cleared by this class, so a
' second generation on the same instance reuses it, and the EDI line counter carries on from where
' the previous run stopped.
Option Strict Off
Option Explicit On
Imports System.Xml


''' <summary>
''' The ProgId attribute registers the class for COM clients under that name; creating it from COM
''' goes through the public parameterless constructor at the end of the class, which also prepares
''' the arrays.
''' </summary>
<System.Runtime.InteropServices.ProgId("clsGeneraFactura_NET.clsGeneraFactura")> Public Class clsGeneraFactura
    '******************************************************************************************
    '* Objetivo: Crear facturas EDI según el standard
    '*
    '*
    '******************************************************************************************
    '***********************************
    ' PROPIEDADES PRIVADAS DE LA CLASE
    '***********************************
    ' Tipos de datos utilizados para almacenar la información de la factura

    Structure TYPECABECERADOCUMENTO
        ''' <summary>
        ''' GLNEmisor and GLNReceptor are used only for the UNB interchange header of the EDI file;
        ''' the XML output takes every party from DatosPartesInvolucradas instead.
        ''' </summary>
        Dim GLNEmisor As String 'Empresa que emite la factura
        Dim GLNReceptor As String 'Empresa Destinataria de la factura
        ''' <summary>
        ''' In EDI it is the first element of BGM as stored; in XML it is first translated with
        ''' ConvertirCodigo using the table name "DE1001".
        ''' </summary>
        Dim TipoMensaje As String 'Versión DEMADV Tipo Mensaje
        ''' <summary>
        ''' Only the EDI header writes Numero (in BGM); the XML generator does not read it, and the
        ''' file names use NFactura or the timestamp, never this field.
        ''' </summary>
        Dim Numero As String 'Numérico de referencia
        Dim Funcion As String 'Código de función
        ''' <summary>
        ''' Only the EDI header uses it, as a DTM segment written when the text is not empty; the
        ''' XML generator does not read it.
        ''' </summary>
        Dim FechaDocumento As String 'Fecha de la Factura
        Dim FechaEntrega As String 'Fecha de entrega física de la mercancia
        ''' <summary>
        ''' EDI writes this text unchanged in a DTM segment, while the XML generator passes it
        ''' through ConvertirFechas first, so the same stored value must suit both uses.
        ''' </summary>
        Dim FechaEfectivaServicio As String
        Dim NumeroPedido As String 'Número de referencia del pedido
        Dim NumeroAlbaran As String
        Dim NumeroFacturaRectificada As String
        Dim NumeroContrato As String
        ''' <summary>
        ''' When not empty, the EDI header adds a PAI segment with this value as its third element;
        ''' the XML generator ignores it.
        ''' </summary>
        Dim MetodoPago As String
        ''' <summary>
        ''' An empty value is replaced by "EUR" inside the stored header by every generator before
        ''' use, so later generations on the same object also see "EUR".
        ''' </summary>
        Dim Divisa As String
    End Structure
    'Datos del pago estimado
    Structure TYPECONDICIONESDEPAGO
        ''' <summary>
        ''' One element per AnadirPlazoDePago call; only the EDI generators read this array, and the
        ''' number of stored terms decides the qualifier sent with every term.
        ''' </summary>
        Dim NumeroPeriodos As String
        Dim TipoPeriodo As String
        Dim Evento As String
        Dim FechaVencimiento As String
        Dim Importe As String
    End Structure
    'Descuentos globales
    Structure TYPEDESCUENTOSGLOBALES
        ''' <summary>
        ''' These five fields go in this order to fnDescuentosYCargos in EDI and to
        ''' fnALLOWANCECHARGEAllowanceChargeType in XML, where DtoCarGlob is first translated with
        ''' ConvertirCodigo("DE5463", ...).
        ''' </summary>
        Dim DtoCarGlob As String
        Dim SecDtoCarGlob As String
        Dim TipoDtoCarGlob As String
        Dim PorDtoCarGlob As String
        Dim ImpDtoCarGlob As String
    End Structure
    'Impuestos globales
    Structure TYPEIMPUESTOSGLOBALES
        ''' <summary>
        ''' In XML, TipoImpuesto picks the writer: only "EXT", "VAT", "ACT", "ENV", "IGI" and "RE"
        ''' are emitted and any other value is dropped; the EDI generators pass every entry to
        ''' fnImpuestos whatever its type.
        ''' </summary>
        Dim TipoImpuesto As String
        Dim TasaImpuesto As String
        Dim BIImpuesto As String
        Dim ImporteImpuesto As String
    End Structure
    'Partes involucradas
    Structure TYPEPARTESINVOLUCRADAS
        ''' <summary>
        ''' Codigo is the role key: the EDI generators write every entry in insertion order, while
        ''' the XML generator looks up only SCO, BCO, SU, BY, PE, PR, IV and II and uses the first
        ''' match of each.
        ''' </summary>
        Dim Codigo As String
        Dim GLN As String
        Dim Nombre As String
        Dim RegistroMercantil As String
        Dim Direccion As String
        Dim Poblacion As String
        Dim CodigoPostal As String
        Dim NIF As String
        Dim Departamento As String
        ''' <summary>
        ''' PersonaContacto and Telefono reach only the XML party writers; the EDI generators pass
        ''' empty strings in their place, and DefinirPartesInvolucradas always stores them empty.
        ''' </summary>
        Dim PersonaContacto As String
        Dim Telefono As String
    End Structure
    'Importes totales
    Structure TYPEIMPORTESTOTALES
        ''' <summary>
        ''' Every total is kept as preformatted text; the EDI summary writes each one as an MOA only
        ''' when TextoNumerico does not return 0 for it, while the XML generator hands each one it
        ''' uses to its writer without a check.
        ''' </summary>
        Dim ImporteNetoTotal As String
        Dim BaseImponible As String
        Dim ImporteDescuentos As String
        Dim ImporteCargos As String
        Dim ImporteDescCarg As String
        Dim ImporteImpuestos As String
        Dim ImporteTotalAPagar As String
        ''' <summary>
        ''' ImporteBrutoTotal and SubvencionesVinculadasPrecio appear only in the EDI summary (MOA
        ''' "98" and "80A"); the XML generator does not read them.
        ''' </summary>
        Dim ImporteBrutoTotal As String
        Dim SubvencionesVinculadasPrecio As String
    End Structure
    'Datos del detalle de la factura
    Structure TYPEDETALLEDOCUMENTO
        ''' <summary>
        ''' A line holds four tax slots and five discount or charge slots plus three dedicated
        ''' amounts; AnadirLineaFactura fills every field, so unused slots hold empty strings rather
        ''' than Nothing.
        ''' </summary>
        Dim gtin As String
        Dim ReferenciaVendedor As String
        Dim ReferenciaComprador As String
        Dim Descripcion As String
        Dim CantidadPedida As String
        Dim CantidadFacturada As String
        Dim CantidadGratis As String
        Dim CantidadDevuelta As String
        Dim CantidadEntregada As String
        Dim UnidadDeMedida As String
        Dim PrecioBruto As String
        Dim PrecioNeto As String
        Dim ImporteNetoLinea As String
        ''' <summary>
        ''' Only the D96A line writer uses it, as an RFF segment with qualifier "VN" when not empty;
        ''' D93A and XML lines leave it out.
        ''' </summary>
        Dim NPedidoLinea As String
        ''' <summary>
        ''' In EDI this amount goes out as a line charge with the fixed codes "C", "1", "VEJ"; in
        ''' XML it is written through fnTAXENVTax as a tax instead.
        ''' </summary>
        Dim ImportePuntoVerde As String
        ''' <summary>
        ''' Written in both formats as an "ACT" tax with empty rate and base, separately from the
        ''' four tax slots.
        ''' </summary>
        Dim ImpuestoAlcoholes As String
        ''' <summary>
        ''' Written in both formats as a line charge with code "MD": with "C" and "1" in EDI, with
        ''' "CHARGE_GLOBAL" and "1" in XML.
        ''' </summary>
        Dim ImporteHarinasCarnicas As String
        ''' <summary>
        ''' In XML, only slots typed EXT, VAT, IGI or RE produce a tax; a slot typed ENV or ACT, or
        ''' left empty, writes nothing there, whereas the EDI writers pass all four slots to
        ''' fnImpuestos.
        ''' </summary>
        Dim TipoImpuesto1 As String
        Dim TasaImpuesto1 As String
        Dim BIImpuesto1 As String
        Dim ImporteImpuesto1 As String
        Dim TipoImpuesto2 As String
        Dim TasaImpuesto2 As String
        Dim BIImpuesto2 As String
        Dim ImporteImpuesto2 As String
        Dim TipoImpuesto3 As String
        Dim TasaImpuesto3 As String
        Dim BIImpuesto3 As String
        Dim ImporteImpuesto3 As String
        Dim TipoImpuesto4 As String
        Dim TasaImpuesto4 As String
        Dim BIImpuesto4 As String
        Dim ImporteImpuesto4 As String
        ''' <summary>
        ''' DtoCarLinN is the discount or charge indicator (translated with
        ''' ConvertirCodigo("DE5463", ...) in XML); the Sec, Tipo, Por and Imp fields of the same
        ''' slot follow in that argument order in both formats.
        ''' </summary>
        Dim DtoCarLin1 As String
        Dim SecDtoCarLin1 As String
        Dim TipoDtoCarLin1 As String
        Dim PorDtoCarLin1 As String
        Dim ImpDtoCarLin1 As String
        Dim DtoCarLin2 As String
        Dim SecDtoCarLin2 As String
        Dim TipoDtoCarLin2 As String
        Dim PorDtoCarLin2 As String
        Dim ImpDtoCarLin2 As String
        Dim DtoCarLin3 As String
        Dim SecDtoCarLin3 As String
        Dim TipoDtoCarLin3 As String
        Dim PorDtoCarLin3 As String
        Dim ImpDtoCarLin3 As String
        Dim DtoCarLin4 As String
        Dim SecDtoCarLin4 As String
        Dim TipoDtoCarLin4 As String
        Dim PorDtoCarLin4 As String
        Dim ImpDtoCarLin4 As String
        Dim DtoCarLin5 As String
        Dim SecDtoCarLin5 As String
        Dim TipoDtoCarLin5 As String
        Dim PorDtoCarLin5 As String
        Dim ImpDtoCarLin5 As String
    End Structure

    ''' <summary>
    ''' Single header record, replaced field by field on each DefinirCabeceraDocumento call and read
    ''' by every generator.
    ''' </summary>
    Dim DatosCabeceraFactura As TYPECABECERADOCUMENTO
    ''' <summary>
    ''' Single totals record, replaced by each DefinirImportesTotales call.
    ''' </summary>
    Dim DatosImportesTotales As TYPEIMPORTESTOTALES
    ''' <summary>
    ''' The arrays below start as one empty element at index 0 (constructor); each Anadir call
    ''' appends at UBound + 1, so real entries live at 1 to UBound, an empty list has UBound 0, and
    ''' every For 1 To UBound loop then runs zero times.
    ''' </summary>
    Dim DatosPartesInvolucradas() As TYPEPARTESINVOLUCRADAS
    Dim DatosCondicionesDePago() As TYPECONDICIONESDEPAGO
    Dim DatosDescuentosGlobales() As TYPEDESCUENTOSGLOBALES
    Dim DatosImpuestosGlobales() As TYPEIMPUESTOSGLOBALES
    Dim DatosLineaFactura() As TYPEDETALLEDOCUMENTO
    ''' <summary>
    ''' EDI line counter; as an Integer field it starts at 0 and is only increased, once per
    ''' LineaFacturaD93A or LineaFacturaD96A call, so a second EDI run on the same object continues
    ''' the numbering.
    ''' </summary>
    Dim NumeroLineas As Integer
    '-------------------------------------------------------------
    Dim oDatosXML As clsAECOCXMLTypes = New clsAECOCXMLTypes
    ''' <summary>
    ''' Used by the EDI line writers; both EDI generators declare a local instance with this name
    ''' for parties, payment terms, global discounts and global taxes, so those calls go through the
    ''' local instance rather than through this field.
    ''' </summary>
    Dim oFacturaEANCOMFunciones As clsEANCOMFunciones = New clsEANCOMFunciones
    ''' <summary>
    ''' Field used by LineaFacturaXMLAECOCv10 for quantities, prices, discounts, taxes and the line
    ''' amount; inside the XML generator the same name refers to a local clsAECOCXMLBase instead.
    ''' </summary>
    Dim oFacturaXMLFunciones As clsAECOCXMLBusTerms = New clsAECOCXMLBusTerms
    ''' <summary>
    ''' Creates and closes the XML file; the root name given to CreateAECOCXMLFile and
    ''' CloseAECOCXMLFile must be the same.
    ''' </summary>
    Dim oDatosXMLFuncionesBasicas As clsAECOCXMLBase = New clsAECOCXMLBase
    ''' <summary>
    ''' Every segment this class writes directly, from CreateDocument and UNB to UNT and UNZ, goes
    ''' through this one instance, which also supplies NumberOfSegments when the message is closed.
    ''' </summary>
    Dim oSegmentos As clsEANCOMSegmentsD93AS3 = New clsEANCOMSegmentsD93AS3

    'Cabecera de la factura

    Public Sub DefinirCabeceraDocumento(ByRef GLNEmisor As String, ByRef GLNReceptor As String, ByRef TipoMensaje As String, ByRef Numero As String, ByRef Funcion As String, ByRef FechaFactura As String, ByRef FechaEfectivaServicio As String, ByRef NumeroPedido As String, ByRef NumeroAlbaran As String, Optional ByRef NumeroFacturaRectificada As String = "", Optional ByRef NumeroContrato As String = "", Optional ByRef MetodoPago As String = "", Optional ByRef Divisa As String = "")
        '***************************************************************************************************
        '* Nombre función....: DefinirCabeceraDocumento
        '* Descripción.......: Almacena la cabecera del Documento
        '*
        '***************************************************************************************************
        DatosCabeceraFactura.GLNEmisor = GLNEmisor
        ' Assignments only: nothing is written until a generator runs, and a later call replaces
        ' every field, including the optional ones, which fall back to empty strings when omitted.
        DatosCabeceraFactura.GLNReceptor = GLNReceptor
        DatosCabeceraFactura.TipoMensaje = TipoMensaje
        DatosCabeceraFactura.Numero = Numero
        DatosCabeceraFactura.Funcion = Funcion
        DatosCabeceraFactura.FechaDocumento = FechaFactura
        DatosCabeceraFactura.FechaEfectivaServicio = FechaEfectivaServicio
        DatosCabeceraFactura.NumeroPedido = NumeroPedido
        DatosCabeceraFactura.NumeroAlbaran = NumeroAlbaran
        DatosCabeceraFactura.NumeroFacturaRectificada = NumeroFacturaRectificada
        DatosCabeceraFactura.NumeroContrato = NumeroContrato
        DatosCabeceraFactura.MetodoPago = MetodoPago
        DatosCabeceraFactura.Divisa = Divisa

    End Sub

    ''' <summary>
    ''' Appends exactly seven parties in the fixed order SCO, BCO, BY, SU, DP, IV, II, even when all
    ''' their values are empty, with contact and telephone empty; calling it twice appends fourteen.
    ''' PE and PR, which the XML generator looks for, can only be added through
    ''' AnadirParteInvolucrada.
    ''' </summary>
    Public Sub DefinirPartesInvolucradas(Optional ByRef GLNEmisorSCO As String = "", Optional ByRef NombreEmisorSCO As String = "", Optional ByRef RegistroMercatilEmisorSCO As String = "", Optional ByRef DireccionEmisorSCO As String = "", Optional ByRef PoblacionEmisorSCO As String = "", Optional ByRef CodigoPostalEmisorSCO As String = "", Optional ByRef NIFEmisorSCO As String = "", Optional ByRef DepartamentoEmisorSCO As String = "", Optional ByRef GLNReceptorBCO As String = "", Optional ByRef NombreReceptorBCO As String = "", Optional ByRef RegistroMercatilReceptorBCO As String = "", Optional ByRef DireccionReceptorBCO As String = "", Optional ByRef PoblacionReceptorBCO As String = "", Optional ByRef CodigoPostalReceptorBCO As String = "", Optional ByRef NIFReceptorBCO As String = "", Optional ByRef DepartamentoReceptorBCO As String = "", Optional ByRef GLNCompradorBY As String = "", Optional ByRef NombreCompradorBY As String = "", Optional ByRef RegistroMercatilCompradorBY As String = "", Optional ByRef DireccionCompradorBY As String = "", Optional ByRef PoblacionCompradorBY As String = "", Optional ByRef CodigoPostalCompradorBY As String = "", Optional ByRef NIFCompradorBY As String = "", Optional ByRef DepartamentoCompradorBY As String = "", Optional ByRef GLNVendedorSU As String = "", Optional ByRef NombreVendedorSU As String = "", Optional ByRef RegistroMercatilVendedorSU As String = "", Optional ByRef DireccionVendedorSU As String = "", Optional ByRef PoblacionVendedorSU As String = "", Optional ByRef CodigoPostalVendedorSU As String = "", Optional ByRef NIFVendedorSU As String = "", Optional ByRef DepartamentoVendedorSU As String = "", Optional ByRef GLNPuntoEntregaDP As String = "", Optional ByRef NombrePuntoEntregaDP As String = "", Optional ByRef RegistroMercatilPuntoEntregaDP As String = "", Optional ByRef DireccionPuntoEntregaDP As String = "", Optional ByRef PoblacionPuntoEntregaDP As String = "", Optional ByRef CodigoPostalPuntoEntregaDP As String = "", Optional ByRef NIFPuntoEntregaDP As String = "", Optional ByRef DepartamentoPuntoEntregaDP As String = "", Optional ByRef GLNAQuienSeFacturaIV As String = "", Optional ByRef NombreAQuienSeFacturaIV As String = "", Optional ByRef RegistroMercatilAQuienSeFacturaIV As String = "", Optional ByRef DireccionAQuienSeFacturaIV As String = "", Optional ByRef PoblacionAQuienSeFacturaIV As String = "", Optional ByRef CodigoPostalAQuienSeFacturaIV As String = "", Optional ByRef NIFAQuienSeFacturaIV As String = "", Optional ByRef DepartamentoAQuienSeFacturaIV As String = "", Optional ByRef GLNFacturadorII As String = "", Optional ByRef NombreFacturadorII As String = "", Optional ByRef RegistroMercatilFacturadorII As String = "", Optional ByRef DireccionFacturadorII As String = "", Optional ByRef PoblacionFacturadorII As String = "", Optional ByRef CodigoPostalFacturadorII As String = "", Optional ByRef NIFFacturadorII As String = "", Optional ByRef DepartamentoFacturadorII As String = "")
        '***************************************************************************************************
        '* Nombre función....: DefinirPartesInvolucradas
        '* Descripción.......: Almacena los datos del registro NAD donde se ponen los datos de la empresa 
        '*                     emisora y receptora del documento 
        '*
        '***************************************************************************************************

        AnadirParteInvolucrada("SCO", GLNEmisorSCO, NombreEmisorSCO, RegistroMercatilEmisorSCO, DireccionEmisorSCO, PoblacionEmisorSCO, CodigoPostalEmisorSCO, NIFEmisorSCO, DepartamentoEmisorSCO, "", "")
        ' The order of these calls is the order of the NAD data in EDI; XML looks each role up by
        ' code, so there the order does not matter, and the DP entry has no XML lookup at all.
        AnadirParteInvolucrada("BCO", GLNReceptorBCO, NombreReceptorBCO, RegistroMercatilReceptorBCO, DireccionReceptorBCO, PoblacionReceptorBCO, CodigoPostalReceptorBCO, NIFReceptorBCO, DepartamentoReceptorBCO, "", "")
        AnadirParteInvolucrada("BY", GLNCompradorBY, NombreCompradorBY, RegistroMercatilCompradorBY, DireccionCompradorBY, PoblacionCompradorBY, CodigoPostalCompradorBY, NIFCompradorBY, DepartamentoCompradorBY, "", "")
        AnadirParteInvolucrada("SU", GLNVendedorSU, NombreVendedorSU, RegistroMercatilVendedorSU, DireccionVendedorSU, PoblacionVendedorSU, CodigoPostalVendedorSU, NIFVendedorSU, DepartamentoVendedorSU, "", "")
        AnadirParteInvolucrada("DP", GLNPuntoEntregaDP, NombrePuntoEntregaDP, RegistroMercatilPuntoEntregaDP, DireccionPuntoEntregaDP, PoblacionPuntoEntregaDP, CodigoPostalPuntoEntregaDP, NIFPuntoEntregaDP, DepartamentoPuntoEntregaDP, "", "")
        AnadirParteInvolucrada("IV", GLNAQuienSeFacturaIV, NombreAQuienSeFacturaIV, RegistroMercatilAQuienSeFacturaIV, DireccionAQuienSeFacturaIV, PoblacionAQuienSeFacturaIV, CodigoPostalAQuienSeFacturaIV, NIFAQuienSeFacturaIV, DepartamentoAQuienSeFacturaIV, "", "")
        AnadirParteInvolucrada("II", GLNFacturadorII, NombreFacturadorII, RegistroMercatilFacturadorII, DireccionFacturadorII, PoblacionFacturadorII, CodigoPostalFacturadorII, NIFFacturadorII, DepartamentoFacturadorII, "", "")

    End Sub

    ''' <summary>
    ''' The parameter order differs from the structure: FechaVencimiento and Importe come first. One
    ''' call adds one term; two or more stored terms switch the qualifier used at generation from
    ''' "35" to "21".
    ''' </summary>
    Public Sub AnadirPlazoDePago(ByRef FechaVencimiento As String, ByRef Importe As String, ByRef NumeroPeriodos As String, ByRef TipoPeriodo As String, ByRef Evento As String)
        '***************************************************************************************************
        '* Nombre función....: AnadirPlazoDePago
        '* Descripción.......: Almacena los datos de los plazos de pago en la matriz DatosCondicionesDePago
        '*
        Dim IndiceTemporal As Short
        ' ReDim Preserve copies the existing elements into an array one larger; it relies on the
        ' constructor having created element 0, because UBound of an array that is still Nothing
        ' would throw.
        ReDim Preserve DatosCondicionesDePago(UBound(DatosCondicionesDePago) + 1)
        IndiceTemporal = UBound(DatosCondicionesDePago)
        DatosCondicionesDePago(IndiceTemporal).FechaVencimiento = FechaVencimiento
        DatosCondicionesDePago(IndiceTemporal).Importe = Importe
        DatosCondicionesDePago(IndiceTemporal).NumeroPeriodos = NumeroPeriodos
        DatosCondicionesDePago(IndiceTemporal).TipoPeriodo = TipoPeriodo
        DatosCondicionesDePago(IndiceTemporal).Evento = Evento
    End Sub

    ''' <summary>
    ''' Public entry for any role code, including codes DefinirPartesInvolucradas never adds (PE,
    ''' PR) and with contact details, which only XML uses. Duplicates are not checked: for a
    ''' repeated code EDI writes every copy, while XML uses the first one stored.
    ''' </summary>
    Public Sub AnadirParteInvolucrada(ByRef Codigo As String, ByRef GLN As String, ByRef Nombre As String, ByRef RegistroMercantil As String, ByRef Direccion As String, ByRef Poblacion As String, ByRef CodigoPostal As String, ByRef NIF As String, ByRef Departamento As String, ByRef PersonaContacto As String, ByRef Telefono As String)
        '***************************************************************************************************
        '* Nombre función....: AnadirParteInvolucrada
        '* Descripción.......: Almacena los datos de la partes involucradas partes en la matriz DatosPartesInvolucradas
        '*
        '***************************************************************************************************
        Dim IndiceTemporal As Short 'Variable auxiliar para el cálculo de índices
        ' IndiceTemporal is a Short, so this pattern holds only up to index 32767; beyond that the
        ' assignment from UBound would overflow.
        ReDim Preserve DatosPartesInvolucradas(UBound(DatosPartesInvolucradas) + 1)
        IndiceTemporal = UBound(DatosPartesInvolucradas)
        DatosPartesInvolucradas(IndiceTemporal).Codigo = Codigo
        DatosPartesInvolucradas(IndiceTemporal).GLN = GLN
        DatosPartesInvolucradas(IndiceTemporal).Nombre = Nombre
        DatosPartesInvolucradas(IndiceTemporal).RegistroMercantil = RegistroMercantil
        DatosPartesInvolucradas(IndiceTemporal).Direccion = Direccion
        DatosPartesInvolucradas(IndiceTemporal).Poblacion = Poblacion
        DatosPartesInvolucradas(IndiceTemporal).CodigoPostal = CodigoPostal
        DatosPartesInvolucradas(IndiceTemporal).NIF = NIF
        DatosPartesInvolucradas(IndiceTemporal).Departamento = Departamento
        DatosPartesInvolucradas(IndiceTemporal).PersonaContacto = PersonaContacto
        DatosPartesInvolucradas(IndiceTemporal).Telefono = Telefono

    End Sub

    ''' <summary>
    ''' Unlike the other Anadir methods it re-evaluates UBound for each field instead of keeping the
    ''' index in a variable; every assignment still lands on the newly added last element.
    ''' </summary>
    Public Sub AnadirDescuentoGlobales(ByRef DtoCarGlob As String, ByRef SecDtoCarGlob As String, ByRef TipoDtoCarGlob As String, ByRef PorDtoCarGlob As String, ByRef ImpDtoCarGlob As String)
        '***************************************************************************************************
        '* Nombre función....: AnadirDescuentoGlobales
        '* Descripción.......: Almacena los datos de los Descuentos Globales
        '*
        '***************************************************************************************************

        ReDim Preserve DatosDescuentosGlobales(UBound(DatosDescuentosGlobales) + 1)
        DatosDescuentosGlobales(UBound(DatosDescuentosGlobales)).DtoCarGlob = DtoCarGlob
        DatosDescuentosGlobales(UBound(DatosDescuentosGlobales)).SecDtoCarGlob = SecDtoCarGlob
        DatosDescuentosGlobales(UBound(DatosDescuentosGlobales)).TipoDtoCarGlob = TipoDtoCarGlob
        DatosDescuentosGlobales(UBound(DatosDescuentosGlobales)).PorDtoCarGlob = PorDtoCarGlob
        DatosDescuentosGlobales(UBound(DatosDescuentosGlobales)).ImpDtoCarGlob = ImpDtoCarGlob

    End Sub

    ''' <summary>
    ''' Each call adds one global tax; EDI writes it whatever its type, XML only when TipoImpuesto
    ''' is one of the six codes it groups by.
    ''' </summary>
    Public Sub AnadirImpuestosGlobales(ByRef TipoImpuesto As String, ByRef TasaImpuesto As String, ByRef BIImpuesto As String, ByRef ImporteImpuesto As String)
        '***************************************************************************************************
        '* Nombre función....: AnadirImpuestosGlobales
        '* Descripción.......: Almacena los datos de los impuestos totales en la matriz DatosImpuestosGlobales
        '*
        '***************************************************************************************************
        Dim IndiceTemporal As Short 'Variable auxiliar para el cálculo de índices
        ReDim Preserve DatosImpuestosGlobales(UBound(DatosImpuestosGlobales) + 1)
        IndiceTemporal = UBound(DatosImpuestosGlobales)
        DatosImpuestosGlobales(IndiceTemporal).TipoImpuesto = TipoImpuesto
        DatosImpuestosGlobales(IndiceTemporal).TasaImpuesto = TasaImpuesto
        DatosImpuestosGlobales(IndiceTemporal).BIImpuesto = BIImpuesto
        DatosImpuestosGlobales(IndiceTemporal).ImporteImpuesto = ImporteImpuesto

    End Sub

    ''' <summary>
    ''' Replaces the whole totals record; the two optional amounts become empty strings when
    ''' omitted, and the EDI summary leaves out any amount for which TextoNumerico returns 0.
    ''' </summary>
    Public Sub DefinirImportesTotales(ByRef ImporteNetoTotal As String, ByRef BaseImponible As String, ByRef ImporteDescuentos As String, ByRef ImporteCargos As String, ByRef ImporteDescCarg As String, ByRef ImporteImpuestos As String, ByRef ImporteTotalAPagar As String, Optional ByRef ImporteBrutoTotal As String = "", Optional ByRef SubvencionesVinculadasPrecio As String = "")
        '***************************************************************************************************
        '* Nombre función....: DefinirImportesTotales
        '* Descripción.......: Almacena los Importes Totales
        '*
        '***************************************************************************************************
        DatosImportesTotales.ImporteNetoTotal = ImporteNetoTotal
        DatosImportesTotales.BaseImponible = BaseImponible
        DatosImportesTotales.ImporteDescuentos = ImporteDescuentos
        DatosImportesTotales.ImporteCargos = ImporteCargos
        DatosImportesTotales.ImporteDescCarg = ImporteDescCarg
        DatosImportesTotales.ImporteImpuestos = ImporteImpuestos
        DatosImportesTotales.ImporteTotalAPagar = ImporteTotalAPagar
        DatosImportesTotales.ImporteBrutoTotal = ImporteBrutoTotal
        DatosImportesTotales.SubvencionesVinculadasPrecio = SubvencionesVinculadasPrecio
    End Sub

    ''' <summary>
    ''' NPedidoLinea is ByVal while the other parameters are ByRef; since nothing is assigned back
    ''' to any parameter here, callers see no difference. The line is only stored; numbering and
    ''' formatting happen at generation time.
    ''' </summary>
    Public Sub AnadirLineaFactura(ByRef gtin As String, ByRef ReferenciaVendedor As String, ByRef ReferenciaComprador As String, ByRef Descripcion As String, ByRef CantidadPedida As String, ByRef CantidadFacturada As String, ByRef CantidadGratis As String, ByRef CantidadDevuelta As String, ByRef CantidadEntregada As String, ByRef UnidadDeMedida As String, ByRef PrecioBruto As String, ByRef PrecioNeto As String, ByRef ImporteNetoLinea As String, ByVal NPedidoLinea As String, Optional ByRef ImportePuntoVerde As String = "", Optional ByRef ImpuestoAlcoholes As String = "", Optional ByRef ImporteHarinasCarnicas As String = "", Optional ByRef TipoImpuesto1 As String = "", Optional ByRef TasaImpuesto1 As String = "", Optional ByRef BIImpuesto1 As String = "", Optional ByRef ImporteImpuesto1 As String = "", Optional ByRef TipoImpuesto2 As String = "", Optional ByRef TasaImpuesto2 As String = "", Optional ByRef BIImpuesto2 As String = "", Optional ByRef ImporteImpuesto2 As String = "", Optional ByRef TipoImpuesto3 As String = "", Optional ByRef TasaImpuesto3 As String = "", Optional ByRef BIImpuesto3 As String = "", Optional ByRef ImporteImpuesto3 As String = "", Optional ByRef TipoImpuesto4 As String = "", Optional ByRef TasaImpuesto4 As String = "", Optional ByRef BIImpuesto4 As String = "", Optional ByRef ImporteImpuesto4 As String = "", Optional ByRef DtoCarLin1 As String = "", Optional ByRef SecDtoCarLin1 As String = "", Optional ByRef TipoDtoCarLin1 As String = "", Optional ByRef PorDtoCarLin1 As String = "", Optional ByRef ImpDtoCarLin1 As String = "", Optional ByRef DtoCarLin2 As String = "", Optional ByRef SecDtoCarLin2 As String = "", Optional ByRef TipoDtoCarLin2 As String = "", Optional ByRef PorDtoCarLin2 As String = "", Optional ByRef ImpDtoCarLin2 As String = "", Optional ByRef DtoCarLin3 As String = "", Optional ByRef SecDtoCarLin3 As String = "", Optional ByRef TipoDtoCarLin3 As String = "", Optional ByRef PorDtoCarLin3 As String = "", Optional ByRef ImpDtoCarLin3 As String = "", Optional ByRef DtoCarLin4 As String = "", Optional ByRef SecDtoCarLin4 As String = "", Optional ByRef TipoDtoCarLin4 As String = "", Optional ByRef PorDtoCarLin4 As String = "", Optional ByRef ImpDtoCarLin4 As String = "", Optional ByRef DtoCarLin5 As String = "", Optional ByRef SecDtoCarLin5 As String = "", Optional ByRef TipoDtoCarLin5 As String = "", Optional ByRef PorDtoCarLin5 As String = "", Optional ByRef ImpDtoCarLin5 As String = "")
        '***************************************************************************************************
        '* Nombre función....: AnadirLineaFactura
        '* Descripción.......: Almacena los datos de los artículos a facturar en la matriz DatosLineaFactura
        '*
        '***************************************************************************************************
        Dim IndiceTemporal As Short 'Variable auxiliar para el cálculo de índices

        ' The new element's index (1 for the first line) is the lineItem number in XML and what
        ' the EDI CNT segment counts; EDI LIN numbers come from NumeroLineas instead.
        ReDim Preserve DatosLineaFactura(UBound(DatosLineaFactura) + 1)
        IndiceTemporal = UBound(DatosLineaFactura)
        DatosLineaFactura(IndiceTemporal).gtin = gtin
        DatosLineaFactura(IndiceTemporal).ReferenciaVendedor = ReferenciaVendedor
        DatosLineaFactura(IndiceTemporal).ReferenciaComprador = ReferenciaComprador
        DatosLineaFactura(IndiceTemporal).Descripcion = Descripcion
        DatosLineaFactura(IndiceTemporal).CantidadPedida = CantidadPedida
        DatosLineaFactura(IndiceTemporal).CantidadFacturada = CantidadFacturada
        DatosLineaFactura(IndiceTemporal).CantidadGratis = CantidadGratis
        DatosLineaFactura(IndiceTemporal).CantidadDevuelta = CantidadDevuelta
        DatosLineaFactura(IndiceTemporal).CantidadEntregada = CantidadEntregada
        DatosLineaFactura(IndiceTemporal).UnidadDeMedida = UnidadDeMedida
        DatosLineaFactura(IndiceTemporal).PrecioBruto = PrecioBruto
        DatosLineaFactura(IndiceTemporal).PrecioNeto = PrecioNeto
        DatosLineaFactura(IndiceTemporal).ImporteNetoLinea = ImporteNetoLinea
        DatosLineaFactura(IndiceTemporal).NPedidoLinea = NPedidoLinea
        DatosLineaFactura(IndiceTemporal).ImportePuntoVerde = ImportePuntoVerde
        DatosLineaFactura(IndiceTemporal).ImpuestoAlcoholes = ImpuestoAlcoholes
        DatosLineaFactura(IndiceTemporal).ImporteHarinasCarnicas = ImporteHarinasCarnicas
        DatosLineaFactura(IndiceTemporal).TipoImpuesto1 = TipoImpuesto1
        DatosLineaFactura(IndiceTemporal).TasaImpuesto1 = TasaImpuesto1
        DatosLineaFactura(IndiceTemporal).BIImpuesto1 = BIImpuesto1
        DatosLineaFactura(IndiceTemporal).ImporteImpuesto1 = ImporteImpuesto1
        DatosLineaFactura(IndiceTemporal).TipoImpuesto2 = TipoImpuesto2
        DatosLineaFactura(IndiceTemporal).TasaImpuesto2 = TasaImpuesto2
        DatosLineaFactura(IndiceTemporal).BIImpuesto2 = BIImpuesto2
        DatosLineaFactura(IndiceTemporal).ImporteImpuesto2 = ImporteImpuesto2
        DatosLineaFactura(IndiceTemporal).TipoImpuesto3 = TipoImpuesto3
        DatosLineaFactura(IndiceTemporal).TasaImpuesto3 = TasaImpuesto3
        DatosLineaFactura(IndiceTemporal).BIImpuesto3 = BIImpuesto3
        DatosLineaFactura(IndiceTemporal).ImporteImpuesto3 = ImporteImpuesto3
        DatosLineaFactura(IndiceTemporal).TipoImpuesto4 = TipoImpuesto4
        DatosLineaFactura(IndiceTemporal).TasaImpuesto4 = TasaImpuesto4
        DatosLineaFactura(IndiceTemporal).BIImpuesto4 = BIImpuesto4
        DatosLineaFactura(IndiceTemporal).ImporteImpuesto4 = ImporteImpuesto4
        DatosLineaFactura(IndiceTemporal).DtoCarLin1 = DtoCarLin1
        DatosLineaFactura(IndiceTemporal).SecDtoCarLin1 = SecDtoCarLin1
        DatosLineaFactura(IndiceTemporal).TipoDtoCarLin1 = TipoDtoCarLin1
        DatosLineaFactura(IndiceTemporal).PorDtoCarLin1 = PorDtoCarLin1
        DatosLineaFactura(IndiceTemporal).ImpDtoCarLin1 = ImpDtoCarLin1
        DatosLineaFactura(IndiceTemporal).DtoCarLin2 = DtoCarLin2
        DatosLineaFactura(IndiceTemporal).SecDtoCarLin2 = SecDtoCarLin2
        DatosLineaFactura(IndiceTemporal).TipoDtoCarLin2 = TipoDtoCarLin2
        DatosLineaFactura(IndiceTemporal).PorDtoCarLin2 = PorDtoCarLin2
        DatosLineaFactura(IndiceTemporal).ImpDtoCarLin2 = ImpDtoCarLin2
        DatosLineaFactura(IndiceTemporal).DtoCarLin3 = DtoCarLin3
        DatosLineaFactura(IndiceTemporal).SecDtoCarLin3 = SecDtoCarLin3
        DatosLineaFactura(IndiceTemporal).TipoDtoCarLin3 = TipoDtoCarLin3
        DatosLineaFactura(IndiceTemporal).PorDtoCarLin3 = PorDtoCarLin3
        DatosLineaFactura(IndiceTemporal).ImpDtoCarLin3 = ImpDtoCarLin3
        DatosLineaFactura(IndiceTemporal).DtoCarLin4 = DtoCarLin4
        DatosLineaFactura(IndiceTemporal).SecDtoCarLin4 = SecDtoCarLin4
        DatosLineaFactura(IndiceTemporal).TipoDtoCarLin4 = TipoDtoCarLin4
        DatosLineaFactura(IndiceTemporal).PorDtoCarLin4 = PorDtoCarLin4
        DatosLineaFactura(IndiceTemporal).ImpDtoCarLin4 = ImpDtoCarLin4
        DatosLineaFactura(IndiceTemporal).DtoCarLin5 = DtoCarLin5
        DatosLineaFactura(IndiceTemporal).SecDtoCarLin5 = SecDtoCarLin5
        DatosLineaFactura(IndiceTemporal).TipoDtoCarLin5 = TipoDtoCarLin5
        DatosLineaFactura(IndiceTemporal).PorDtoCarLin5 = PorDtoCarLin5
        DatosLineaFactura(IndiceTemporal).ImpDtoCarLin5 = ImpDtoCarLin5

    End Sub

    ''' <summary>
    ''' NFactura only forms part of the file name; the number inside the message is
    ''' DatosCabeceraFactura.Numero. On entry NombreFichero holds the target folder, on exit the
    ''' full path of the created file; the result is 1 when that file exists after writing,
    ''' otherwise 0.
    ''' </summary>
    Public Function GenerarINVOICEANCOMD93A(ByVal NFactura As String, ByRef NombreFichero As String) As Short
        Dim i As Integer
        Dim Calificador As String
        Dim NumeroUNB As String

        ' This local instance hides the class field of the same name for the rest of the method,
        ' so parties, payment terms, global discounts and global taxes go through it, while
        ' LineaFacturaD93A uses the field.
        Dim oFacturaEANCOMFunciones As clsEANCOMFunciones = New clsEANCOMFunciones

        ' A year-to-second timestamp of 14 digits, used as interchange reference in UNB and UNZ
        ' and inside the file name, so two runs within the same second with the same NFactura and
        ' folder target the same file.
        NumeroUNB = Format(Now, "yyyyMMddHHmmss")
        ' Opens the file and writes UNB and UNH; it has to come before every other segment because
        ' all later writers append to the document it creates.
        NombreFichero = CrearFacturaD93A(NFactura, NumeroUNB, DatosCabeceraFactura.GLNEmisor, DatosCabeceraFactura.GLNReceptor, NombreFichero)
        CabeceraFacturaD93A(DatosCabeceraFactura.TipoMensaje, DatosCabeceraFactura.Numero, DatosCabeceraFactura.Funcion, DatosCabeceraFactura.FechaDocumento, DatosCabeceraFactura.FechaEfectivaServicio, DatosCabeceraFactura.NumeroPedido, DatosCabeceraFactura.NumeroAlbaran, DatosCabeceraFactura.NumeroFacturaRectificada, DatosCabeceraFactura.NumeroContrato, DatosCabeceraFactura.MetodoPago)
        ' Writes every stored party in insertion order, empty ones included; starting at 1 skips
        ' the placeholder element 0.
        For i = 1 To UBound(DatosPartesInvolucradas)
            oFacturaEANCOMFunciones.fnDatosParte(DatosPartesInvolucradas(i).Codigo, DatosPartesInvolucradas(i).GLN, DatosPartesInvolucradas(i).Nombre, DatosPartesInvolucradas(i).RegistroMercantil, DatosPartesInvolucradas(i).Direccion, DatosPartesInvolucradas(i).Poblacion, DatosPartesInvolucradas(i).CodigoPostal, DatosPartesInvolucradas(i).NIF, DatosPartesInvolucradas(i).Departamento, "", "")
        Next
        ' The default is written into the stored header itself, so it persists for later
        ' generations and is what the CUX segment below carries.
        If DatosCabeceraFactura.Divisa = "" Then DatosCabeceraFactura.Divisa = "EUR"
        oSegmentos.SegmentCUXWrite("2", DatosCabeceraFactura.Divisa, "4", "", "", "", "", "", "", "")
        ' UBound equals the number of stored terms: with two terms UBound is 2, which is greater
        ' than 1, so "21" goes with both; with one term it is "35"; with none the loop below
        ' writes nothing.
        If UBound(DatosCondicionesDePago) > 1 Then
            Calificador = "21"
        Else
            Calificador = "35"
        End If
        For i = 1 To UBound(DatosCondicionesDePago)
            oFacturaEANCOMFunciones.fnCondicionesDePago(Calificador, DatosCondicionesDePago(i).FechaVencimiento, DatosCondicionesDePago(i).Importe, DatosCondicionesDePago(i).NumeroPeriodos, DatosCondicionesDePago(i).TipoPeriodo, DatosCondicionesDePago(i).Evento)
        Next i
        ' Global discounts and charges come before the lines; the first argument True is what
        ' separates them from the line-level calls, which pass False to the same helper.
        For i = 1 To UBound(DatosDescuentosGlobales)
            oFacturaEANCOMFunciones.fnDescuentosYCargos(True, DatosDescuentosGlobales(i).DtoCarGlob, DatosDescuentosGlobales(i).SecDtoCarGlob, DatosDescuentosGlobales(i).TipoDtoCarGlob, DatosDescuentosGlobales(i).PorDtoCarGlob, DatosDescuentosGlobales(i).ImpDtoCarGlob)
        Next i
        ' Lines go out in insertion order; the D93A line writer receives no NPedidoLinea, so that
        ' field never appears in this variant.
        For i = 1 To UBound(DatosLineaFactura)
            LineaFacturaD93A(DatosLineaFactura(i).gtin, DatosLineaFactura(i).ReferenciaVendedor, DatosLineaFactura(i).ReferenciaComprador, DatosLineaFactura(i).Descripcion, DatosLineaFactura(i).CantidadFacturada, DatosLineaFactura(i).CantidadGratis, DatosLineaFactura(i).CantidadDevuelta, DatosLineaFactura(i).CantidadEntregada, DatosLineaFactura(i).UnidadDeMedida, DatosLineaFactura(i).PrecioBruto, DatosLineaFactura(i).PrecioNeto, DatosLineaFactura(i).ImporteNetoLinea, DatosLineaFactura(i).ImportePuntoVerde, DatosLineaFactura(i).ImpuestoAlcoholes, DatosLineaFactura(i).ImporteHarinasCarnicas, DatosLineaFactura(i).TipoImpuesto1, DatosLineaFactura(i).TasaImpuesto1, DatosLineaFactura(i).BIImpuesto1, DatosLineaFactura(i).ImporteImpuesto1, DatosLineaFactura(i).TipoImpuesto2, DatosLineaFactura(i).TasaImpuesto2, DatosLineaFactura(i).BIImpuesto2, DatosLineaFactura(i).ImporteImpuesto2, DatosLineaFactura(i).TipoImpuesto3, DatosLineaFactura(i).TasaImpuesto3, DatosLineaFactura(i).BIImpuesto3, DatosLineaFactura(i).ImporteImpuesto3, DatosLineaFactura(i).TipoImpuesto4, DatosLineaFactura(i).TasaImpuesto4, DatosLineaFactura(i).BIImpuesto4, DatosLineaFactura(i).ImporteImpuesto4, DatosLineaFactura(i).DtoCarLin1, DatosLineaFactura(i).SecDtoCarLin1, DatosLineaFactura(i).TipoDtoCarLin1, DatosLineaFactura(i).PorDtoCarLin1, DatosLineaFactura(i).ImpDtoCarLin1, DatosLineaFactura(i).DtoCarLin2, DatosLineaFactura(i).SecDtoCarLin2, DatosLineaFactura(i).TipoDtoCarLin2, DatosLineaFactura(i).PorDtoCarLin2, DatosLineaFactura(i).ImpDtoCarLin2, DatosLineaFactura(i).DtoCarLin3, DatosLineaFactura(i).SecDtoCarLin3, DatosLineaFactura(i).TipoDtoCarLin3, DatosLineaFactura(i).PorDtoCarLin3, DatosLineaFactura(i).ImpDtoCarLin3, DatosLineaFactura(i).DtoCarLin4, DatosLineaFactura(i).SecDtoCarLin4, DatosLineaFactura(i).TipoDtoCarLin4, DatosLineaFactura(i).PorDtoCarLin4, DatosLineaFactura(i).ImpDtoCarLin4, DatosLineaFactura(i).DtoCarLin5, DatosLineaFactura(i).SecDtoCarLin5, DatosLineaFactura(i).TipoDtoCarLin5, DatosLineaFactura(i).PorDtoCarLin5, DatosLineaFactura(i).ImpDtoCarLin5)
        Next
        ' The summary (UNS, CNT and the MOA totals) follows the last line, and the global taxes
        ' follow the summary.
        ImportesTotalesFacturaD93A(DatosImportesTotales.ImporteNetoTotal, DatosImportesTotales.BaseImponible, DatosImportesTotales.ImporteDescuentos, DatosImportesTotales.ImporteCargos, DatosImportesTotales.ImporteDescCarg, DatosImportesTotales.ImporteImpuestos, DatosImportesTotales.ImporteTotalAPagar, DatosImportesTotales.ImporteBrutoTotal, DatosImportesTotales.SubvencionesVinculadasPrecio)
        For i = 1 To UBound(DatosImpuestosGlobales)
            oFacturaEANCOMFunciones.fnImpuestos(True, DatosImpuestosGlobales(i).TipoImpuesto, DatosImpuestosGlobales(i).TasaImpuesto, DatosImpuestosGlobales(i).BIImpuesto, DatosImpuestosGlobales(i).ImporteImpuesto)
        Next
        ' Closes the message and the interchange; the return value then depends only on whether
        ' the file exists at NombreFichero.
        CerrarFacturaD93A(NumeroUNB)
        If ExisteFichero(NombreFichero) Then
            Return (1)
        Else
            Return (0)

        End If
    End Function

    ''' <summary>
    ''' Same sequence as the D93A generator with three differences: the UNH declares "96A" and
    ''' "EAN008", the header goes through CabeceraFacturaD96A, and lines through LineaFacturaD96A,
    ''' which adds NPedidoLinea and leaves out zero amounts. The summary and the closing reuse the
    ''' D93A routines.
    ''' </summary>
    Public Function GenerarINVOICEANCOMD96A(ByVal NFactura As String, ByRef NombreFichero As String) As Short
        Dim i As Integer
        Dim Calificador As String
        Dim NumeroUNB As String

        ' Local instance hiding the field for parties, terms, global discounts and global taxes;
        ' LineaFacturaD96A writes through the field instead.
        Dim oFacturaEANCOMFunciones As clsEANCOMFunciones = New clsEANCOMFunciones

        ' Same 14-digit timestamp rule as in the D93A generator: it ties UNB, UNZ and the file
        ' name together.
        NumeroUNB = Format(Now, "yyyyMMddHHmmss")
        NombreFichero = CrearFacturaD96A(NFactura, NumeroUNB, DatosCabeceraFactura.GLNEmisor, DatosCabeceraFactura.GLNReceptor, NombreFichero)
        CabeceraFacturaD96A(DatosCabeceraFactura.TipoMensaje, DatosCabeceraFactura.Numero, DatosCabeceraFactura.Funcion, DatosCabeceraFactura.FechaDocumento, DatosCabeceraFactura.FechaEfectivaServicio, DatosCabeceraFactura.NumeroPedido, DatosCabeceraFactura.NumeroAlbaran, DatosCabeceraFactura.NumeroFacturaRectificada, DatosCabeceraFactura.NumeroContrato, DatosCabeceraFactura.MetodoPago)
        For i = 1 To UBound(DatosPartesInvolucradas)
            oFacturaEANCOMFunciones.fnDatosParte(DatosPartesInvolucradas(i).Codigo, DatosPartesInvolucradas(i).GLN, DatosPartesInvolucradas(i).Nombre, DatosPartesInvolucradas(i).RegistroMercantil, DatosPartesInvolucradas(i).Direccion, DatosPartesInvolucradas(i).Poblacion, DatosPartesInvolucradas(i).CodigoPostal, DatosPartesInvolucradas(i).NIF, DatosPartesInvolucradas(i).Departamento, "", "")
        Next
        ' Defaulting happens in the stored header before CUX is written, exactly as in the D93A
        ' generator.
        If DatosCabeceraFactura.Divisa = "" Then DatosCabeceraFactura.Divisa = "EUR"
        oSegmentos.SegmentCUXWrite("2", DatosCabeceraFactura.Divisa, "4", "", "", "", "", "", "", "")
        ' With two or more stored terms the qualifier is "21", with one it is "35".
        If UBound(DatosCondicionesDePago) > 1 Then
            Calificador = "21"
        Else
            Calificador = "35"
        End If
        For i = 1 To UBound(DatosCondicionesDePago)
            oFacturaEANCOMFunciones.fnCondicionesDePago(Calificador, DatosCondicionesDePago(i).FechaVencimiento, DatosCondicionesDePago(i).Importe, DatosCondicionesDePago(i).NumeroPeriodos, DatosCondicionesDePago(i).TipoPeriodo, DatosCondicionesDePago(i).Evento)
        Next i
        For i = 1 To UBound(DatosDescuentosGlobales)
            oFacturaEANCOMFunciones.fnDescuentosYCargos(True, DatosDescuentosGlobales(i).DtoCarGlob, DatosDescuentosGlobales(i).SecDtoCarGlob, DatosDescuentosGlobales(i).TipoDtoCarGlob, DatosDescuentosGlobales(i).PorDtoCarGlob, DatosDescuentosGlobales(i).ImpDtoCarGlob)
        Next i
        For i = 1 To UBound(DatosLineaFactura)
            LineaFacturaD96A(DatosLineaFactura(i).gtin, DatosLineaFactura(i).ReferenciaVendedor, DatosLineaFactura(i).ReferenciaComprador, DatosLineaFactura(i).Descripcion, DatosLineaFactura(i).CantidadFacturada, DatosLineaFactura(i).CantidadGratis, DatosLineaFactura(i).CantidadDevuelta, DatosLineaFactura(i).CantidadEntregada, DatosLineaFactura(i).UnidadDeMedida, DatosLineaFactura(i).PrecioBruto, DatosLineaFactura(i).PrecioNeto, DatosLineaFactura(i).ImporteNetoLinea, DatosLineaFactura(i).NPedidoLinea, DatosLineaFactura(i).ImportePuntoVerde, DatosLineaFactura(i).ImpuestoAlcoholes, DatosLineaFactura(i).ImporteHarinasCarnicas, DatosLineaFactura(i).TipoImpuesto1, DatosLineaFactura(i).TasaImpuesto1, DatosLineaFactura(i).BIImpuesto1, DatosLineaFactura(i).ImporteImpuesto1, DatosLineaFactura(i).TipoImpuesto2, DatosLineaFactura(i).TasaImpuesto2, DatosLineaFactura(i).BIImpuesto2, DatosLineaFactura(i).ImporteImpuesto2, DatosLineaFactura(i).TipoImpuesto3, DatosLineaFactura(i).TasaImpuesto3, DatosLineaFactura(i).BIImpuesto3, DatosLineaFactura(i).ImporteImpuesto3, DatosLineaFactura(i).TipoImpuesto4, DatosLineaFactura(i).TasaImpuesto4, DatosLineaFactura(i).BIImpuesto4, DatosLineaFactura(i).ImporteImpuesto4, DatosLineaFactura(i).DtoCarLin1, DatosLineaFactura(i).SecDtoCarLin1, DatosLineaFactura(i).TipoDtoCarLin1, DatosLineaFactura(i).PorDtoCarLin1, DatosLineaFactura(i).ImpDtoCarLin1, DatosLineaFactura(i).DtoCarLin2, DatosLineaFactura(i).SecDtoCarLin2, DatosLineaFactura(i).TipoDtoCarLin2, DatosLineaFactura(i).PorDtoCarLin2, DatosLineaFactura(i).ImpDtoCarLin2, DatosLineaFactura(i).DtoCarLin3, DatosLineaFactura(i).SecDtoCarLin3, DatosLineaFactura(i).TipoDtoCarLin3, DatosLineaFactura(i).PorDtoCarLin3, DatosLineaFactura(i).ImpDtoCarLin3, DatosLineaFactura(i).DtoCarLin4, DatosLineaFactura(i).SecDtoCarLin4, DatosLineaFactura(i).TipoDtoCarLin4, DatosLineaFactura(i).PorDtoCarLin4, DatosLineaFactura(i).ImpDtoCarLin4, DatosLineaFactura(i).DtoCarLin5, DatosLineaFactura(i).SecDtoCarLin5, DatosLineaFactura(i).TipoDtoCarLin5, DatosLineaFactura(i).PorDtoCarLin5, DatosLineaFactura(i).ImpDtoCarLin5)
        Next
        ' The D93A summary routine serves both variants; it writes UNS, CNT and the MOA totals the
        ' same way.
        ImportesTotalesFacturaD93A(DatosImportesTotales.ImporteNetoTotal, DatosImportesTotales.BaseImponible, DatosImportesTotales.ImporteDescuentos, DatosImportesTotales.ImporteCargos, DatosImportesTotales.ImporteDescCarg, DatosImportesTotales.ImporteImpuestos, DatosImportesTotales.ImporteTotalAPagar, DatosImportesTotales.ImporteBrutoTotal, DatosImportesTotales.SubvencionesVinculadasPrecio)
        For i = 1 To UBound(DatosImpuestosGlobales)
            oFacturaEANCOMFunciones.fnImpuestos(True, DatosImpuestosGlobales(i).TipoImpuesto, DatosImpuestosGlobales(i).TasaImpuesto, DatosImpuestosGlobales(i).BIImpuesto, DatosImpuestosGlobales(i).ImporteImpuesto)
        Next
        ' The D93A closing routine serves both variants; it writes UNT and UNZ with the same
        ' NumeroUNB used in UNB.
        CerrarFacturaD93A(NumeroUNB)
        If ExisteFichero(NombreFichero) Then
            Return (1)
        Else
            Return (0)

        End If
    End Function

    ''' <summary>
    ''' ruta is taken without a trailing separator because a backslash is always inserted: ruta
    ''' "salida" with NFactura "A7" gives "salida\FACTURA_A7_" followed by NumeroUNB and ".edi".
    ''' NumeroUNB is ByRef but only read here.
    ''' </summary>
    Private Function CrearFacturaD93A(ByVal NFactura As String, ByRef NumeroUNB As String, ByVal GLNEmisor As String, ByVal GLNReceptor As String, ByVal ruta As String) As String
        '***************************************************************************************************
        '* Nombre función....: CrearFacturaD93A
        '* Descripción.......: Crea el fichero que contendrá la factura EDI a enviar
        '*
        '***************************************************************************************************
        Dim NombreFichero As String

        NombreFichero = ruta & "\FACTURA_" & NFactura & "_" & NumeroUNB & ".edi"
        ' The document must exist before any Segment...Write call, since every later segment is
        ' appended through this same oSegmentos instance.
        oSegmentos.CreateDocument(NombreFichero)
        ' UNB carries both GLNs, the current date as yyyyMMdd, the time as four-digit HHmm and
        ' NumeroUNB as control reference; CerrarFacturaD93A repeats the same reference in UNZ, so
        ' both must receive the same value.
        oSegmentos.SegmentUNBWrite("UNOA", "2", GLNEmisor, "14", "", GLNReceptor, "14", "", Format(Today, "yyyyMMdd"), Format(TimeOfDay, "HHmm"), NumeroUNB, "", "", "", "", "", "", "")
        ' The message reference "1" here is the same "1" given to UNT when the message is closed.
        oSegmentos.SegmentUNHWrite("1", "INVOIC", "D", "93A", "UN", "EAN007", "", "", "")

        CrearFacturaD93A = NombreFichero
    End Function

    Private Function CrearFacturaD96A(ByVal NFactura As String, ByRef NumeroUNB As String, ByVal GLNEmisor As String, ByVal GLNReceptor As String, ByVal ruta As String) As String
        '***************************************************************************************************
        '* Nombre función....: CrearFacturaD96A
        '* Descripción.......: Crea el fichero que contendrá la factura EDI a enviar
        '*
        '***************************************************************************************************
        Dim NombreFichero As String

        ' Same naming rule as CrearFacturaD93A; both variants share the FACTURA_ prefix and the
        ' .edi extension, so the file name alone does not tell them apart.
        NombreFichero = ruta & "\FACTURA_" & NFactura & "_" & NumeroUNB & ".edi"
        oSegmentos.CreateDocument(NombreFichero)
        oSegmentos.SegmentUNBWrite("UNOA", "2", GLNEmisor, "14", "", GLNReceptor, "14", "", Format(Today, "yyyyMMdd"), Format(TimeOfDay, "HHmm"), NumeroUNB, "", "", "", "", "", "", "")
        ' The only difference from CrearFacturaD93A: version "96A" and association code "EAN008"
        ' in UNH.
        oSegmentos.SegmentUNHWrite("1", "INVOIC", "D", "96A", "UN", "EAN008", "", "", "")

        CrearFacturaD96A = NombreFichero
    End Function
    ''' <summary>
    ''' Writes BGM unconditionally, then each optional item only when not empty, in this order:
    ''' invoice date, effective service date, PAI, then RFF for order, delivery note, corrected
    ''' invoice and contract. Dates are written as given with code "102"; no conversion takes place
    ''' here.
    ''' </summary>
    Private Sub CabeceraFacturaD93A(ByRef TipoMensaje As String, ByRef Numero As String, ByRef Funcion As String, ByRef FechaFactura As String, ByRef FechaEfectivaServicio As String, ByRef NumeroPedido As String, ByRef NumeroAlbaran As String, Optional ByRef NumeroFacturaRectificada As String = "", Optional ByRef NumeroContrato As String = "", Optional ByRef MetodoPago As String = "")
        '***************************************************************************************************
        '* Nombre función....: CabeceraFacturaD93A
        '* Descripción.......: Escribe la cabeceras del fichero de la factura
        '*
        '***************************************************************************************************
        oSegmentos.SegmentBGMWrite(TipoMensaje, "", "", "", Numero, Funcion, "")
        ' Dates are compared against the empty string only; any non-empty text, whatever its
        ' layout, is written as it stands.
        If Not FechaFactura = "" Then oSegmentos.SegmentDTMWrite("137", FechaFactura, "102")
        If Not FechaEfectivaServicio = "" Then oSegmentos.SegmentDTMWrite("95E", FechaEfectivaServicio, "102")
        If Not MetodoPago = "" Then
            oSegmentos.SegmentPAIWrite("", "", MetodoPago, "", "", "")
        End If
        ' Each reference uses its own qualifier, so leaving one empty drops just that RFF without
        ' shifting the others.
        If Not NumeroPedido = "" Then oSegmentos.SegmentRFFWrite("ON", NumeroPedido, "", "")
        If Not NumeroAlbaran = "" Then oSegmentos.SegmentRFFWrite("DQ", NumeroAlbaran, "", "")
        If Not NumeroFacturaRectificada = "" Then oSegmentos.SegmentRFFWrite("IV", NumeroFacturaRectificada, "", "")
        If Not NumeroContrato = "" Then oSegmentos.SegmentRFFWrite("CT", NumeroContrato, "", "")
    End Sub
    ''' <summary>
    ''' Produces exactly the same segments in the same order as CabeceraFacturaD93A.
    ''' </summary>
    Private Sub CabeceraFacturaD96A(ByRef TipoMensaje As String, ByRef Numero As String, ByRef Funcion As String, ByRef FechaFactura As String, ByRef FechaEfectivaServicio As String, ByRef NumeroPedido As String, ByRef NumeroAlbaran As String, Optional ByRef NumeroFacturaRectificada As String = "", Optional ByRef NumeroContrato As String = "", Optional ByRef MetodoPago As String = "")
        '***************************************************************************************************
        '* Nombre función....: CabeceraFacturaD96A
        '* Descripción.......: Escribe la cabeceras del fichero de la factura
        '*
        '***************************************************************************************************
        oSegmentos.SegmentBGMWrite(TipoMensaje, "", "", "", Numero, Funcion, "")
        If Not FechaFactura = "" Then oSegmentos.SegmentDTMWrite("137", FechaFactura, "102")
        If Not FechaEfectivaServicio = "" Then oSegmentos.SegmentDTMWrite("95E", FechaEfectivaServicio, "102")
        If Not MetodoPago = "" Then
            oSegmentos.SegmentPAIWrite("", "", MetodoPago, "", "", "")
        End If
        If Not NumeroPedido = "" Then oSegmentos.SegmentRFFWrite("ON", NumeroPedido, "", "")
        If Not NumeroAlbaran = "" Then oSegmentos.SegmentRFFWrite("DQ", NumeroAlbaran, "", "")
        If Not NumeroFacturaRectificada = "" Then oSegmentos.SegmentRFFWrite("IV", NumeroFacturaRectificada, "", "")
        If Not NumeroContrato = "" Then oSegmentos.SegmentRFFWrite("CT", NumeroContrato, "", "")
    End Sub


    ''' <summary>
    ''' Segment order per line: LIN through fnIdentificacionLineaArticulos, four QTY, MOA, two PRI,
    ''' the alcohol tax and four tax slots, five line allowance or charge slots, then two fixed
    ''' charges. QTY, MOA and PRI are written even when the value is empty or zero.
    ''' </summary>
    Private Sub LineaFacturaD93A(ByVal gtin As String, ByVal ReferenciaVendedor As String, ByVal ReferenciaComprador As String, ByVal Descripcion As String, ByVal CantidadFacturada As String, ByVal CantidadGratis As String, ByVal CantidadDevuelta As String, ByVal CantidadEntregada As String, ByRef UnidadDeMedida As String, ByVal PrecioBruto As String, ByVal PrecioNeto As String, ByVal ImporteNetoLinea As String, Optional ByVal ImportePuntoVerde As String = "", Optional ByVal ImpuestoAlcoholes As String = "", Optional ByVal ImporteHarinasCarnicas As String = "", Optional ByVal TipoImpuesto1 As String = "", Optional ByVal TasaImpuesto1 As String = "", Optional ByVal BIImpuesto1 As String = "", Optional ByVal ImporteImpuesto1 As String = "", Optional ByVal TipoImpuesto2 As String = "", Optional ByVal TasaImpuesto2 As String = "", Optional ByVal BIImpuesto2 As String = "", Optional ByVal ImporteImpuesto2 As String = "", Optional ByVal TipoImpuesto3 As String = "", Optional ByVal TasaImpuesto3 As String = "", Optional ByVal BIImpuesto3 As String = "", Optional ByVal ImporteImpuesto3 As String = "", Optional ByVal TipoImpuesto4 As String = "", Optional ByVal TasaImpuesto4 As String = "", Optional ByVal BIImpuesto4 As String = "", Optional ByVal ImporteImpuesto4 As String = "", Optional ByVal DtoCarLin1 As String = "", Optional ByVal SecDtoCarLin1 As String = "", Optional ByVal TipoDtoCarLin1 As String = "", Optional ByVal PorDtoCarLin1 As String = "", Optional ByVal ImpDtoCarLin1 As String = "", Optional ByVal DtoCarLin2 As String = "", Optional ByVal SecDtoCarLin2 As String = "", Optional ByVal TipoDtoCarLin2 As String = "", Optional ByVal PorDtoCarLin2 As String = "", Optional ByVal ImpDtoCarLin2 As String = "", Optional ByVal DtoCarLin3 As String = "", Optional ByVal SecDtoCarLin3 As String = "", Optional ByVal TipoDtoCarLin3 As String = "", Optional ByVal PorDtoCarLin3 As String = "", Optional ByVal ImpDtoCarLin3 As String = "", Optional ByVal DtoCarLin4 As String = "", Optional ByVal SecDtoCarLin4 As String = "", Optional ByVal TipoDtoCarLin4 As String = "", Optional ByVal PorDtoCarLin4 As String = "", Optional ByVal ImpDtoCarLin4 As String = "", Optional ByVal DtoCarLin5 As String = "", Optional ByVal SecDtoCarLin5 As String = "", Optional ByVal TipoDtoCarLin5 As String = "", Optional ByVal PorDtoCarLin5 As String = "", Optional ByVal ImpDtoCarLin5 As String = "")

        ' Incremented before use so the first line is 1; Trim(Str(...)) removes the leading space
        ' Str adds for non-negative numbers, e.g. 3 becomes " 3" and then "3".
        NumeroLineas = NumeroLineas + 1
        oFacturaEANCOMFunciones.fnIdentificacionLineaArticulos(Trim(Str(NumeroLineas)), gtin, ReferenciaVendedor, ReferenciaComprador, "", "", "", "", "", "", "", Descripcion)
        ' All four quantities share the line's single unit of measure.
        oSegmentos.SegmentQTYWrite("47", CantidadFacturada, UnidadDeMedida)
        oSegmentos.SegmentQTYWrite("15E", CantidadGratis, UnidadDeMedida)
        oSegmentos.SegmentQTYWrite("61", CantidadDevuelta, UnidadDeMedida)
        oSegmentos.SegmentQTYWrite("12", CantidadEntregada, UnidadDeMedida)
        oSegmentos.SegmentMOAWrite("66", ImporteNetoLinea, "", "", "")
        ' Gross price ("AAB") is written before net price ("AAA"); the XML line writer uses the
        ' opposite order.
        oSegmentos.SegmentPRIWrite("AAB", PrecioBruto, "", "", "", UnidadDeMedida, "")
        oSegmentos.SegmentPRIWrite("AAA", PrecioNeto, "", "", "", UnidadDeMedida, "")
        '***********************************************************************************************
        ' Segmento TAX,
        oFacturaEANCOMFunciones.fnImpuestos(False, "ACT", "", "", ImpuestoAlcoholes)
        oFacturaEANCOMFunciones.fnImpuestos(False, TipoImpuesto1, TasaImpuesto1, BIImpuesto1, ImporteImpuesto1)
        oFacturaEANCOMFunciones.fnImpuestos(False, TipoImpuesto2, TasaImpuesto2, BIImpuesto2, ImporteImpuesto2)
        oFacturaEANCOMFunciones.fnImpuestos(False, TipoImpuesto3, TasaImpuesto3, BIImpuesto3, ImporteImpuesto3)
        oFacturaEANCOMFunciones.fnImpuestos(False, TipoImpuesto4, TasaImpuesto4, BIImpuesto4, ImporteImpuesto4)

        '***********************************************************************************************
        ' Segmento ALC
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin1, SecDtoCarLin1, TipoDtoCarLin1, PorDtoCarLin1, ImpDtoCarLin1)
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin2, SecDtoCarLin2, TipoDtoCarLin2, PorDtoCarLin2, ImpDtoCarLin2)
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin3, SecDtoCarLin3, TipoDtoCarLin3, PorDtoCarLin3, ImpDtoCarLin3)
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin4, SecDtoCarLin4, TipoDtoCarLin4, PorDtoCarLin4, ImpDtoCarLin4)
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin5, SecDtoCarLin5, TipoDtoCarLin5, PorDtoCarLin5, ImpDtoCarLin5)
        '*************************************************************************************************
        ' Punto Verde y Harinas Carnicas 
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, "C", "1", "VEJ", "", ImportePuntoVerde)
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, "C", "1", "MD", "", ImporteHarinasCarnicas)
    End Sub


    ''' <summary>
    ''' Differs from LineaFacturaD93A: only the invoiced quantity (QTY "47") is written; MOA and
    ''' both PRI appear only when TextoNumerico does not return 0; and an RFF "VN" with NPedidoLinea
    ''' follows the prices when it is not empty.
    ''' </summary>
    Private Sub LineaFacturaD96A(ByVal gtin As String, ByVal ReferenciaVendedor As String, ByVal ReferenciaComprador As String, ByVal Descripcion As String, ByVal CantidadFacturada As String, ByVal CantidadGratis As String, ByVal CantidadDevuelta As String, ByVal CantidadEntregada As String, ByRef UnidadDeMedida As String, ByVal PrecioBruto As String, ByVal PrecioNeto As String, ByVal ImporteNetoLinea As String, ByVal NPedidoLinea As String, Optional ByVal ImportePuntoVerde As String = "", Optional ByVal ImpuestoAlcoholes As String = "", Optional ByVal ImporteHarinasCarnicas As String = "", Optional ByVal TipoImpuesto1 As String = "", Optional ByVal TasaImpuesto1 As String = "", Optional ByVal BIImpuesto1 As String = "", Optional ByVal ImporteImpuesto1 As String = "", Optional ByVal TipoImpuesto2 As String = "", Optional ByVal TasaImpuesto2 As String = "", Optional ByVal BIImpuesto2 As String = "", Optional ByVal ImporteImpuesto2 As String = "", Optional ByVal TipoImpuesto3 As String = "", Optional ByVal TasaImpuesto3 As String = "", Optional ByVal BIImpuesto3 As String = "", Optional ByVal ImporteImpuesto3 As String = "", Optional ByVal TipoImpuesto4 As String = "", Optional ByVal TasaImpuesto4 As String = "", Optional ByVal BIImpuesto4 As String = "", Optional ByVal ImporteImpuesto4 As String = "", Optional ByVal DtoCarLin1 As String = "", Optional ByVal SecDtoCarLin1 As String = "", Optional ByVal TipoDtoCarLin1 As String = "", Optional ByVal PorDtoCarLin1 As String = "", Optional ByVal ImpDtoCarLin1 As String = "", Optional ByVal DtoCarLin2 As String = "", Optional ByVal SecDtoCarLin2 As String = "", Optional ByVal TipoDtoCarLin2 As String = "", Optional ByVal PorDtoCarLin2 As String = "", Optional ByVal ImpDtoCarLin2 As String = "", Optional ByVal DtoCarLin3 As String = "", Optional ByVal SecDtoCarLin3 As String = "", Optional ByVal TipoDtoCarLin3 As String = "", Optional ByVal PorDtoCarLin3 As String = "", Optional ByVal ImpDtoCarLin3 As String = "", Optional ByVal DtoCarLin4 As String = "", Optional ByVal SecDtoCarLin4 As String = "", Optional ByVal TipoDtoCarLin4 As String = "", Optional ByVal PorDtoCarLin4 As String = "", Optional ByVal ImpDtoCarLin4 As String = "", Optional ByVal DtoCarLin5 As String = "", Optional ByVal SecDtoCarLin5 As String = "", Optional ByVal TipoDtoCarLin5 As String = "", Optional ByVal PorDtoCarLin5 As String = "", Optional ByVal ImpDtoCarLin5 As String = "")

        ' Shares NumeroLineas with the D93A writer, so LIN numbers keep rising across both
        ' variants on the same object.
        NumeroLineas = NumeroLineas + 1
        oFacturaEANCOMFunciones.fnIdentificacionLineaArticulos(Trim(Str(NumeroLineas)), gtin, ReferenciaVendedor, ReferenciaComprador, "", "", "", "", "", "", "", Descripcion)
        oSegmentos.SegmentQTYWrite("47", CantidadFacturada, UnidadDeMedida)

        ' Each amount is tested separately, so a zero gross price can be left out while the net
        ' price is still written.
        If Not TextoNumerico(ImporteNetoLinea, "0", -1, False) = 0 Then oSegmentos.SegmentMOAWrite("66", ImporteNetoLinea, "", "", "")
        If Not TextoNumerico(PrecioBruto, "0", -1, False) = 0 Then oSegmentos.SegmentPRIWrite("AAB", PrecioBruto, "", "", "", UnidadDeMedida, "")
        If Not TextoNumerico(PrecioNeto, "0", -1, False) = 0 Then oSegmentos.SegmentPRIWrite("AAA", PrecioNeto, "", "", "", UnidadDeMedida, "")

        ' Placed after the prices and before the taxes, so the RFF sits inside this line's group
        ' of segments.
        If Not NPedidoLinea = "" Then
            oSegmentos.SegmentRFFWrite("VN", NPedidoLinea, "", "")
        End If
        '***********************************************************************************************
        ' Segmento TAX,
        oFacturaEANCOMFunciones.fnImpuestos(False, "ACT", "", "", ImpuestoAlcoholes)
        oFacturaEANCOMFunciones.fnImpuestos(False, TipoImpuesto1, TasaImpuesto1, BIImpuesto1, ImporteImpuesto1)
        oFacturaEANCOMFunciones.fnImpuestos(False, TipoImpuesto2, TasaImpuesto2, BIImpuesto2, ImporteImpuesto2)
        oFacturaEANCOMFunciones.fnImpuestos(False, TipoImpuesto3, TasaImpuesto3, BIImpuesto3, ImporteImpuesto3)
        oFacturaEANCOMFunciones.fnImpuestos(False, TipoImpuesto4, TasaImpuesto4, BIImpuesto4, ImporteImpuesto4)

        '***********************************************************************************************
        ' Segmento ALC
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin1, SecDtoCarLin1, TipoDtoCarLin1, PorDtoCarLin1, ImpDtoCarLin1)
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin2, SecDtoCarLin2, TipoDtoCarLin2, PorDtoCarLin2, ImpDtoCarLin2)
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin3, SecDtoCarLin3, TipoDtoCarLin3, PorDtoCarLin3, ImpDtoCarLin3)
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin4, SecDtoCarLin4, TipoDtoCarLin4, PorDtoCarLin4, ImpDtoCarLin4)
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin5, SecDtoCarLin5, TipoDtoCarLin5, PorDtoCarLin5, ImpDtoCarLin5)
        '*************************************************************************************************
        ' Punto Verde y Harinas Carnicas 
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, "C", "1", "VEJ", "", ImportePuntoVerde)
        oFacturaEANCOMFunciones.fnDescuentosYCargos(False, "C", "1", "MD", "", ImporteHarinasCarnicas)
    End Sub
    Private Sub ImportesTotalesFacturaD93A(ByVal ImporteNetoTotal As String, ByVal BaseImponible As String, ByVal ImporteDescuentos As String, ByVal ImporteCargos As String, ByVal ImporteDescCarg As String, ByVal ImporteImpuestos As String, ByVal ImporteTotalAPagar As String, Optional ByVal ImporteBrutoTotal As String = "", Optional ByVal SubvencionesVinculadasPrecio As String = "")
        ' Shared by both EDI variants; it must run after the last line and before the global
        ' taxes.
        With oSegmentos
            ' UNS "S" separates the detail section from the summary that follows.
            .SegmentUNSWrite("S")
            ' UBound is the number of stored lines because slot 0 is a placeholder: three
            ' AnadirLineaFactura calls give 3. It counts stored lines, not NumeroLineas.
            .SegmentCNTWrite("2", UBound(DatosLineaFactura), "")
            ' Each MOA appears only when TextoNumerico does not return 0, and the qualifiers
            ' always come in the order 98, 79, 125, 259, 260, 131, 176, 139, 80A.
            If Not TextoNumerico(ImporteBrutoTotal, "0", -1, False) = 0 Then .SegmentMOAWrite("98", ImporteBrutoTotal, "", "", "")
            If Not TextoNumerico(ImporteNetoTotal, "0", -1, False) = 0 Then .SegmentMOAWrite("79", ImporteNetoTotal, "", "", "")
            If Not TextoNumerico(BaseImponible, "0", -1, False) = 0 Then .SegmentMOAWrite("125", BaseImponible, "", "", "")
            If Not TextoNumerico(ImporteCargos, "0", -1, False) = 0 Then .SegmentMOAWrite("259", ImporteCargos, "", "", "")
            If Not TextoNumerico(ImporteDescuentos, "0", -1, False) = 0 Then .SegmentMOAWrite("260", ImporteDescuentos, "", "", "")
            If Not TextoNumerico(ImporteDescCarg, "0", -1, False) = 0 Then .SegmentMOAWrite("131", ImporteDescCarg, "", "", "")
            If Not TextoNumerico(ImporteImpuestos, "0", -1, False) = 0 Then .SegmentMOAWrite("176", ImporteImpuestos, "", "", "")
            If Not TextoNumerico(ImporteTotalAPagar, "0", -1, False) = 0 Then .SegmentMOAWrite("139", ImporteTotalAPagar, "", "", "")
            If Not TextoNumerico(SubvencionesVinculadasPrecio, "0", -1, False) = 0 Then .SegmentMOAWrite("80A", SubvencionesVinculadasPrecio, "", "", "")
        End With
    End Sub

    ''' <summary>
    ''' Must be the last step of an EDI generation, after the global taxes, because the segment
    ''' count it writes covers everything written before it.
    ''' </summary>
    Private Sub CerrarFacturaD93A(ByRef NumeroUNB As String)
        '***************************************************************************************************
        '* Nombre función....: CerrarFacturaD93A
        '* Descripción.......: Cierre del fichero EDI de Factura
        '*
        '***************************************************************************************************
        oSegmentos.SegmentUNTWrite(oSegmentos.NumberOfSegments + 1, "1")
        ' UNT above takes NumberOfSegments + 1 so that the UNT segment itself is included in its
        ' own count; UNZ declares one message and repeats NumeroUNB so that it matches UNB.
        oSegmentos.SegmentUNZWrite("1", NumeroUNB)

    End Sub
    '******************************************************************************************************************
    ' Función   GenerarAECOCINVOICXMLv10()
    ' Objetivo: Generar facturas en formato XML con la estructura definida en las especificaciones de facturación electrónica AECOC
    '******************************************************************************************************************
    Public Function GenerarAECOCINVOICXMLv10(ByRef NombreFichero As String) As Short

        ' On entry NombreFichero holds the target folder, on exit the full path of the XML file;
        ' the result is 1 when the file exists afterwards, otherwise 0. Unlike the EDI generators
        ' it takes no invoice number for the file name.
        Dim i As Integer
        Dim NumeroUNB As String

        ' These locals hide the class fields with the same names: here oFacturaXMLFunciones is a
        ' clsAECOCXMLBase used only to open and close the lineItem elements, while
        ' LineaFacturaXMLAECOCv10 writes through the clsAECOCXMLBusTerms field of that name.
        Dim oDatosXML As clsAECOCXMLTypes = New clsAECOCXMLTypes
        Dim oFacturaXMLFunciones As clsAECOCXMLBase = New clsAECOCXMLBase
        Dim oPartesInvolucradas As clsAECOCXMLBusTerms = New clsAECOCXMLBusTerms
        ' The file name depends only on this timestamp and the folder, so two XML invoices
        ' generated within the same second in the same folder get the same name.
        NumeroUNB = Format(Now, "yyyyMMddHHmmss")
        ' Creating the file has to come first; the document identification, with TipoMensaje
        ' translated through "DE1001", and the currency default below both rely on it, and the
        ' default must precede the amounts and lines that read Divisa.
        NombreFichero = CrearFacturaXMLAECOCv10(NumeroUNB, NombreFichero)

        ' Documento
        oDatosXML.TypedEntityIdentificationType("INVOICE", ConvertirCodigo("DE1001", DatosCabeceraFactura.TipoMensaje), "", "", DatosCabeceraFactura.Funcion, "")
        'Realizamos una comprobación de la divisa
        If DatosCabeceraFactura.Divisa = "" Then DatosCabeceraFactura.Divisa = "EUR"
        ' Partes Involucradas
        ' Emisor SCO  Obligatorio
        For i = 1 To UBound(DatosPartesInvolucradas)
            ' Each role is searched for separately; Exit For keeps only the first entry with that
            ' code, and a role with no stored entry simply writes nothing.
            If DatosPartesInvolucradas(i).Codigo = "SCO" Then
                oPartesInvolucradas.fnPARTYSenderCorportateOffice(DatosPartesInvolucradas(i).GLN, DatosPartesInvolucradas(i).Nombre, DatosPartesInvolucradas(i).RegistroMercantil, DatosPartesInvolucradas(i).Direccion, DatosPartesInvolucradas(i).Poblacion, DatosPartesInvolucradas(i).CodigoPostal, DatosPartesInvolucradas(i).NIF, DatosPartesInvolucradas(i).Departamento, DatosPartesInvolucradas(i).PersonaContacto, DatosPartesInvolucradas(i).Telefono)
                Exit For
            End If
        Next
        ' Receptor Corporated Office BCO Obligatorio
        For i = 1 To UBound(DatosPartesInvolucradas)
            ' The receiver role "BCO" is matched exactly, so a code stored with different case or
            ' extra spaces is not found.
            If DatosPartesInvolucradas(i).Codigo = "BCO" Then
                oPartesInvolucradas.fnPARTYReceiverCorportateOffice(DatosPartesInvolucradas(i).GLN, DatosPartesInvolucradas(i).Nombre, DatosPartesInvolucradas(i).RegistroMercantil, DatosPartesInvolucradas(i).Direccion, DatosPartesInvolucradas(i).Poblacion, DatosPartesInvolucradas(i).CodigoPostal, DatosPartesInvolucradas(i).NIF, DatosPartesInvolucradas(i).Departamento, DatosPartesInvolucradas(i).PersonaContacto, DatosPartesInvolucradas(i).Telefono)
                Exit For
            End If
        Next
        ' Vendedor SU obligatorio
        For i = 1 To UBound(DatosPartesInvolucradas)
            If DatosPartesInvolucradas(i).Codigo = "SU" Then
                oPartesInvolucradas.fnPARTYSeller(DatosPartesInvolucradas(i).GLN, DatosPartesInvolucradas(i).Nombre, DatosPartesInvolucradas(i).RegistroMercantil, DatosPartesInvolucradas(i).Direccion, DatosPartesInvolucradas(i).Poblacion, DatosPartesInvolucradas(i).CodigoPostal, DatosPartesInvolucradas(i).NIF, DatosPartesInvolucradas(i).Departamento, DatosPartesInvolucradas(i).PersonaContacto, DatosPartesInvolucradas(i).Telefono)
                Exit For
            End If
        Next
        ' Comprador BY obligatorio
        For i = 1 To UBound(DatosPartesInvolucradas)
            If DatosPartesInvolucradas(i).Codigo = "BY" Then
                oPartesInvolucradas.fnPARTYBuyer(DatosPartesInvolucradas(i).GLN, DatosPartesInvolucradas(i).Nombre, DatosPartesInvolucradas(i).RegistroMercantil, DatosPartesInvolucradas(i).Direccion, DatosPartesInvolucradas(i).Poblacion, DatosPartesInvolucradas(i).CodigoPostal, DatosPartesInvolucradas(i).NIF, DatosPartesInvolucradas(i).Departamento, DatosPartesInvolucradas(i).PersonaContacto, DatosPartesInvolucradas(i).Telefono)
                Exit For
            End If
        Next
        ' Cobrador PE
        For i = 1 To UBound(DatosPartesInvolucradas)
            ' PE and PR are never added by DefinirPartesInvolucradas; they appear only when a
            ' caller adds them through AnadirParteInvolucrada.
            If DatosPartesInvolucradas(i).Codigo = "PE" Then
                oPartesInvolucradas.fnPARTYPayee(DatosPartesInvolucradas(i).GLN, DatosPartesInvolucradas(i).Nombre, DatosPartesInvolucradas(i).RegistroMercantil, DatosPartesInvolucradas(i).Direccion, DatosPartesInvolucradas(i).Poblacion, DatosPartesInvolucradas(i).CodigoPostal, DatosPartesInvolucradas(i).NIF, DatosPartesInvolucradas(i).Departamento, DatosPartesInvolucradas(i).PersonaContacto, DatosPartesInvolucradas(i).Telefono)
                Exit For
            End If
        Next
        ' Empresa Pagadora PR
        For i = 1 To UBound(DatosPartesInvolucradas)
            If DatosPartesInvolucradas(i).Codigo = "PR" Then
                oPartesInvolucradas.fnPARTYPayer(DatosPartesInvolucradas(i).GLN, DatosPartesInvolucradas(i).Nombre, DatosPartesInvolucradas(i).RegistroMercantil, DatosPartesInvolucradas(i).Direccion, DatosPartesInvolucradas(i).Poblacion, DatosPartesInvolucradas(i).CodigoPostal, DatosPartesInvolucradas(i).NIF, DatosPartesInvolucradas(i).Departamento, DatosPartesInvolucradas(i).PersonaContacto, DatosPartesInvolucradas(i).Telefono)
                Exit For
            End If
        Next
        ' Facturado IV 
        For i = 1 To UBound(DatosPartesInvolucradas)
            If DatosPartesInvolucradas(i).Codigo = "IV" Then
                oPartesInvolucradas.fnPARTYInvoicee(DatosPartesInvolucradas(i).GLN, DatosPartesInvolucradas(i).Nombre, DatosPartesInvolucradas(i).RegistroMercantil, DatosPartesInvolucradas(i).Direccion, DatosPartesInvolucradas(i).Poblacion, DatosPartesInvolucradas(i).CodigoPostal, DatosPartesInvolucradas(i).NIF, DatosPartesInvolucradas(i).Departamento, DatosPartesInvolucradas(i).PersonaContacto, DatosPartesInvolucradas(i).Telefono)
                Exit For
            End If
        Next
        ' Facturador II 
        For i = 1 To UBound(DatosPartesInvolucradas)
            ' DP, which DefinirPartesInvolucradas always stores, has no lookup in this method, so
            ' it never reaches the XML.
            If DatosPartesInvolucradas(i).Codigo = "II" Then
                oPartesInvolucradas.fnPARTYInvoicer(DatosPartesInvolucradas(i).GLN, DatosPartesInvolucradas(i).Nombre, DatosPartesInvolucradas(i).RegistroMercantil, DatosPartesInvolucradas(i).Direccion, DatosPartesInvolucradas(i).Poblacion, DatosPartesInvolucradas(i).CodigoPostal, DatosPartesInvolucradas(i).NIF, DatosPartesInvolucradas(i).Departamento, DatosPartesInvolucradas(i).PersonaContacto, DatosPartesInvolucradas(i).Telefono)
                Exit For
            End If
        Next
        ' Fechas
        oPartesInvolucradas.fnDATEEffectiveServiceDate(ConvertirFechas(DatosCabeceraFactura.FechaEfectivaServicio))

        ' Referencias
        oPartesInvolucradas.fnREFERENCEContractNumber(DatosCabeceraFactura.NumeroContrato, "") 'Contrato
        ' The references are passed even when empty; whether an empty value produces an element is
        ' decided by the writer methods. The effective service date just above goes through
        ' ConvertirFechas, unlike the EDI path, which writes it as stored.
        oPartesInvolucradas.fnREFERENCEOrderNumber(DatosCabeceraFactura.NumeroPedido, "") 'Pedido
        oPartesInvolucradas.fnREFERENCEDeliveryNote(DatosCabeceraFactura.NumeroAlbaran, "") 'Albaran
        oPartesInvolucradas.fnREFERENCEInvoiceNumber(DatosCabeceraFactura.NumeroFacturaRectificada, "", "")

        'Importes Totales
        ' Importe Neto total
        oPartesInvolucradas.fnAMOUNTTotalAmount(DatosImportesTotales.ImporteNetoTotal, DatosCabeceraFactura.Divisa)

        ' Descuentos cargos globales
        For i = 1 To UBound(DatosDescuentosGlobales)
            ' Global discounts and charges come after the net total; the indicator is translated
            ' with table "DE5463" and every entry gets the stored currency.
            oPartesInvolucradas.fnALLOWANCECHARGEAllowanceChargeType(ConvertirCodigo("DE5463", DatosDescuentosGlobales(i).DtoCarGlob), DatosDescuentosGlobales(i).SecDtoCarGlob, DatosDescuentosGlobales(i).TipoDtoCarGlob, DatosDescuentosGlobales(i).PorDtoCarGlob, DatosDescuentosGlobales(i).ImpDtoCarGlob, "", DatosCabeceraFactura.Divisa)
        Next i
        'Descuentos y cargos por partidas
        oPartesInvolucradas.fnAMOUNTAllowanceAmount(DatosImportesTotales.ImporteDescuentos, DatosCabeceraFactura.Divisa)
        ' The remaining totals follow in the order allowances, charges, combined allowances and
        ' charges, then taxable base.
        oPartesInvolucradas.fnAMOUNTChargeAmount(DatosImportesTotales.ImporteCargos, DatosCabeceraFactura.Divisa)
        oPartesInvolucradas.fnAMOUNTAllowanceChargeAmount(DatosImportesTotales.ImporteDescCarg, DatosCabeceraFactura.Divisa)
        oPartesInvolucradas.fnAMOUNTBaseAmount(DatosImportesTotales.BaseImponible, DatosCabeceraFactura.Divisa)
        'Impuestos
        For i = 1 To UBound(DatosImpuestosGlobales)
            ' Global taxes are grouped by type in the fixed order EXT, VAT, ACT, ENV, IGI, RE, one
            ' pass per type; within a type entries keep insertion order. Entries stored as VAT,
            ' EXT, VAT come out as EXT, VAT, VAT.
            If DatosImpuestosGlobales(i).TipoImpuesto = "EXT" Then
                oPartesInvolucradas.fnTAXEXTTax(DatosImpuestosGlobales(i).TasaImpuesto, DatosImpuestosGlobales(i).ImporteImpuesto, DatosImpuestosGlobales(i).BIImpuesto, DatosCabeceraFactura.Divisa)
            End If
        Next i
        For i = 1 To UBound(DatosImpuestosGlobales)
            ' Second pass: VAT entries, after all EXT entries regardless of where they were
            ' stored.
            If DatosImpuestosGlobales(i).TipoImpuesto = "VAT" Then
                oPartesInvolucradas.fnTAXVATTax(DatosImpuestosGlobales(i).TasaImpuesto, DatosImpuestosGlobales(i).ImporteImpuesto, DatosImpuestosGlobales(i).BIImpuesto, DatosCabeceraFactura.Divisa)
            End If
        Next i
        For i = 1 To UBound(DatosImpuestosGlobales)
            ' ACT and ENV globals are written here from the stored entries; at line level those
            ' two come only from the dedicated amounts.
            If DatosImpuestosGlobales(i).TipoImpuesto = "ACT" Then
                oPartesInvolucradas.fnTAXACTTax(DatosImpuestosGlobales(i).TasaImpuesto, DatosImpuestosGlobales(i).ImporteImpuesto, DatosImpuestosGlobales(i).BIImpuesto, DatosCabeceraFactura.Divisa)
            End If
        Next i
        For i = 1 To UBound(DatosImpuestosGlobales)
            If DatosImpuestosGlobales(i).TipoImpuesto = "ENV" Then
                oPartesInvolucradas.fnTAXENVTax(DatosImpuestosGlobales(i).TasaImpuesto, DatosImpuestosGlobales(i).ImporteImpuesto, DatosImpuestosGlobales(i).BIImpuesto, DatosCabeceraFactura.Divisa)
            End If
        Next i
        ' The match is on "IGI" while the writer called is fnTAXIGICTax, so entries must be stored
        ' with exactly "IGI".
        For i = 1 To UBound(DatosImpuestosGlobales)
            If DatosImpuestosGlobales(i).TipoImpuesto = "IGI" Then
                oPartesInvolucradas.fnTAXIGICTax(DatosImpuestosGlobales(i).TasaImpuesto, DatosImpuestosGlobales(i).ImporteImpuesto, DatosImpuestosGlobales(i).BIImpuesto, DatosCabeceraFactura.Divisa)
            End If
        Next i
        For i = 1 To UBound(DatosImpuestosGlobales)
            If DatosImpuestosGlobales(i).TipoImpuesto = "RE" Then
                oPartesInvolucradas.fnTAXRETax(DatosImpuestosGlobales(i).TasaImpuesto, DatosImpuestosGlobales(i).ImporteImpuesto, DatosImpuestosGlobales(i).BIImpuesto, DatosCabeceraFactura.Divisa)
            End If
        Next i
        'Importe Total total y a pagar
        oPartesInvolucradas.fnAMOUNTTaxAmount(DatosImportesTotales.ImporteImpuestos, DatosCabeceraFactura.Divisa)
        ' These two close the summary before any line is written, so in XML the totals precede the
        ' line items, the reverse of the EDI layout.
        oPartesInvolucradas.fnAMOUNTPayableAmount(DatosImportesTotales.ImporteTotalAPagar, DatosCabeceraFactura.Divisa)

        ' Recorremos el array con las líneas de la factura y se crean los registros del detalle del documento
        For i = 1 To UBound(DatosLineaFactura)
            ' The number attribute is the array index: the third stored line gets "3" once Trim
            ' removes the space Str puts in front. The element opened here is closed right after
            ' the line content, so the line writer must not close it.
            oFacturaXMLFunciones.AddElementAndAttribute("lineItem", "", "number", Trim(Str(i)), False)
            LineaFacturaXMLAECOCv10(DatosLineaFactura(i).gtin, DatosLineaFactura(i).ReferenciaVendedor, DatosLineaFactura(i).ReferenciaComprador, DatosLineaFactura(i).Descripcion, DatosLineaFactura(i).CantidadFacturada, DatosLineaFactura(i).CantidadGratis, DatosLineaFactura(i).CantidadDevuelta, DatosLineaFactura(i).CantidadEntregada, DatosLineaFactura(i).UnidadDeMedida, DatosLineaFactura(i).PrecioBruto, DatosLineaFactura(i).PrecioNeto, DatosLineaFactura(i).ImporteNetoLinea, DatosLineaFactura(i).ImportePuntoVerde, DatosLineaFactura(i).ImpuestoAlcoholes, DatosLineaFactura(i).ImporteHarinasCarnicas, DatosLineaFactura(i).TipoImpuesto1, DatosLineaFactura(i).TasaImpuesto1, DatosLineaFactura(i).BIImpuesto1, DatosLineaFactura(i).ImporteImpuesto1, DatosLineaFactura(i).TipoImpuesto2, DatosLineaFactura(i).TasaImpuesto2, DatosLineaFactura(i).BIImpuesto2, DatosLineaFactura(i).ImporteImpuesto2, DatosLineaFactura(i).TipoImpuesto3, DatosLineaFactura(i).TasaImpuesto3, DatosLineaFactura(i).BIImpuesto3, DatosLineaFactura(i).ImporteImpuesto3, DatosLineaFactura(i).TipoImpuesto4, DatosLineaFactura(i).TasaImpuesto4, DatosLineaFactura(i).BIImpuesto4, DatosLineaFactura(i).ImporteImpuesto4, DatosLineaFactura(i).DtoCarLin1, DatosLineaFactura(i).SecDtoCarLin1, DatosLineaFactura(i).TipoDtoCarLin1, DatosLineaFactura(i).PorDtoCarLin1, DatosLineaFactura(i).ImpDtoCarLin1, DatosLineaFactura(i).DtoCarLin2, DatosLineaFactura(i).SecDtoCarLin2, DatosLineaFactura(i).TipoDtoCarLin2, DatosLineaFactura(i).PorDtoCarLin2, DatosLineaFactura(i).ImpDtoCarLin2, DatosLineaFactura(i).DtoCarLin3, DatosLineaFactura(i).SecDtoCarLin3, DatosLineaFactura(i).TipoDtoCarLin3, DatosLineaFactura(i).PorDtoCarLin3, DatosLineaFactura(i).ImpDtoCarLin3, DatosLineaFactura(i).DtoCarLin4, DatosLineaFactura(i).SecDtoCarLin4, DatosLineaFactura(i).TipoDtoCarLin4, DatosLineaFactura(i).PorDtoCarLin4, DatosLineaFactura(i).ImpDtoCarLin4, DatosLineaFactura(i).DtoCarLin5, DatosLineaFactura(i).SecDtoCarLin5, DatosLineaFactura(i).TipoDtoCarLin5, DatosLineaFactura(i).PorDtoCarLin5, DatosLineaFactura(i).ImpDtoCarLin5)
            oFacturaXMLFunciones.CloseElement("lineItem")
        Next i
        ' Closes the root element; it must come after the last lineItem.
        CerrarFacturaXMLAECOCv10()

        If ExisteFichero(NombreFichero) Then
            Return (1)
        Else
            Return (0)
        End If

    End Function

    ' **********************************************************************************************************
    '  Función       :   CrearFacturaXMLAECOCv10(ByRef NumeroUNB As String, ByVal ruta As String) As String
    '  Objetivo      :   Crea el fichero que contendrá la factura XML
    ' **********************************************************************************************************
    Private Function CrearFacturaXMLAECOCv10(ByRef NumeroUNB As String, ByVal ruta As String) As String

        ' For ruta "salida" the name is "salida\FACTURA_XML" followed directly by the 14-digit
        ' timestamp and ".xml", with no separator before the stamp and no invoice number.
        Dim NumeroReferencia As String = ruta & "\FACTURA_XML" & NumeroUNB & ".xml"
        ' Today carries no time, so the time part of the formatted value is always midnight; the
        ' root name "invoicxml" must match the one passed to CloseAECOCXMLFile.
        oDatosXMLFuncionesBasicas.CreateAECOCXMLFile(NumeroReferencia, "invoicxml", Format(Today, "yyyy-MM-ddTHH:mm:ss"), "ORIGINAL")
        Return (NumeroReferencia)
    End Function

    ''' <summary>
    ''' Writes the content of one lineItem in this order: item ID, description, quantities, prices,
    ''' discounts, the harinas charge, taxes and line amount. It reads the currency from the stored
    ''' header, so it relies on the generator having already replaced an empty Divisa with "EUR".
    ''' </summary>
    Private Sub LineaFacturaXMLAECOCv10(ByVal gtin As String, ByVal ReferenciaVendedor As String, ByVal ReferenciaComprador As String, ByVal Descripcion As String, ByVal CantidadFacturada As String, ByVal CantidadGratis As String, ByVal CantidadDevuelta As String, ByVal CantidadEntregada As String, ByVal UnidadDeMedida As String, ByVal PrecioBruto As String, ByVal PrecioNeto As String, ByVal ImporteNetoLinea As String, Optional ByVal ImportePuntoVerde As String = "", Optional ByVal ImpuestoAlcoholes As String = "", Optional ByVal ImporteHarinasCarnicas As String = "", Optional ByVal TipoImpuesto1 As String = "", Optional ByVal TasaImpuesto1 As String = "", Optional ByVal BIImpuesto1 As String = "", Optional ByVal ImporteImpuesto1 As String = "", Optional ByVal TipoImpuesto2 As String = "", Optional ByVal TasaImpuesto2 As String = "", Optional ByVal BIImpuesto2 As String = "", Optional ByVal ImporteImpuesto2 As String = "", Optional ByVal TipoImpuesto3 As String = "", Optional ByVal TasaImpuesto3 As String = "", Optional ByVal BIImpuesto3 As String = "", Optional ByVal ImporteImpuesto3 As String = "", Optional ByVal TipoImpuesto4 As String = "", Optional ByVal TasaImpuesto4 As String = "", Optional ByVal BIImpuesto4 As String = "", Optional ByVal ImporteImpuesto4 As String = "", Optional ByVal DtoCarLin1 As String = "", Optional ByVal SecDtoCarLin1 As String = "", Optional ByVal TipoDtoCarLin1 As String = "", Optional ByVal PorDtoCarLin1 As String = "", Optional ByVal ImpDtoCarLin1 As String = "", Optional ByVal DtoCarLin2 As String = "", Optional ByVal SecDtoCarLin2 As String = "", Optional ByVal TipoDtoCarLin2 As String = "", Optional ByVal PorDtoCarLin2 As String = "", Optional ByVal ImpDtoCarLin2 As String = "", Optional ByVal DtoCarLin3 As String = "", Optional ByVal SecDtoCarLin3 As String = "", Optional ByVal TipoDtoCarLin3 As String = "", Optional ByVal PorDtoCarLin3 As String = "", Optional ByVal ImpDtoCarLin3 As String = "", Optional ByVal DtoCarLin4 As String = "", Optional ByVal SecDtoCarLin4 As String = "", Optional ByVal TipoDtoCarLin4 As String = "", Optional ByVal PorDtoCarLin4 As String = "", Optional ByVal ImpDtoCarLin4 As String = "", Optional ByVal DtoCarLin5 As String = "", Optional ByVal SecDtoCarLin5 As String = "", Optional ByVal TipoDtoCarLin5 As String = "", Optional ByVal PorDtoCarLin5 As String = "", Optional ByVal ImpDtoCarLin5 As String = "")

        ' Se pasan los parámetros a la función que crea la línea de la factura
        Dim DivisaLinea As String = DatosCabeceraFactura.Divisa
        Dim strGTIN As String
        If gtin = "" Then
            strGTIN = "5"
        Else
            strGTIN = "1"
        End If
        ' Buyer reference is passed before seller reference, the reverse of this method's own
        ' parameter order.
        oDatosXML.ItemIdentificationType("itemID", gtin, ReferenciaComprador, ReferenciaVendedor)
        oDatosXML.TextDesciptionType("description", Descripcion, "ES")

        ' Quantities go out as invoiced, free, delivered, returned; the stored and parameter order
        ' has returned before delivered.
        oFacturaXMLFunciones.fnQUANTITYInvoiced(CantidadFacturada, UnidadDeMedida)
        oFacturaXMLFunciones.fnQUANTITYFree(CantidadGratis, UnidadDeMedida)
        oFacturaXMLFunciones.fnQUANTITYDelivered(CantidadEntregada, UnidadDeMedida)
        oFacturaXMLFunciones.fnQUANTITYReturned(CantidadDevuelta, UnidadDeMedida)

        ' Precios
        oFacturaXMLFunciones.fnPRICENetPrice(PrecioNeto, DivisaLinea)
        ' Net price is written before gross price here, while the EDI lines write gross first.
        oFacturaXMLFunciones.fnPRICEGrossPrice(PrecioBruto, DivisaLinea)
        ' descuentos cargos
        oFacturaXMLFunciones.fnALLOWANCECHARGEAllowanceChargeType(ConvertirCodigo("DE5463", DtoCarLin1), SecDtoCarLin1, TipoDtoCarLin1, PorDtoCarLin1, ImpDtoCarLin1, "", DivisaLinea)
        ' All five slots are passed even when empty, each with the indicator translated through
        ' "DE5463" and the line currency.
        oFacturaXMLFunciones.fnALLOWANCECHARGEAllowanceChargeType(ConvertirCodigo("DE5463", DtoCarLin2), SecDtoCarLin2, TipoDtoCarLin2, PorDtoCarLin2, ImpDtoCarLin2, "", DivisaLinea)
        oFacturaXMLFunciones.fnALLOWANCECHARGEAllowanceChargeType(ConvertirCodigo("DE5463", DtoCarLin3), SecDtoCarLin3, TipoDtoCarLin3, PorDtoCarLin3, ImpDtoCarLin3, "", DivisaLinea)
        oFacturaXMLFunciones.fnALLOWANCECHARGEAllowanceChargeType(ConvertirCodigo("DE5463", DtoCarLin4), SecDtoCarLin4, TipoDtoCarLin4, PorDtoCarLin4, ImpDtoCarLin4, "", DivisaLinea)
        oFacturaXMLFunciones.fnALLOWANCECHARGEAllowanceChargeType(ConvertirCodigo("DE5463", DtoCarLin5), SecDtoCarLin5, TipoDtoCarLin5, PorDtoCarLin5, ImpDtoCarLin5, "", DivisaLinea)
        ' Harinas Carnicas 
        oFacturaXMLFunciones.fnALLOWANCECHARGEAllowanceChargeType("CHARGE_GLOBAL", "1", "MD", "", ImporteHarinasCarnicas, "", DivisaLinea)

        ' Impuestos
        If (TipoImpuesto1 <> "ENV") And (TipoImpuesto1 <> "ACT") And (TipoImpuesto1 <> "") Then
            ' For a slot that is neither ENV, ACT nor empty, a missing base is taken from the line
            ' net amount and a missing tax amount is derived as base times rate / 100. Net "200",
            ' rate "21", empty base and amount give base "200" and amount "42".
            If BIImpuesto1 = "" Then BIImpuesto1 = ImporteNetoLinea
            ' Val reads only a period as decimal separator, so "10,5" counts as 10, and Str writes
            ' the result with a period; the result is not rounded.
            If ImporteImpuesto1 = "" Then ImporteImpuesto1 = Trim(Str(Val(BIImpuesto1) * Val(TasaImpuesto1) / 100))
        End If
        ' Same derivation for slot 2; each slot is computed independently from the same line net
        ' amount.
        If (TipoImpuesto2 <> "ENV") And (TipoImpuesto2 <> "ACT") And (TipoImpuesto2 <> "") Then
            If BIImpuesto2 = "" Then BIImpuesto2 = ImporteNetoLinea
            If ImporteImpuesto2 = "" Then ImporteImpuesto2 = Trim(Str(Val(BIImpuesto2) * Val(TasaImpuesto2) / 100))
        End If
        If (TipoImpuesto3 <> "ENV") And (TipoImpuesto3 <> "ACT") And (TipoImpuesto3 <> "") Then
            If BIImpuesto3 = "" Then BIImpuesto3 = ImporteNetoLinea
            If ImporteImpuesto3 = "" Then ImporteImpuesto3 = Trim(Str(Val(BIImpuesto3) * Val(TasaImpuesto3) / 100))
        End If
        ' Slot 4 follows the same rule; once derived, the values are used only by the calls below.
        If (TipoImpuesto4 <> "ENV") And (TipoImpuesto4 <> "ACT") And (TipoImpuesto4 <> "") Then
            If BIImpuesto4 = "" Then BIImpuesto4 = ImporteNetoLinea
            If ImporteImpuesto4 = "" Then ImporteImpuesto4 = Trim(Str(Val(BIImpuesto4) * Val(TasaImpuesto4) / 100))
        End If
        ' Tax order per line: EXT slots, VAT slots, the alcohol amount as ACT, punto verde as ENV,
        ' IGI slots, RE slots, each group in slot order 1 to 4.
        If TipoImpuesto1 = "EXT" Then oFacturaXMLFunciones.fnTAXEXTTax(TasaImpuesto1, ImporteImpuesto1, BIImpuesto1, DivisaLinea)
        If TipoImpuesto2 = "EXT" Then oFacturaXMLFunciones.fnTAXEXTTax(TasaImpuesto2, ImporteImpuesto2, BIImpuesto2, DivisaLinea)
        If TipoImpuesto3 = "EXT" Then oFacturaXMLFunciones.fnTAXEXTTax(TasaImpuesto3, ImporteImpuesto3, BIImpuesto3, DivisaLinea)
        If TipoImpuesto4 = "EXT" Then oFacturaXMLFunciones.fnTAXEXTTax(TasaImpuesto4, ImporteImpuesto4, BIImpuesto4, DivisaLinea)
        If TipoImpuesto1 = "VAT" Then oFacturaXMLFunciones.fnTAXVATTax(TasaImpuesto1, ImporteImpuesto1, BIImpuesto1, DivisaLinea)
        If TipoImpuesto2 = "VAT" Then oFacturaXMLFunciones.fnTAXVATTax(TasaImpuesto2, ImporteImpuesto2, BIImpuesto2, DivisaLinea)
        If TipoImpuesto3 = "VAT" Then oFacturaXMLFunciones.fnTAXVATTax(TasaImpuesto3, ImporteImpuesto3, BIImpuesto3, DivisaLinea)
        If TipoImpuesto4 = "VAT" Then oFacturaXMLFunciones.fnTAXVATTax(TasaImpuesto4, ImporteImpuesto4, BIImpuesto4, DivisaLinea)
        ' ACT and ENV are always called here with the dedicated line amounts and empty rate and
        ' base, whatever the slot types say.
        oFacturaXMLFunciones.fnTAXACTTax("", ImpuestoAlcoholes, "", DivisaLinea)
        oFacturaXMLFunciones.fnTAXENVTax("", ImportePuntoVerde, "", DivisaLinea)
        ' A slot typed "IGI" goes to fnTAXIGICTax, using any base and amount derived above.
        If TipoImpuesto1 = "IGI" Then oFacturaXMLFunciones.fnTAXIGICTax(TasaImpuesto1, ImporteImpuesto1, BIImpuesto1, DivisaLinea)
        If TipoImpuesto2 = "IGI" Then oFacturaXMLFunciones.fnTAXIGICTax(TasaImpuesto2, ImporteImpuesto2, BIImpuesto2, DivisaLinea)
        If TipoImpuesto3 = "IGI" Then oFacturaXMLFunciones.fnTAXIGICTax(TasaImpuesto3, ImporteImpuesto3, BIImpuesto3, DivisaLinea)
        If TipoImpuesto4 = "IGI" Then oFacturaXMLFunciones.fnTAXIGICTax(TasaImpuesto4, ImporteImpuesto4, BIImpuesto4, DivisaLinea)
        ' RE slots come last among the taxes.
        If TipoImpuesto1 = "RE" Then oFacturaXMLFunciones.fnTAXRETax(TasaImpuesto1, ImporteImpuesto1, BIImpuesto1, DivisaLinea)
        If TipoImpuesto2 = "RE" Then oFacturaXMLFunciones.fnTAXRETax(TasaImpuesto2, ImporteImpuesto2, BIImpuesto2, DivisaLinea)
        If TipoImpuesto3 = "RE" Then oFacturaXMLFunciones.fnTAXRETax(TasaImpuesto3, ImporteImpuesto3, BIImpuesto3, DivisaLinea)
        If TipoImpuesto4 = "RE" Then oFacturaXMLFunciones.fnTAXRETax(TasaImpuesto4, ImporteImpuesto4, BIImpuesto4, DivisaLinea)


        ' The line amount is the last element inside lineItem, after all the taxes.
        oFacturaXMLFunciones.fnAMOUNTLineItemAmount(ImporteNetoLinea, DivisaLinea)

    End Sub

    Private Sub CerrarFacturaXMLAECOCv10()

        ' Must use the same root name "invoicxml" that CrearFacturaXMLAECOCv10 passed when
        ' creating the file.
        oDatosXMLFuncionesBasicas.CloseAECOCXMLFile("invoicxml")
    End Sub

#Region "Constructor de la Class_Initialize_Renamed"
    ''' <summary>
    ''' Gives each list its placeholder element 0 so that UBound returns 0 instead of throwing on a
    ''' Nothing array; the Anadir methods and every For 1 To UBound loop depend on this.
    ''' </summary>
    Private Sub Class_Initialize_Renamed()

        ReDim DatosCondicionesDePago(0)
        ReDim DatosPartesInvolucradas(0)
        ReDim DatosDescuentosGlobales(0)
        ReDim DatosImpuestosGlobales(0)
        ReDim DatosLineaFactura(0)
    End Sub


    ''' <summary>
    ''' Public parameterless constructor; it is also what COM clients go through when they create
    ''' the object by its ProgId.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Must run before any Anadir call, since the ReDim Preserve in those methods reads UBound
        ' of arrays this call creates.
        Class_Initialize_Renamed()
    End Sub
#End Region

End Class
