' Loads one incoming purchase order, identified by NPedido, into the dialog's controls and grids.
' A header query fills the order fields, status label and totals. Then come three follow-up
' queries on the same order number: the due dates into dgVencimientos, the line items into
' dgConceptos, and the per-rate tax breakdown into lstIva. All of this happens only when the
' header row exists. TablaCargada is False while the line rows are added and becomes True only
' after CalcularImporte and CalcularTotal have run, so it marks when the load is finished.
Partial Public Class dlgDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

    Private Sub CargarPedido()
        Dim Ds As New DataSet
        Dim Ds2 As New DataSet

        ' The concept grid is cleared before the header query, so an order that is not found still
        ' leaves the grid empty rather than showing the previous order's lines.
        dgConceptos.Rows.Clear()

        ' The supplier join is INNER, so an order whose NProveedor has no supplier row returns
        ' nothing and the form is not filled. Operator, retention, payment and tax joins are LEFT,
        ' so missing codes only leave those names null. Operarios is read from the database named
        ' by BasePrincipal. Single quotes in NPedido are doubled to keep the literal intact.
        ModuloComun.ConsultaSQL("SELECT Proveedores.Nombre AS Proveedor, " & ModuloComun.BasePrincipal & "..Operarios.Nombre As Operario, TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion , PedidosEntrada.* FROM PedidosEntrada INNER JOIN Proveedores ON PedidosEntrada.NProveedor = Proveedores.NProveedor LEFT OUTER JOIN  " & ModuloComun.BasePrincipal & "..Operarios ON PedidosEntrada.NOperario= " & ModuloComun.BasePrincipal & "..Operarios.NOperario  LEFT OUTER JOIN  TiposRetencion ON PedidosEntrada.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN FormasPago ON PedidosEntrada.CPago = FormasPago.CPago LEFT OUTER JOIN TiposIVA ON PedidosEntrada.TipoIVA = TiposIVA.NIVA " & " WHERE PedidosEntrada.NPedido='" & Replace(NPedido, "'", "''") & "'", Ds)
        ' Every step that follows, including the due-date, line and tax queries, runs only when
        ' the header row exists.
        If Ds.Tables(0).Rows.Count > 0 Then
            ' The order number packs the series and the code: character 1 is the series and
            ' characters 2 to 8 are the code. For example, "A0001234" gives series "A" and code
            ' "0001234".
            cbSerie.Text = Mid(ExtraeCampo(Ds.Tables(0).Rows(0).Item("NPedido"), "", "dd/MM/yy"), 1, 1)
            dtFecha.Value = CDate(ExtraeCampo(Ds.Tables(0).Rows(0).Item("FechaPedido"), Now, "dd/MM/yy"))
            lbCodigo.Text = Mid(ExtraeCampo(Ds.Tables(0).Rows(0).Item("NPedido"), "", "dd/MM/yy"), 2, 7)
            txtNPedidoCliente.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NPedidoProveedor"), "", "dd/MM/yy")
            txtNProveedor.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NProveedor"), "", "dd/MM/yy")
            lblNombre.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Proveedor"), "", "dd/MM/yy")
            dtFechaEntrega.Value = CDate(ExtraeCampo(Ds.Tables(0).Rows(0).Item("FechaEntrega"), Now, "dd/MM/yy"))
            dtFechaEmbarque.Value = CDate(ExtraeCampo(Ds.Tables(0).Rows(0).Item("FechaEmbarque"), Now, "dd/MM/yy"))
            txtObservaciones.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Observaciones"), "", "dd/MM/yy")
            chValorado.Checked = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Valorado"), True, "dd/MM/yy")
            chIvaXLinea.Checked = ExtraeCampo(Ds.Tables(0).Rows(0).Item("IvaXLinea"), False, "dd/MM/yy")

            ' The stored Archivado value is compared with True, and the result sets the form-level
            ' flag.
            Archivado = IIf(ExtraeCampo(Ds.Tables(0).Rows(0).Item("Archivado"), False, "dd/MM/yy") = True, True, False)
            chDescuento.Checked = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Descuento"), False, "dd/MM/yy")
            cbTipoIVA.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NombreIVA"), "<NINGUNO>", "dd/MM/yy")
            cbTipoRetencion.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NombreRetencion"), "<NINGUNO>", "dd/MM/yy")

            Importe = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Importe"), 0, "dd/MM/yy")
            txtDtoPPago.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("DtoPPago"), 0, "dd/MM/yy")

            ' Header amounts are shown with two decimals, whatever the purchase decimal setting
            ' used for line prices.
            lbBase.Text = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("BaseImponible"), 0, "dd/MM/yy"), "0.00")
            lbImporteIVA.Text = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("ImporteIVA"), 0, "dd/MM/yy"), "0.00")
            lbTotal.Text = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("Total"), 0, "dd/MM/yy"), "0.00")

            lbNFPago.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("CPago"), "", "dd/MM/yy")
            lbFPago.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("FormaPago"), "", "dd/MM/yy")

            ' The stored FPago value is used directly as the combo's index, so it must fall within
            ' the combo's item range.
            cbFormaPago.SelectedIndex = ExtraeCampo(Ds.Tables(0).Rows(0).Item("FPago"), 0, "dd/MM/yy")

            lbImporteRetencion.Text = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("ImporteRetencion"), 0, "dd/MM/yy"), "0.00")
            lbImporteRecargo.Text = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("ImporteRecargo"), 0, "dd/MM/yy"), "0.00")
            ' Each known status sets both the label text and its colour. A status outside these
            ' four leaves lbEstado as it was before the call.
            Select Case ExtraeCampo(Ds.Tables(0).Rows(0).Item("Estado"), "PENDIENTE", "dd/MM/yy")
                Case "PENDIENTE"
                    lbEstado.Text = "PENDIENTE"
                    lbEstado.BackColor = Color.FromArgb(247, 137, 134)
                Case "SERVIDO PARC"
                    lbEstado.Text = "SERVIDO PARC"
                    lbEstado.BackColor = Color.FromArgb(252, 250, 148)
                Case "SERVIDO"
                    lbEstado.Text = "SERVIDO"
                    lbEstado.BackColor = Color.FromArgb(176, 255, 184)
                Case "ARCHIVADO"
                    lbEstado.Text = "ARCHIVADO"
                    lbEstado.BackColor = Color.FromArgb(148, 184, 250)
            End Select

            ' Clase codes 0 to 4 are turned into payment names in SQL, and any other code comes
            ' back null. Rows are ordered by Numero, so the grid lists instalments in sequence.
            ModuloComun.ConsultaSQL("SELECT Numero,Fecha,Total,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase FROM VencimientosPedidosEntrada WHERE NPedido='" & Replace(NPedido, "'", "''") & "' ORDER BY Numero", Ds)
            dgVencimientos.Rows.Clear()
            For Each Dr As DataRow In Ds.Tables(0).Rows

                Dim IndiceVencimiento As Integer = dgVencimientos.Rows.Add()

                dgVencimientos.Rows(IndiceVencimiento).Cells(cNumero.Name).Value = ExtraeCampo(Dr.Item("Numero"), "", "dd/MM/yy")
                ' Only the date column uses a four-digit-year format. The other cells pass the
                ' two-digit one.
                dgVencimientos.Rows(IndiceVencimiento).Cells(cFecha.Name).Value = ExtraeCampo(Dr.Item("Fecha"), "", "dd/MM/yyyy")
                dgVencimientos.Rows(IndiceVencimiento).Cells(cTotal.Name).Value = ExtraeCampo(Dr.Item("Total"), "", "dd/MM/yy")
                dgVencimientos.Rows(IndiceVencimiento).Cells(cClase.Name).Value = ExtraeCampo(Dr.Item("Clase"), "", "dd/MM/yy")

            Next

            ' Due-date totals are recomputed only after every instalment row is in the grid.
            TotalVencimientos()
            ModuloComun.ConsultaSQL("SELECT DetallePedidoEntrada.*,TiposIva.Nombre as NomIva FROM DetallePedidoEntrada " & " LEFT OUTER JOIN TiposIva ON DetallePedidoEntrada.TipoIva=TiposIva.NIva" & " WHERE NPedido='" & Replace(NPedido, "'", "''") & "' ORDER BY NConcepto", Ds2)

            Dim Indice As Integer

            ' TablaCargada stays False for the whole line load and is set back to True only at the
            ' end.
            TablaCargada = False
            For Each Dr As DataRow In Ds2.Tables(0).Rows

                Indice = dgConceptos.Rows.Add
                ' The article number is kept in the row's Tag rather than in a visible cell.
                dgConceptos.Rows(Indice).Tag = ExtraeCampo(Dr.Item("NArticulo"), "", "dd/MM/yy")
                ' Only Origen 2 shows as raw material. Any other value shows as an article, and so
                ' does a null, which is read through a fallback of 1.
                dgConceptos.Rows(Indice).Cells(cOrigen.Name).Value = IIf(ExtraeCampo(Dr.Item("Origen"), 1, "dd/MM/yy") = 2, "Mat. Prima", "Artículo")
                dgConceptos.Rows(Indice).Cells(cReferencia.Name).Value = ExtraeCampo(Dr.Item("Referencia"), "", "dd/MM/yy")
                dgConceptos.Rows(Indice).Cells(cCodBarras.Name).Value = ExtraeCampo(Dr.Item("CodBarras"), "", "dd/MM/yy")
                dgConceptos.Rows(Indice).Cells(cCodBarras2.Name).Value = ExtraeCampo(Dr.Item("CodBarras2"), "", "dd/MM/yy")
                dgConceptos.Rows(Indice).Cells(cReferenciaCliente.Name).Value = ExtraeCampo(Dr.Item("ReferenciaCliente"), "", "dd/MM/yy")
                dgConceptos.Rows(Indice).Cells(cCodBarrasCliente.Name).Value = ExtraeCampo(Dr.Item("CodBarrasCliente"), "", "dd/MM/yy")
                dgConceptos.Rows(Indice).Cells(cReferenciaProveedor.Name).Value = ExtraeCampo(Dr.Item("ReferenciaProveedor"), "", "dd/MM/yy")
                dgConceptos.Rows(Indice).Cells(cCodBarrasProveedor.Name).Value = ExtraeCampo(Dr.Item("CodBarrasProveedor"), "", "dd/MM/yy")
                dgConceptos.Rows(Indice).Cells(cArticulo.Name).Value = ExtraeCampo(Dr.Item("Concepto"), "", "dd/MM/yy")
                dgConceptos.Rows(Indice).Cells(cColor.Name).Value = ExtraeCampo(Dr.Item("Color"), "", "dd/MM/yy")
                dgConceptos.Rows(Indice).Cells(cTalla.Name).Value = ExtraeCampo(Dr.Item("Talla"), "", "dd/MM/yy")
                dgConceptos.Rows(Indice).Cells(cCantidad.Name).Value = CStr(ExtraeCampo(Dr.Item("Cantidad"), 0, "dd/MM/yy"))
                dgConceptos.Rows(Indice).Cells(cCantidadServida.Name).Value = CStr(ExtraeCampo(Dr.Item("CantidadServida"), 0, "dd/MM/yy"))
                dgConceptos.Rows(Indice).Cells(CMedida.Name).Value = ExtraeCampo(Dr.Item("NMedida"), "", "dd/MM/yy")
                dgConceptos.Rows(Indice).Cells(cCantidadMedida.Name).Value = ExtraeCampo(Dr.Item("CantidadMedida"), 1, "dd/MM/yy")

                ' A null price, discount or amount shows as an empty cell instead of a formatted
                ' zero. Values present use the purchase decimal format.
                dgConceptos.Rows(Indice).Cells(cPrecio.Name).Value = _
