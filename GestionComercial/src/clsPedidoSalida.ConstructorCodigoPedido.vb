' Loads one outgoing order from the database into this object's fields and tables. The Object
' overload turns its argument into text and hands it to the String overload, which does all the
' work. That overload resets state, reads the header row joined with its lookup tables, then fills
' the due dates, VAT breakdown, lines, send history and fees for the same order number, and
' finally recalculates totals. If no header row matches, no further queries run and the object
' keeps the state left by InicializarVariables.
Imports System.Data.SqlClient


Partial Public Class clsPedidoSalida

    ''' <summary>Loads the order whose number comes as a cell or field value (its text is the number).</summary>
    Public Sub New(ByVal CodigoPedido As Object)
        ' CStr turns Nothing into an empty string, which then matches no order. A DBNull cell
        ' makes CStr throw InvalidCastException before any query runs.
        Me.New(CStr(CodigoPedido))
    End Sub

    Public Sub New(ByVal CodigoPedido As String)
        ' Runs before any query so the fields and tables filled below start from the state that
        ' routine sets. When the number matches no order, that state is what the caller gets.
        InicializarVariables()



        ' dtTmp only receives the due-date rows. dt only receives the header row.
        Dim dtTmp As New DataTable
        Dim dt As New DataTable
        ' Doubling single quotes keeps the number inside the SQL string literal of every WHERE
        ' clause below. For example, A'12 is sent as A''12 and still compares equal to the stored
        ' text A'12.
        Dim CodigoPedidoSQL As String = Replace(CodigoPedido, "'", "''")


        Dim dr As DataRow
        ' Every join is LEFT OUTER, so the order row comes back even when its client, operator,
        ' carrier or other lookup is missing. The joined columns are then null, and the fallbacks
        ' passed to ExtraeCampo below apply. Operarios is read from the database named by
        ' BasePrincipal, using the database..table form.
        ConsultaSQL("SELECT Clientes.Dto AS DtoCli,Clientes.Dto2 AS DtoCli2, " & BasePrincipal & "..Operarios.Nombre As Operario,Representantes.Nombre As Representante, Transportistas.Nombre AS Transportista, TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion, Clientes.CodContable as SubcuentaCliente,MotivosDevolucion.Referencia as ReferenciaMotivoDevolucionDefecto,MotivosDevolucion.Nombre as NombreMotivoDevolucionDefecto,Divisas.Simbolo AS SimboloDivisa,Divisas.Nombre AS Divisa,Pedidos.* FROM Pedidos left outer JOIN Clientes ON Pedidos.NCliente = Clientes.NCliente LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON Pedidos.NOperario= " & BasePrincipal & "..Operarios.NOperario LEFT OUTER JOIN Transportistas ON Pedidos.NTransportista=Transportistas.NTransportista LEFT OUTER JOIN TiposRetencion ON Pedidos.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN FormasPago ON Pedidos.CPago = FormasPago.CPago LEFT OUTER JOIN Representantes ON Pedidos.NRepresentante = Representantes.NRepresentante LEFT OUTER JOIN TiposIVA ON Pedidos.TipoIVA = TiposIVA.NIVA LEFT OUTER JOIN MotivosDevolucion ON Pedidos.NMotivoDevolucionDefecto = MotivosDevolucion.NMotivo LEFT OUTER JOIN Divisas ON Pedidos.NDivisa = Divisas.NDivisa WHERE Pedidos.NPedido='" & CodigoPedidoSQL & "'", dt)
        ' Only the first returned row is used. With no rows the whole load, including
        ' CalcularImportes, is skipped.
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ' The series is the first character of the order number, so "A0123" gives "A". An
            ' empty number gives an empty series.
            SeriePedido = Mid(ExtraeCampo(dr.Item("NPedido")), 1, 1) '7/11/11
            NPedido = ExtraeCampo(dr.Item("NPedido"))
            ' Loaded with the same value as NPedido.
            NPedidoModificando = ExtraeCampo(dr.Item("NPedido"))
            NPresupuestoOrigen = ExtraeCampo(dr.Item("NPresupuesto"))
            NCliente = ExtraeCampo(dr.Item("NCliente"))
            NombreCliente = ExtraeCampo(dr.Item("Cliente"))
            ' Both dates fall back to today's date (Now.Date, with no time part) when the stored
            ' value is null.
            FechaPedido = ExtraeCampo(dr.Item("FechaPedido"), Now.Date)
            FechaEntrega = ExtraeCampo(dr.Item("FechaEntrega"), Now.Date)
            Estado = ExtraeCampo(dr.Item("Estado"))
            EstadoPreparacion = ExtraeCampo(dr.Item("EstadoPreparacion")) '10/06/14
            Observaciones = ExtraeCampo(dr.Item("Observaciones"))
            ObservacionesInternas = ExtraeCampo(dr.Item("ObservacionesInternas"))
            NPedidoCliente = ExtraeCampo(dr.Item("NPedidoCliente"))
            NPedidoPDA = ExtraeCampo(dr.Item("NPedidoPDA"))
            Valorado = ExtraeCampo(dr.Item("Valorado"), True)
            IvaXLinea = ExtraeCampo(dr.Item("IvaXLinea"), False)
            NTarifa = ExtraeCampo(dr.Item("NTarifa"), 0)
            NGrupoTarifa = ExtraeCampo(dr.Item("NGrupoTarifa"), 0) '24/06/14
            NDivisa = ExtraeCampo(dr.Item("NDivisa"), 0)
            ' The "€" symbol is used only when no Divisas row joined.
            SimboloDivisa = ExtraeCampo(dr.Item("SimboloDivisa"), "€")
            Divisa = ExtraeCampo(dr.Item("Divisa"))
            ' A null factor falls back to 1, so currency amounts then equal the base amounts. The
            ' factor must be set here, before the fee loop below multiplies by it.
            FactorConversionDivisa = ExtraeCampo(dr.Item("FactorConversionDivisa"), 1)
            ' IIf turns the result of the comparison into a plain True or False. A null column
            ' therefore reads as False.
            Archivado = IIf(ExtraeCampo(dr.Item("Archivado"), False) = True, True, False)
            Descuento = ExtraeCampo(dr.Item("Descuento"), False)
            Descuento2 = ExtraeCampo(dr.Item("Descuento2"), False) '6/01/14
            NTipoIva = ExtraeCampo(dr.Item("TipoIva"))
            NombreTipoIva = ExtraeCampo(dr.Item("NombreIVA"), "<NINGUNO>")
            ' The code falls back to an empty string, while the display name below falls back to
            ' "<NINGUNO>". No withholding therefore means an empty code and that placeholder name.
            NTipoRetencion = ExtraeCampo(dr.Item("TipoRetencion"), "")
            NombreTipoRetencion = ExtraeCampo(dr.Item("NombreRetencion"), "<NINGUNO>")
            Importe = ExtraeCampo(dr.Item("Importe"), 0)
            ImporteDivisa = ExtraeCampo(dr.Item("ImporteDivisa"), 0)
            DescuentoProntoPago = ExtraeCampo(dr.Item("DtoPPago"), 0)
            BaseImponible = ExtraeCampo(dr.Item("BaseImponible"), 0)
            BaseImponibleDivisa = ExtraeCampo(dr.Item("BaseImponibleDivisa"), 0)
            ImporteIva = ExtraeCampo(dr.Item("ImporteIVA"), 0)
            Total = ExtraeCampo(dr.Item("Total"), 0)
            TotalDivisa = ExtraeCampo(dr.Item("TotalDivisa"), 0)
            NFormaPago = ExtraeCampo(dr.Item("CPago"))
            NombreFormaPago = ExtraeCampo(dr.Item("FormaPago"))
            ' The FPago text goes through TextoNumerico with "0" as the fallback before CInt. A
            ' null column therefore becomes 0 instead of making CInt fail.
            TipoFormaPago = CInt(TextoNumerico(ExtraeCampo(dr.Item("FPago"), "0"), "0"))
            ImporteRetencion = ExtraeCampo(dr.Item("ImporteRetencion"), 0)
            ImporteRecargo = ExtraeCampo(dr.Item("ImporteRecargo"), 0)
            NOperario = ExtraeCampo(dr.Item("NOperario"))
            NombreOperario = ExtraeCampo(dr.Item("Operario"))
            NTransportista = ExtraeCampo(dr.Item("NTransportista"))
            NombreTransportista = ExtraeCampo(dr.Item("Transportista"))
            DireccionEnvio = ExtraeCampo(dr.Item("DireccionEnvio"))
            NRepresentante = ExtraeCampo(dr.Item("NRepresentante"))
            NombreRepresentante = ExtraeCampo(dr.Item("Representante"))
            ' These are the client's own default discounts from the Clientes join. They are 0 when
            ' the order's client has no row there.
            DescuentoDefectoCliente = ExtraeCampo(dr.Item("DtoCli"), 0)
            Descuento2DefectoCliente = ExtraeCampo(dr.Item("DtoCli2"), 0)
            SubcuentaCliente = ExtraeCampo(dr.Item("SubcuentaCliente"))
            Email = ExtraeCampo(dr.Item("EMail"))
            Fax = ExtraeCampo(dr.Item("Fax"))
            Telefono = ExtraeCampo(dr.Item("Telefono"))
            NIF = ExtraeCampo(dr.Item("NIf"))
            NombreComercialCliente = ExtraeCampo(dr.Item("NombreComercialCliente")) '29/11/11
            DireccionEnvio = ExtraeCampo(dr.Item("DireccionEnvio"))
            DireccionEntrega = ExtraeCampo(dr.Item("DireccionEntrega"))
            CPostal = ExtraeCampo(dr.Item("CPostal"))
            Poblacion = ExtraeCampo(dr.Item("Poblacion"))
            Provincia = ExtraeCampo(dr.Item("Provincia"))
            Pais = ExtraeCampo(dr.Item("Pais"))
            Devolucion = ExtraeCampo(dr.Item("Devolucion"), False)
            NMotivoDevolucionDefecto = ExtraeCampo(dr.Item("NMotivoDevolucionDefecto"), 0)
            NombreMotivoDevolucionDefecto = ExtraeCampo(dr.Item("NombreMotivoDevolucionDefecto"))
            ReferenciaMotivoDevolucionDefecto = ExtraeCampo(dr.Item("ReferenciaMotivoDevolucionDefecto"))
            ObservacionesEnvio = ExtraeCampo(dr.Item("ObservacionesEnvio"))
            ' Orders with no stored calculation type are treated as SumaDescuentos.
            TipoCalculoDescuentoComercial = ExtraeCampo(dr.Item("TipoCalculoDescuentoComercial"), clsDatosArticulo.TiposCalculoDescuentoComercial.SumaDescuentos) '16/02/09

            EnviarCopiaCliente = ExtraeCampo(dr.Item("EnviarCopiaCliente"), False) '15/04/09
            TipoEnvioCopiaCliente = ExtraeCampo(dr.Item("TipoEnvioCopiaCliente"), 0) '20/04/09
            EmailEnvioCliente = ExtraeCampo(dr.Item("EmailEnvioCliente")) '20/04/09
            FaxEnvioCliente = ExtraeCampo(dr.Item("FaxEnvioCliente")) '30/11/12
            EnviarCopiaRepresentante = ExtraeCampo(dr.Item("EnviarCopiaRepresentante"), False) '20/04/09

            ImprimirObservaciones = ExtraeCampo(dr.Item("ImprimirObservaciones"), True) '26/04/12
            CopiarObservacionesAlAlbaran = ExtraeCampo(dr.Item("CopiarObservacionesAlAlbaran"), True) '1/12/11

            NCuentaBancaria = ExtraeCampo(dr.Item("NCuenta")) '17/11/14
            NombreCuentaBancaria = ExtraeCampo(dr.Item("NombreCuenta")) '17/11/14
            IBANCuentaBancaria = ExtraeCampo(dr.Item("IBANCuenta")) '17/11/14
            EntidadCuentaBancaria = ExtraeCampo(dr.Item("EntidadCuenta")) '17/11/14
            OficinaCuentaBancaria = ExtraeCampo(dr.Item("OficinaCuenta")) '17/11/14
            DCCuentaBancaria = ExtraeCampo(dr.Item("DCCuenta")) '17/11/14
            CuentaCuentaBancaria = ExtraeCampo(dr.Item("CuentaCuenta")) '17/11/14

            NuevoClienteRepresentante = ExtraeCampo(dr.Item("NuevoCliente"), False) '10/06/14
            ' Placed after the client, contact and address assignments, so any of those fields
            ' that GenerarCadenaDireccion reads are already loaded.
            DatosImpresionCliente = GenerarCadenaDireccion() '29/11/11


            'Vencimientos---------------------------------------------------------------------------------------------------------------
            ConsultaSQL("SELECT ISNULL(Numero,0) AS Numero,ISNULL(Fecha,'01/01/00') AS  Fecha,ISNULL(Total,0) as Total,ISNULL(Clase," & 3 & ") as NClase, ISNULL(TotalDivisa,0) as TotalDivisa FROM VencimientosPedidos WHERE NPedido='" & CodigoPedidoSQL & "' ORDER BY Numero", dtTmp)
            ' The query's ISNULL defaults turn a missing number into 0, a missing total into 0 and
            ' a missing class into 3, and the rows arrive ordered by Numero. Each row is copied
            ' into dtVencimientos, with its class name looked up through
            ' clsAlbaranSalida.NombreClaseVencimiento. The loop reuses dr, so the header row is no
            ' longer reachable through it afterwards.
            For Each dr In dtTmp.Rows
                dtVencimientos.AddVencimientosRow(CInt(dr.Item("Numero")), dr.Item("Fecha"), dr.Item("Total"), clsAlbaranSalida.NombreClaseVencimiento(dr.Item("NClase")), dr.Item("NClase"), dr.Item("TotalDivisa"), "")
            Next
            ' Compute returns DBNull when dtVencimientos has no rows, and ExtraeCampo turns that
            ' into 0. For example, due dates of 100 and 50 give 150.
            TotalVencimientos = ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0)
            TotalVencimientosDivisa = ExtraeCampo(dtVencimientos.Compute("SUM(TotalDivisa)", ""), 0)

            'Iva---------------------------------------------------------------------------------------------------------------
            ConsultaSQL("SELECT ISNULL(IvaPedido.TipoIva,'') as NTipoIva,ISNULL(TiposIva.Nombre,'') as NombreTipoIva,ISNULL(IvaPedido.BaseImponible,0) AS BaseImponible,ISNULL(IvaPedido.CuotaIva,0) as CuotaIva,ISNULL(IvaPedido.CuotaRecargo,0) as CuotaRecargo,ISNULL(IvaPedido.Total,0) as Total FROM IvaPedido LEFT OUTER JOIN TiposIva ON IvaPedido.TipoIva=TiposIva.NIva WHERE IvaPedido.NPedido='" & CodigoPedidoSQL & "'", dtIva)

            'Detalle Pedido --------------------------------------------------------------------------------------------------------------------------------------
            ConsultaSQL("SELECT ISNULL(ArticulosPedidos.NConcepto,0) AS NConcepto,ISNULL(ArticulosPedidos.NArticulo,0) as NArticulo,ISNULL(ArticulosPedidos.Referencia,'') as Referencia,ISNULL(ArticulosPedidos.CodBarras,'') as CodBarras,ISNULL(ArticulosPedidos.CodBarras2,'') as CodBarras2,ISNULL(ArticulosPedidos.ReferenciaCliente,'') as ReferenciaCliente,ISNULL(ArticulosPedidos.CodBarrasCliente,'') as CodBarrasCliente,ISNULL(ArticulosPedidos.ReferenciaProveedor,'') as ReferenciaProveedor,ISNULL(ArticulosPedidos.CodBarrasProveedor,'') as CodBarrasProveedor,ISNULL(ArticulosPedidos.Concepto,'') as Concepto,ISNULL(ArticulosPedidos.Color,'') as Color,ISNULL(ArticulosPedidos.Talla,'') as Talla,ISNULL(ArticulosPedidos.Cantidad,0) as Cantidad,ISNULL(ArticulosPedidos.CantidadReservada,0) as CantidadReservada,ISNULL(ArticulosPedidos.CantidadPreparar,0) as CantidadPreparar,ISNULL(ArticulosPedidos.CantidadServida,0) as CantidadServida,ISNULL(ArticulosPedidos.NMedida,'') as NMedida,ISNULL(ArticulosPedidos.CantidadMedida,1) as CantidadMedida,ISNULL(ArticulosPedidos.Precio,0) as Precio,ISNULL(ArticulosPedidos.Dto,0) as Dto,ISNULL(ArticulosPedidos.Dto2,0) as Dto2,ISNULL(ArticulosPedidos.Importe,0) as Importe,ISNULL(ArticulosPedidos.ImporteConDto1,0) as ImporteConDto1,ISNULL(ArticulosPedidos.TipoIva,'') as NTipoIva,ISNULL(TiposIva.Nombre,'') as NombreTipoIva,ISNULL(ArticulosPedidos.NPedido,'') as NPedido,ISNULL(ArticulosPedidos.PorcComision,0) as PorcentajeComision,ISNULL(ArticulosPedidos.ValorComision,0) as ValorComision, ISNULL(ArticulosPedidos.NMotivoDevolucion,0) as NMotivoDevolucion,ISNULL(MotivosDevolucion.Referencia,'') as ReferenciaMotivoDevolucion,ISNULL(MotivosDevolucion.Nombre,'') as NombreMotivoDevolucion, ISNULL(ArticulosPedidos.PrecioDivisa,0) as PrecioDivisa, ISNULL(ArticulosPedidos.ImporteDivisa,0) as ImporteDivisa, ISNULL(ArticulosPedidos.ImporteConDto1Divisa,0) as ImporteConDto1Divisa,ISNULL(ArticulosPedidos.Coste,0) as Coste, ISNULL(ArticulosPedidos.PrecioTarifa,0) as PrecioTarifa,ISNULL(ArticulosPedidos.PrecioOfertaTarifa,0) as PrecioOfertaTarifa,ISNULL(ArticulosPedidos.OfertaActivaTarifa,'0') as OfertaActivaTarifa FROM ArticulosPedidos LEFT OUTER JOIN TiposIva ON ArticulosPedidos.TipoIva=TiposIva.NIva LEFT OUTER JOIN MotivosDevolucion ON ArticulosPedidos.NMotivoDevolucion=MotivosDevolucion.NMotivo WHERE NPedido='" & CodigoPedidoSQL & "' ORDER BY NConcepto", dtDetallePedido)


            'Historial De Envios Del Pedido' 
            ConsultaSQL("Select NPedido,FechaEnvio as Fecha,isnull(ACliente,0) as ACliente,isnull(ARepresentante,0) as ARepresentante  from HistorialEnvioPedidos where NPedido='" & CodigoPedidoSQL & "'", dtHistorialEnvios)


            'Tabla Tasas----------------------------------------------------------------------------------------------------------

            ConsultaSQL("Select NArticulo,TasasPedido.NTasa,Tasas.Nombre,TasasPedido.Precio,TasasPedido.NConcepto as NLinea from TasasPedido INNER JOIN Tasas ON Tasas.NTasa=TasasPedido.NTasa  WHere Npedido='" & CodigoPedidoSQL & "' ", dtTasas)
            ' The fee query uses an INNER JOIN with Tasas, so fee rows whose NTasa has no Tasas
            ' entry never reach dtTasas or this loop. Each remaining fee is copied into
            ' dtTasasDivisa with its price converted to the order currency.
            For Each dr In dtTasas.Rows

                ' The price is multiplied by FactorConversionDivisa, made Decimal, and stored as
                ' text in the current culture's number format. For example, a price of 2.50 with a
                ' factor of 1.1 becomes 2.75, and CShort fails on an NTasa beyond the Short range.
                dtTasasDivisa.AddTasasDocumentosRow(CStr(dr("NArticulo")), CShort(dr("NTasa")), CStr(dr("Nombre")), CStr(CDec(dr("Precio") * FactorConversionDivisa)), CStr(dr("NLinea")))
            Next


            ' Runs last, after header, due dates, VAT, lines, history and fees are all loaded, so
            ' any of them it reads are in place. It is not reached when no order matched.
            CalcularImportes()
        End If

    End Sub
End Class
