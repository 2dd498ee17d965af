' Builds an EANCOM D96A order message from data already loaded into the class's shared structures:
' DatosCabeceraPedido, the party, tax, payment-term, discount and line arrays, and
' DatosImportesTotales. The file is opened, the header is written, then the global sections and
' each order line are written one after another, and the file is closed with the same shipment
' identifier. Each section is written straight after the previous one, so the call order fixes the
' order of segments in the output. That means the calls cannot be reordered freely.
Partial Public Class clsGeneraPedido


    ''' <summary>
    ''' NombreFichero is passed by reference so that the caller gets back whatever file name
    ''' CrearPedidoD96A returns. Any value passed in is ignored and overwritten.
    ''' </summary>
    Public Sub GenerarORDERSEANCOMD96A(ByRef NombreFichero As String)
        '*********************************************************************************
        'Objetivo: Generar mensaje ORDERSEANCOMD96A
        '*********************************************************************************
        Dim I As Integer
        Dim CondicionesDePago As String
        Dim IdentificadorEnvio As String
        Dim oEANCOMFunciones As New clsEANCOMFunciones

        ' The identifier is a 14-digit year-month-day-hour-minute-second stamp taken from the
        ' clock, with no further qualifier. It goes both to CrearPedidoD96A and to
        ' CerrarPedidoD96A so the message opens and closes with the same value.
        IdentificadorEnvio = Format(Now, "yyyyMMddHHmmss")

        ' CrearPedidoD96A must run first, because every later write assumes an open message. The
        ' header comes next, before any party or line data.
        NombreFichero = CrearPedidoD96A(IdentificadorEnvio, DatosCabeceraPedido.GLNEmisor, DatosCabeceraPedido.GLNReceptor)
        CabeceraPedidoD96A(DatosCabeceraPedido.TipoMensaje, DatosCabeceraPedido.Numero, DatosCabeceraPedido.Funcion, DatosCabeceraPedido.FechaDocumento, DatosCabeceraPedido.FechaEntrega, DatosCabeceraPedido.NumeroPedido, DatosCabeceraPedido.NumeroContrato, DatosCabeceraPedido.MetodoPago)

        ' Every loop here starts at index 1, so element 0 of each array is never written. An array
        ' whose upper bound is 0 produces no segments for that section.
        For I = 1 To UBound(DatosPartesInvolucradas)
            oEANCOMFunciones.fnDatosParte(DatosPartesInvolucradas(I).Codigo, _
                                          DatosPartesInvolucradas(I).GLN, _
                                          DatosPartesInvolucradas(I).Nombre, _
                                          DatosPartesInvolucradas(I).RegistroMercantil, _
                                          DatosPartesInvolucradas(I).Direccion, _
                                          DatosPartesInvolucradas(I).Poblacion, _
                                          DatosPartesInvolucradas(I).CodigoPostal, _
                                          DatosPartesInvolucradas(I).NIF, _
                                          DatosPartesInvolucradas(I).Departamento, _
                                          "", _
                                          "")
        Next
        For I = 1 To UBound(DatosImpuestosGlobales)
            ' The first argument is True here and also in the global discounts call further down.
            ' These are the header-level sections; line-level taxes and discounts travel inside
            ' LineaPedidoD96A instead.
            oEANCOMFunciones.fnImpuestos(True, _
                                        DatosImpuestosGlobales(I).TipoImpuesto, _
                                        DatosImpuestosGlobales(I).TasaImpuesto, _
                                        DatosImpuestosGlobales(I).BIImpuesto, _
                                        DatosImpuestosGlobales(I).ImporteImpuesto)
        Next
        ' A blank currency is replaced in the shared header itself, not just for this call. Any
        ' later code reading DatosCabeceraPedido.Divisa therefore sees "EUR" too.
        If DatosCabeceraPedido.Divisa = "" Then DatosCabeceraPedido.Divisa = "EUR"
        oSegmentos.SegmentCUXWrite("2", DatosCabeceraPedido.Divisa, "4", "", "", "", "", "", "", "")

        ' The choice depends on how many terms are filled from index 1. For example, an upper
        ' bound of 3 means three entries, so "21" is used. An upper bound of 1 means one entry, so
        ' "10E" is used.
        If UBound(DatosCondicionesDePago) > 1 Then
            CondicionesDePago = "21"
        Else
            CondicionesDePago = "10E"
        End If
        ' The same code chosen above is sent with every payment-term entry; it is never chosen per
        ' entry.
        For I = 1 To UBound(DatosCondicionesDePago)
            oEANCOMFunciones.fnCondicionesDePago(CondicionesDePago, _
                                                 DatosCondicionesDePago(I).FechaVencimiento, _
                                                 DatosCondicionesDePago(I).Importe, _
                                                 DatosCondicionesDePago(I).NumeroPeriodos, _
                                                 DatosCondicionesDePago(I).TipoPeriodo, _
                                                 DatosCondicionesDePago(I).Evento)
        Next
        For I = 1 To UBound(DatosDescuentosGlobales)
            oEANCOMFunciones.fnDescuentosYCargos(True, _
                                                 DatosDescuentosGlobales(I).DtoCarGlob, _
                                                 DatosDescuentosGlobales(I).SecDtoCarGlob, _
                                                 DatosDescuentosGlobales(I).TipoDtoCarGlob, _
                                                 DatosDescuentosGlobales(I).PorDtoCarGlob, _
                                                 DatosDescuentosGlobales(I).ImpDtoCarGlob)
        Next

        ' Order lines are written only after all header-level sections, so they follow them in the
        ' message.
        For I = 1 To UBound(DatosLineaPedido)
            LineaPedidoD96A(DatosLineaPedido(I).gtin, DatosLineaPedido(I).ReferenciaVendedor, DatosLineaPedido(I).ReferenciaComprador, DatosLineaPedido(I).Descripcion, DatosLineaPedido(I).CantidadPedida, DatosLineaPedido(I).CantidadGratis, DatosLineaPedido(I).PrecioBruto, DatosLineaPedido(I).PrecioNeto, DatosLineaPedido(I).ImporteNetoLinea, DatosLineaPedido(I).ImportePuntoVerde, DatosLineaPedido(I).ImpuestoAlcoholes, DatosLineaPedido(I).ImporteHarinasCarnicas, DatosLineaPedido(I).TipoImpuesto1, DatosLineaPedido(I).TasaImpuesto1, DatosLineaPedido(I).BIImpuesto1, DatosLineaPedido(I).ImporteImpuesto1, DatosLineaPedido(I).TipoImpuesto2, DatosLineaPedido(I).TasaImpuesto2, DatosLineaPedido(I).BIImpuesto2, DatosLineaPedido(I).ImporteImpuesto2, DatosLineaPedido(I).TipoImpuesto3, DatosLineaPedido(I).TasaImpuesto3, DatosLineaPedido(I).BIImpuesto3, DatosLineaPedido(I).ImporteImpuesto3, DatosLineaPedido(I).TipoImpuesto4, DatosLineaPedido(I).TasaImpuesto4, DatosLineaPedido(I).BIImpuesto4, DatosLineaPedido(I).ImporteImpuesto4, DatosLineaPedido(I).DtoCarLin1, DatosLineaPedido(I).SecDtoCarLin1, DatosLineaPedido(I).TipoDtoCarLin1, DatosLineaPedido(I).PorDtoCarLin1, DatosLineaPedido(I).ImpDtoCarLin1, DatosLineaPedido(I).DtoCarLin2, DatosLineaPedido(I).SecDtoCarLin2, DatosLineaPedido(I).TipoDtoCarLin2, DatosLineaPedido(I).PorDtoCarLin2, DatosLineaPedido(I).ImpDtoCarLin2, DatosLineaPedido(I).DtoCarLin3, DatosLineaPedido(I).SecDtoCarLin3, DatosLineaPedido(I).TipoDtoCarLin3, DatosLineaPedido(I).PorDtoCarLin3, DatosLineaPedido(I).ImpDtoCarLin3, DatosLineaPedido(I).DtoCarLin4, DatosLineaPedido(I).SecDtoCarLin4, DatosLineaPedido(I).TipoDtoCarLin4, DatosLineaPedido(I).PorDtoCarLin4, DatosLineaPedido(I).ImpDtoCarLin4, DatosLineaPedido(I).DtoCarLin5, DatosLineaPedido(I).SecDtoCarLin5, DatosLineaPedido(I).TipoDtoCarLin5, DatosLineaPedido(I).PorDtoCarLin5, DatosLineaPedido(I).ImpDtoCarLin5)
        Next

        ' The totals are written exactly as stored in DatosImportesTotales. They are not
        ' recomputed from the lines, so they must already match the line data.
        Call ImportesTotalesPedidoD96A(DatosImportesTotales.ImporteNetoTotal, DatosImportesTotales.BaseImponible, DatosImportesTotales.ImporteDescuentos, DatosImportesTotales.ImporteCargos, DatosImportesTotales.ImporteDescCarg, DatosImportesTotales.ImporteImpuestos, DatosImportesTotales.ImporteTotalAPagar, DatosImportesTotales.ImporteBrutoTotal, DatosImportesTotales.SubvencionesVinculadasPrecio)

        Call CerrarPedidoD96A(IdentificadorEnvio)

    End Sub

End Class
