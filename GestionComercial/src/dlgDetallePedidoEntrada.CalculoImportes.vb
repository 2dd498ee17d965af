' Computes the totals of a purchase-entry order and reacts to several controls on its dialog.
' CalcularImporte sums the lines of dgConceptos into Importe and groups non-zero lines by VAT type
' into lstIva. It then applies the prompt-payment discount to each group, looks up VAT and
' surcharge rates in TiposIva, and fills the summary labels and the withholding from
' TiposRetencion. CalcularDescuento only refreshes the discount and base labels from the Importe
' that CalcularImporte stored, so it needs that method to have run first. The remaining handlers
' show or hide columns and payment-method fields, regenerate due dates, and take a payment method
' from a finder dialog.
Partial Public Class dlgDetallePedidoEntrada
    Inherits System.Windows.Forms.Form


    Private Sub CalcularImporte()

        Dim bRepetido As Boolean

        ' Importe and lstIva are rebuilt from scratch on every call, so repeated calls never
        ' double-count.
        Importe = 0

        lstIva.Rows.Clear()

        For Each row As DataGridViewRow In dgConceptos.Rows
            If row.IsNewRow = False Then

                ' The amount is added before the zero check below, so zero-amount lines count here
                ' but never create a VAT group.
                Importe += CDec(TextoNumerico(row.Cells(cImporte.Name).Value))

                ' A line with no VAT type takes the first item of the combo column, which gives
                ' the grouping below a key whenever that list has items.
                If row.Cells(cTipoIva.Name).Value Is Nothing And cTipoIva.Items.Count > 0 Then
                    row.Cells(cTipoIva.Name).Value = cTipoIva.Items(0)
                End If

                '//Ver si ya se ha cargado el tipo de iva en el grid
                bRepetido = False
                If TextoNumerico(row.Cells(cImporte.Name).Value) <> 0 Then
                    ' The lstIva columns are 0 NIva, 1 base, 2 type name, 3 VAT, 4 surcharge and 5
                    ' total. A type name that matches adds this line's amount to that group, so
                    ' lines of 100 and 50 with the same type give one group with a base of 150.
                    For Each r As DataGridViewRow In lstIva.Rows
                        If CStr(r.Cells(2).Value) = ExtraeCampo(row.Cells(cTipoIva.Name).Value) Then
                            bRepetido = True
                            r.Cells(1).Value = CStr(CDec(r.Cells(1).Value) + CDec(TextoNumerico(row.Cells(cImporte.Name).Value)))
                            Exit For
                        End If
                    Next
                    If bRepetido = False Then
                        lstIva.Rows.Add()
                        ' Cells 0, 3, 4 and 5 are placeholders that the second loop fills after
                        ' the lookup.
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(0).Value = ""
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(1).Value = TextoNumerico(row.Cells(cImporte.Name).Value)
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(2).Value = CStr(row.Cells(cTipoIva.Name).Value)

                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(3).Value = ""
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(4).Value = ""
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(5).Value = ""
                    End If
                End If

            End If
        Next

        Dim DescuentoPPago As Decimal = TextoNumerico(txtDtoPPago.Text)
        Dim oDataSet As New DataSet
        Dim ivaTotal As Decimal = 0
        Dim recargoTotal As Decimal = 0
        For Each Row As DataGridViewRow In lstIva.Rows
            '//Aplicar el descuento por pronto pago
            Row.Cells(1).Value = Format(CDec(Row.Cells(1).Value) - ((CDec(Row.Cells(1).Value) * DescuentoPPago / 100)), "0.00")

            ' Quotes in the type name are doubled for the SQL literal. A type that isn't found
            ' keeps blank cells 0, 3, 4 and 5 and adds nothing to the totals.
            ConsultaSQL("SELECT NIva,Valor,valorRecargo FROM TiposIva WHERE Nombre='" & Replace(CStr(Row.Cells(2).Value), "'", "''") & "'", oDataSet)
            If oDataSet.Tables(0).Rows.Count > 0 Then
                Dim Porcentaje As Decimal = ExtraeCampo(oDataSet.Tables(0).Rows(0).Item("Valor"), 0)
                Dim PorcentajeRecargo As Decimal = ExtraeCampo(oDataSet.Tables(0).Rows(0).Item("ValorRecargo"), 0)
                Row.Cells(0).Value = ExtraeCampo(oDataSet.Tables(0).Rows(0).Item("NIva"))
                ' With a base of 147.00 at 21%, the VAT is 30.87, and the total cell adds base,
                ' VAT and surcharge.
                Row.Cells(3).Value = Format(CDec(Row.Cells(1).Value) * (Porcentaje / 100), "0.00")
                Row.Cells(4).Value = Format(CDec(Row.Cells(1).Value) * (PorcentajeRecargo / 100), "0.00")

                Row.Cells(5).Value = Format(CDec(Row.Cells(1).Value) + CDec(Row.Cells(3).Value) + CDec(Row.Cells(4).Value), "0.00")

                ' ivaTotal accumulates VAT amounts. Each group is rounded to 2 decimals before
                ' summing, so the label matches the sum of the displayed rows.
                ivaTotal += Math.Round(CDec(Row.Cells(1).Value) * (Porcentaje / 100), 2, MidpointRounding.AwayFromZero)
                recargoTotal += Math.Round(CDec(Row.Cells(1).Value) * (PorcentajeRecargo / 100), 2, MidpointRounding.AwayFromZero)

            End If
        Next
        lbImporteIVA.Text = ivaTotal.ToString("0.00")
        lbImporteRecargo.Text = recargoTotal.ToString("0.00")

        ' ImporteTotal is the gross sum rounded to two decimals before any discount, and
        ' lbImporteDto and lbBase2 are derived from it.
        ImporteTotal = Math.Round(Importe, 2, MidpointRounding.AwayFromZero)

        lbImporteDto.Text = Format(ImporteTotal * DescuentoPPago / 100, Aplicacion.Decimales.DecimCompra)
        lbBase2.Text = Format(ImporteTotal, Aplicacion.Decimales.DecimCompra)
        lbBase.Text = Format(Importe - (Importe * DescuentoPPago / 100), Aplicacion.Decimales.DecimCompra)
        ' The Tag holds the net base as an unformatted decimal, while the label shows text in the
        ' purchase decimal format.
        lbBase.Tag = ImporteTotal - (ImporteTotal * DescuentoPPago / 100)

        'La retención la calculamos sobre el importe sin iva
        Dim PorcentajeRetencion As Decimal
        ' The withholding rate is looked up by the displayed name of the selected type; no match
        ' gives 0.
        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(cbTipoRetencion.Text, "'", "''") & "'", oDataSet)
        If oDataSet.Tables(0).Rows.Count > 0 Then
            PorcentajeRetencion = ExtraeCampo(oDataSet.Tables(0).Rows(0).Item("Valor"), 0)
        Else
            PorcentajeRetencion = 0
        End If
        ' Withholding uses the displayed net base, or 0 if that text isn't numeric, so a base of
        ' 147.00 at 15% gives 22.05.
        Dim Base As Decimal = IIf(Not IsNumeric(lbBase.Text), 0, lbBase.Text)
        Dim Retencion As Decimal = (PorcentajeRetencion * Base / 100)
        lbImporteRetencion.Text = Format(Retencion, "0.00")

    End Sub


    Private Sub CalcularDescuento()


        ' An empty discount box counts as 0%.
        Dim DescuentoPPago As Decimal = IIf(txtDtoPPago.Text = "", 0, txtDtoPPago.Text)

        ' CalcularDescuento leaves lstIva and the VAT labels untouched.
        ImporteTotal = Math.Round(Importe, 2, MidpointRounding.AwayFromZero)

        lbImporteDto.Text = Format(ImporteTotal * DescuentoPPago / 100, Aplicacion.Decimales.DecimCompra)
        lbBase2.Text = Format(ImporteTotal, Aplicacion.Decimales.DecimCompra)
        lbBase.Text = Format(ImporteTotal - (ImporteTotal * DescuentoPPago / 100), Aplicacion.Decimales.DecimCompra)
        lbBase.Tag = ImporteTotal - (ImporteTotal * DescuentoPPago / 100)

    End Sub

    Private Sub chValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        ' The discount column shows only when both valued and discount are checked. Unchecking
        ' valued hides the price, amount and discount columns, the discount checkbox and Panel4.
        If chValorado.Checked = True Then
            dgConceptos.Columns(cPrecio.Name).Visible = True
            dgConceptos.Columns(cImporte.Name).Visible = True
            If chDescuento.Checked = True Then
                dgConceptos.Columns(cDto.Name).Visible = True
            End If
            chDescuento.Visible = True
            Panel4.Visible = True
        Else
            dgConceptos.Columns(cPrecio.Name).Visible = False
            dgConceptos.Columns(cImporte.Name).Visible = False
            dgConceptos.Columns(cDto.Name).Visible = False
            chDescuento.Visible = False
            Panel4.Visible = False
        End If
    End Sub

    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ActualizarCodigoPedido()
    End Sub

    Private Sub cbFormaPago_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged
        ' Index 1 reveals the fields for choosing a specific payment method, and any other index
        ' hides them. Due dates are regenerated on every change.
        If cbFormaPago.SelectedIndex = 1 Then
            lbNFPago.Visible = True
            lbFPago.Visible = True
            btnBuscarFPago.Visible = True
            btnFPago.Visible = True

        Else
            lbNFPago.Visible = False
            lbFPago.Visible = False
            btnBuscarFPago.Visible = False
            btnFPago.Visible = False

        End If
        GenerarVencimientos()
    End Sub

    Private Sub btnBuscarFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFPago.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.FormasPago
        dlg.ShowDialog()
        ' An empty Codigo leaves the previous selection in place. The dialog is disposed here
        ' because ShowDialog doesn't dispose it.
        If dlg.Codigo <> "" Then
            lbNFPago.Text = dlg.Codigo
            lbFPago.Text = dlg.Nombre
        End If
        dlg.Dispose()
    End Sub


End Class