IIf(IsDBNull(Dr.Item("Precio")), "", Format(ExtraeCampo(Dr.Item("Precio"), "", "dd/MM/yy"), Aplicacion.Decimales.DecimCompra))
                dgConceptos.Rows(Indice).Cells(cDto.Name).Value = _
IIf(IsDBNull(Dr.Item("Dto")), "", Format(ExtraeCampo(Dr.Item("Dto"), "", "dd/MM/yy"), Aplicacion.Decimales.DecimCompra))
                dgConceptos.Rows(Indice).Cells(cImporte.Name).Value = _
IIf(IsDBNull(Dr.Item("Importe")), "", Format(ExtraeCampo(Dr.Item("Importe"), "", "dd/MM/yy"), Aplicacion.Decimales.DecimCompra))

                ' When a line has no tax name, the first option of the tax column's list is shown
                ' instead.
                If ExtraeCampo(Dr.Item("NomIva"), "", "dd/MM/yy") <> "" Then
                    dgConceptos.Rows(Indice).Cells(cTipoIva.Name).Value = ExtraeCampo(Dr.Item("NomIva"), "", "dd/MM/yy")
                Else
                    dgConceptos.Rows(Indice).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
                End If
                ' The default-origin combo follows each line in turn, so after the loop it matches
                ' the last line. For example, lines Artículo then Mat. Prima leave the index at 1.
                ' Lines Mat. Prima then Artículo leave it at 0.
                If dgConceptos.Rows(Indice).Cells(cOrigen.Name).Value = "Mat. Prima" And cbOrigenDefecto.SelectedIndex <= 0 Then

                    cbOrigenDefecto.SelectedIndex = 1
                ElseIf dgConceptos.Rows(Indice).Cells(cOrigen.Name).Value = "Artículo" And cbOrigenDefecto.SelectedIndex > 0 Then

                    cbOrigenDefecto.SelectedIndex = 0
                End If

            Next

            ' Cells are addressed by position: rate code, base, rate name, tax, surcharge and
            ' total.
            lstIva.Rows.Clear()
            ModuloComun.ConsultaSQL("SELECT IvaPedidosEntrada.*,TiposIva.Nombre as NomIva FROM IvaPedidosEntrada" & " LEFT OUTER JOIN TiposIva ON IvaPedidosEntrada.TipoIva=TiposIva.NIva WHERE IvaPedidosEntrada.NPedido='" & Replace(NPedido, "'", "''") & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                For Each Dr As DataRow In Ds.Tables(0).Rows
                    Indice = lstIva.Rows.Add()
                    lstIva.Rows(Indice).Cells(0).Value = CStr(ExtraeCampo(Dr.Item("TipoIva"), "", "dd/MM/yy"))
                    ' The amounts are converted to Decimal before formatting, so each cell holds
                    ' two-decimal text.
                    lstIva.Rows(Indice).Cells(1).Value = CDec(ExtraeCampo(Dr.Item("BaseImponible"), 0, "dd/MM/yy")).ToString("0.00")
                    lstIva.Rows(Indice).Cells(2).Value = CStr(ExtraeCampo(Dr.Item("NomIva"), "", "dd/MM/yy"))
                    lstIva.Rows(Indice).Cells(3).Value = CDec(ExtraeCampo(Dr.Item("CuotaIva"), 0, "dd/MM/yy")).ToString("0.00")
                    lstIva.Rows(Indice).Cells(4).Value = CDec(ExtraeCampo(Dr.Item("CuotaRecargo"), 0, "dd/MM/yy")).ToString("0.00")
                    lstIva.Rows(Indice).Cells(5).Value = CDec(ExtraeCampo(Dr.Item("Total"), 0, "dd/MM/yy")).ToString("0.00")
                Next
            End If

            ' Totals are recomputed from the freshly loaded grids. The line amounts come first,
            ' because the order total is calculated after them.
            CalcularImporte()
            CalcularTotal()

            ' The flag goes True only after both calculations, marking that the order is fully
            ' loaded.
            TablaCargada = True

        End If
    End Sub
End Class
