' Handles the collection side of outgoing invoices: it totals what has been collected, recomputes
' commissions on invoice lines not yet settled, and applies a customer's advance payment to one
' due installment. Reads go through ConsultaSQL into a DataTable or DataSet, and writes go through
' EjecutaSQL. The SQL text is built by concatenation, with values passed through SqlStr, SqlFecha
' or a comma-to-dot Replace. For commissions, the joined invoice and line rows are read,
' ActualizarComisionFila fills a scratch row with the percentage and value, and
' ActualizarComisionesConceptoFactura writes them back line by line. Applying an advance can split
' either the installment or the advance into a new row, and afterwards the invoice may be
' archived.
Partial Public Class clsFacturaSalida

    ''' <summary>
    ''' The query sums Total over due rows flagged Cobrado='1'. An aggregate without GROUP BY
    ''' returns one row even when nothing matches, with a NULL sum, so it is ExtraeCampo's default
    ''' of 0 that covers an invoice with no collections.
    ''' </summary>
    Public Shared Function TotalCobrado(ByVal NFactura As String) As Decimal
        Dim dtb As New DataTable
        Call ConsultaSQL("SELECT SUM(Total) as Cobrado FROM VencimientosFacturas WHERE Cobrado = '1' AND NFactura = '" & SqlStr(NFactura) & "'", dtb)
        If dtb.Rows.Count > 0 Then
            Return CDec(ExtraeCampo(dtb.Rows(0)("Cobrado"), 0))
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' The candidate rows depend on Aplicacion.TipoLiquidacion. Under invoice settlement, every
    ''' line of an invoice whose NLiquidacion is null or not above '0' is taken. Otherwise, only
    ''' lines of invoices whose unsettled installments add up to at least the invoice total are
    ''' taken. For example, a total of 100 with unsettled installments of 60 and 40 qualifies, but
    ''' if the 40 is already settled, 60 &lt; 100 excludes it.
    ''' </summary>
    Public Shared Sub ActualizarComisionesFacturasNoLiquidadasDesdeTarifas()
        Dim dtb As New DataTable, dlg As New dlgBarraProgreso
        Dim dr As DataRow

        If Aplicacion.TipoLiquidacion = clsAplicacion.TiposLiquidaciones.LiquidacionFacturas Then
            ConsultaSQL("SELECT Facturas.NFactura,Facturas.NCliente,DetalleFactura.NConcepto,DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color,DetalleFactura.Importe,Facturas.Descuento,Facturas.Descuento2,DetalleFactura.Dto,DetalleFactura.Dto2,Facturas.TipoCalculoDescuentoComercial,Facturas.DtoPPago FROM Facturas INNER JOIN DetalleFactura ON Facturas.NFactura=DetalleFactura.NFactura WHERE ISNULL(Facturas.NLiquidacion,'0') <= '0'", dtb)
        Else
            ConsultaSQL("SELECT Facturas.NFactura,Facturas.NCliente,DetalleFactura.NConcepto,DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color,DetalleFactura.Importe,Facturas.Descuento,Facturas.Descuento2,DetalleFactura.Dto,DetalleFactura.Dto2,Facturas.TipoCalculoDescuentoComercial,Facturas.DtoPPago FROM Facturas INNER JOIN (SELECT VencimientosFacturas.NFactura,SUM(VencimientosFacturas.Total) as Total FROM VencimientosFacturas WHERE ISNULL(VencimientosFacturas.NLiquidacion,'0') <= '0' GROUP BY VencimientosFacturas.NFactura) AS Vencim ON Facturas.NFactura=Vencim.NFactura INNER JOIN DetalleFactura ON Facturas.NFactura=DetalleFactura.NFactura WHERE Facturas.Total <= ISNULL(Vencim.Total, 0) ", dtb)
        End If

        Dim dtDetalleLiqFacVto As New dsAplicacion.DetalleFacturaSalidaDataTable
        Dim drDetalleLiqFacVto As dsAplicacion.DetalleFacturaSalidaRow

        ' Each result row is one invoice line. A typed DetalleFacturaSalida row is created but not
        ' added to its table here; it only carries the inputs to ActualizarComisionFila and
        ' receives PorcentajeComision and ValorComision back.
        For Each dr In dtb.Rows
            'Creamos el detalle de liquidación
            drDetalleLiqFacVto = dtDetalleLiqFacVto.NewRow
            ' Missing values fall back to defaults: 0 for numbers, an empty Talla and Color, False
            ' for the header discount flags, SumaDescuentos for the calculation type and -1 for
            ' NConcepto.
            drDetalleLiqFacVto.Dto = ExtraeCampo(dr("Dto"), 0)
            drDetalleLiqFacVto.Dto2 = ExtraeCampo(dr("Dto2"), 0)
            drDetalleLiqFacVto.Importe = ExtraeCampo(dr("Importe"), 0)
            drDetalleLiqFacVto.NArticulo = ExtraeCampo(dr("NArticulo"), 0)
            drDetalleLiqFacVto.Talla = ExtraeCampo(dr("Talla"), "")
            drDetalleLiqFacVto.Color = ExtraeCampo(dr("Color"), "")
            'calculamos el porcentaje de comisión.
            ActualizarComisionFila(drDetalleLiqFacVto, ExtraeCampo(dr("NCliente"), ""), ExtraeCampo(dr("Descuento"), False), ExtraeCampo(dr("Descuento2"), False), ExtraeCampo(dr("DtoPPago"), 0), ExtraeCampo(dr("TipoCalculoDescuentoComercial"), clsDatosArticulo.TiposCalculoDescuentoComercial.SumaDescuentos))
            'actualizamos los valores de comisión en el detalle de factura.
            ActualizarComisionesConceptoFactura(ExtraeCampo(dr("NFactura"), ""), ExtraeCampo(dr("NConcepto"), -1), drDetalleLiqFacVto.PorcentajeComision, drDetalleLiqFacVto.ValorComision)
        Next

    End Sub

    ''' <summary>
    ''' Str always formats with a dot as the decimal separator, whatever the culture, so both
    ''' figures reach the SQL as dot-decimal strings. Only the line matching both the invoice and
    ''' the concept number is changed; if there is none, nothing changes.
    ''' </summary>
    Public Shared Sub ActualizarComisionesConceptoFactura(ByVal NFactura As String, ByVal NConcepto As Integer, ByVal PorcentajeComision As Decimal, ByVal ValorComision As Decimal)

        EjecutaSQL("UPDATE DetalleFactura SET PorcComision='" & Str(PorcentajeComision) & "',ValorComision='" & Str(ValorComision) & "' WHERE NFactura='" & _
                   SqlStr(NFactura) & "' AND NConcepto='" & NConcepto.ToString & "'")
    End Sub

    ''' <summary>
    ''' Asks ValidarPermiso whether the current permissions allow the "PERMITIR RIESGO" action in
    ''' the "FACTURAS CLIENTES" area.
    ''' </summary>
    Public Shared Function PermitirRiesgo() As Boolean
        Return ValidarPermiso("FACTURAS CLIENTES", "PERMITIR RIESGO")
    End Function

    ''' <summary>
    ''' Values follow declaration order from 0, so Talon is 0 and Efecto is 7, and Cheque shares the
    ''' value 0.
    ''' </summary>
    Public Enum ClasesVencimientos
        Talon
        Pagare
        Remesa
        Contado
        Transferencia
        RemesaExportacion
        Letra
        Efecto
        ' A cheque is a talón.
        Cheque = Talon
    End Enum

    Public Enum TiposFormasPago
        Contado
        FormaPago
    End Enum

    ''' <summary>
    ''' Holds a quantity and an amount pair as Doubles.
    ''' </summary>
    Public Structure tablaAux
        Dim cantidad As Double
        Dim importe As Double
    End Structure

    ''' <summary>
    ''' The address is stacked as: client name, then the commercial name, delivery address and
    ''' province when each is non-empty, and the country last with no trailing newline. Postal code
    ''' and town share one line, joined by " - " only when both exist. For example, "28001" and
    ''' "Madrid" give "28001 - Madrid", while the town alone gives "Madrid".
    ''' </summary>
    Private Function GenerarCadenaDireccion() As String
        Dim CadenaDireccion As String

        CadenaDireccion = NombreCliente & vbNewLine & _
                    IIf(NombreComercialCliente = "", "", NombreComercialCliente & vbNewLine) & _
                    IIf(Me.DireccionEntrega = "", "", Me.DireccionEntrega & vbNewLine) & _
                        IIf(Me.CPostal = "", "", Me.CPostal) & _
                        IIf(Me.CPostal <> "" And Me.Poblacion <> "", " - ", "") & _
                            IIf(Me.Poblacion = "", "", Poblacion) & _
                                IIf(Me.CPostal <> "" Or Me.Poblacion <> "", vbNewLine, "") & _
                                    IIf(Me.Provincia = "", "", Me.Provincia & vbNewLine) & _
                                        Me.Pais

        Return CadenaDireccion
    End Function

    ''' <summary>
    ''' Compares the advance amount with the installment total and takes one of three paths. If
    ''' either lookup finds no row, that amount stays 0.
    ''' </summary>
    Public Shared Sub CancelarEntregaVencimiento(ByVal nEntrega As Integer, ByVal nVencimiento As Integer, ByVal NFactura As String, ByVal nCliente As String)
        Dim dtbADevolver As New DataTable
        Dim cantidadanticipo As Decimal
        Dim importevenc As Decimal
        Dim ds As New DataSet
        Dim respuesta As String
        Dim respuesta2 As String
        Dim ID As Integer
        ConsultaSQL("Select cantidad from entregasacuenta where ncliente='" & SqlStr(nCliente) & "' and ID='" & nEntrega & "'", dtbADevolver)
        If dtbADevolver.Rows.Count > 0 Then
            cantidadanticipo = ExtraeCampo(dtbADevolver.Rows(0)("Cantidad"), 0)
        End If

        ConsultaSQL("Select total from vencimientosfacturas where numero='" & nVencimiento & "' and nfactura='" & SqlStr(NFactura) & "'", dtbADevolver)
        If dtbADevolver.Rows.Count > 0 Then
            importevenc = ExtraeCampo(dtbADevolver.Rows(0)("total"), 0)
        End If

        ' When the advance is smaller, the installment is cut down to the advance amount and
        ' marked collected. The remainder becomes a new installment numbered MAX+1, which copies
        ' Fecha, Clase, Documento and the other columns from the original, with CantidadCobrada 0
        ' and GastosPasados True. For example, an installment of 500 and an advance of 200 leave a
        ' collected 200 and a new pending 300.
        If cantidadanticipo < importevenc Then
            respuesta = importevenc - cantidadanticipo
            EjecutaSQL("UPDATE VencimientosFacturas SET  Total='" & Replace(cantidadanticipo, ",", ".") & "', Cobrado='1', FechaCobro='" & SqlFecha(Date.Now.ToShortDateString) & "', CantidadCobrada='" & Replace(cantidadanticipo, ",", ".") & "' WHERE NFactura='" & SqlStr(NFactura) & "' AND Numero='" & nVencimiento & "'")
            ConsultaSQL("SELECT ISNULL(MAX(Numero),0)+1 as Num FROM VencimientosFacturas WHERE NFactura='" & SqlStr(NFactura) & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ID = ds.Tables(0).Rows(0)("Num")
            End If
            ' The original row is re-read after the UPDATE; the copied columns are ones that
            ' UPDATE does not touch.
            ConsultaSQL("SELECT Fecha,Total,CantidadCobrada,Clase,Documento,NEntidad,ProcedeDev,VtoDev,GastosPasados FROM VencimientosFacturas WHERE NFactura='" & SqlStr(NFactura) & "' and numero='" & nVencimiento & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,Total,CantidadCobrada,Clase,Documento,NEntidad,ProcedeDev,VtoDev,GastosPasados) VALUES ('" & SqlStr(NFactura) & "'," & "'" & ID & "','" & SqlFecha(ds.Tables(0).Rows(0)("Fecha")) & "','" & Replace(respuesta, ",", ".") & "','" & "0" & "','" & SqlStr(ExtraeCampo(ds.Tables(0).Rows(0)("Clase"), "")) & "','" & SqlStr(ExtraeCampo(ds.Tables(0).Rows(0)("Documento"), "")) & "','" & SqlStr(ExtraeCampo(ds.Tables(0).Rows(0)("NEntidad"), "")) & "','" & SqlStr(ExtraeCampo(ds.Tables(0).Rows(0)("procededev"), "")) & "','" & SqlStr(ExtraeCampo(ds.Tables(0).Rows(0)("VtoDev"), "")) & "','True')")
            End If
            EjecutaSQL("Update entregasacuenta set nfactura='" & SqlStr(NFactura) & "',nvencimiento='" & nVencimiento & "',cancelado=1 where ncliente='" & SqlStr(nCliente) & "' and ID='" & nEntrega & "'")
        ElseIf cantidadanticipo > importevenc Then
            respuesta2 = cantidadanticipo - importevenc
            Dim id2 As Integer

            EjecutaSQL("UPDATE VencimientosFacturas SET  Total='" & Replace(importevenc, ",", ".") & "', Cobrado='1', FechaCobro='" & SqlFecha(Date.Now.ToShortDateString) & "', CantidadCobrada='" & Replace(importevenc, ",", ".") & "' WHERE NFactura='" & SqlStr(NFactura) & "' AND Numero='" & nVencimiento & "'")

            ConsultaSQL("SELECT ISNULL(MAX(ID),0)+1 as ID FROM EntregasACuenta WHERE nCliente='" & SqlStr(nCliente) & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                id2 = ds.Tables(0).Rows(0)("ID")
            End If

            EjecutaSQL("INSERT INTO EntregasACuenta (NCliente,ID,Cantidad,Fecha,Cancelado) VALUES ('" & SqlStr(nCliente) & "','" & id2 & "','" & Replace(respuesta2, ",", ".") & "','" & SqlFecha(Date.Now.ToShortDateString) & "','0')")

            'Luego actualizamos la entrega hecha al vencimiento
            EjecutaSQL("Update entregasaCuenta set cantidad='" & Replace(importevenc, ",", ".") & "', nfactura='" & SqlStr(NFactura) & "',nvencimiento='" & nVencimiento & "',cancelado=1 where ncliente='" & SqlStr(nCliente) & "' and ID='" & nEntrega & "'")
        Else
            ' With equal amounts, the installment is collected in full and the advance is linked
            ' and cancelled, with no split.
            EjecutaSQL("UPDATE VencimientosFacturas SET  Total='" & Replace(cantidadanticipo, ",", ".") & "', Cobrado='1', FechaCobro='" & SqlFecha(Date.Now.ToShortDateString) & "', CantidadCobrada='" & Replace(cantidadanticipo, ",", ".") & "' WHERE NFactura='" & SqlStr(NFactura) & "' AND Numero='" & nVencimiento & "'")
            EjecutaSQL("Update entregasacuenta set nfactura='" & SqlStr(NFactura) & "',nvencimiento='" & nVencimiento & "',cancelado=1 where ncliente='" & SqlStr(nCliente) & "' and ID='" & nEntrega & "'")
        End If


        'Si no quedan importes pendientes de cobro, archivamos la factura
        ConsultaSQL("SELECT * FROM VencimientosFacturas INNER JOIN Facturas ON Facturas.NFactura=VencimientosFacturas.NFactura WHERE Facturas.NFactura='" & SqlStr(NFactura) & "'", ds)
        ' Archiving requires Contabilizado, Cobrado and Contabilizada to be true on every joined
        ' row, and a null counts as false. If the join returns no rows, archivar stays True.
        Dim archivar As Boolean = True
        For Each dr As DataRow In ds.Tables(0).Rows
            If Not ExtraeCampo(dr("Contabilizado"), False) Then archivar = False
            If Not ExtraeCampo(dr("Cobrado"), False) Then archivar = False
            If Not ExtraeCampo(dr("Contabilizada"), False) Then archivar = False
        Next

        If archivar Then
            ' Delivery notes in Albaranes that carry the same NFactura are archived along with the
            ' invoice.
            EjecutaSQL("UPDATE Facturas SET Archivado='1' WHERE NFactura='" & SqlStr(NFactura) & "'")
            EjecutaSQL("UPDATE Albaranes SET Archivado='1' WHERE NFactura='" & SqlStr(NFactura) & "'")
        End If
    End Sub

End Class
