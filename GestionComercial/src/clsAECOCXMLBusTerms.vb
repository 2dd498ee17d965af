''' <summary>
''' Each public method writes one business-term block through DatosXML under a fixed element name.
''' The method chosen decides the element, and the values are passed on as the given strings.
''' </summary>
<System.Runtime.InteropServices.ProgId("clsAECOCXMLBusTerms_NET.clsAECOCXMLBusTerms")> Public Class clsAECOCXMLBusTerms
    ''' <summary>
    ''' All calls on one instance of this class go through this single object.
    ''' </summary>
    Dim DatosXML As New clsAECOCXMLTypes
    Dim oDatosBasicosXML As New clsAECOCXMLBase
    '-----------disponemos de clases para crear todos los BusTerms que puedan necesitar
    '-----------el delimitador decimal debe ser un punto.
    '-----------Tenga en cuenta que la fecha y la hora se pasan en string. 

    Public Sub fnALLOWANCECHARGEAllowanceChargeType(ByVal TipoDesCar As String, ByVal Secuencia As String, ByVal Tipo As String, ByVal Porcentaje As String, ByVal Importe As String, ByVal BaseImponible As String, ByVal Divisa As String)
        ' The allowance or charge is written only when a percentage or an amount is given. With
        ' both empty the call writes nothing, even if type, sequence or base are filled. VB
        ' compares Nothing equal to "", so a Nothing value also counts as empty here.
        If Porcentaje <> "" Or Importe <> "" Then
            ' The element name is always "allowanceCharge". TipoDesCar goes on as a separate
            ' value, so that value is what tells an allowance from a charge in this block. For
            ' example, Porcentaje "10" with Importe "" passes the test. All seven values are then
            ' forwarded, the empty amount included, in the order the method declares them.
            DatosXML.AllowanceChargeType("allowanceCharge", TipoDesCar, Secuencia, Tipo, Porcentaje, Importe, BaseImponible, Divisa)
        End If
    End Sub

    ''' <summary>
    ''' Dates are passed on as strings, with no parsing or format check here, so the caller must
    ''' supply the final text.
    ''' </summary>
    Public Sub fnDATEEffectiveServiceDate(ByVal Fecha As String)
        ' Each of the four date methods hands Fecha on untouched. The only difference between them
        ' is the element name. An empty Fecha is not filtered out here: it still reaches DateType
        ' as an empty string.
        DatosXML.DateType("effectiveServiceDate", Fecha)
    End Sub
    ''' <summary>
    ''' The element is "movementDate". As with the other date methods, the caller's text is its only
    ''' input and it is forwarded as given.
    ''' </summary>
    Public Sub fnDATEMovementDate(ByVal Fecha As String)
        DatosXML.DateType("movementDate", Fecha)
    End Sub
    ''' <summary>
    ''' This method and fnDATElatestDeliveryDate are independent calls. Nothing here checks that the
    ''' earliest date is not after the latest, or that both are sent.
    ''' </summary>
    Public Sub fnDATEEarliestDeliveryDate(ByVal Fecha As String)
        DatosXML.DateType("earliestDeliveryDate", Fecha)
    End Sub
    ''' <summary>
    ''' The method name starts with lower-case "latest", while the element string is
    ''' "latestDeliveryDate". The element string is what goes to DateType.
    ''' </summary>
    Public Sub fnDATElatestDeliveryDate(ByVal Fecha As String)
        DatosXML.DateType("latestDeliveryDate", Fecha)
    End Sub

    ''' <summary>
    ''' Every optional parameter defaults to an empty string. A caller that names only GLN and
    ''' Telefono reaches IdentificationPartyType with GLN, eight empty strings and then Telefono.
    ''' </summary>
    Public Sub fnPARTYSeller(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        ' The arguments reach IdentificationPartyType in a different order than this method
        ' declares them: NIF follows Empresa, and Departamento follows RegistroMercantil ahead of
        ' the address fields. Every party method below repeats this same mapping, so a change to
        ' the order must be made in all of them. Only GLN is required; omitted fields go on as
        ' empty strings.
        DatosXML.IdentificationPartyType("seller", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYBuyer(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        ' The mapping is the same as for the seller, with only the element name changed. A call
        ' that gives GLN, Empresa and NIF sends those three first, followed by seven empty
        ' strings.
        DatosXML.IdentificationPartyType("buyer", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYSenderCorportateOffice(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        ' The element string here is "senderCorporateOffice". Callers still bind to the method
        ' name exactly as it is declared.
        DatosXML.IdentificationPartyType("senderCorporateOffice", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYReceiverCorportateOffice(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        ' This is the counterpart of the sender corporate office, with the same argument order.
        ' The two are separate blocks, and nothing here requires both.
        DatosXML.IdentificationPartyType("receiverCorporateOffice", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYCarrier(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        ' The carrier block takes the same ten values. No field besides GLN is checked, so an
        ' empty GLN is also passed on.
        DatosXML.IdentificationPartyType("carrier", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYfinalclient(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        ' The element string "finalclient" is all lower case, unlike the camel-case names around
        ' it. It goes to IdentificationPartyType exactly as written.
        DatosXML.IdentificationPartyType("finalclient", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYInvoicer(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        ' The invoicer and invoicee methods differ only in their element strings. Each call
        ' produces its own block, so both are needed when both parties must appear.
        DatosXML.IdentificationPartyType("invoicer", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYInvoicee(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        DatosXML.IdentificationPartyType("invoicee", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYPayer(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        ' Payer and payee follow the same pattern as invoicer and invoicee. Each call is
        ' independent of the others.
        DatosXML.IdentificationPartyType("payer", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYPayee(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        DatosXML.IdentificationPartyType("payee", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYShipTo(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        ' The ship-to and ship-from blocks carry the same address fields, Direccion, Poblacion and
        ' CodigoPostal. These reach IdentificationPartyType after Departamento, not in the
        ' declared order.
        DatosXML.IdentificationPartyType("shipTo", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYShipFrom(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        DatosXML.IdentificationPartyType("shipFrom", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYRepresentingParty(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        ' The representing party uses the same ten-value layout. Only the "representingParty"
        ' string changes.
        DatosXML.IdentificationPartyType("representingParty", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYSender(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        ' The sender and receiver methods close the party group. Like every party method, each one
        ' makes a single IdentificationPartyType call with no checks.
        DatosXML.IdentificationPartyType("sender", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub
    Public Sub fnPARTYReceiver(ByVal GLN As String, Optional ByVal Empresa As String = "", Optional ByVal RegistroMercantil As String = "", Optional ByVal Direccion As String = "", Optional ByVal Poblacion As String = "", Optional ByVal CodigoPostal As String = "", Optional ByVal NIF As String = "", Optional ByVal Departamento As String = "", Optional ByVal Empleado As String = "", Optional ByVal Telefono As String = "")
        DatosXML.IdentificationPartyType("receiver", GLN, Empresa, NIF, RegistroMercantil, Departamento, Direccion, Poblacion, CodigoPostal, Empleado, Telefono)
    End Sub

    ''' <summary>
    ''' Price and currency are taken ByRef here, while the amount methods take them ByVal. A literal
    ''' or expression still works, because VB then passes a temporary copy.
    ''' </summary>
    Public Sub fnPRICENetPrice(ByRef PrecioNeto As String, ByRef Divisa As String)
        ' The price travels as text, so "12.50" reaches MonetaryAmountType with both decimals and
        ' no rounding. This method itself assigns neither ByRef parameter.
        DatosXML.MonetaryAmountType("netPrice", PrecioNeto, Divisa)
    End Sub
    Public Sub fnPRICEGrossPrice(ByRef PrecioBruto As String, ByRef Divisa As String)
        ' The gross price uses the same call as the net price. Nothing here relates the two
        ' values, so a gross price lower than the net one would also be passed on.
        DatosXML.MonetaryAmountType("grossPrice", PrecioBruto, Divisa)
    End Sub
    Public Sub fnPRICESalesPrice(ByRef PrecioVentaPublico As String, ByRef Divisa As String)
        ' The public sales price is sent under "salesPrice". Divisa is forwarded as given for each
        ' price.
        DatosXML.MonetaryAmountType("salesPrice", PrecioVentaPublico, Divisa)
    End Sub


    ''' <summary>
    ''' Only the percentage is required; amount, base and currency default to empty strings and are
    ''' passed on as such. The first argument is the tax type code for this method.
    ''' </summary>
    Public Sub fnTAXEXTTax(ByVal Porcentaje As String, Optional ByVal ImporteImpuesto As String = "", Optional ByVal BaseImponible As String = "", Optional ByVal Divisa As String = "")
        ' The string "EXT" is the tax type code passed first. A call such as fnTAXEXTTax("5")
        ' sends "EXT", "5" and three empty strings.
        DatosXML.TaxType("EXT", Porcentaje, ImporteImpuesto, BaseImponible, Divisa)
    End Sub
    Public Sub fnTAXVATTax(ByVal Porcentaje As String, Optional ByVal ImporteImpuesto As String = "", Optional ByVal BaseImponible As String = "", Optional ByVal Divisa As String = "")
        ' VAT keeps the caller's base. For example, fnTAXVATTax("21", "2.10", "10.00", "EUR")
        ' sends all four values as given. The 2.10 is 21% of 10.00, but that amount is not
        ' computed or checked here.
        DatosXML.TaxType("VAT", Porcentaje, ImporteImpuesto, BaseImponible, Divisa)
    End Sub
    ''' <summary>
    ''' ACT is always written with an empty taxable base; the BaseImponible argument is not passed
    ''' on.
    ''' </summary>
    Public Sub fnTAXACTTax(ByVal Porcentaje As String, Optional ByVal ImporteImpuesto As String = "", Optional ByVal BaseImponible As String = "", Optional ByVal Divisa As String = "")
        DatosXML.TaxType("ACT", Porcentaje, ImporteImpuesto, "", Divisa)
    End Sub
    ''' <summary>
    ''' As with ACT, ENV goes out with an empty taxable base whatever BaseImponible holds.
    ''' </summary>
    Public Sub fnTAXENVTax(ByVal Porcentaje As String, Optional ByVal ImporteImpuesto As String = "", Optional ByVal BaseImponible As String = "", Optional ByVal Divisa As String = "")
        DatosXML.TaxType("ENV", Porcentaje, ImporteImpuesto, "", Divisa)
    End Sub
    Public Sub fnTAXIGICTax(ByVal Porcentaje As String, Optional ByVal ImporteImpuesto As String = "", Optional ByVal BaseImponible As String = "", Optional ByVal Divisa As String = "")
        ' IGIC, like EXT, VAT and RE, passes BaseImponible through. The six tax methods differ
        ' only in the code string and in whether the base is kept.
        DatosXML.TaxType("IGIC", Porcentaje, ImporteImpuesto, BaseImponible, Divisa)
    End Sub
    Public Sub fnTAXRETax(ByVal Porcentaje As String, Optional ByVal ImporteImpuesto As String = "", Optional ByVal BaseImponible As String = "", Optional ByVal Divisa As String = "")
        ' The "RE" code uses the same argument order as VAT, so a call can move between the two
        ' methods without reordering its values.
        DatosXML.TaxType("RE", Porcentaje, ImporteImpuesto, BaseImponible, Divisa)
    End Sub
    ''' <summary>
    ''' Amount methods require both value and currency, each passed on unchanged.
    ''' </summary>
    Public Sub fnAMOUNTTaxAmount(ByVal Importe As String, ByVal Divisa As String)
        ' This amount stands apart from the ImporteImpuesto that a tax method may carry. Nothing
        ' here ties the two together, so a caller sending both must keep them equal if they
        ' describe the same tax.
        DatosXML.MonetaryAmountType("taxAmount", Importe, Divisa)
    End Sub
    Public Sub fnAMOUNTAllowanceAmount(ByVal Importe As String, ByVal Divisa As String)
        ' The allowance, charge and combined amounts are three separate elements. None of them is
        ' derived from the others here, and each value reaches MonetaryAmountType exactly as
        ' given.
        DatosXML.MonetaryAmountType("allowanceAmount", Importe, Divisa)
    End Sub
    Public Sub fnAMOUNTChargeAmount(ByVal Importe As String, ByVal Divisa As String)
        DatosXML.MonetaryAmountType("chargeAmount", Importe, Divisa)
    End Sub
    Public Sub fnAMOUNTAllowanceChargeAmount(ByVal Importe As String, ByVal Divisa As String)
        DatosXML.MonetaryAmountType("allowanceChargeAmount", Importe, Divisa)
    End Sub
    Public Sub fnAMOUNTTotalAmount(ByVal Importe As String, ByVal Divisa As String)
        ' Amounts are not summed. If the wanted total is a base of 100.00 plus tax of 21.00, the
        ' caller has to pass 121.00 itself.
        DatosXML.MonetaryAmountType("totalAmount", Importe, Divisa)
    End Sub
    Public Sub fnAMOUNTBaseAmount(ByVal Importe As String, ByVal Divisa As String)
        ' The base amount uses the same two-value call. An empty currency is not replaced by any
        ' default here.
        DatosXML.MonetaryAmountType("baseAmount", Importe, Divisa)
    End Sub
    Public Sub fnAMOUNTPayableAmount(ByVal Importe As String, ByVal Divisa As String)
        ' The payable amount is likewise taken as given. It is not compared with the total amount.
        DatosXML.MonetaryAmountType("payableAmount", Importe, Divisa)
    End Sub
    Public Sub fnAMOUNTLineItemAmount(ByVal Importe As String, ByVal Divisa As String)
        ' The line item amount is the last amount method. Like the others, it needs both Importe
        ' and Divisa, since neither has a default.
        DatosXML.MonetaryAmountType("lineItemAmount", Importe, Divisa)
    End Sub
    ''' <summary>
    ''' When no unit of measure is given, the quantity goes on with an empty unit string.
    ''' </summary>
    Public Sub fnQUANTITYInvoiced(ByVal Valor As String, Optional ByVal UnidadMedida As String = "")
        ' Quantities are strings as well, so a value such as "2.5" keeps the point delimiter the
        ' class expects. For example, fnQUANTITYInvoiced("12") sends "invoiced", "12" and an empty
        ' unit.
        DatosXML.QuantityType("invoiced", Valor, UnidadMedida)
    End Sub
    Public Sub fnQUANTITYRequested(ByVal Valor As String, Optional ByVal UnidadMedida As String = "")
        ' Requested, delivered and returned quantities are independent calls. Nothing here checks
        ' that a delivered or returned value stays within the requested one.
        DatosXML.QuantityType("requested", Valor, UnidadMedida)
    End Sub
    Public Sub fnQUANTITYDelivered(ByVal Valor As String, Optional ByVal UnidadMedida As String = "")
        DatosXML.QuantityType("delivered", Valor, UnidadMedida)
    End Sub
    Public Sub fnQUANTITYReturned(ByVal Valor As String, Optional ByVal UnidadMedida As String = "")
        DatosXML.QuantityType("returned", Valor, UnidadMedida)
    End Sub
    Public Sub fnQUANTITYNumberOfUnitsPerTradeItem(ByVal Valor As String, Optional ByVal UnidadMedida As String = "")
        ' The forwarding is the same as in the other quantity methods. The unit is just as
        ' optional here as for invoiced or delivered quantities.
        DatosXML.QuantityType("numberOfUnitsPerTradeItem", Valor, UnidadMedida)
    End Sub
    Public Sub fnQUANTITYFree(ByVal Valor As String, Optional ByVal UnidadMedida As String = "")
        ' The "free" quantity is passed like the rest. No unit is added when UnidadMedida is
        ' omitted.
        DatosXML.QuantityType("free", Valor, UnidadMedida)
    End Sub
    ''' <summary>
    ''' The date is optional; without it the reference is passed with an empty date.
    ''' </summary>
    Public Sub fnREFERENCEOrderNumber(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        ' fnREFERENCEOrderNumber("A1") sends "orderNumber", "A1" and an empty date. Giving the
        ' date adds it as the third value unchanged.
        DatosXML.ReferenceType("orderNumber", Referencia, Fecha)
    End Sub
    Public Sub fnREFERENCEAcceptanceOrderNumber(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        DatosXML.ReferenceType("acceptanceOrderNumber", Referencia, Fecha)
    End Sub
    Public Sub fnREFERENCEConsignmentNumber(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        DatosXML.ReferenceType("consignmentNumber", Referencia, Fecha)
    End Sub
    Public Sub fnREFERENCEDeliveryNote(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        ' Delivery note references carry their optional date through. This differs from
        ' deliveryNoteLineNumber further down, which never sends one.
        DatosXML.ReferenceType("deliveryNote", Referencia, Fecha)
    End Sub
    Public Sub fnREFERENCEPromotionalAgreementNumber(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        DatosXML.ReferenceType("promotionalAgreementNumber", Referencia, Fecha)
    End Sub
    Public Sub fnREFERENCEContractNumber(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        DatosXML.ReferenceType("contractNumber", Referencia, Fecha)
    End Sub
    Public Sub fnREFERENCESupplierOrderIdentification(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        DatosXML.ReferenceType("supplierOrderIdentification", Referencia, Fecha)
    End Sub
    Public Sub fnREFERENCEInvoiceNumber(ByVal Referencia As String, Optional ByRef Fecha As String = "", Optional ByRef FechaHora As String = "")
        ' Here Fecha is ByRef, unlike in the other reference methods. It is passed on as the date
        ' of the invoice number.
        DatosXML.ReferenceType("invoiceNumber", Referencia, Fecha)
    End Sub
    Public Sub fnREFERENCECommercialAccountSummaryNumber(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        DatosXML.ReferenceType("commercialAccountSummaryNumber", Referencia, Fecha)
    End Sub
    Public Sub fnREFERENCEInventoryReportNumber(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        DatosXML.ReferenceType("inventoryReportNumber", Referencia, Fecha)
    End Sub
    Public Sub fnREFERENCEDelforNumber(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        DatosXML.ReferenceType("delforNumber", Referencia, Fecha)
    End Sub
    Public Sub fnREFERENCEPurchaseOrderIdentification(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        DatosXML.ReferenceType("purchaseOrderIdentification", Referencia, Fecha)
    End Sub
    Public Sub fnREFERENCEWarehosueShippingOrderIdentification(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        ' The element string matches the method name letter for letter. If one is renamed, the
        ' other must be renamed with it.
        DatosXML.ReferenceType("warehosueShippingOrderIdentification", Referencia, Fecha)
    End Sub
    Public Sub fnREFERENCECommercialAccountSummaryResponseNumber(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        ' The commercial account summary response number is the last reference that can carry a
        ' date. The four line-number methods that follow always send an empty one.
        DatosXML.ReferenceType("commercialAccountSummaryResponseNumber", Referencia, Fecha)
    End Sub


    ''' <summary>
    ''' Line-number references are always passed with an empty date, whatever Fecha holds; the three
    ''' methods below do the same.
    ''' </summary>
    Public Sub fnREFERENCEOrderLineNumber(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        ' fnREFERENCEOrderLineNumber("3", "x") sends "orderLineNumber", "3" and an empty date. The
        ' "x" is dropped.
        DatosXML.ReferenceType("orderLineNumber", Referencia, "")
    End Sub
    Public Sub fnREFERENCEDeliveryNoteLineNumber(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        DatosXML.ReferenceType("deliveryNoteLineNumber", Referencia, "")
    End Sub
    Public Sub fnREFERENCEInvoiceLineNumber(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        DatosXML.ReferenceType("invoiceLineNumber", Referencia, "")
    End Sub
    Public Sub fnREFERENCELineItemNumber(ByVal Referencia As String, Optional ByVal Fecha As String = "")
        ' The line item number follows the same rule as the three line-number methods before it.
        ' Only Referencia and the element name reach ReferenceType.
        DatosXML.ReferenceType("lineItemNumber", Referencia, "")
    End Sub

 
End Class
