' Computes the money totals shown on this dialog from its concept grid and reacts to a few control
' changes. CalcularImporte sums the line amounts into the shared Importe field and groups them by
' VAT type into the lstIva grid. It then applies the prompt-payment discount, looks up rates in
' the TiposIva and TiposRetencion tables, and writes the results to labels. CalcularDescuento
' redoes only the discount and base labels from the Importe already summed, so it depends on
' CalcularImporte having run first. The remaining handlers toggle control visibility, refresh the
' document code and let the user pick a payment method through a search dialog.
Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form

    ' Calcular el importe total de los conceptos

    Private Sub CalcularImporte()
        Dim aRow As DataGridViewRow
        Dim aRow2 As DataGridViewRow
        Dim aRowIva As DataGridViewRow
        Dim Porcen As Decimal
        Dim PorcenRE As Decimal
        Dim TotalIva As Decimal
        Dim TotalRecargo As Decimal
        Dim ImporteRet As Decimal
        Importe = 0

        ' The breakdown grid is rebuilt from scratch on each call, so the sums added below never
        ' build on a previous run.
        lstIva.Rows.Clear()

        For Each aRow2 In dgConceptos.Rows
            If Not aRow2.IsNewRow Then
                Importe += CDec(TextoNumerico(aRow2.Cells(cImporte.Name).Value, "0", -1, False))
                ' A line with no VAT type gets the first item of the cTipoIva column, giving every
                ' priced line a key to group by. If the item list is empty, the value stays
                ' Nothing.
                If aRow2.Cells(cTipoIva.Name).Value Is Nothing And cTipoIva.Items.Count > 0 Then aRow2.Cells(cTipoIva.Name).Value = cTipoIva.Items(0)
                ' Calculo de la asignacion de iva
                Dim bEncontrado As Boolean = False
                ' Lines whose amount is zero join no VAT group, so they never create an empty
                ' breakdown row.
                If TextoNumerico(aRow2.Cells(cImporte.Name).Value, "0", -1, False) <> 0 Then
                    For Each aRowIva In lstIva.Rows
                        ' Cell 2 holds the VAT type name, and a matching row accumulates the
                        ' amount in cell 1. For example, lines of 100 and 50 under the same type
                        ' give one row with 150.
                        If CStr(aRowIva.Cells(2).Value) = ExtraeCampo(aRow2.Cells(cTipoIva.Name).Value, "", "dd/MM/yy") Then
                            bEncontrado = True
                            aRowIva.Cells(1).Value = CStr(CDec(aRowIva.Cells(1).Value) + CDec(TextoNumerico(aRow2.Cells(cImporte.Name).Value, "0", -1, False)))
                            Exit For
                        End If
                    Next
                    If bEncontrado = False Then
                        lstIva.Rows.Add()
                        ' Breakdown columns are 0 VAT code, 1 base, 2 type name, 3 VAT amount, 4
                        ' surcharge amount and 5 row total. The blank cells are filled in the
                        ' breakdown loop.
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(0).Value = ""
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(1).Value = TextoNumerico(aRow2.Cells(cImporte.Name).Value, "0", -1, False)
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(2).Value = CStr(aRow2.Cells(cTipoIva.Name).Value)
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(3).Value = ""
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(4).Value = ""
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(5).Value = ""
                    End If
                End If
            End If
        Next

        ' Aplicar el descuento de pronto pago
        Dim DtoPPago As Decimal
        DtoPPago = TextoNumerico(txtDtoPPago.Text, "0", -1, False)
        Dim dtsIva As New DataSet

        ' Calculo del desglose del IVA
        TotalIva = 0
        TotalRecargo = 0
        For Each aRow In lstIva.Rows
            ' The discount is taken off each group's base before taxes are computed. For example,
            ' a base of 150 with 2% becomes 147.00.
            aRow.Cells(1).Value = Format(CDec(aRow.Cells(1).Value) - (CDec(aRow.Cells(1).Value) * DtoPPago / 100), "0.00")
            ' Doubling single quotes keeps the name inside the SQL string literal. If the type is
            ' not found, the row keeps its discounted base with blank amounts and adds nothing to
            ' the totals.
            ConsultaSQL("SELECT NIva,Valor,valorRecargo FROM TiposIva WHERE Nombre='" & Replace(CStr(aRow.Cells(2).Value), "'", "''") & "'", dtsIva)
            If dtsIva.Tables(0).Rows.Count > 0 Then
                Porcen = ExtraeCampo(dtsIva.Tables(0).Rows(0).Item("Valor"), 0, "dd/MM/yy")
                PorcenRE = ExtraeCampo(dtsIva.Tables(0).Rows(0).Item("ValorRecargo"), 0, "dd/MM/yy")
                aRow.Cells(0).Value = ExtraeCampo(dtsIva.Tables(0).Rows(0).Item("NIva"), "", "dd/MM/yy")
                aRow.Cells(3).Value = Format(CDec(aRow.Cells(1).Value) * (Porcen / 100), "0.00")
                aRow.Cells(4).Value = Format(CDec(aRow.Cells(1).Value) * (PorcenRE / 100), "0.00")
                aRow.Cells(5).Value = Format(CDec(aRow.Cells(1).Value) + CDec(aRow.Cells(3).Value) + CDec(aRow.Cells(4).Value), "0.00")
                ' The totals add each row's amount rounded to two decimals away from zero, so they
                ' match the displayed cells. For example, 147 at 21% adds 30.87.
                TotalIva += Math.Round(CDec(aRow.Cells(1).Value) * (Porcen / 100), 2, MidpointRounding.AwayFromZero)
                TotalRecargo += Math.Round(CDec(aRow.Cells(1).Value) * (PorcenRE / 100), 2, MidpointRounding.AwayFromZero)
            End If
        Next
        lbImporteIVA.Text = TotalIva.ToString("0.00")
        lbImporteRecargo.Text = TotalRecargo.ToString("0.00")

        ' Importe itself stays unrounded. System.Math.Round with two decimals uses
        ' midpoint-to-even rounding here.
        ImporteTotal = System.Math.Round(Importe, 2)

        lbImporteDto.Text = Format(ImporteTotal * DtoPPago / 100, Aplicacion.Decimales.DecimCompra)
        lbBase2.Text = Format(ImporteTotal, Aplicacion.Decimales.DecimCompra)
        lbBase.Text = Format(Importe - (Importe * DtoPPago / 100), Aplicacion.Decimales.DecimCompra)
        lbBase.Tag = ImporteTotal - (ImporteTotal * DtoPPago / 100)

        ' Calculo del importe de retencion
        Dim PorceTRet As Decimal
        ' A retention type that is not found counts as 0%.
        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(cbTipoRetencion.Text, "'", "''") & "'", dtsIva)
        If dtsIva.Tables(0).Rows.Count > 0 Then
            PorceTRet = ExtraeCampo(dtsIva.Tables(0).Rows(0).Item("Valor"), 0, "dd/MM/yy")
        Else
            PorceTRet = 0
        End If

        ' The withholding is taken from the displayed discounted base, and non-numeric text counts
        ' as 0. For example, a base of 147.00 at 15% gives 22.05.
        ImporteRet = IIf(Not IsNumeric(lbBase.Text), 0, lbBase.Text)
        ImporteRet = (PorceTRet * ImporteRet) / 100
        lbImporteRetencion.Text = Format(ImporteRet, "0.00")
    End Sub
    ''' <summary>
    ''' Recomputes only the discount and base labels from the stored Importe, without re-summing the
    ''' grid or touching the VAT breakdown.
    ''' </summary>
    Private Sub CalcularDescuento()
        ' Aplicar el descuento de pronto pago
        Dim DtoPPago As Decimal
        DtoPPago = TextoNumerico(txtDtoPPago.Text, "0", -1, False)

        ImporteTotal = System.Math.Round(Importe, 2)

        lbImporteDto.Text = Format(ImporteTotal * DtoPPago / 100, Aplicacion.Decimales.DecimCompra)
        lbBase2.Text = Format(ImporteTotal, Aplicacion.Decimales.DecimCompra)
        lbBase.Text = Format(ImporteTotal - (ImporteTotal * DtoPPago / 100), Aplicacion.Decimales.DecimCompra)
        lbBase.Tag = ImporteTotal - (ImporteTotal * DtoPPago / 100)

    End Sub

    Private Sub chValorado_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chValorado.CheckedChanged
        If chValorado.Checked = True Then
            dgConceptos.Columns(cImporte.Name).Visible = True
            ' The discount column reappears only when chDescuento is checked. Unchecking
            ' chValorado hides both columns regardless.
            If chDescuento.Checked = True Then dgConceptos.Columns(cDto.Name).Visible = True
            chDescuento.Visible = True
            Panel4.Visible = True
        Else
            dgConceptos.Columns(cImporte.Name).Visible = False
            dgConceptos.Columns(cDto.Name).Visible = False
            chDescuento.Visible = False
            Panel4.Visible = False
        End If
    End Sub

    Private Sub cbSerie_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ActualizarCodigoAlbaran()
    End Sub

    Private Sub cbFormaPago_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged
        ' Only index 1 shows the payment-method picker controls. GenerarVencimientos runs on every
        ' selection change.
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
    Private Sub btnBuscarFPago_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscarFPago.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.FormasPago
        dlg.ShowDialog()
        ' An empty Codigo leaves the labels unchanged. The dialog is disposed in either case.
        If dlg.Codigo <> "" Then
            lbNFPago.Text = dlg.Codigo
            lbFPago.Text = dlg.Nombre
        End If
        dlg.Dispose()
    End Sub

End Class
