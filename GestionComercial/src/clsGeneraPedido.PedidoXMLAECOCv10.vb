' Builds an AECOC XML order file in three steps that must run in order: CrearPedidoXMLAECOCv10
' derives the output path and starts the document with its header, LineaPedidoXMLAECOCv10 is
' called once per order line, and CerrarPedidoXMLAECOCv10 closes the document under the same
' "ordersxml" name. Each line's values, all passed as strings, go to the helper objects held in
' fields. Tax base and amount are filled in when missing before the line's tax calls are made. The
' constructor resets the data arrays to one element each.
Option Strict Off
Option Explicit On

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
Partial Public Class clsGeneraPedido
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths

    ''' <summary>
    ''' Sized to one element (index 0) by InicializarListas when the object is built, so they are
    ''' never Nothing after construction.
    ''' </summary>
    Private DatosPartesInvolucradas() As clsGeneraFactura.TYPEPARTESINVOLUCRADAS
    Private DatosCondicionesDePago() As clsGeneraFactura.TYPECONDICIONESDEPAGO
    Private DatosDescuentosGlobales() As clsGeneraFactura.TYPEDESCUENTOSGLOBALES
    Private DatosImpuestosGlobales() As clsGeneraFactura.TYPEIMPUESTOSGLOBALES

    ''' <summary>
    ''' One instance of each helper per clsGeneraPedido, created with the object and shared by the
    ''' create, line and close methods here.
    ''' </summary>
    Private oDatosXML As New clsAECOCXMLTypes
    Private oPedidoEANCOMFunciones As New clsEANCOMFunciones
    Private oPedidoXMLFunciones As New clsAECOCXMLBusTerms
    Private oDatosXMLFuncionesBasicas As New clsAECOCXMLBase
    'NO SE USA, YA QUE SE UTILIZA PARA EDIFACT
    Private oSegmentos As New clsEANCOMSegmentsD96AS3


    ''' <summary>
    ''' Returns the full path of the file it starts. With NumeroUNB = "123" the result is the
    ''' application folder followed by "\Documentos\Generados\DOCUMENTOordersxml123.xml". NumeroUNB
    ''' is only read here.
    ''' </summary>
    Private Function CrearPedidoXMLAECOCv10(ByRef NumeroUNB As String) As String
        Dim RutaBase As String = My.Application.Info.DirectoryPath + "\Documentos\Generados\"
        Dim NombreFichero As String = "DOCUMENTOordersxml" + NumeroUNB + ".xml"
        Dim FicheroSalidaXML As String = RutaBase + NombreFichero

        'Crear la cabecera XML del fichero; buscar si es necesario el original y la copia
        oDatosXMLFuncionesBasicas.CreateAECOCXMLFile(FicheroSalidaXML, "ordersxml", Format(Today, "yyyy-MM-ddTHH:mm:ss"), "ORIGINAL")

        ' The caller gets the path back, because the file name depends on NumeroUNB.
        Return FicheroSalidaXML
    End Function

    ''' <summary>
    ''' Every optional argument defaults to "", and a blank value means not supplied. The line
    ''' offers four tax slots (type, rate, base, amount) and five discount/charge slots (code,
    ''' sequence, type, percentage, amount).
    ''' </summary>
    Private Sub LineaPedidoXMLAECOCv10(ByVal gtin As String, ByVal ReferenciaVendedor As String, ByVal ReferenciaComprador As String, ByVal Descripcion As String, ByVal CantidadPedida As String, ByVal CantidadGratis As String, ByVal PrecioBruto As String, ByVal PrecioNeto As String, ByVal ImporteNetoLinea As String, Optional ByVal ImportePuntoVerde As String = "", Optional ByVal ImpuestoAlcoholes As String = "", Optional ByVal ImporteHarinasCarnicas As String = "", Optional ByVal TipoImpuesto1 As String = "", Optional ByVal TasaImpuesto1 As String = "", Optional ByVal BIImpuesto1 As String = "", Optional ByVal ImporteImpuesto1 As String = "", Optional ByVal TipoImpuesto2 As String = "", Optional ByVal TasaImpuesto2 As String = "", Optional ByVal BIImpuesto2 As String = "", Optional ByVal ImporteImpuesto2 As String = "", Optional ByVal TipoImpuesto3 As String = "", Optional ByVal TasaImpuesto3 As String = "", Optional ByVal BIImpuesto3 As String = "", Optional ByVal ImporteImpuesto3 As String = "", Optional ByVal TipoImpuesto4 As String = "", Optional ByVal TasaImpuesto4 As String = "", Optional ByVal BIImpuesto4 As String = "", Optional ByVal ImporteImpuesto4 As String = "", Optional ByVal DtoCarLin1 As String = "", Optional ByVal SecDtoCarLin1 As String = "", Optional ByVal TipoDtoCarLin1 As String = "", Optional ByVal PorDtoCarLin1 As String = "", Optional ByVal ImpDtoCarLin1 As String = "", Optional ByVal DtoCarLin2 As String = "", Optional ByVal SecDtoCarLin2 As String = "", Optional ByVal TipoDtoCarLin2 As String = "", Optional ByVal PorDtoCarLin2 As String = "", Optional ByVal ImpDtoCarLin2 As String = "", Optional ByVal DtoCarLin3 As String = "", Optional ByVal SecDtoCarLin3 As String = "", Optional ByVal TipoDtoCarLin3 As String = "", Optional ByVal PorDtoCarLin3 As String = "", Optional ByVal ImpDtoCarLin3 As String = "", Optional ByVal DtoCarLin4 As String = "", Optional ByVal SecDtoCarLin4 As String = "", Optional ByVal TipoDtoCarLin4 As String = "", Optional ByVal PorDtoCarLin4 As String = "", Optional ByVal ImpDtoCarLin4 As String = "", Optional ByVal DtoCarLin5 As String = "", Optional ByVal SecDtoCarLin5 As String = "", Optional ByVal TipoDtoCarLin5 As String = "", Optional ByVal PorDtoCarLin5 As String = "", Optional ByVal ImpDtoCarLin5 As String = "")
        ' The currency is fixed, so every price, discount, tax and line amount is sent as EUR.
        Dim CodigoMoneda As String
        Dim TipoGtin As String
        CodigoMoneda = "EUR"
        'INTEGRADO EL 19-02-2009------------------------------------------------------
        If gtin = "" Then
            TipoGtin = "5"
        Else
            TipoGtin = "1"
        End If
        ' The buyer reference is passed before the seller reference, which is the reverse of this
        ' method's parameter order.
        oDatosXML.ItemIdentificationType("itemID", gtin, ReferenciaComprador, ReferenciaVendedor) 'Tipo identificador de producto
        oDatosXML.TextDesciptionType("description", Descripcion, "ES") 'Descripcion del producto

        ' Quantities go out with an empty second argument.
        oPedidoXMLFunciones.fnQUANTITYRequested(CantidadPedida, "")
        oPedidoXMLFunciones.fnQUANTITYFree(CantidadGratis, "") 'Cantidad gratuita

        ' The net price is passed before the gross price.
        oPedidoXMLFunciones.fnPRICENetPrice(PrecioNeto, CodigoMoneda)
        oPedidoXMLFunciones.fnPRICEGrossPrice(PrecioBruto, CodigoMoneda)

        'DESCUENTOS ----------------
        oPedidoXMLFunciones.fnALLOWANCECHARGEAllowanceChargeType(ConvertirCodigo("DE5463", DtoCarLin1), SecDtoCarLin1, TipoDtoCarLin1, PorDtoCarLin1, ImpDtoCarLin1, "", CodigoMoneda)
        ' Each of the five slots is called even when blank, and its code goes through
        ' ConvertirCodigo with "DE5463" first. Any handling of empty slots is left to the helper.
        oPedidoXMLFunciones.fnALLOWANCECHARGEAllowanceChargeType(ConvertirCodigo("DE5463", DtoCarLin2), SecDtoCarLin2, TipoDtoCarLin2, PorDtoCarLin2, ImpDtoCarLin2, "", CodigoMoneda)
        oPedidoXMLFunciones.fnALLOWANCECHARGEAllowanceChargeType(ConvertirCodigo("DE5463", DtoCarLin3), SecDtoCarLin3, TipoDtoCarLin3, PorDtoCarLin3, ImpDtoCarLin3, "", CodigoMoneda)
        oPedidoXMLFunciones.fnALLOWANCECHARGEAllowanceChargeType(ConvertirCodigo("DE5463", DtoCarLin4), SecDtoCarLin4, TipoDtoCarLin4, PorDtoCarLin4, ImpDtoCarLin4, "", CodigoMoneda)
        oPedidoXMLFunciones.fnALLOWANCECHARGEAllowanceChargeType(ConvertirCodigo("DE5463", DtoCarLin5), SecDtoCarLin5, TipoDtoCarLin5, PorDtoCarLin5, ImpDtoCarLin5, "", CodigoMoneda)
        ' This charge is always called with the fixed code "CHARGE_GLOBAL", sequence "1" and type
        ' "MD". Its amount comes from ImporteHarinasCarnicas, which may be blank.
        oPedidoXMLFunciones.fnALLOWANCECHARGEAllowanceChargeType("CHARGE_GLOBAL", "1", "MD", "", ImporteHarinasCarnicas, "", CodigoMoneda)

        'IMPUESTOS ---------------------
        'CALCULAR LA BASE IMPONIBLE Y/O SU IMPORTE SI EL IMPUESTO NO ES ENV NI ACT Y VIENEN VACIOS
        If TipoImpuesto1 <> "ENV" And TipoImpuesto1 <> "ACT" And TipoImpuesto1 <> "" Then
            ' A slot whose type is not ENV, ACT or blank gets a missing base filled with
            ' ImporteNetoLinea. A missing amount becomes base × rate / 100.
            If BIImpuesto1 = "" Then
                BIImpuesto1 = ImporteNetoLinea
            End If
            If ImporteImpuesto1 = "" Then
                ' For example, with base "100" and rate "21" the amount is "21". With base "12.5"
                ' and rate "10" it is "1.25". Val reads only a period as the decimal point, so
                ' "12,5" counts as 12. Str adds a leading space for positive numbers, which Trim
                ' removes.
                ImporteImpuesto1 = Trim(Str(Val(BIImpuesto1) * Val(TasaImpuesto1) / 100))
            End If
        End If

        ' Same filling rule for slot 2.
        If TipoImpuesto2 <> "ENV" And TipoImpuesto2 <> "ACT" And TipoImpuesto2 <> "" Then
            If BIImpuesto2 = "" Then
                BIImpuesto2 = ImporteNetoLinea
            End If
            If ImporteImpuesto2 = "" Then
                ImporteImpuesto2 = Trim(Str(Val(BIImpuesto2) * Val(TasaImpuesto2) / 100))
            End If
        End If

        ' Same filling rule for slot 3.
        If TipoImpuesto3 <> "ENV" And TipoImpuesto3 <> "ACT" And TipoImpuesto3 <> "" Then
            If BIImpuesto3 = "" Then
                BIImpuesto3 = ImporteNetoLinea
            End If
            If ImporteImpuesto3 = "" Then
                ImporteImpuesto3 = Trim(Str(Val(BIImpuesto3) * Val(TasaImpuesto3) / 100))
            End If
        End If

        ' Same filling rule for slot 4.
        If TipoImpuesto4 <> "ENV" And TipoImpuesto4 <> "ACT" And TipoImpuesto4 <> "" Then
            If BIImpuesto4 = "" Then
                BIImpuesto4 = ImporteNetoLinea
            End If
            If ImporteImpuesto4 = "" Then
                ImporteImpuesto4 = Trim(Str(Val(BIImpuesto4) * Val(TasaImpuesto4) / 100))
            End If
        End If

        'EXT ----------------------
        If TipoImpuesto1 = "EXT" Then oPedidoXMLFunciones.fnTAXEXTTax(TasaImpuesto1, ImporteImpuesto1, BIImpuesto1, CodigoMoneda)
        ' Tax calls are grouped by type: EXT, then VAT, then ACT and ENV, then IGI, then RE. A
        ' slot's number only orders it among slots of the same type.
        If TipoImpuesto2 = "EXT" Then oPedidoXMLFunciones.fnTAXEXTTax(TasaImpuesto2, ImporteImpuesto2, BIImpuesto2, CodigoMoneda)
        If TipoImpuesto3 = "EXT" Then oPedidoXMLFunciones.fnTAXEXTTax(TasaImpuesto3, ImporteImpuesto3, BIImpuesto3, CodigoMoneda)
        If TipoImpuesto4 = "EXT" Then oPedidoXMLFunciones.fnTAXEXTTax(TasaImpuesto4, ImporteImpuesto4, BIImpuesto4, CodigoMoneda)

        'VAT ----------------
        If TipoImpuesto1 = "VAT" Then oPedidoXMLFunciones.fnTAXVATTax(TasaImpuesto1, ImporteImpuesto1, BIImpuesto1, CodigoMoneda)
        ' VAT slots get the same rate, amount and base treatment as EXT, through their own helper
        ' call.
        If TipoImpuesto2 = "VAT" Then oPedidoXMLFunciones.fnTAXVATTax(TasaImpuesto2, ImporteImpuesto2, BIImpuesto2, CodigoMoneda)
        If TipoImpuesto3 = "VAT" Then oPedidoXMLFunciones.fnTAXVATTax(TasaImpuesto3, ImporteImpuesto3, BIImpuesto3, CodigoMoneda)
        If TipoImpuesto4 = "VAT" Then oPedidoXMLFunciones.fnTAXVATTax(TasaImpuesto4, ImporteImpuesto4, BIImpuesto4, CodigoMoneda)

        ' The alcohol and green-dot amounts come from their own parameters, with rate and base
        ' empty. These two calls are made on every line. Slots typed ENV or ACT have no call of
        ' their own here.
        oPedidoXMLFunciones.fnTAXACTTax("", ImpuestoAlcoholes, "", CodigoMoneda)
        oPedidoXMLFunciones.fnTAXENVTax("", ImportePuntoVerde, "", CodigoMoneda)
        ' IGI and RE slots complete the tax calls. A slot with any other type still has its base
        ' and amount computed above, but it is passed to no helper.
        If TipoImpuesto1 = "IGI" Then oPedidoXMLFunciones.fnTAXIGICTax(TasaImpuesto1, ImporteImpuesto1, BIImpuesto1, CodigoMoneda)
        If TipoImpuesto2 = "IGI" Then oPedidoXMLFunciones.fnTAXIGICTax(TasaImpuesto2, ImporteImpuesto2, BIImpuesto2, CodigoMoneda)
        If TipoImpuesto3 = "IGI" Then oPedidoXMLFunciones.fnTAXIGICTax(TasaImpuesto3, ImporteImpuesto3, BIImpuesto3, CodigoMoneda)
        If TipoImpuesto4 = "IGI" Then oPedidoXMLFunciones.fnTAXIGICTax(TasaImpuesto4, ImporteImpuesto4, BIImpuesto4, CodigoMoneda)
        If TipoImpuesto1 = "RE" Then oPedidoXMLFunciones.fnTAXRETax(TasaImpuesto1, ImporteImpuesto1, BIImpuesto1, CodigoMoneda)
        If TipoImpuesto2 = "RE" Then oPedidoXMLFunciones.fnTAXRETax(TasaImpuesto2, ImporteImpuesto2, BIImpuesto2, CodigoMoneda)
        If TipoImpuesto3 = "RE" Then oPedidoXMLFunciones.fnTAXRETax(TasaImpuesto3, ImporteImpuesto3, BIImpuesto3, CodigoMoneda)
        If TipoImpuesto4 = "RE" Then oPedidoXMLFunciones.fnTAXRETax(TasaImpuesto4, ImporteImpuesto4, BIImpuesto4, CodigoMoneda)

        ' The line amount is the last call, after all discounts and taxes.
        oPedidoXMLFunciones.fnAMOUNTLineItemAmount(ImporteNetoLinea, CodigoMoneda)
    End Sub

    ''' <summary>
    ''' Must follow all line calls. It uses the same "ordersxml" name that CrearPedidoXMLAECOCv10
    ''' passed when creating the file.
    ''' </summary>
    Private Sub CerrarPedidoXMLAECOCv10()
        oDatosXMLFuncionesBasicas.CloseAECOCXMLFile("ordersxml")
    End Sub

    ''' <summary>
    ''' Replaces each array with a new one holding a single element at index 0. This discards any
    ''' earlier contents, including those of DatosLineaPedido, a field of this partial class.
    ''' </summary>
    Private Sub InicializarListas()
        DatosCondicionesDePago = New clsGeneraFactura.TYPECONDICIONESDEPAGO(0) {}
        DatosPartesInvolucradas = New clsGeneraFactura.TYPEPARTESINVOLUCRADAS(0) {}
        DatosDescuentosGlobales = New clsGeneraFactura.TYPEDESCUENTOSGLOBALES(0) {}
        DatosImpuestosGlobales = New clsGeneraFactura.TYPEIMPUESTOSGLOBALES(0) {}
        DatosLineaPedido = New clsGeneraFactura.TYPEDETALLEDOCUMENTO(0) {}
    End Sub

    ''' <summary>
    ''' InicializarListas runs on construction so the arrays exist before any method of the class
    ''' touches them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InicializarListas()
    End Sub

End Class
