' Collects the data for an order document in a class exposed to COM under the ProgId shown.
' Callers fill a header record and a totals record, and each call replaces that record whole.
' Parties, payment terms, global discounts and taxes are appended one entry at a time to arrays
' that grow by one slot per call. All values arrive as strings and are stored as given, with no
' conversion or checks, so their format is the caller's concern. Because each append reads UBound,
' the arrays must already be dimensioned before the first append, and entries keep the order of
' the calls.
Imports System.Runtime.InteropServices


<ProgId("clsGeneraPedido_NET.clsGeneraPedido")> _
Partial Public Class clsGeneraPedido
    ''' <summary>
    ''' Order header held in the header structure type of clsGeneraFactura. DefinirCabeceraDocumento
    ''' replaces it field by field.
    ''' </summary>
    Private DatosCabeceraPedido As clsGeneraFactura.TYPECABECERADOCUMENTO
    ''' <summary>
    ''' Document totals, also using a clsGeneraFactura structure type. DefinirImportesTotales
    ''' replaces them on every call.
    ''' </summary>
    Private DatosImportesTotales As clsGeneraFactura.TYPEIMPORTESTOTALES
    Private NumeroLineas As Integer
    ''' <summary>
    ''' The parameters are ByRef but none is assigned here, so the caller's strings come back
    ''' unchanged. A second call overwrites every header field, and an omitted MetodoPago or Divisa
    ''' resets that field to "".
    ''' </summary>
    Public Sub DefinirCabeceraDocumento(ByRef GLNEmisor As String, ByRef GLNReceptor As String, ByRef TipoMensaje As String, ByRef Numero As String, ByRef Funcion As String, ByRef FechaPedido As String, ByRef FechaEntrega As String, Optional ByRef MetodoPago As String = "", Optional ByRef Divisa As String = "")
        With DatosCabeceraPedido
            .GLNEmisor = GLNEmisor
            .GLNReceptor = GLNReceptor
            .TipoMensaje = TipoMensaje
            .Numero = Numero
            .Funcion = Funcion
            ' The order date goes into the shared type's generic document-date field, because that
            ' type has no order-specific date field.
            .FechaDocumento = FechaPedido
            .FechaEntrega = FechaEntrega
            .MetodoPago = MetodoPago
            .Divisa = Divisa
        End With
    End Sub
    ''' <summary>
    ''' Each call appends exactly seven party entries, one per fixed role code, even when every
    ''' argument is omitted; in that case the entries hold only their codes and empty strings.
    ''' Calling it twice appends fourteen entries with repeated codes, because nothing checks for
    ''' roles already present. For example, if the array's UBound is 2 before the call, it is 9
    ''' afterwards.
    ''' </summary>
    Public Sub DefinirPartesInvolucradas( _
       Optional ByRef GLNEmisorMS As String = "", Optional ByRef NombreEmisorMS As String = "", _
       Optional ByRef RegistroMercatilEmisorMS As String = "", Optional ByRef DireccionEmisorMS As String = "", _
       Optional ByRef PoblacionEmisorMS As String = "", Optional ByRef CodigoPostalEmisorMS As String = "", _
       Optional ByRef NIFEmisorMS As String = "", Optional ByRef DepartamentoEmisorMS As String = "", _
       Optional ByRef GLNReceptorMR As String = "", Optional ByRef NombreReceptorMR As String = "", _
       Optional ByRef RegistroMercatilReceptorMR As String = "", Optional ByRef DireccionReceptorMR As String = "", _
       Optional ByRef PoblacionReceptorMR As String = "", Optional ByRef CodigoPostalReceptorMR As String = "", _
       Optional ByRef NIFReceptorMR As String = "", Optional ByRef DepartamentoReceptorMR As String = "", _
       Optional ByRef GLNCompradorBY As String = "", Optional ByRef NombreCompradorBY As String = "", _
       Optional ByRef RegistroMercatilCompradorBY As String = "", Optional ByRef DireccionCompradorBY As String = "", _
       Optional ByRef PoblacionCompradorBY As String = "", Optional ByRef CodigoPostalCompradorBY As String = "", _
       Optional ByRef NIFCompradorBY As String = "", Optional ByRef DepartamentoCompradorBY As String = "", _
       Optional ByRef GLNVendedorSU As String = "", Optional ByRef NombreVendedorSU As String = "", _
       Optional ByRef RegistroMercatilVendedorSU As String = "", Optional ByRef DireccionVendedorSU As String = "", _
       Optional ByRef PoblacionVendedorSU As String = "", Optional ByRef CodigoPostalVendedorSU As String = "", _
       Optional ByRef NIFVendedorSU As String = "", Optional ByRef DepartamentoVendedorSU As String = "", _
       Optional ByRef GLNPuntoEntregaDP As String = "", Optional ByRef NombrePuntoEntregaDP As String = "", _
       Optional ByRef RegistroMercatilPuntoEntregaDP As String = "", Optional ByRef DireccionPuntoEntregaDP As String = "", _
       Optional ByRef PoblacionPuntoEntregaDP As String = "", Optional ByRef CodigoPostalPuntoEntregaDP As String = "", _
       Optional ByRef NIFPuntoEntregaDP As String = "", Optional ByRef DepartamentoPuntoEntregaDP As String = "", _
       Optional ByRef GLNAQuienSePedidoIV As String = "", Optional ByRef NombreAQuienSePedidoIV As String = "", _
       Optional ByRef RegistroMercatilAQuienSePedidoIV As String = "", Optional ByRef DireccionAQuienSePedidoIV As String = "", _
       Optional ByRef PoblacionAQuienSePedidoIV As String = "", Optional ByRef CodigoPostalAQuienSePedidoIV As String = "", _
       Optional ByRef NIFAQuienSePedidoIV As String = "", Optional ByRef DepartamentoAQuienSePedidoIV As String = "", _
       Optional ByRef GLNPedidodorII As String = "", Optional ByRef NombrePedidodorII As String = "", _
       Optional ByRef RegistroMercatilPedidodorII As String = "", Optional ByRef DireccionPedidodorII As String = "", _
       Optional ByRef PoblacionPedidodorII As String = "", Optional ByRef CodigoPostalPedidodorII As String = "", _
       Optional ByRef NIFPedidodorII As String = "", Optional ByRef DepartamentoPedidodorII As String = "")


        ' Roles are appended in the order MS, MR, BY, SU, DP, IV, II, so that is their order in
        ' the array. The last two arguments, contact person and phone, are always empty on this
        ' path.
        AnadirParteInvolucrada("MS", GLNEmisorMS, NombreEmisorMS, RegistroMercatilEmisorMS, _
                                DireccionEmisorMS, PoblacionEmisorMS, CodigoPostalEmisorMS, NIFEmisorMS, _
                                DepartamentoEmisorMS, "", "")
        AnadirParteInvolucrada("MR", GLNReceptorMR, NombreReceptorMR, RegistroMercatilReceptorMR, _
                               DireccionReceptorMR, PoblacionReceptorMR, CodigoPostalReceptorMR, NIFReceptorMR, _
                               DepartamentoReceptorMR, "", "")
        AnadirParteInvolucrada("BY", GLNCompradorBY, NombreCompradorBY, RegistroMercatilCompradorBY, _
                               DireccionCompradorBY, PoblacionCompradorBY, CodigoPostalCompradorBY, NIFCompradorBY, _
                               DepartamentoCompradorBY, "", "")
        AnadirParteInvolucrada("SU", GLNVendedorSU, NombreVendedorSU, RegistroMercatilVendedorSU, _
                               DireccionVendedorSU, PoblacionVendedorSU, CodigoPostalVendedorSU, NIFVendedorSU, _
                               DepartamentoVendedorSU, "", "")
        AnadirParteInvolucrada("DP", GLNPuntoEntregaDP, NombrePuntoEntregaDP, RegistroMercatilPuntoEntregaDP, _
                               DireccionPuntoEntregaDP, PoblacionPuntoEntregaDP, CodigoPostalPuntoEntregaDP, NIFPuntoEntregaDP, _
                               DepartamentoPuntoEntregaDP, "", "")
        AnadirParteInvolucrada("IV", GLNAQuienSePedidoIV, NombreAQuienSePedidoIV, RegistroMercatilAQuienSePedidoIV, _
                               DireccionAQuienSePedidoIV, PoblacionAQuienSePedidoIV, CodigoPostalAQuienSePedidoIV, NIFAQuienSePedidoIV, _
                               DepartamentoAQuienSePedidoIV, "", "")
        AnadirParteInvolucrada("II", GLNPedidodorII, NombrePedidodorII, RegistroMercatilPedidodorII, _
                               DireccionPedidodorII, PoblacionPedidodorII, CodigoPostalPedidodorII, NIFPedidodorII, _
                               DepartamentoPedidodorII, "", "")


    End Sub

    ''' <summary>
    ''' Appends one payment-term entry per call. Several instalments need several calls, and they
    ''' stay in call order.
    ''' </summary>
    Public Sub AnadirPlazoDePago(ByRef FechaVencimiento As String, ByRef Importe As String, ByRef NumeroPeriodos As String, _
                                  ByRef TipoPeriodo As String, ByRef Evento As String)

        ' This grows the array by one slot and keeps the existing entries. For example, if UBound
        ' is 0, the array is redimensioned to 0..1 and only slot 1 is filled here. UBound fails if
        ' the array has not been dimensioned first.
        ReDim Preserve DatosCondicionesDePago(UBound(DatosCondicionesDePago) + 1)
        ' The new slot's index passes through CShort, so it must stay within the Short range or
        ' the conversion raises an overflow.
        With DatosCondicionesDePago(CShort(UBound(DatosCondicionesDePago)))
            .FechaVencimiento = FechaVencimiento
            .Importe = Importe
            .NumeroPeriodos = NumeroPeriodos
            .TipoPeriodo = TipoPeriodo
            .Evento = Evento
        End With

    End Sub
    ''' <summary>
    ''' Appends one party with any role code. It is the shared path for DefinirPartesInvolucradas,
    ''' and the only way to set contact person and phone. The code is stored as given, with no check
    ''' against codes already present.
    ''' </summary>
    Public Sub AnadirParteInvolucrada(ByRef Codigo As String, ByRef GLN As String, ByRef Nombre As String, _
                       ByRef RegistroMercantil As String, ByRef Direccion As String, ByRef Poblacion As String, ByRef CodigoPostal As String, _
                       ByRef NIF As String, ByRef Departamento As String, ByRef PersonaContacto As String, ByRef Telefono As String)

        ' Uses the same grow-by-one pattern as the other appends, so the new party always lands in
        ' the last slot.
        ReDim Preserve DatosPartesInvolucradas(UBound(DatosPartesInvolucradas) + 1)
        With DatosPartesInvolucradas(CShort(UBound(DatosPartesInvolucradas)))
            .Codigo = Codigo
            .GLN = GLN
            .Nombre = Nombre
            .RegistroMercantil = RegistroMercantil
            .Direccion = Direccion
            .Poblacion = Poblacion
            .CodigoPostal = CodigoPostal
            .NIF = NIF
            .Departamento = Departamento
            .PersonaContacto = PersonaContacto
            .Telefono = Telefono
        End With

    End Sub

    ''' <summary>
    ''' Unlike the other appends, this one has no With block. UBound is read again on each line, but
    ''' the array is not resized between those lines, so all five writes land in the same new last
    ''' slot.
    ''' </summary>
    Public Sub AnadirDescuentoGlobales(ByRef DtoCarGlob As String, _
                                        ByRef SecDtoCarGlob As String, ByRef TipoDtoCarGlob As String, _
                                        ByRef PorDtoCarGlob As String, ByRef ImpDtoCarGlob As String)
        ReDim Preserve DatosDescuentosGlobales(UBound(DatosDescuentosGlobales) + 1)
        DatosDescuentosGlobales(UBound(DatosDescuentosGlobales)).DtoCarGlob = DtoCarGlob
        DatosDescuentosGlobales(UBound(DatosDescuentosGlobales)).SecDtoCarGlob = SecDtoCarGlob
        DatosDescuentosGlobales(UBound(DatosDescuentosGlobales)).TipoDtoCarGlob = TipoDtoCarGlob
        DatosDescuentosGlobales(UBound(DatosDescuentosGlobales)).PorDtoCarGlob = PorDtoCarGlob
        DatosDescuentosGlobales(UBound(DatosDescuentosGlobales)).ImpDtoCarGlob = ImpDtoCarGlob
    End Sub

    ''' <summary>
    ''' Stores one tax line as given. It does not recompute or update DatosImportesTotales, so
    ''' keeping the totals consistent with the tax lines is up to the caller.
    ''' </summary>
    Public Sub AnadirImpuestosGlobales(ByRef TipoImpuesto As String, ByRef TasaImpuesto As String, ByRef BIImpuesto As String, ByRef ImporteImpuesto As String)

        ReDim Preserve DatosImpuestosGlobales(UBound(DatosImpuestosGlobales) + 1)
        With DatosImpuestosGlobales(CShort(UBound(DatosImpuestosGlobales)))
            .TipoImpuesto = TipoImpuesto
            .TasaImpuesto = TasaImpuesto
            .BIImpuesto = BIImpuesto
            .ImporteImpuesto = ImporteImpuesto
        End With

    End Sub
    ''' <summary>
    ''' Replaces the whole totals record. No amount is derived from or compared against the discount
    ''' or tax entries appended earlier.
    ''' </summary>
    Public Sub DefinirImportesTotales(ByRef ImporteNetoTotal As String, ByRef BaseImponible As String, ByRef ImporteDescuentos As String, _
                                      ByRef ImporteCargos As String, ByRef ImporteDescCarg As String, ByRef ImporteImpuestos As String, _
                                      ByRef ImporteTotalAPagar As String, Optional ByRef ImporteBrutoTotal As String = "", _
                                      Optional ByRef SubvencionesVinculadasPrecio As String = "")
        With DatosImportesTotales
            .ImporteNetoTotal = ImporteNetoTotal
            .BaseImponible = BaseImponible
            .ImporteDescuentos = ImporteDescuentos
            .ImporteCargos = ImporteCargos
            .ImporteDescCarg = ImporteDescCarg
            .ImporteImpuestos = ImporteImpuestos
            .ImporteTotalAPagar = ImporteTotalAPagar
            ' If the two optional amounts are omitted, they are stored as "", which overwrites any
            ' values from an earlier call.
            .ImporteBrutoTotal = ImporteBrutoTotal
            .SubvencionesVinculadasPrecio = SubvencionesVinculadasPrecio
        End With
    End Sub
End Class
