' Builds EANCOM/EDIFACT message content by turning business values (payment terms, parties,
' discounts and charges, item lines, taxes, delivery locations and references) into write calls on
' one shared segment writer. Each routine stands on its own. It checks which inputs are non-empty
' or nonzero, fills fixed qualifier codes, splits long text into 35-character pieces where needed,
' and calls the writer's Segment...Write methods in a fixed order. A leading segment (PAT, NAD,
' ALC, LIN, TAX, LOC, RFF) is therefore called before the segments that depend on it. No routine
' returns a value; output goes only through oSegmentos, so the caller sets the overall order by
' the order in which it calls these routines.
Option Explicit On

Friend Class clsEANCOMFunciones

    ''' <summary>
    ''' Single writer shared by every routine of an instance; all segments produced through one
    ''' object reach it in the order the routines are called.
    ''' </summary>
    Private oSegmentos As New clsEANCOMSegmentsD93AS3

    ''' <summary>
    ''' Writes a PAT segment, then optionally a DTM with the due date and an MOA with the amount.
    ''' Nothing at all is written unless a date is given or TextoNumerico reports a nonzero amount,
    ''' so an empty date with amount "0" produces no payment block.
    ''' </summary>
    Public Sub fnCondicionesDePago(ByVal CalificadorPago As String, ByVal FechaPago As String, ByVal ImportePago As String, ByVal NumeroPeriodos As String, ByVal TipoPeriodo As String, ByVal Evento As String)
        '
        Dim sCondicionTerminosPagamento As String
        Dim sLugarDePago As String
        Dim sPorcentajePago As String
        Dim sPorcentajeDescuento As String
        Dim sCodificacion As String
        Dim sFechaVencimiento As String
        '
        If NumeroPeriodos <> "" And Evento <> "" And TipoPeriodo <> "" Then
            ' The code "3" is set only when period count, event and period type are all given;
            ' otherwise sLugarDePago stays unset and is passed that way to PAT.
            sLugarDePago = "3"
        End If
        If FechaPago <> "" Or TextoNumerico(ImportePago, "0", -1, False) <> 0 Then

            ' PAT is written first so that the DTM and MOA below follow it.
            oSegmentos.SegmentPATWrite(CalificadorPago, "", "", "", "", "", Evento, sLugarDePago, TipoPeriodo, NumeroPeriodos)
            If FechaPago <> "" Then
                ' Qualifier "13" with format code "102"; the date is passed as received, without
                ' the length check the other routines in this class apply.
                sFechaVencimiento = "13"
                sCodificacion = "102"
                oSegmentos.SegmentDTMWrite(sFechaVencimiento, FechaPago, sCodificacion)
            End If
            If TextoNumerico(ImportePago, "0", -1, False) <> 0 Then
                ' sFechaVencimiento is reused here as the MOA qualifier, "23".
                sFechaVencimiento = "23"
                sCodificacion = ""
                sPorcentajePago = ""
                sPorcentajeDescuento = ""
                oSegmentos.SegmentMOAWrite(sFechaVencimiento, ImportePago, sCodificacion, sPorcentajePago, sPorcentajeDescuento)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes a NAD party segment followed by its RFF, CTA and COM segments. The parameters are
    ''' ByRef but none is assigned, so the caller's variables come back unchanged.
    ''' </summary>
    Public Sub fnDatosParte(ByRef Calificador As String, ByRef GLN As String, Optional ByRef NombreParte As String = "", Optional ByRef RegistroMercantil As String = "", Optional ByRef Direccion As String = "", Optional ByRef Ciudad As String = "", Optional ByRef CodigoPostal As String = "", Optional ByRef NIF As String = "", Optional ByRef Departamento As String = "", Optional ByRef PersonaContactoInformacion As String = "", Optional ByRef Telefono As String = "")
        '
        Dim sCodigoPais As String
        Dim sCodificacionNomenclaturaIdentificador As String
        Dim sFormaLegal As String
        Dim sCualificador As String
        Dim sIdentificador As String
        Dim sCodificacionReferenciaInformacion As String
        Dim sModoTransmision As String
        Dim sTelefonoFax As String
        Dim sNombreParte1 As String
        Dim sNombreParte2 As String
        Dim sRegistroMercantil1 As String
        Dim sRegistroMercantil2 As String
        Dim sFreeText As String
        Dim sFreeTextCoded As String
        Dim sConductoCompleto As String
        Dim sConductoCompleto1 As String
        Dim sConductoCompleto2 As String
        Dim sConductoCompleto3 As String
        Dim sConductoCompleto4 As String
        Dim sCondado As String


        '
        If GLN <> "" Or NombreParte <> "" Then
            ' The party is written when either the GLN or the name is present; "9" is passed as
            ' the code list that goes with the GLN.
            sCodigoPais = "" : sCodificacionNomenclaturaIdentificador = "9" : sFormaLegal = "" : sCualificador = "" : sIdentificador = "" : sCodificacionReferenciaInformacion = ""
            ' Name, registry and address are each split into two 35-character pieces: a
            ' 50-character name gives 35 characters plus 15, and anything past character 70 is
            ' dropped.
            sModoTransmision = "" : sTelefonoFax = "" : sNombreParte1 = Left(NombreParte, 35) : sNombreParte2 = Mid(NombreParte, 36, 35) : sRegistroMercantil1 = Left(RegistroMercantil, 35)
            sRegistroMercantil2 = Mid(RegistroMercantil, 36, 35) : sFreeText = "" : sFreeTextCoded = "" : sConductoCompleto1 = Left(Direccion, 35) : sConductoCompleto2 = Mid(Direccion, 36, 35) : sConductoCompleto3 = ""
            sCondado = ""
            oSegmentos.SegmentNADWrite(Calificador, GLN, sFormaLegal, sCodificacionNomenclaturaIdentificador, sCualificador, sIdentificador, sCodificacionReferenciaInformacion, sModoTransmision, sTelefonoFax, sNombreParte1, sNombreParte2, sRegistroMercantil1, sRegistroMercantil2, sFreeText, sFreeTextCoded, sConductoCompleto1, sConductoCompleto2, sConductoCompleto3, Ciudad, sCondado, CodigoPostal, sCodigoPais)
            '
            If NIF <> "" Then
                ' The tax number goes out as RFF with qualifier "VA" and the department as "API",
                ' each only when non-empty.
                oSegmentos.SegmentRFFWrite("VA", NIF, "", "")
            End If
            If Departamento <> "" Then
                oSegmentos.SegmentRFFWrite("API", Departamento, "", "")
            End If
            If PersonaContactoInformacion <> "" Then
                ' The phone check sits inside the contact branch, so a phone without a contact
                ' name produces no COM.
                oSegmentos.SegmentCTAWrite("IC", "", PersonaContactoInformacion)
                If Telefono <> "" Then
                    oSegmentos.SegmentCOMWrite(Telefono, "TE")
                End If
            End If
        End If
        '
    End Sub
    ''' <summary>
    ''' Writes an ALC segment and, depending on the values, a PCD percentage and an MOA amount.
    ''' DescCarg selects the codes: "A" gives PCD qualifier "1" and MOA "204" for a line, or "8"
    ''' when global; any other value gives "2" and "23", again "8" when global.
    ''' </summary>
    Public Sub fnDescuentosYCargos(ByVal GlobalDescCarg As Boolean, ByVal DescCarg As String, Optional ByVal Secuencia As String = "", Optional ByVal TipoDescCarg As String = "", Optional ByVal PorcentajeDescCarg As String = "", Optional ByVal ImporteDescCarg As String = "")
        Dim sBaseCalculoPorcentaje As String
        Dim sAliasNomenclatura As String
        Dim sTipoCargo As String
        Dim sCodificacion As String
        '
        If PorcentajeDescCarg <> "" Or ImporteDescCarg <> "" Then
            ' ALC is written whenever either input is non-empty, but PCD and MOA only when
            ' TextoNumerico finds a nonzero value, so a percentage of "0" with no amount leaves an
            ' ALC with neither following it.
            oSegmentos.SegmentALCWrite(DescCarg, "", "", "", Secuencia, TipoDescCarg, "", "", "")
            If DescCarg = "A" Then
                sAliasNomenclatura = "1"
                If Not GlobalDescCarg Then
                    sTipoCargo = "204"
                Else
                    sTipoCargo = "8"
                End If
            Else
                sAliasNomenclatura = "2"
                If Not GlobalDescCarg Then
                    sTipoCargo = "23"
                Else
                    sTipoCargo = "8"
                End If
            End If
            If TextoNumerico(PorcentajeDescCarg, "0", -1, False) <> 0 Then
                oSegmentos.SegmentPCDWrite(sAliasNomenclatura, PorcentajeDescCarg, "", "", "")
            End If
            If TextoNumerico(ImporteDescCarg, "0", -1, False) <> 0 Then
                oSegmentos.SegmentMOAWrite(sTipoCargo, ImporteDescCarg, "", "", "")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes a LIN for the line, then one PIA per non-empty reference in fixed order (seller,
    ''' buyer, ISBN, promotional variable, contained and containing GTIN, CEPAECOC, serial, batch)
    ''' and finally an IMD description. LIN is written even when every other input is empty.
    ''' </summary>
    Public Sub fnIdentificacionLineaArticulos(ByVal NumeroLinea As String, ByVal gtin As String, ByVal ReferenciaVendedor As String, ByVal ReferenciaComprador As String, ByVal ISBN As String, ByVal VariablePromocional As String, ByVal GTINArticuloContenido As String, ByVal GTINArticuloContinente As String, ByVal CEPAECOC As String, ByVal NumeroSerie As String, ByVal NumeroLote As String, ByVal Descripcion As String)
        '
        Dim sCodificacionIdentificador As String
        Dim sAliasReferencia As String
        Dim sTipoNumeroArticulo As String
        Dim sCualificadorReferencia As String
        Dim sReferencia As String
        Dim sCodificacionReferencia As String
        Dim sCodificacion As String
        Dim sTextoLibre As String
        Dim sTextoNormalizado As String
        Dim sIdentificador As String


        ' With a GTIN, LIN carries it with code "EN" and the PIAs use "1"; without one that code
        ' is left unset and the PIAs use "5".
        If gtin <> "" Then
            sCodificacionIdentificador = "EN"
            sAliasReferencia = "1"
        Else
            sAliasReferencia = "5"
        End If
        oSegmentos.SegmentLINWrite(NumeroLinea, "", gtin, sCodificacionIdentificador, "", "", "", "", "")
        ' supplier's article no.
        If ReferenciaVendedor <> "" Then
            sTipoNumeroArticulo = "SA"
            oSegmentos.SegmentPIAWrite(sAliasReferencia, ReferenciaVendedor, sTipoNumeroArticulo, "", "", "", "", "", "",
                                       "", "", "", "", "", "", "", "", "", "", "", "")
        End If
        ' buyer's article no.
        If ReferenciaComprador <> "" Then
            sTipoNumeroArticulo = "IN"
            oSegmentos.SegmentPIAWrite(sAliasReferencia, ReferenciaComprador, sTipoNumeroArticulo, "", "", "", "", "", "",
                                       "", "", "", "", "", "", "", "", "", "", "", "")
        End If
        ' ISBN
        If ISBN <> "" Then
            sTipoNumeroArticulo = "IB"
            oSegmentos.SegmentPIAWrite(sAliasReferencia, ISBN, sTipoNumeroArticulo, "", "", "", "", "", "",
                                       "", "", "", "", "", "", "", "", "", "", "", "")
        End If
        ' Variable promoción
        If VariablePromocional <> "" Then
            sTipoNumeroArticulo = "PV"
            oSegmentos.SegmentPIAWrite(sAliasReferencia, VariablePromocional, sTipoNumeroArticulo, "", "", "", "", "", "",
                                       "", "", "", "", "", "", "", "", "", "", "", "")
        End If
        ' GTIN artículo contenido
        If GTINArticuloContenido <> "" Then
            sTipoNumeroArticulo = "ACU"
            oSegmentos.SegmentPIAWrite(sAliasReferencia, GTINArticuloContenido, sTipoNumeroArticulo, "", "", "", "", "", "",
                                       "", "", "", "", "", "", "", "", "", "", "", "")
        End If
        ' GTIN artículo continente
        If GTINArticuloContinente <> "" Then
            sTipoNumeroArticulo = "ADU"
            oSegmentos.SegmentPIAWrite(sAliasReferencia, GTINArticuloContinente, sTipoNumeroArticulo, "", "", "", "", "", "",
                                       "", "", "", "", "", "", "", "", "", "", "", "")
        End If
        ' cepaecoc
        If CEPAECOC <> "" Then
            ' Only this PIA passes a reference qualifier ("60"); the later PIA calls pass literal
            ' empty strings, so the value set here does not carry into them.
            sTipoNumeroArticulo = "GD" : sCualificadorReferencia = "60"
            oSegmentos.SegmentPIAWrite(sAliasReferencia, CEPAECOC, sTipoNumeroArticulo, "", sCualificadorReferencia, "", "", "", "",
                                       "", "", "", "", "", "", "", "", "", "", "", "")
        End If
        ' serial no.
        If NumeroSerie <> "" Then
            sTipoNumeroArticulo = "SN"
            oSegmentos.SegmentPIAWrite(sAliasReferencia, NumeroSerie, sTipoNumeroArticulo, "", "", "", "", "", "",
                                       "", "", "", "", "", "", "", "", "", "", "", "")
        End If
        ' batch no.
        If NumeroLote <> "" Then
            sTipoNumeroArticulo = "NB"
            oSegmentos.SegmentPIAWrite(sAliasReferencia, NumeroLote, sTipoNumeroArticulo, "", "", "", "", "", "",
                                       "", "", "", "", "", "", "", "", "", "", "", "")
        End If
        ' descripción
        If Descripcion <> "" Then

            ' The description is split like party names: the first 35 characters go to the
            ' free-text field and characters 36 to 70 to the next, with "F" as the first field;
            ' longer text is cut.
            sAliasReferencia = "F" : sCodificacion = "" : sCualificadorReferencia = "" : sCodificacionReferencia = "" : sReferencia = "" : sTextoLibre = Left(Descripcion, 35)
            sTextoNormalizado = Mid(Descripcion, 36, 35) : sIdentificador = ""

            oSegmentos.SegmentIMDWrite(sAliasReferencia, sCodificacion, sCualificadorReferencia, sCodificacionReferencia, sReferencia, sTextoLibre, sTextoNormalizado, sIdentificador)
        End If
    End Sub
    ''' <summary>
    ''' Writes a TAX segment followed by an MOA for the taxable base and an MOA for the tax amount,
    ''' all only when TextoNumerico finds a nonzero tax amount; a zero-tax entry therefore produces
    ''' no TAX group even when a rate is given.
    ''' </summary>
    Public Sub fnImpuestos(ByVal GlobalTax As Boolean, ByVal TipoImpuesto As String, Optional ByVal Tasa As String = "", Optional ByVal BaseImponible As String = "", Optional ByVal ImporteImpuesto As String = "")
        '
        Dim sTipoCodigo As String
        Dim sCodificadoPor As String
        Dim sCodigoClass As String
        Dim sTipoCargos As String
        Dim sIdentificadorISOPais As String
        Dim sCodificacionReferencia As String
        Dim sCodigoIdentificacionAcuerdo As String
        Dim sSubClases As String
        Dim sClases As String
        Dim sOrdenPosicion As String
        Dim sGradoCategoria As String
        Dim sGradosOrganizacionAcuerdo As String
        Dim sFuncion As String
        Dim sCodificador As String
        Dim sNombreCODE As String
        Dim sTasaImpuesto As String

        '
        If GlobalTax Then
            ' GlobalTax chooses the tax amount qualifier: "176" when set, "124" otherwise.
            sTipoCargos = "176"
        Else
            sTipoCargos = "124"
        End If
        If TextoNumerico(ImporteImpuesto, "0", -1, False) <> 0 Then
            ' Besides the leading 7, only the tax type and the rate are filled; every other TAX
            ' field is empty.
            oSegmentos.SegmentTAXWrite(7, TipoImpuesto, "", "", "", "", "", "", "", "", "", "", Tasa, "", "", "", "", "")
            If BaseImponible <> "" Then
                ' The base amount uses the fixed qualifier "125" whatever GlobalTax is.
                oSegmentos.SegmentMOAWrite("125", BaseImponible, "", "", "")
            End If
            If ImporteImpuesto <> "" Then
                oSegmentos.SegmentMOAWrite(sTipoCargos, ImporteImpuesto, "", "", "")
            End If
        End If


    End Sub
    ''' <summary>
    ''' Writes a LOC for the delivery GLN, then QTY with qualifier "21" and DTM with qualifier
    ''' "191", each only when its value is given; nothing at all is written without a GLN.
    ''' </summary>
    Public Sub fnInformacionCrossDockingPedido(ByVal GLNEntrega As String, ByVal CantidadPedida As String, ByVal UnidadDeMedida As String, ByVal FechaEntregaSolicitada As String)
        Dim sCodificacion As String
        Dim sCualificador As String
        Dim sIdentificador As String
        Dim sCodificacionReferenciaInformación As String
        Dim sModoTransmisión As String
        Dim sIdentificadorLugar As String
        Dim sNumero As String
        Dim sRelaciónENI As String
        Dim sCualificadorReferencia As String
        Dim sCodificacionReferencia As String
        Dim sRelacionENI2 As String
        Dim sMaximo35 As String
        Dim sFechaVencimiento As String
        Dim sCodificio As String
        If GLNEntrega <> "" Then
            ' LOC qualifier "7" and code list "9" are the only fixed values; every other LOC field
            ' is empty.
            sCodificio = "7" : sCodificacion = "" : sCualificador = "9" : sIdentificador = "" : sCodificacionReferenciaInformación = "" : sModoTransmisión = "" : sIdentificadorLugar = "" : sNumero = "" : sRelaciónENI = "" : sCualificadorReferencia = "" : sCodificacionReferencia = "" : sRelacionENI2 = "" : sMaximo35 = ""
            oSegmentos.SegmentLOCWrite(sCodificio, GLNEntrega, sCodificacion, sCualificador, sIdentificador, sCodificacionReferenciaInformación, sModoTransmisión, sIdentificadorLugar, sNumero, sRelaciónENI, sCualificadorReferencia, sCodificacionReferencia, sRelacionENI2, sMaximo35)
            If CantidadPedida <> "" Then
                oSegmentos.SegmentQTYWrite("21", CantidadPedida, UnidadDeMedida)
            End If
            If FechaEntregaSolicitada <> "" Then
                ' The date format code follows the length: up to 8 characters gives "102"; longer
                ' gives "203" after cutting to 12, so a 14-character value loses its last 2.
                If Len(FechaEntregaSolicitada) > 8 Then
                    sFechaVencimiento = "203"
                    FechaEntregaSolicitada = Left(FechaEntregaSolicitada, 12)
                Else
                    sFechaVencimiento = "102"
                End If
                oSegmentos.SegmentDTMWrite("191", FechaEntregaSolicitada, sFechaVencimiento)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps as the order routine, except QTY uses "11" for the delivered quantity and DTM
    ''' uses "2"; the two routines must be kept in step when one changes.
    ''' </summary>
    Public Sub fnInformacionCrossDockingAlbaran(ByVal GLNEntrega As String, ByVal CantidadEntregada As String, ByVal UnidadDeMedida As String, ByVal FechaEntregaEstimada As String)
        '
        Dim sCodificacion As String
        Dim sCualificador As String
        Dim sIdentificador As String
        Dim sCodificacionReferenciaInformación As String
        Dim sModoTransmisión As String
        Dim sIdentificadorLugar As String
        Dim sNumero As String
        Dim sRelaciónENI As String
        Dim sCualificadorReferencia As String
        Dim sCodificacionReferencia As String
        Dim sRelacionENI2 As String
        Dim sMaximo35 As String
        Dim sFechaVencimiento As String
        Dim sCodificio As String
        If GLNEntrega <> "" Then
            sCodificio = "7" : sCodificacion = "" : sCualificador = "9" : sIdentificador = "" : sCodificacionReferenciaInformación = "" : sModoTransmisión = "" : sIdentificadorLugar = "" : sNumero = "" : sRelaciónENI = "" : sCualificadorReferencia = "" : sCodificacionReferencia = "" : sRelacionENI2 = "" : sMaximo35 = ""
            oSegmentos.SegmentLOCWrite(sCodificio, GLNEntrega, sCodificacion, sCualificador, sIdentificador, sCodificacionReferenciaInformación, sModoTransmisión, sIdentificadorLugar, sNumero, sRelaciónENI, sCualificadorReferencia, sCodificacionReferencia, sRelacionENI2, sMaximo35)
            If CantidadEntregada <> "" Then
                oSegmentos.SegmentQTYWrite("11", CantidadEntregada, UnidadDeMedida)
            End If
            If FechaEntregaEstimada <> "" Then
                ' Same length rule as the order routine: 8 characters or fewer gives "102",
                ' anything longer is cut to 12 and gets "203".
                If Len(FechaEntregaEstimada) > 8 Then
                    sFechaVencimiento = "203"
                    FechaEntregaEstimada = Left(FechaEntregaEstimada, 12)
                Else
                    sFechaVencimiento = "102"
                End If
                oSegmentos.SegmentDTMWrite("2", FechaEntregaEstimada, sFechaVencimiento)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes an RFF with the caller's qualifier and, when a date is given, a DTM with qualifier
    ''' "171" after it; without a reference the date is ignored.
    ''' </summary>
    Public Sub fnReferencias(ByVal TipoReferencia As String, ByVal Referencia As String, ByVal FechaReferencia As String)
        '
        Dim sFechaVencimiento As String
        Dim sTextoLibreCodificado As String
        Dim sLugarDeEntrega As String
        Dim sCodificacion As String
        '
        If Referencia <> "" Then
            sTextoLibreCodificado = "" : sLugarDeEntrega = "" : oSegmentos.SegmentRFFWrite(TipoReferencia, Referencia, sTextoLibreCodificado, sLugarDeEntrega)
            If FechaReferencia <> "" Then
                ' An 8-character date gets "102"; a 10-character one gets "203" and is sent
                ' unchanged, since it is already under 12.
                If Len(FechaReferencia) > 8 Then
                    sFechaVencimiento = "203"
                    FechaReferencia = Left(FechaReferencia, 12)
                Else
                    sFechaVencimiento = "102"
                End If
                '
                sCodificacion = "171" : oSegmentos.SegmentDTMWrite(sCodificacion, FechaReferencia, sFechaVencimiento)
            End If
        End If
    End Sub
End Class
