' Builds an AECOC XML v1.0 purchase order (ORDERS) from the order data already loaded into the
' class's shared structures: header, parties, global allowances, global taxes, totals and order
' lines. It names the file from the current time and opens it through CrearPedidoXMLAECOCv10. It
' then writes the document identification with clsAECOCXMLTypes and the parties, dates,
' references, amounts, allowances and taxes with clsAECOCXMLBusTerms. Each order line is wrapped
' in a lineItem element through clsAECOCXMLBase, with its content written by
' LineaPedidoXMLAECOCv10. CerrarPedidoXMLAECOCv10 runs last, so every section is requested between
' the open call and the close call, in the fixed sequence shown.
Option Strict Off
Option Explicit On


Partial Public Class clsGeneraPedido


#Region "Pedidos (ORDERS) XML AECOC v1.0"

    '**************************************************************************
    '**************************************************************************
    '******* GENERAR PEDIDO FORMATO AECOC TIPO XML v1.0 ***********************
    '**************************************************************************
    '**************************************************************************
    Public Sub GenerarAECOCORDERSXMLv10(ByRef NombreFichero As String)
        ' Shared index for every loop below; all arrays are walked from 1 to UBound, so element 0
        ' is never read, and an array whose upper bound is 0 writes nothing for that section.
        Dim cont As Integer
        ' Base name built from the current local time as 14 digits: four-digit year, then month,
        ' day, 24-hour hour, minute and second.
        Dim nombreFichr As String

        ' New helper instances are created on each call, so nothing they hold carries over from a
        ' previous order.
        Dim clsXMLTypes As New clsAECOCXMLTypes
        Dim clsBase As New clsAECOCXMLBase
        Dim clsBusTerms As New clsAECOCXMLBusTerms


        '******** INICIO NOMBRE DEL FICHERO ****************
        nombreFichr = Format(Now, "yyyyMMddHHmmss")

        ' NombreFichero is ByRef, so the caller gets back whatever name CrearPedidoXMLAECOCv10
        ' returns for the timestamp base; the argument's incoming value is overwritten and never
        ' read.
        NombreFichero = CrearPedidoXMLAECOCv10(nombreFichr)

        '**** DM INICIO PEDIDO
        '   Functión, GLN Remitente, Tipo Mensaje, Roll Remitente)
        With clsXMLTypes
            ' The stored message type is translated through the "DE1001" code table before it is
            ' written, together with the header's function code and the sender GLN; the two empty
            ' strings leave those arguments blank.
            .TypedEntityIdentificationType("ORDER", modConvertEANCOMaXML.ConvertirCodigo("DE1001", DatosCabeceraPedido.TipoMensaje), "", "", DatosCabeceraPedido.Funcion, DatosCabeceraPedido.GLNEmisor)
        End With

        '***** PARTES INVOLUCRADAS
        If DatosCabeceraPedido.Divisa = "" Then
            ' The default is written back into the shared header before any amount is emitted,
            ' because every amount, allowance and tax call below passes Divisa as its currency.
            DatosCabeceraPedido.Divisa = "EUR"
        End If

        ' One scan per party role: only the first entry with the matching code is written, because
        ' Exit For stops the scan, and a role with no matching entry is simply left out of the
        ' document.
        For cont = 1 To UBound(DatosPartesInvolucradas)
            If DatosPartesInvolucradas(cont).Codigo = "SU" Then 'SELLER - VENDEDOR / PROVEEDOR
                With clsBusTerms
                    .fnPARTYSeller(DatosPartesInvolucradas(cont).GLN, DatosPartesInvolucradas(cont).Nombre, DatosPartesInvolucradas(cont).RegistroMercantil, DatosPartesInvolucradas(cont).Direccion, DatosPartesInvolucradas(cont).Poblacion, DatosPartesInvolucradas(cont).CodigoPostal, DatosPartesInvolucradas(cont).NIF, DatosPartesInvolucradas(cont).Departamento, DatosPartesInvolucradas(cont).PersonaContacto, DatosPartesInvolucradas(cont).Telefono)
                End With
                ' Later entries with the same "SU" code are ignored.
                Exit For
            End If
        Next cont

        ' A separate pass per role fixes the output order of the parties (seller, buyer, payee,
        ' payer, invoicee, invoicer), whatever their order in DatosPartesInvolucradas.
        For cont = 1 To UBound(DatosPartesInvolucradas)
            If DatosPartesInvolucradas(cont).Codigo = "BY" Then 'BUYER - COMPRADOR
                With clsBusTerms
                    .fnPARTYBuyer(DatosPartesInvolucradas(cont).GLN, DatosPartesInvolucradas(cont).Nombre, DatosPartesInvolucradas(cont).RegistroMercantil, DatosPartesInvolucradas(cont).Direccion, DatosPartesInvolucradas(cont).Poblacion, DatosPartesInvolucradas(cont).CodigoPostal, DatosPartesInvolucradas(cont).NIF, DatosPartesInvolucradas(cont).Departamento, DatosPartesInvolucradas(cont).PersonaContacto, DatosPartesInvolucradas(cont).Telefono)
                End With
                Exit For
            End If
        Next cont

        'PE - PAYEE (Administrativo)
        For cont = 1 To UBound(DatosPartesInvolucradas)
            ' Same first-match rule as the seller and buyer scans.
            If DatosPartesInvolucradas(cont).Codigo = "PE" Then
                With clsBusTerms
                    .fnPARTYPayee(DatosPartesInvolucradas(cont).GLN, DatosPartesInvolucradas(cont).Nombre, DatosPartesInvolucradas(cont).RegistroMercantil, DatosPartesInvolucradas(cont).Direccion, DatosPartesInvolucradas(cont).Poblacion, DatosPartesInvolucradas(cont).CodigoPostal, DatosPartesInvolucradas(cont).NIF, DatosPartesInvolucradas(cont).Departamento, DatosPartesInvolucradas(cont).PersonaContacto, DatosPartesInvolucradas(cont).Telefono)
                End With
                Exit For
            End If
        Next cont

        'PR - PAYER (Proveedor)
        For cont = 1 To UBound(DatosPartesInvolucradas)
            ' Same first-match rule; a second "PR" entry is never written.
            If DatosPartesInvolucradas(cont).Codigo = "PR" Then
                With clsBusTerms
                    .fnPARTYPayer(DatosPartesInvolucradas(cont).GLN, DatosPartesInvolucradas(cont).Nombre, DatosPartesInvolucradas(cont).RegistroMercantil, DatosPartesInvolucradas(cont).Direccion, DatosPartesInvolucradas(cont).Poblacion, DatosPartesInvolucradas(cont).CodigoPostal, DatosPartesInvolucradas(cont).NIF, DatosPartesInvolucradas(cont).Departamento, DatosPartesInvolucradas(cont).PersonaContacto, DatosPartesInvolucradas(cont).Telefono)
                End With
                Exit For
            End If
        Next cont

        'IV - INVOICEE (Facturar a)
        For cont = 1 To UBound(DatosPartesInvolucradas)
            ' Same first-match rule as the other party scans.
            If DatosPartesInvolucradas(cont).Codigo = "IV" Then
                With clsBusTerms
                    .fnPARTYInvoicee(DatosPartesInvolucradas(cont).GLN, DatosPartesInvolucradas(cont).Nombre, DatosPartesInvolucradas(cont).RegistroMercantil, DatosPartesInvolucradas(cont).Direccion, DatosPartesInvolucradas(cont).Poblacion, DatosPartesInvolucradas(cont).CodigoPostal, DatosPartesInvolucradas(cont).NIF, DatosPartesInvolucradas(cont).Departamento, DatosPartesInvolucradas(cont).PersonaContacto, DatosPartesInvolucradas(cont).Telefono)
                End With
                Exit For
            End If
        Next cont

        'II - INVOICER (Facturar de)
        For cont = 1 To UBound(DatosPartesInvolucradas)
            ' Last party pass; after it the header dates and references follow.
            If DatosPartesInvolucradas(cont).Codigo = "II" Then
                With clsBusTerms
                    .fnPARTYInvoicer(DatosPartesInvolucradas(cont).GLN, DatosPartesInvolucradas(cont).Nombre, DatosPartesInvolucradas(cont).RegistroMercantil, DatosPartesInvolucradas(cont).Direccion, DatosPartesInvolucradas(cont).Poblacion, DatosPartesInvolucradas(cont).CodigoPostal, DatosPartesInvolucradas(cont).NIF, DatosPartesInvolucradas(cont).Departamento, DatosPartesInvolucradas(cont).PersonaContacto, DatosPartesInvolucradas(cont).Telefono)
                End With
                Exit For
            End If
        Next cont


        '**** INICIO CABECERA ------------------------
        With clsBusTerms
            ' The delivery date stored in the header is converted by ConvertirFechas before being
            ' written as the movement date.
            .fnDATEMovementDate(modConvertEANCOMaXML.ConvertirFechas(DatosCabeceraPedido.FechaEntrega))
            ' The contract and order numbers are passed with an empty second argument, so only the
            ' number itself is supplied.
            .fnREFERENCEContractNumber(DatosCabeceraPedido.NumeroContrato, "")
            .fnREFERENCEOrderNumber(DatosCabeceraPedido.NumeroPedido, "")
        End With


        '********** PRECIOS TOTALES **************************
        clsBusTerms.fnAMOUNTTotalAmount(DatosImportesTotales.ImporteNetoTotal, DatosCabeceraPedido.Divisa)


        ' AllowanceCharge ------------
        For cont = 1 To UBound(DatosDescuentosGlobales)
            ' Unlike the party scans, every global allowance or charge entry is written, in array
            ' order, with no filtering by code.
            With clsBusTerms
                ' The allowance/charge indicator is translated through the "DE5463" code table;
                ' sequence, type, percentage and amount are passed through as stored, with an
                ' empty argument before the currency.
                .fnALLOWANCECHARGEAllowanceChargeType(modConvertEANCOMaXML.ConvertirCodigo("DE5463", DatosDescuentosGlobales(cont).DtoCarGlob), DatosDescuentosGlobales(cont).SecDtoCarGlob, DatosDescuentosGlobales(cont).TipoDtoCarGlob, DatosDescuentosGlobales(cont).PorDtoCarGlob, DatosDescuentosGlobales(cont).ImpDtoCarGlob, "", DatosCabeceraPedido.Divisa)
            End With
        Next cont
        ' The allowance/charge total is taken from DatosImportesTotales as stored, not summed from
        ' the entries written above.
        clsBusTerms.fnAMOUNTAllowanceChargeAmount(DatosImportesTotales.ImporteDescCarg, DatosCabeceraPedido.Divisa)

        '************** TOTAL BASE AMOUNT **************************
        clsBusTerms.fnAMOUNTBaseAmount(DatosImportesTotales.BaseImponible, DatosCabeceraPedido.Divisa)

        'Totales de las bases imponibles y de los impuestos por tipos
        For cont = 1 To UBound(DatosImpuestosGlobales)
            ' Six passes group the global taxes by type in the order EXT, VAT, ACT, ENV, IGI, RE,
            ' writing every match in each pass; types outside these six are never written.
            ' Example: entries [VAT 21, RE 5.2, VAT 10] come out as VAT 21, VAT 10, RE 5.2.
            If DatosImpuestosGlobales(cont).TipoImpuesto = "EXT" Then
                With clsBusTerms
                    .fnTAXEXTTax(DatosImpuestosGlobales(cont).TasaImpuesto, DatosImpuestosGlobales(cont).ImporteImpuesto, DatosImpuestosGlobales(cont).BIImpuesto, DatosCabeceraPedido.Divisa)
                End With
            End If
        Next cont

        For cont = 1 To UBound(DatosImpuestosGlobales)
            ' All VAT entries are written, one call per rate, with no Exit For.
            If DatosImpuestosGlobales(cont).TipoImpuesto = "VAT" Then
                With clsBusTerms
                    .fnTAXVATTax(DatosImpuestosGlobales(cont).TasaImpuesto, DatosImpuestosGlobales(cont).ImporteImpuesto, DatosImpuestosGlobales(cont).BIImpuesto, DatosCabeceraPedido.Divisa)
                End With
            End If
        Next cont

        For cont = 1 To UBound(DatosImpuestosGlobales)
            ' Same grouping rule for entries typed "ACT".
            If DatosImpuestosGlobales(cont).TipoImpuesto = "ACT" Then
                With clsBusTerms
                    .fnTAXACTTax(DatosImpuestosGlobales(cont).TasaImpuesto, DatosImpuestosGlobales(cont).ImporteImpuesto, DatosImpuestosGlobales(cont).BIImpuesto, DatosCabeceraPedido.Divisa)
                End With
            End If
        Next cont

        For cont = 1 To UBound(DatosImpuestosGlobales)
            ' Same grouping rule for entries typed "ENV".
            If DatosImpuestosGlobales(cont).TipoImpuesto = "ENV" Then
                With clsBusTerms
                    .fnTAXENVTax(DatosImpuestosGlobales(cont).TasaImpuesto, DatosImpuestosGlobales(cont).ImporteImpuesto, DatosImpuestosGlobales(cont).BIImpuesto, DatosCabeceraPedido.Divisa)
                End With
            End If
        Next cont

        For cont = 1 To UBound(DatosImpuestosGlobales)
            ' The stored type code "IGI" is routed to fnTAXIGICTax.
            If DatosImpuestosGlobales(cont).TipoImpuesto = "IGI" Then
                With clsBusTerms
                    .fnTAXIGICTax(DatosImpuestosGlobales(cont).TasaImpuesto, DatosImpuestosGlobales(cont).ImporteImpuesto, DatosImpuestosGlobales(cont).BIImpuesto, DatosCabeceraPedido.Divisa)
                End With
            End If
        Next cont

        For cont = 1 To UBound(DatosImpuestosGlobales)
            ' Last tax pass; entries typed "RE" are written after all the other types.
            If DatosImpuestosGlobales(cont).TipoImpuesto = "RE" Then
                With clsBusTerms
                    .fnTAXRETax(DatosImpuestosGlobales(cont).TasaImpuesto, DatosImpuestosGlobales(cont).ImporteImpuesto, DatosImpuestosGlobales(cont).BIImpuesto, DatosCabeceraPedido.Divisa)
                End With
            End If
        Next cont


        ' The tax total comes from DatosImportesTotales.ImporteImpuestos, not from the per-type
        ' amounts written above.
        clsBusTerms.fnAMOUNTTaxAmount(DatosImportesTotales.ImporteImpuestos, DatosCabeceraPedido.Divisa)

        '********** TOTAL PAYABLE AMOUNT **************************
        clsBusTerms.fnAMOUNTPayableAmount(DatosImportesTotales.ImporteTotalAPagar, DatosCabeceraPedido.Divisa)


        ' One lineItem per order line, numbered by its array position. Str puts a leading space
        ' before positive numbers and Trim removes it: for example, Str(3) gives " 3", which is
        ' written as "3".
        For cont = 1 To UBound(DatosLineaPedido)
            clsBase.AddElementAndAttribute("lineItem", "", "number", Trim(Str(cont)), False)

            'DATOS DE LA LINEA DEL PEDIDO
            LineaPedidoXMLAECOCv10(DatosLineaPedido(cont).gtin, _
                                    DatosLineaPedido(cont).ReferenciaVendedor, _
                                    DatosLineaPedido(cont).ReferenciaComprador, _
                                    DatosLineaPedido(cont).Descripcion, _
                                    DatosLineaPedido(cont).CantidadPedida, _
                                    DatosLineaPedido(cont).CantidadGratis, _
                                    DatosLineaPedido(cont).PrecioBruto, _
                                    DatosLineaPedido(cont).PrecioNeto, _
                                    DatosLineaPedido(cont).ImporteNetoLinea, _
                                    DatosLineaPedido(cont).ImportePuntoVerde, _
                                    DatosLineaPedido(cont).ImpuestoAlcoholes, _
                                    DatosLineaPedido(cont).ImporteHarinasCarnicas, _
                                    DatosLineaPedido(cont).TipoImpuesto1, _
                                    DatosLineaPedido(cont).TasaImpuesto1, _
                                    DatosLineaPedido(cont).BIImpuesto1, _
                                    DatosLineaPedido(cont).ImporteImpuesto1, _
                                    DatosLineaPedido(cont).TipoImpuesto2, _
                                    DatosLineaPedido(cont).TasaImpuesto2, _
                                    DatosLineaPedido(cont).BIImpuesto2, _
                                    DatosLineaPedido(cont).ImporteImpuesto2, _
                                    DatosLineaPedido(cont).TipoImpuesto3, _
                                    DatosLineaPedido(cont).TasaImpuesto3, _
                                    DatosLineaPedido(cont).BIImpuesto3, _
                                    DatosLineaPedido(cont).ImporteImpuesto3, _
                                    DatosLineaPedido(cont).TipoImpuesto4, _
                                    DatosLineaPedido(cont).TasaImpuesto4, _
                                    DatosLineaPedido(cont).BIImpuesto4, _
                                    DatosLineaPedido(cont).ImporteImpuesto4, _
                                    DatosLineaPedido(cont).DtoCarLin1, _
                                    DatosLineaPedido(cont).SecDtoCarLin1, _
                                    DatosLineaPedido(cont).TipoDtoCarLin1, _
                                    DatosLineaPedido(cont).PorDtoCarLin1, _
                                    DatosLineaPedido(cont).ImpDtoCarLin1, _
                                    DatosLineaPedido(cont).DtoCarLin2, _
                                    DatosLineaPedido(cont).SecDtoCarLin2, _
                                    DatosLineaPedido(cont).TipoDtoCarLin2, _
                                    DatosLineaPedido(cont).PorDtoCarLin2, _
                                    DatosLineaPedido(cont).ImpDtoCarLin2, _
                                    DatosLineaPedido(cont).DtoCarLin3, _
                                    DatosLineaPedido(cont).SecDtoCarLin3, _
                                    DatosLineaPedido(cont).TipoDtoCarLin3, _
                                    DatosLineaPedido(cont).PorDtoCarLin3, _
                                    DatosLineaPedido(cont).ImpDtoCarLin3, _
                                    DatosLineaPedido(cont).DtoCarLin4, _
                                    DatosLineaPedido(cont).SecDtoCarLin4, _
                                    DatosLineaPedido(cont).TipoDtoCarLin4, _
                                    DatosLineaPedido(cont).PorDtoCarLin4, _
                                    DatosLineaPedido(cont).ImpDtoCarLin4, _
                                    DatosLineaPedido(cont).DtoCarLin5, _
                                    DatosLineaPedido(cont).SecDtoCarLin5, _
                                    DatosLineaPedido(cont).TipoDtoCarLin5, _
                                    DatosLineaPedido(cont).PorDtoCarLin5, _
                                    DatosLineaPedido(cont).ImpDtoCarLin5)

            ' Closes the lineItem opened at the top of this iteration, so that everything
            ' LineaPedidoXMLAECOCv10 writes for the line sits inside it; the open and close must
            ' stay paired one to one.
            clsBase.CloseElement("lineItem")
        Next cont

        ' Runs only after every line has been written, and ends the document that
        ' CrearPedidoXMLAECOCv10 started.
        CerrarPedidoXMLAECOCv10()

    End Sub

#End Region

End Class
