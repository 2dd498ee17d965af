' Loads an existing sales invoice by its code and fills this object from the database. The header
' row is read first, joined with the client and several lookup tables, and copied into the class
' fields. Then the due dates, VAT breakdown, detail lines and per-line fees are loaded into the
' shared tables dtVencimientos, dtIva, dtDetalleFactura and dtTasas. If GenerarRectificativa is
' set, the loaded data is turned into a new corrective invoice with negated quantities and a new
' code, and its amounts and due dates are rebuilt. Otherwise the amounts are recalculated and the
' sending history is loaded.
Imports GestionComercial.ModuloComun
Imports System.Math
Partial Public Class clsFacturaSalida

	''' <summary>
	''' If no header row matches CodigoFactura, only InicializarVariables runs, so the object keeps
	''' its initial state and nothing signals the miss.
	''' </summary>
	Public Sub New(ByVal CodigoFactura As String, Optional ByVal GenerarRectificativa As Boolean = False)

        ' Runs before any query, so every field assigned below overwrites the initial value it
        ' sets.
        InicializarVariables()

        ' Each single quote is doubled because the code is placed inside quoted string literals in
        ' every query below; for example O'1 becomes O''1. The unescaped parameter is not used in
        ' SQL.
        Dim CodigoFacturaSQL As String = Replace(CodigoFactura, "'", "''")

        Dim dtAuxiliar As DataTable
        ' dtFactura holds only the header query; dtAuxiliar is reused later for the due dates.
        Dim dtFactura As New DataTable
        Dim drAuxiliar As DataRow
		dtAuxiliar = New DataTable

        ' Typed detail row, used only in the corrective branch to walk dtDetalleFactura.
        Dim unRegistro As dsAplicacion.DetalleFacturaSalidaRow

        ' The INNER JOIN on Clientes means an invoice whose client row is missing returns no rows
        ' and is not loaded at all. The LEFT OUTER JOINs keep the invoice when a lookup such as
        ' payment method or retention type is missing, and leave those name columns null.
        ' Operarios is read from the BasePrincipal database, using the SQL Server database..table
        ' form with the default schema.
        ConsultaSQL("SELECT Clientes.Dto AS DtoCli,Clientes.Dto2 AS DtoCli2," & BasePrincipal & "..Operarios.Nombre As Operario,Representantes.Nombre As Representante, TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion, Clientes.CodContable as SubcuentaCliente, MotivosDevolucion.Referencia as ReferenciaMotivoDevolucionDefecto,MotivosDevolucion.Nombre as NombreMotivoDevolucionDefecto,NaturalezasTransaccionesIntrastat.Nombre as NombreNaturalezaTransaccionIntrastat,ModosTransporteIntrastat.Nombre as NombreModoTransporteIntrastat,PuertosIntrastat.Nombre as NombrePuertoIntrastat,IncotermsIntrastat.Nombre as NombreIncotermIntrastat,RegimenesEstadisticosIntrastat.Nombre as NombreRegimenEstadisticoIntrastat,Facturas.* " & _
                       "FROM Facturas INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN " & BasePrincipal & "..Operarios ON Facturas.NOperario=" & BasePrincipal & "..Operarios.NOperario LEFT OUTER JOIN TiposRetencion ON Facturas.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN FormasPago ON Facturas.CPago = FormasPago.CPago LEFT OUTER JOIN Representantes ON Facturas.NRepresentante = Representantes.NRepresentante LEFT OUTER JOIN TiposIVA ON Facturas.TipoIVA = TiposIVA.NIVA LEFT OUTER JOIN MotivosDevolucion ON Facturas.NMotivoDevolucionDefecto = MotivosDevolucion.NMotivo LEFT OUTER JOIN NaturalezasTransaccionesIntrastat ON Facturas.NNaturalezaTransaccionIntrastat = NaturalezasTransaccionesIntrastat.NNaturalezaTransaccion LEFT OUTER JOIN ModosTransporteIntrastat ON Facturas.NModoTransporteIntrastat = ModosTransporteIntrastat.NModoTransporte LEFT OUTER JOIN PuertosIntrastat ON Facturas.NPuertoIntrastat = PuertosIntrastat.NPuerto LEFT OUTER JOIN IncotermsIntrastat ON Facturas.NIncotermIntrastat = IncotermsIntrastat.NIncoterm LEFT OUTER JOIN RegimenesEstadisticosIntrastat ON Facturas.NRegimenEstadisticoIntrastat = RegimenesEstadisticosIntrastat.NRegimen " & _
                       "WHERE Facturas.NFactura='" & CodigoFacturaSQL & "'", dtFactura)

		If dtFactura.Rows.Count > 0 Then

			' Only the first row is read. The series set just below is the first character of the
			' code, so A000123 gives series A.
			drAuxiliar = dtFactura.Rows(0)
            '1º Registro Principal

            SerieFactura = Mid(ExtraeCampo(drAuxiliar("NFactura")), 1, 1)

            ' NFactura and NFacturaModificando both start as the loaded code. The corrective
            ' branch later replaces the first and clears the second.
            NFactura = ExtraeCampo(drAuxiliar("NFactura"))
            NFacturaModificando = ExtraeCampo(drAuxiliar("NFactura"))
            NCliente = ExtraeCampo(drAuxiliar("NCliente"))
            NombreCliente = ExtraeCampo(drAuxiliar("Cliente"))
            ' A missing date falls back to today with no time part.
            Fecha = ExtraeCampo(drAuxiliar("Fecha"), Now.Date)
            Observaciones = ExtraeCampo(drAuxiliar("Observaciones"))
            IvaXLinea = ExtraeCampo(drAuxiliar("IvaXLinea"), False)
            ' IIf turns the extracted value into a plain True or False.
            Archivado = IIf(ExtraeCampo(drAuxiliar("Archivado"), False) = True, True, False)
            Descuento = ExtraeCampo(drAuxiliar("Descuento"), False)
            Descuento2 = ExtraeCampo(drAuxiliar("Descuento2"), False)
            NTipoIva = ExtraeCampo(drAuxiliar("TipoIva"))
            ' The IVA and retention names fall back to <NINGUNO> when the matching lookup row is
            ' absent.
            NombreTipoIva = ExtraeCampo(drAuxiliar("NombreIVA"), "<NINGUNO>")
            NTipoRetencion = ExtraeCampo(drAuxiliar("TipoRetencion"), "")
            NombreTipoRetencion = ExtraeCampo(drAuxiliar("NombreRetencion"), "<NINGUNO>")
            Importe = ExtraeCampo(drAuxiliar("Importe"), 0)
            DescuentoProntoPago = ExtraeCampo(drAuxiliar("DtoPPago"), 0)
            BaseImponible = ExtraeCampo(drAuxiliar("BaseImponible"), 0)
            ImporteIva = ExtraeCampo(drAuxiliar("ImporteIVA"), 0)
            Total = ExtraeCampo(drAuxiliar("Total"), 0)
            NFormaPago = ExtraeCampo(drAuxiliar("CPago"))
            NombreFormaPago = ExtraeCampo(drAuxiliar("FormaPago"))
            ' The FPago column is passed through TextoNumerico, with "0" as the fallback text.
            TipoFormaPago = TextoNumerico(ExtraeCampo(drAuxiliar("FPago"), "0"))
            ImporteRetencion = ExtraeCampo(drAuxiliar("ImporteRetencion"), 0)
            ImporteRecargo = ExtraeCampo(drAuxiliar("ImporteRecargo"), 0)
            NOperario = ExtraeCampo(drAuxiliar("NOperario"))
            NombreOperario = ExtraeCampo(drAuxiliar("Operario"))
            NRepresentante = ExtraeCampo(drAuxiliar("NRepresentante"))
            ImprimirRepresentante = ExtraeCampo(drAuxiliar("ImprimirRepresentante"), True)
            NombreRepresentante = ExtraeCampo(drAuxiliar("Representante"))
            ' These two discounts come from the Clientes join, not from the invoice's own
            ' Descuento columns.
            DescuentoDefectoCliente = ExtraeCampo(drAuxiliar("DtoCli"), 0)
            Descuento2DefectoCliente = ExtraeCampo(drAuxiliar("DtoCli2"), 0)
            SubcuentaCliente = ExtraeCampo(drAuxiliar("SubcuentaCliente"))
            Email = ExtraeCampo(drAuxiliar("EMail"))
            Fax = ExtraeCampo(drAuxiliar("Fax"))
            Telefono = ExtraeCampo(drAuxiliar("Telefono"))
            NIF = ExtraeCampo(drAuxiliar("NIF"))

            NombreComercialCliente = ExtraeCampo(drAuxiliar("NombreComercialCliente"))
            DireccionEnvio = ExtraeCampo(drAuxiliar("DireccionEnvio"))
            DireccionEntrega = ExtraeCampo(drAuxiliar("DireccionEntrega"))
            CPostal = ExtraeCampo(drAuxiliar("CPostal"))
            Poblacion = ExtraeCampo(drAuxiliar("Poblacion"))
            Provincia = ExtraeCampo(drAuxiliar("Provincia"))
            Pais = ExtraeCampo(drAuxiliar("Pais"))

            Devolucion = ExtraeCampo(drAuxiliar("Devolucion"), False)
            NMotivoDevolucionDefecto = ExtraeCampo(drAuxiliar("NMotivoDevolucionDefecto"), 0)
            NombreMotivoDevolucionDefecto = ExtraeCampo(drAuxiliar("NombreMotivoDevolucionDefecto"))
            ReferenciaMotivoDevolucionDefecto = ExtraeCampo(drAuxiliar("ReferenciaMotivoDevolucionDefecto"))
            Contabilizada = ExtraeCampo(drAuxiliar("Contabilizada"), False)
            ' The Portes column feeds GastosSuplidos, which the corrective branch negates.
            GastosSuplidos = ExtraeCampo(drAuxiliar("Portes"), 0)
            NCuentaBancaria = ExtraeCampo(drAuxiliar("NCuenta"))
            NombreCuentaBancaria = ExtraeCampo(drAuxiliar("NombreCuenta"))
            IBANCuentaBancaria = ExtraeCampo(drAuxiliar("IBANCuenta"))
            EntidadCuentaBancaria = ExtraeCampo(drAuxiliar("EntidadCuenta"))
            OficinaCuentaBancaria = ExtraeCampo(drAuxiliar("OficinaCuenta"))
            DCCuentaBancaria = ExtraeCampo(drAuxiliar("DCCuenta"))
            CuentaCuentaBancaria = ExtraeCampo(drAuxiliar("CuentaCuenta"))
            NFacturaRectificada = ExtraeCampo(drAuxiliar("NFacturaRectificada"))
            ImprimirObservaciones = ExtraeCampo(drAuxiliar("ImprimirObservaciones"), False)
            ComisionesLiquidadas = ExtraeCampo(drAuxiliar("ComisionesLiquidadas"), False)
            ' Without a stored value, the discount calculation type defaults to SumaDescuentos.
            TipoCalculoDescuentoComercial = ExtraeCampo(drAuxiliar("TipoCalculoDescuentoComercial"), clsDatosArticulo.TiposCalculoDescuentoComercial.SumaDescuentos)

            NNaturalezaTransaccionIntrastat = ExtraeCampo(drAuxiliar("NNaturalezaTransaccionIntrastat"))
            NombreNaturalezaTransaccionIntrastat = ExtraeCampo(drAuxiliar("NombreNaturalezaTransaccionIntrastat"))
            NModoTransporteIntrastat = ExtraeCampo(drAuxiliar("NModoTransporteIntrastat"))
            NombreModoTransporteIntrastat = ExtraeCampo(drAuxiliar("NombreModoTransporteIntrastat"))
            NPuertoIntrastat = ExtraeCampo(drAuxiliar("NPuertoIntrastat"))
            NombrePuertoIntrastat = ExtraeCampo(drAuxiliar("NombrePuertoIntrastat"))
            NIncotermIntrastat = ExtraeCampo(drAuxiliar("NIncotermIntrastat"))
            NombreIncotermIntrastat = ExtraeCampo(drAuxiliar("NombreIncotermIntrastat"))
            NRegimenEstadisticoIntrastat = ExtraeCampo(drAuxiliar("NRegimenEstadisticoIntrastat"))
            NombreRegimenEstadisticoIntrastat = ExtraeCampo(drAuxiliar("NombreRegimenEstadisticoIntrastat"))
            NPaisCliente = ExtraeCampo(drAuxiliar("NPaisCliente"))
            ' Unlike most flags here, IncluirEnIntrastat defaults to True when the column is null.
            IncluirEnIntrastat = ExtraeCampo(drAuxiliar("IncluirEnIntrastat"), True)

            EnviarCopiaCliente = ExtraeCampo(drAuxiliar("EnviarCopiaCliente"), False)
            TipoEnvioCopiaCliente = ExtraeCampo(drAuxiliar("TipoEnvioCopiaCliente"), 0)
            EmailEnvioCliente = ExtraeCampo(drAuxiliar("EmailEnvioCliente"))
            FaxEnvioCliente = ExtraeCampo(drAuxiliar("FaxEnvioCliente"))
            EnviarCopiaRepresentante = ExtraeCampo(drAuxiliar("EnviarCopiaRepresentante"), False)

            ' Built from the address and contact fields assigned above, so it must stay after
            ' them.
            DatosImpresionCliente = GenerarCadenaDireccion()

            '3º Registro Vencimientos
            ConsultaSQL("SELECT ISNULL(Numero,0) AS Numero,ISNULL(Fecha,'01/01/00') AS  Fecha,ISNULL(Total,0) as Total,ISNULL(Clase," & 3 & ") as NClase,ISNULL(TotalDivisa,0) as TotalDivisa FROM VencimientosFacturas WHERE NFactura='" & CodigoFacturaSQL & "' AND ISNULL(VtoDev,'0')='0' ORDER BY Numero", dtAuxiliar)

            ' The query skips due dates whose VtoDev is set, maps a null class to 3 and orders the
            ' rows by Numero. The loop variable reuses drAuxiliar because the header row is no
            ' longer needed. Each row gets its class name from
            ' clsAlbaranSalida.NombreClaseVencimiento and an empty last column.
            For Each drAuxiliar In dtAuxiliar.Rows
				dtVencimientos.AddVencimientosRow(drAuxiliar("Numero"), drAuxiliar("Fecha"), drAuxiliar("Total"), clsAlbaranSalida.NombreClaseVencimiento(drAuxiliar("NClase")), drAuxiliar("NClase"), drAuxiliar("TotalDivisa"), "")
            Next


            ' Compute returns DBNull when dtVencimientos has no rows, so the fallback of 0 covers
            ' an invoice with no due dates.
            TotalVencimientos = ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0)

            '4º Registro Iva
            ConsultaSQL("SELECT ISNULL(IvaFactura.TipoIva,'') as NTipoIva,ISNULL(TiposIva.Nombre,'') as NombreTipoIva,ISNULL(IvaFactura.BaseImponible,0) AS BaseImponible,ISNULL(IvaFactura.CuotaIva,0) as CuotaIva,ISNULL(IvaFactura.CuotaRecargo,0) as CuotaRecargo,ISNULL(IvaFactura.Total,0) as Total FROM IvaFactura LEFT OUTER JOIN TiposIva ON IvaFactura.TipoIva=TiposIva.NIva WHERE IvaFactura.NFactura='" & CodigoFacturaSQL & "'", dtIva)

            '5º Registro Detalle Factura
            ConsultaSQL("SELECT ISNULL(DetalleFactura.NConcepto,0) AS NConcepto,ISNULL(DetalleFactura.NArticulo,0) as NArticulo,ISNULL(DetalleFactura.Referencia,'') as Referencia,ISNULL(DetalleFactura.CodBarras,'') as CodBarras,ISNULL(DetalleFactura.CodBarras2,'') as CodBarras2,ISNULL(DetalleFactura.ReferenciaCliente,'') as ReferenciaCliente,ISNULL(DetalleFactura.CodBarrasCliente,'') as CodBarrasCliente,ISNULL(DetalleFactura.ReferenciaProveedor,'') as ReferenciaProveedor,ISNULL(DetalleFactura.CodBarrasProveedor,'') as CodBarrasProveedor,ISNULL(DetalleFactura.Concepto,'') as Concepto,ISNULL(DetalleFactura.Color,'') as Color,ISNULL(DetalleFactura.Talla,'') as Talla,ISNULL(DetalleFactura.Cantidad,0) as Cantidad,ISNULL(DetalleFactura.NMedida,'') as NMedida,ISNULL(DetalleFactura.CantidadMedida,1) as CantidadMedida,ISNULL(DetalleFactura.Precio,0) as Precio,ISNULL(DetalleFactura.Dto,0) as Dto,ISNULL(DetalleFactura.Dto2,0) as Dto2,ISNULL(DetalleFactura.Importe,0) as Importe,ISNULL(DetalleFactura.TipoIva,'') as NTipoIva,ISNULL(TiposIva.Nombre,'') as NombreTipoIva,ISNULL(DetalleFactura.NFactura,'') as NFactura,ISNULL(DetalleFactura.PorcComision,0) as PorcentajeComision,ISNULL(DetalleFactura.ValorComision,0) as ValorComision, ISNULL(DetalleFactura.NMotivoDevolucion,0) as NMotivoDevolucion,ISNULL(MotivosDevolucion.Referencia,'') as ReferenciaMotivoDevolucion,ISNULL(MotivosDevolucion.Nombre,'') as NombreMotivoDevolucion,ISNULL(DetalleFactura.NAlbaran,'') as NAlbaran,ISNULL(DetalleFactura.Coste,0) as CosteArticulo,ISNULL(DetalleFactura.PrecioTarifa,0) as PrecioTarifa,ISNULL(DetalleFactura.PrecioOfertaTarifa,0) as PrecioOfertaTarifa,ISNULL(DetalleFactura.OfertaActivaTarifa,'0') as OfertaActivaTarifa,ISNULL(DetalleFactura.CodigoIntrastat,'') as CodigoIntrastat FROM DetalleFactura  LEFT OUTER JOIN TiposIva ON DetalleFactura.TipoIva=TiposIva.NIva LEFT OUTER JOIN MotivosDevolucion ON DetalleFactura.NMotivoDevolucion=MotivosDevolucion.NMotivo WHERE DetalleFactura.NFactura='" & CodigoFacturaSQL & "' ORDER BY DetalleFactura.NConcepto", dtDetalleFactura)


            ' Fees are linked to detail lines through NConcepto, renamed NLinea. The INNER JOIN
            ' drops any fee whose Tasas row no longer exists.
            ConsultaSQL("Select NArticulo,TasasFactura.NTasa,Tasas.Nombre,TasasFactura.Precio,TasasFactura.NConcepto as NLinea from TasasFactura INNER JOIN Tasas ON Tasas.NTasa=TasasFactura.NTasa  WHere NFactura='" & CodigoFacturaSQL & "' ", dtTasas)

            ' The conversion needs the loaded data but keeps the original code in
            ' CodigoFacturaSQL. The sending history queried after this block is therefore only
            ' loaded when no corrective invoice is generated.
            If GenerarRectificativa Then
                ' The loaded code becomes the rectified invoice, and the new code is requested for
                ' the same series and the new date. Fecha now includes the time of day, unlike the
                ' date-only fallback used when loading.
                NFacturaRectificada = NFactura
                Fecha = Now()
                NFactura = AsignarCodigo(SerieFactura, Fecha, False, NFactura)
                ' Cleared here, whereas a normal load sets it equal to NFactura.
                NFacturaModificando = ""
                ' Accounting, archive and commission flags are reset, and the invoice is marked as
                ' a return. The default return reason is cleared.
                Contabilizada = False
                Archivado = False
                Devolucion = True
                ComisionesLiquidadas = False
                NMotivoDevolucionDefecto = 0
                NombreMotivoDevolucionDefecto = ""
                ' Only the quantity changes sign, so 5 units become -5 while price and discounts
                ' stay as stored. Each line's return reason is also cleared.
                For Each unRegistro In dtDetalleFactura
                    unRegistro.Cantidad = unRegistro.Cantidad * (-1)
                    unRegistro.NMotivoDevolucion = 0
                    unRegistro.NombreMotivoDevolucion = ""
                Next
                ' Supplied expenses are negated as well, so 12.50 becomes -12.50.
                GastosSuplidos = GastosSuplidos * (-1)

                ' This runs after all the negations so the recalculated totals use the negative
                ' quantities and expenses.
                CalcularImportes()

                ' New due dates are generated only here, after the totals. The due dates loaded
                ' earlier came from the original invoice.
                GenerarVencimientos()
            Else
                ' A normal load also recalculates from the loaded lines, but keeps the stored due
                ' dates.
                CalcularImportes()
            End If

            '6º Registro dtHistorialEnvios
            If Not GenerarRectificativa Then
                ' The history is read only for a normal load. Null recipient flags become 0.
                ConsultaSQL("Select NFactura,FechaEnvio as Fecha,isnull(ACliente,0) as ACliente,isnull(ARepresentante,0) as ARepresentante  from HistorialEnvioFacturas where NFactura='" & CodigoFacturaSQL & "'", dtHistorialEnvios)
            End If


        End If

	End Sub


End Class
