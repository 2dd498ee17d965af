' Writes a purchase order as an EANCOM ORDERS message (UN/EDIFACT D96A) into a .edi file,
' appending segments through the shared oSegmentos writer and the oPedidoEANCOMFunciones helper.
' The calls must run in file order: CrearPedidoD96A opens the document and writes UNB/UNH,
' CabeceraPedidoD96A writes BGM plus header dates and references, LineaPedidoD96A runs once per
' order line, ImportesTotalesPedidoD96A writes the UNS/CNT/MOA summary, and CerrarPedidoD96A
' writes UNT/UNZ. Line numbering relies on the class-level NumeroLineas counter, and the summary's
' line count relies on the DatosLineaPedido array.
Partial Public Class clsGeneraPedido

#Region "Pedidos (ORDERS)  del D96A"
    ''' <summary>
    ''' Returns the path of the new file, built from the application folder and NumeroUNB; for
    ''' example "000123" gives Documentos\Generados\DOCUMENTOORDERS000123.edi. The caller must later
    ''' pass the same NumeroUNB to CerrarPedidoD96A so that the UNZ reference matches this UNB.
    ''' </summary>
    Private Function CrearPedidoD96A(ByRef NumeroUNB As String, ByVal GLNEmisor As String, ByVal GLNReceptor As String) As String
        Dim sFicheroPedido As String = My.Application.Info.DirectoryPath & "\Documentos\Generados\DOCUMENTOORDERS" & NumeroUNB & ".edi"
        oSegmentos.CreateDocument(sFicheroPedido)

        ' Interchange header: UNOC syntax at version 3, sender and receiver GLNs with qualifier
        ' 14, and the local date (yyMMdd) and time (HHmm) of generation. NumeroUNB is the
        ' interchange control reference.
        oSegmentos.SegmentUNBWrite("UNOC",
                                   "3",
                                   GLNEmisor,
                                   "14",
                                   "",
                                   GLNReceptor,
                                   "14",
                                   "",
                                   Format(Today, "yyMMdd"),
                                   Format(TimeOfDay, "HHmm"),
                                   NumeroUNB,
                                   "",
                                   "",
                                   "",
                                   "",
                                   "",
                                   "",
                                   "")

        ' Message header for an ORDERS message, directory D 96A, agency UN, EANCOM association
        ' code EAN008. Message reference "1" must match the reference written by SegmentUNTWrite
        ' in CerrarPedidoD96A.
        oSegmentos.SegmentUNHWrite("1",
                                   "ORDERS",
                                   "D",
                                   "96A",
                                   "UN",
                                   "EAN008",
                                   "",
                                   "",
                                   "")


        Return sFicheroPedido
    End Function
    ''' <summary>
    ''' Writes BGM every time, then each optional segment only when its value is non-empty. The
    ''' write order here is the segment order in the file. DTM 137 is the document date and DTM 2 is
    ''' the requested delivery date, both in format 102 (CCYYMMDD). RFF ON carries the order number
    ''' and RFF CT the contract. The ByRef parameters are read but never changed.
    ''' </summary>
    Private Sub CabeceraPedidoD96A(ByRef TipoMensaje As String, ByRef Numero As String, ByRef Funcion As String, ByRef FechaPedido As String, ByRef FechaEntrega As String, ByRef NumeroPedido As String, ByRef NumeroContrato As String, Optional ByRef MetodoPago As String = "")
        oSegmentos.SegmentBGMWrite(TipoMensaje, "", "", "", Numero, Funcion, "")
        If FechaPedido <> "" Then oSegmentos.SegmentDTMWrite("137", FechaPedido, "102")
        If FechaEntrega <> "" Then oSegmentos.SegmentDTMWrite("2", FechaEntrega, "102")
        If MetodoPago <> "" Then oSegmentos.SegmentPAIWrite("", "", MetodoPago, "", "", "")
        If NumeroPedido <> "" Then oSegmentos.SegmentRFFWrite("ON", NumeroPedido, "", "")
        If NumeroContrato <> "" Then oSegmentos.SegmentRFFWrite("CT", NumeroContrato, "", "")
    End Sub
    Private Sub LineaPedidoD96A(ByVal gtin As String,
                                ByVal ReferenciaVendedor As String,
                                ByVal ReferenciaComprador As String,
                                ByVal Descripcion As String,
                                ByVal CantidadPedida As String,
                                ByVal CantidadGratis As String,
                                ByVal PrecioBruto As String,
                                ByVal PrecioNeto As String,
                                ByVal ImporteNetoLinea As String,
                                Optional ByVal ImportePuntoVerde As String = "",
                                Optional ByVal ImpuestoAlcoholes As String = "",
                                Optional ByVal ImporteHarinasCarnicas As String = "",
                                Optional ByVal TipoImpuesto1 As String = "", Optional ByVal TasaImpuesto1 As String = "", Optional ByVal BIImpuesto1 As String = "", Optional ByVal ImporteImpuesto1 As String = "",
                                Optional ByVal TipoImpuesto2 As String = "", Optional ByVal TasaImpuesto2 As String = "", Optional ByVal BIImpuesto2 As String = "", Optional ByVal ImporteImpuesto2 As String = "",
                                Optional ByVal TipoImpuesto3 As String = "", Optional ByVal TasaImpuesto3 As String = "", Optional ByVal BIImpuesto3 As String = "", Optional ByVal ImporteImpuesto3 As String = "",
                                Optional ByVal TipoImpuesto4 As String = "", Optional ByVal TasaImpuesto4 As String = "", Optional ByVal BIImpuesto4 As String = "", Optional ByVal ImporteImpuesto4 As String = "",
                                Optional ByVal DtoCarLin1 As String = "", Optional ByVal SecDtoCarLin1 As String = "", Optional ByVal TipoDtoCarLin1 As String = "", Optional ByVal PorDtoCarLin1 As String = "", Optional ByVal ImpDtoCarLin1 As String = "",
                                Optional ByVal DtoCarLin2 As String = "", Optional ByVal SecDtoCarLin2 As String = "", Optional ByVal TipoDtoCarLin2 As String = "", Optional ByVal PorDtoCarLin2 As String = "", Optional ByVal ImpDtoCarLin2 As String = "",
                                Optional ByVal DtoCarLin3 As String = "", Optional ByVal SecDtoCarLin3 As String = "", Optional ByVal TipoDtoCarLin3 As String = "", Optional ByVal PorDtoCarLin3 As String = "", Optional ByVal ImpDtoCarLin3 As String = "",
                                Optional ByVal DtoCarLin4 As String = "", Optional ByVal SecDtoCarLin4 As String = "", Optional ByVal TipoDtoCarLin4 As String = "", Optional ByVal PorDtoCarLin4 As String = "", Optional ByVal ImpDtoCarLin4 As String = "",
                                Optional ByVal DtoCarLin5 As String = "", Optional ByVal SecDtoCarLin5 As String = "", Optional ByVal TipoDtoCarLin5 As String = "", Optional ByVal PorDtoCarLin5 As String = "", Optional ByVal ImpDtoCarLin5 As String = "")

        ' The shared counter is raised before use, so a counter at 0 yields line "1". Str puts a
        ' leading space before positive numbers and Trim removes it, so 3 becomes " 3" and then
        ' "3".
        NumeroLineas = NumeroLineas + 1
        oPedidoEANCOMFunciones.fnIdentificacionLineaArticulos(Trim(Str(NumeroLineas)),
                                                              gtin,
                                                              ReferenciaVendedor,
                                                              ReferenciaComprador,
                                                              "",
                                                              "",
                                                              "",
                                                              "",
                                                              "",
                                                              "",
                                                              "",
                                                              Descripcion)
        ' These writes have no empty-value guard, unlike the header. QTY 21 is the ordered
        ' quantity and QTY 192 the free quantity. They are followed by the line net amount (MOA
        ' 66), the gross price (PRI AAB) and the net price (PRI AAA).
        oSegmentos.SegmentQTYWrite("21", CantidadPedida, "")
        oSegmentos.SegmentQTYWrite("192", CantidadGratis, "")
        oSegmentos.SegmentMOAWrite("66", ImporteNetoLinea, "", "", "")
        oSegmentos.SegmentPRIWrite("AAB", PrecioBruto, "", "", "", "", "")
        oSegmentos.SegmentPRIWrite("AAA", PrecioNeto, "", "", "", "", "")

        ' The alcohol tax goes out as type ACT carrying only an amount, ahead of the four generic
        ' tax slots. Each slot is passed to fnImpuestos even when left at its empty default, so
        ' how empty slots are handled depends on that helper.
        oPedidoEANCOMFunciones.fnImpuestos(False, "ACT", "", "", ImpuestoAlcoholes)
        oPedidoEANCOMFunciones.fnImpuestos(False, TipoImpuesto1, TasaImpuesto1, BIImpuesto1, ImporteImpuesto1)
        oPedidoEANCOMFunciones.fnImpuestos(False, TipoImpuesto2, TasaImpuesto2, BIImpuesto2, ImporteImpuesto2)
        oPedidoEANCOMFunciones.fnImpuestos(False, TipoImpuesto3, TasaImpuesto3, BIImpuesto3, ImporteImpuesto3)
        oPedidoEANCOMFunciones.fnImpuestos(False, TipoImpuesto4, TasaImpuesto4, BIImpuesto4, ImporteImpuesto4)

        ' The five discount/charge slots go in order, each with an indicator, sequence, type,
        ' percentage and amount, and empty defaults are passed through unchanged.
        oPedidoEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin1, SecDtoCarLin1, TipoDtoCarLin1, PorDtoCarLin1, ImpDtoCarLin1)
        oPedidoEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin2, SecDtoCarLin2, TipoDtoCarLin2, PorDtoCarLin2, ImpDtoCarLin2)
        oPedidoEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin3, SecDtoCarLin3, TipoDtoCarLin3, PorDtoCarLin3, ImpDtoCarLin3)
        oPedidoEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin4, SecDtoCarLin4, TipoDtoCarLin4, PorDtoCarLin4, ImpDtoCarLin4)
        oPedidoEANCOMFunciones.fnDescuentosYCargos(False, DtoCarLin5, SecDtoCarLin5, TipoDtoCarLin5, PorDtoCarLin5, ImpDtoCarLin5)

        ' The fixed line charges (indicator "C", sequence "1") come last: type VEJ carries the
        ' green-dot amount and type MD the meat-meal amount, both as an amount with no percentage.
        oPedidoEANCOMFunciones.fnDescuentosYCargos(False, "C", "1", "VEJ", "", ImportePuntoVerde)
        oPedidoEANCOMFunciones.fnDescuentosYCargos(False, "C", "1", "MD", "", ImporteHarinasCarnicas)

    End Sub
    ''' <summary>
    ''' Summary section: UNS with "S" separates the detail lines from the totals. Each MOA total is
    ''' written only when non-empty, in this fixed order of qualifiers: 98, 79, 125, 259, 260, 131,
    ''' 176, 139 and 80A.
    ''' </summary>
    Private Sub ImportesTotalesPedidoD96A(ByVal ImporteNetoTotal As String,
                                          ByVal BaseImponible As String,
                                          ByVal ImporteDescuentos As String,
                                          ByVal ImporteCargos As String,
                                          ByVal ImporteDescCarg As String,
                                          ByVal ImporteImpuestos As String,
                                          ByVal ImporteTotalAPagar As String,
                                          Optional ByVal ImporteBrutoTotal As String = "",
                                          Optional ByVal SubvencionesVinculadasPrecio As String = "")


        oSegmentos.SegmentUNSWrite("S")
        ' CNT 2 is the number of line items, taken from the upper bound of DatosLineaPedido rather
        ' than from NumeroLineas. It equals the line count only when that array holds lines at
        ' indices 1..n; for example, lines in 1..5 give UBound 5.
        oSegmentos.SegmentCNTWrite("2", UBound(DatosLineaPedido), "")
        If ImporteBrutoTotal <> "" Then oSegmentos.SegmentMOAWrite("98", ImporteBrutoTotal, "", "", "")
        If ImporteNetoTotal <> "" Then oSegmentos.SegmentMOAWrite("79", ImporteNetoTotal, "", "", "")
        If BaseImponible <> "" Then oSegmentos.SegmentMOAWrite("125", BaseImponible, "", "", "")
        If ImporteCargos <> "" Then oSegmentos.SegmentMOAWrite("259", ImporteCargos, "", "", "")
        If ImporteDescuentos <> "" Then oSegmentos.SegmentMOAWrite("260", ImporteDescuentos, "", "", "")
        If ImporteDescCarg <> "" Then oSegmentos.SegmentMOAWrite("131", ImporteDescCarg, "", "", "")
        If ImporteImpuestos <> "" Then oSegmentos.SegmentMOAWrite("176", ImporteImpuestos, "", "", "")
        If ImporteTotalAPagar <> "" Then oSegmentos.SegmentMOAWrite("139", ImporteTotalAPagar, "", "", "")
        If SubvencionesVinculadasPrecio <> "" Then oSegmentos.SegmentMOAWrite("80A", SubvencionesVinculadasPrecio, "", "", "")

    End Sub
    ''' <summary>
    ''' Closes the message and the interchange. UNT carries the segment count plus one, so the UNT
    ''' segment counts itself; a writer count of 24 becomes 25. UNZ declares one message and repeats
    ''' NumeroUNB as the closing interchange reference.
    ''' </summary>
    Private Sub CerrarPedidoD96A(ByRef NumeroUNB As String)
        oSegmentos.SegmentUNTWrite(oSegmentos.NumberOfSegments + 1, "1")
        oSegmentos.SegmentUNZWrite("1", NumeroUNB)
    End Sub

#End Region
    
End Class
