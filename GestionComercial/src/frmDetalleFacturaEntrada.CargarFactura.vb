' Loads a purchase invoice, identified by the form's NFactura, into the detail form, and applies
' column and VAT defaults taken from configuration. CargarFactura runs four queries in a fixed
' order: invoice header, due dates, detail lines, then the VAT breakdown, filling controls and
' grids from each. The tablaCargada flag is cleared while concept rows are added and set again
' afterwards. cargandoFac is cleared only once everything is in, and CalcularTotal runs last.
' CargarConfiguracion and CargaValoresPredeterminados set the per-line VAT default, the
' albaranesCosteMedio value and which reference and barcode columns the concepts grid shows.
Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form

#Region "Carga de la factura"

#Region "Funciones"

    ''' <summary>
    ''' Works through header, due dates, lines and VAT in that order, so TotalVencimientos and
    ''' CalcularTotal always see grids that are already filled.
    ''' </summary>
    Private Sub CargarFactura(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Datos As New DataSet

        ' Single quotes in NFactura are doubled so the value stays inside its SQL string literal.
        ' The supplier uses an INNER JOIN, so an invoice whose NProveedor has no Proveedores row
        ' returns nothing and the header block is skipped. The other joins are LEFT joins, so a
        ' missing payment form, account, VAT type or retention type does not drop the invoice.
        Call ConsultaSQL("SELECT *, TiposIVA.Nombre AS NombreIVA, TiposRetencion.Nombre AS NombreRetencion ,FacturasEntrada.FacturaProveedor, Proveedores.Nombre AS Proveedor,FormasPago.Descripcion AS FormaPago, FormasPago.CPago,Entidades.Nombre as Cta FROM FacturasEntrada " & _
                         "INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor " & _
                         "LEFT OUTER JOIN FormasPago ON FacturasEntrada.CPago = FormasPago.CPago " & _
                         "LEFT OUTER JOIN Entidades ON Entidades.Codigo = FacturasEntrada.NCuenta " & _
                         "LEFT OUTER JOIN " & _
                            " TiposIVA ON FacturasEntrada.TipoIVA = TiposIVA.NIVA   " & _
                         "LEFT OUTER JOIN  TiposRetencion ON FacturasEntrada.TipoRetencion = TiposRetencion.NRetencion " & _
                         " WHERE NFactura='" & Replace(NFactura, "'", "''") & "'", Datos)

        ' Only the first row is read. With no row, the header controls keep whatever they held,
        ' but due dates, lines and VAT still load.
        If Datos.Tables(0).Rows.Count > 0 Then

            ' The invoice key is split into the series (first character) and the number shown (the
            ' next up to seven characters). For example, "A0000123" gives series "A" and number
            ' "0000123".
            Me.cbSerie.Text = Mid(ExtraeCampo(Datos.Tables(0).Rows(0).Item("NFactura"), "", "dd/MM/yy"), 1, 1)

            Me.lbNFactura.Text = Mid(ExtraeCampo(Datos.Tables(0).Rows(0).Item("NFactura"), "", "dd/MM/yy"), 2, 7)

            Me.txtNProveedor.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NProveedor"), "", "dd/MM/yy")

            Me.txtCodFacProveedor.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("FacturaProveedor"), "", "dd/MM/yy")

            Me.lblNombre.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Proveedor"), "", "dd/MM/yy")

            Me.dpFecha.Value = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Fecha"), "", "dd/MM/yy")

            Me.chObservaciones.Checked = ExtraeCampo(Datos.Tables(0).Rows(0).Item("ImprimirObservaciones"), False, "dd/MM/yy")
            chDescuento.Checked = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Descuento"), False, "dd/MM/yy")

            Me.txtObservaciones.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Observaciones"), "", "dd/MM/yy")

            Me.cbTipoIVA.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NombreIVA"), "<NINGUNO>", "dd/MM/yy")

            ' Importe is a form-level value rather than a control, so later calculations read it
            ' from here.
            Importe = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Importe"), 0, "dd/MM/yy")

            ' The same flag goes to both the checkbox and ivaxlineaCompras, the pair
            ' CargarConfiguracion sets, so a loaded invoice overrides the configured default.
            chIvaXLinea.Checked = ExtraeCampo(Datos.Tables(0).Rows(0).Item("IvaXLinea"), False, "dd/MM/yy")
            ivaxlineaCompras = ExtraeCampo(Datos.Tables(0).Rows(0).Item("IvaXLinea"), False, "dd/MM/yy")

            txtDtoPPago.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Descuento2"), 0, "dd/MM/yy")

            ' NGasto holds an expense code. ExtraeNombreGasto turns it into the name the combo
            ' displays.
            cbTipoGasto.Text = ExtraeNombreGasto(ExtraeCampo(Datos.Tables(0).Rows(0).Item("NGasto"), "", "dd/MM/yy"))
            Me.lbBase.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("BaseImponible"), 0, "dd/MM/yy")

            Me.lbImporteIVA.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("ImporteIVA"), 0, "dd/MM/yy")

            Me.lbTotal.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Total"), 0, "dd/MM/yy")

            Me.lbNFPago.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("CPago"), "", "dd/MM/yy")
            Me.lbFPago.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("FormaPago"), "", "dd/MM/yy")

            ' FPago is used directly as a position in cbFormaPago, so the combo's item order must
            ' match the stored numbers. A stored 2 selects the third item.
            Me.cbFormaPago.SelectedIndex = ExtraeCampo(Datos.Tables(0).Rows(0).Item("FPago"), 0, "dd/MM/yy")

            chDescuento.Checked = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Descuento"), False, "dd/MM/yy")

            cbTipoRetencion.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NombreRetencion"), "<NINGUNO>", "dd/MM/yy")
            ' Retention and surcharge amounts are shown with exactly two decimals.
            lbImporteRetencion.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0).Item("ImporteRetencion"), 0, "dd/MM/yy"), "0.00")
            lbImporteRecargo.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0).Item("ImporteRecargo"), 0, "dd/MM/yy"), "0.00")

            chkGastoPorLinea.Checked = ExtraeCampo(Datos.Tables(0).Rows(0).Item("GastosPorLinea"), False, "dd/MM/yy")

            ' Selecting by SelectedValue only works once cbTipoOperacion has a value member
            ' matching NTipoOperacion.
            cbTipoOperacion.SelectedValue = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NTipoOperacion"), 0, "dd/MM/yy")

            ' The account combo is filled before its text is set. The text is built as code, " -
            ' ", entity name, so NCuenta 12 with Cta "X" gives "12 - X".
            CargarComboCuentasBancarias()
            cbCuentas.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NCuenta"), "", "dd/MM/yy") + " - " + ExtraeCampo(Datos.Tables(0).Rows(0).Item("Cta"), "", "dd/MM/yy")
        End If

        ' The CASE maps Clase 0 to 4 to payment names. Any other value yields NULL. Rows come in
        ' Numero order.
        Call ConsultaSQL("SELECT Numero,Fecha,Total,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase FROM VencimientosFacturasEntrada WHERE NFactura='" & Replace(NFactura, "'", "''") & "' ORDER BY Numero", Datos)
        ' Clearing first means a second load replaces the due dates instead of appending to them.
        dgVencimientos.Rows.Clear()
        For Each MiFila As DataRow In Datos.Tables(0).Rows
            Dim row As Integer = dgVencimientos.Rows.Add
            dgVencimientos.Rows(row).Cells(cNumero.Name).Value = ExtraeCampo(MiFila.Item("Numero"), "", "dd/MM/yy")
            ' Dates here are passed the four-digit-year pattern, unlike the other fields.
            dgVencimientos.Rows(row).Cells(cFecha.Name).Value = ExtraeCampo(MiFila.Item("Fecha"), "", "dd/MM/yyyy")
            dgVencimientos.Rows(row).Cells(cTotal.Name).Value = ExtraeCampo(MiFila.Item("Total"), "", "dd/MM/yy")
            dgVencimientos.Rows(row).Cells(cClase.Name).Value = ExtraeCampo(MiFila.Item("Clase"), "", "dd/MM/yy")
        Next

        ' Runs only after every due-date row is in the grid.
        TotalVencimientos()

        Dim Datos2 As New DataSet

        ' Concepto is aliased as Articulo for the article column, and lines are ordered by
        ' NConcepto.
        Call ConsultaSQL("SELECT DetalleFacturaEntrada.*,TiposIva.Nombre as NomIva,tiposgastos.Nombre as Gasto, DetalleFacturaEntrada.Concepto as Articulo, DetalleFacturaEntrada.Referencia FROM DetalleFacturaEntrada LEFT OUTER JOIN TiposIva ON DetalleFacturaEntrada.TipoIva=TiposIva.NIva left outer join tiposgastos on tiposgastos.codigo=detallefacturaentrada.tipogasto WHERE NFactura='" & Replace(NFactura, "'", "''") & "' ORDER BY NConcepto", Datos2)

        tablaCargada = False

        For Each MiFila As DataRow In Datos2.Tables(0).Rows
            Dim row As Integer = dgConceptos.Rows.Add

            ' The row Tag keeps the item number. For raw material (Origen 2) it is left-padded
            ' with zeros to four digits, so 7 becomes "0007". A missing Origen is passed 1 and
            ' handled as an article.
            dgConceptos.Rows(row).Tag = IIf(ExtraeCampo(MiFila.Item("Origen"), 1, "dd/MM/yy") = 2, CStr(ExtraeCampo(MiFila.Item("NArticulo"), "", "dd/MM/yy")).PadLeft(4, "0"c), ExtraeCampo(MiFila.Item("NArticulo"), "", "dd/MM/yy"))
            dgConceptos.Rows(row).Cells(cOrigen.Name).Value = IIf(ExtraeCampo(MiFila.Item("Origen"), 1, "dd/MM/yy") = 2, "Mat. Prima", "Artículo")
            dgConceptos.Rows(row).Cells(cNAlbaran.Name).Value = ExtraeCampo(MiFila.Item("NAlbaran"), "", "dd/MM/yy")
            dgConceptos.Rows(row).Cells(cCantidad.Name).Value = ExtraeCampo(MiFila.Item("Cantidad"), "", "dd/MM/yy")
            ' Price, amount and discount all use the purchase decimal format from
            ' Aplicacion.Decimales.DecimCompra.
            dgConceptos.Rows(row).Cells(cPrecio.Name).Value = Format(ExtraeCampo(MiFila.Item("Precio"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)
            dgConceptos.Rows(row).Cells(cImporte.Name).Value = Format(ExtraeCampo(MiFila.Item("Importe"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)
            dgConceptos.Rows(row).Cells(cDto.Name).Value = Format(ExtraeCampo(MiFila.Item("Dto"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)
            dgConceptos.Rows(row).Cells(cReferencia.Name).Value = ExtraeCampo(MiFila.Item("Referencia"), "", "dd/MM/yy")
            dgConceptos.Rows(row).Cells(cCodBarras.Name).Value = ExtraeCampo(MiFila.Item("CodBarras"), "", "dd/MM/yy")
            dgConceptos.Rows(row).Cells(cCodBarras2.Name).Value = ExtraeCampo(MiFila.Item("CodBarras2"), "", "dd/MM/yy")
            dgConceptos.Rows(row).Cells(cReferenciaCliente.Name).Value = ExtraeCampo(MiFila.Item("ReferenciaCliente"), "", "dd/MM/yy")
            dgConceptos.Rows(row).Cells(cCodBarrasCliente.Name).Value = ExtraeCampo(MiFila.Item("CodBarrasCliente"), "", "dd/MM/yy")
            dgConceptos.Rows(row).Cells(cReferenciaProveedor.Name).Value = ExtraeCampo(MiFila.Item("ReferenciaProveedor"), "", "dd/MM/yy")
            dgConceptos.Rows(row).Cells(cCodBarrasProveedor.Name).Value = ExtraeCampo(MiFila.Item("CodBarrasProveedor"), "", "dd/MM/yy")

            dgConceptos.Rows(row).Cells(CMedida.Name).Value = ExtraeCampo(MiFila.Item("NMedida"), "", "dd/MM/yy")
            ' The measure quantity is passed 1 and stored as text.
            dgConceptos.Rows(row).Cells(cCantidadMedida.Name).Value = CStr(ExtraeCampo(MiFila.Item("CantidadMedida"), 1, "dd/MM/yy"))

            dgConceptos.Rows(row).Cells(cArticulo.Name).Value = ExtraeCampo(MiFila.Item("Articulo"), "", "dd/MM/yy")
            dgConceptos.Rows(row).Cells(cTalla.Name).Value = ExtraeCampo(MiFila.Item("Talla"), "", "dd/MM/yy")
            dgConceptos.Rows(row).Cells(cColor.Name).Value = ExtraeCampo(MiFila.Item("Color"), "", "dd/MM/yy")

            ' A line with no VAT name falls back to the first entry of the column's list. Expense
            ' type below does the same.
            If ExtraeCampo(MiFila.Item("NomIva"), "", "dd/MM/yy") <> "" Then
                dgConceptos.Rows(row).Cells(cTipoIva.Name).Value = ExtraeCampo(MiFila.Item("NomIva"), "", "dd/MM/yy")
            Else
                dgConceptos.Rows(row).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
            End If

            If ExtraeCampo(MiFila.Item("Gasto"), "", "dd/MM/yy") <> "" Then
                dgConceptos.Rows(row).Cells(cTipoGasto.Name).Value = ExtraeCampo(MiFila.Item("Gasto"), "", "dd/MM/yy")
            Else
                dgConceptos.Rows(row).Cells(cTipoGasto.Name).Value = CStr(cTipoGasto.Items(0))
            End If

            ' cbOrigenDefecto follows each row, so the last line decides. A raw-material row moves
            ' it to 1 when it is at 0 or unset, and an article row moves it back to 0 when above
            ' 0. Lines Artículo then Mat. Prima leave it at 1.
            If dgConceptos.Rows(row).Cells(cOrigen.Name).Value = "Mat. Prima" And cbOrigenDefecto.SelectedIndex <= 0 Then
                cbOrigenDefecto.SelectedIndex = 1
            Else
                If dgConceptos.Rows(row).Cells(cOrigen.Name).Value = "Artículo" And cbOrigenDefecto.SelectedIndex > 0 Then
                    cbOrigenDefecto.SelectedIndex = 0
                End If
            End If

        Next

        tablaCargada = True

        ' The VAT breakdown reuses the Datos DataSet. Each row is appended and then addressed as
        ' the grid's last row.
        Call ConsultaSQL("SELECT IvaFacturaEntrada.*,TiposIva.Nombre as NomIva FROM IvaFacturaEntrada LEFT OUTER JOIN TiposIva ON IvaFacturaEntrada.TipoIva=TiposIva.NIva WHERE IvaFacturaEntrada.NFactura='" & Replace(NFactura, "'", "''") & "'", Datos)

        If Datos.Tables(0).Rows.Count > 0 Then
            For Each MiFila As DataRow In Datos.Tables(0).Rows
                lstIva.Rows.Add()
                ' Column order is type code, base, VAT name, VAT amount, surcharge amount and
                ' total, with amounts at two decimals.
                lstIva.Rows(lstIva.Rows.Count - 1).Cells(0).Value = CStr(ExtraeCampo(MiFila.Item("TipoIva"), "", "dd/MM/yy"))
                lstIva.Rows(lstIva.Rows.Count - 1).Cells(1).Value = CDbl(ExtraeCampo(MiFila.Item("BaseImponible"), 0, "dd/MM/yy")).ToString("0.00")
                lstIva.Rows(lstIva.Rows.Count - 1).Cells(2).Value = CStr(ExtraeCampo(MiFila.Item("NomIva"), "", "dd/MM/yy"))
                lstIva.Rows(lstIva.Rows.Count - 1).Cells(3).Value = CDbl(ExtraeCampo(MiFila.Item("CuotaIva"), 0, "dd/MM/yy")).ToString("0.00")
                lstIva.Rows(lstIva.Rows.Count - 1).Cells(4).Value = CDbl(ExtraeCampo(MiFila.Item("CuotaRecargo"), 0, "dd/MM/yy")).ToString("0.00")
                lstIva.Rows(lstIva.Rows.Count - 1).Cells(5).Value = CDbl(ExtraeCampo(MiFila.Item("Total"), 0, "dd/MM/yy")).ToString("0.00")
            Next
        End If
        tablaCargada = True
        ' The loading flag is cleared only here, just before the final total calculation.
        cargandoFac = False

        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Starts from the common module's per-line VAT default. CargarFactura overrides it when an
    ''' invoice is loaded.
    ''' </summary>
    Private Sub CargarConfiguracion()
        Me.chIvaXLinea.Checked = ModuloComun.IvaXLineaComprasDef
        ivaxlineaCompras = ModuloComun.IvaXLineaComprasDef
    End Sub

    ''' <summary>
    ''' Reads the first ConfiguracionGeneral row. Each Mostrar flag shows or hides one concepts-grid
    ''' column, and False is passed for each flag.
    ''' </summary>
    Private Sub CargaValoresPredeterminados()
        Dim Datos3 As New DataSet
        ConsultaSQL("Select * from ConfiguracionGeneral", Datos3)

		If Datos3.Tables(0).Rows.Count > 0 Then
			albaranesCosteMedio = ExtraeCampo(Datos3.Tables(0).Rows(0).Item("AlbaranesCosteMedio"), 1, "dd/MM/yy")

			If ExtraeCampo(Datos3.Tables(0).Rows(0).Item("MostrarReferenciaCompras"), False, "dd/MM/yy") Then
				cReferencia.Visible = True
			Else
				cReferencia.Visible = False
			End If
			If ExtraeCampo(Datos3.Tables(0).Rows(0).Item("MostrarCodBarrasCompras"), False, "dd/MM/yy") Then
				cCodBarras.Visible = True
			Else
				cCodBarras.Visible = False
			End If
			If ExtraeCampo(Datos3.Tables(0).Rows(0).Item("MostrarCodBarras2Compras"), False, "dd/MM/yy") Then
				cCodBarras2.Visible = True
			Else
				cCodBarras2.Visible = False
			End If
			If ExtraeCampo(Datos3.Tables(0).Rows(0).Item("MostrarReferenciaClienteCompras"), False, "dd/MM/yy") Then
				cReferenciaCliente.Visible = True
			Else
				cReferenciaCliente.Visible = False
			End If
			If ExtraeCampo(Datos3.Tables(0).Rows(0).Item("MostrarCodBarrasClienteCompras"), False, "dd/MM/yy") Then
				cCodBarrasCliente.Visible = True
			Else
				cCodBarrasCliente.Visible = False
			End If
			If ExtraeCampo(Datos3.Tables(0).Rows(0).Item("MostrarReferenciaProveedorCompras"), False, "dd/MM/yy") Then
				cReferenciaProveedor.Visible = True
			Else
				cReferenciaProveedor.Visible = False
			End If
			If ExtraeCampo(Datos3.Tables(0).Rows(0).Item("MostrarCodBarrasProveedorCompras"), False, "dd/MM/yy") Then
				cCodBarrasProveedor.Visible = True
			Else
				cCodBarrasProveedor.Visible = False
			End If
		Else
			' With no configuration row, albaranesCosteMedio falls back to 1 and column visibility
			' is left as it was.
			albaranesCosteMedio = 1
		End If
	End Sub


#End Region

#End Region

End Class
