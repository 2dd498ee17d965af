' Recalculates the totals of the incoming delivery note dialog and reacts to its option controls.
' CalcularImporte sums the amounts of the dgConceptos rows and groups them by VAT type in lstIva.
' It then applies the prompt-payment discount to each group and fills each group's VAT, surcharge
' and total from TiposIva. It also fills the summary labels and works out the retention from the
' discounted base. CalcularDescuento reuses the Importe field left by CalcularImporte, so it only
' gives current figures after that method has run. The remaining handlers toggle control
' visibility, refresh the note code or maturities, and pick a payment form.
Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    Private Sub CalcularImporte()
        Dim DtoPP As Decimal
        Dim TipoIva As Decimal, RE As Decimal
        Dim mImporteIva As Decimal
        Dim mImporteRe As Decimal
        Dim Ds As DataSet


        ' Importe and lstIva are rebuilt from scratch on every call, so stale groups or sums never
        ' carry over.
        Importe = 0

        lstIva.Rows.Clear()
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                Importe = Importe + Convert.ToDouble(CDec(TextoNumerico(Fila.Cells(cImporte.Name).Value)))
                ' A line without a VAT type gets the first combo item, so every counted line
                ' belongs to some group.
                If Fila.Cells(cTipoIva.Name).Value Is Nothing And cTipoIva.Items.Count > 0 Then Fila.Cells(cTipoIva.Name).Value = cTipoIva.Items(0)
                Dim Encontrado As Boolean = False

                ' Zero-amount lines add to no group, so no empty VAT rows appear.
                If TextoNumerico(Fila.Cells(cImporte.Name).Value) <> 0 Then
                    For Each Fila1 As DataGridViewRow In lstIva.Rows
                        ' Groups are matched by the VAT type name kept as text in column 2.
                        If CStr(Fila1.Cells(2).Value) = ExtraeCampo(Fila.Cells(cTipoIva.Name).Value, "") Then
                            Encontrado = True
                            Fila1.Cells(1).Value = CStr(CDec(Fila1.Cells(1).Value) + CDec(TextoNumerico(Fila.Cells(cImporte.Name).Value)))
                            Exit For
                        End If
                    Next
                    If Not Encontrado Then
                        ' A new group starts with columns 0, 3, 4 and 5 blank; the second loop
                        ' fills them once the rate is known.
                        lstIva.Rows.Add()
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(0).Value = ""
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(1).Value = TextoNumerico(Fila.Cells(cImporte.Name).Value)
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(2).Value = CStr(Fila.Cells(cTipoIva.Name).Value)
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(3).Value = ""
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(4).Value = ""
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(5).Value = ""
                    End If
                End If
            End If
        Next
        DtoPP = TextoNumerico(txtDtoPPago.Text)


        Ds = New DataSet
        mImporteIva = 0
        mImporteRe = 0

        For Each Fila1 As DataGridViewRow In lstIva.Rows
            ' The discount is applied per group and rounded to two places, e.g. base 200 with
            ' DtoPP 2 becomes 196.00.
            Fila1.Cells(1).Value = Format(CDec(Fila1.Cells(1).Value) - ((CDec(Fila1.Cells(1).Value) * DtoPP) / 100), "0.00")

            ConsultaSQL("SELECT NIva,Valor,valorRecargo FROM TiposIva WHERE Nombre='" & Replace(CStr(Fila1.Cells(2).Value), "'", "''") & "'", Ds)

            ' If no TiposIva row has that name, the group keeps its blank number, VAT, surcharge
            ' and total, and it adds nothing to the VAT totals.
            If Ds.Tables(0).Rows.Count > 0 Then

                TipoIva = ExtraeCampo(Ds.Tables(0).Rows(0)("Valor"), 0)
                RE = ExtraeCampo(Ds.Tables(0).Rows(0)("ValorRecargo"), 0)


                Fila1.Cells(0).Value = ExtraeCampo(Ds.Tables(0).Rows(0)("NIva"), "")

                ' For example, 196.00 at a Valor of 21 gives 41.16 VAT; the surcharge uses
                ' ValorRecargo in the same way.
                Fila1.Cells(3).Value = Format(CDec(Fila1.Cells(1).Value) * (TipoIva / 100), "0.00")
                Fila1.Cells(4).Value = Format(CDec(Fila1.Cells(1).Value) * (RE / 100), "0.00")

                Fila1.Cells(5).Value = Format(CDec(Fila1.Cells(1).Value) + CDec(Fila1.Cells(3).Value) + CDec(Fila1.Cells(4).Value), "0.00")
                ' The label totals add up each group's amount after rounding to two places, with
                ' halves rounded away from zero.
                mImporteIva = mImporteIva + Math.Round((CDec(Fila1.Cells(1).Value) * (TipoIva / 100)), 2, MidpointRounding.AwayFromZero)

                mImporteRe = mImporteRe + Math.Round((CDec(Fila1.Cells(1).Value) * (RE / 100)), 2, MidpointRounding.AwayFromZero)

            End If
        Next

        Me.lbImporteIVA.Text = mImporteIva.ToString("0.00")
        Me.lbImporteRecargo.Text = mImporteRe.ToString("0.00")

        ImporteTotal = Math.Round(Importe, 2)

        lbImporteDto.Text = Format(ImporteTotal * DtoPP / 100, Aplicacion.Decimales.DecimCompra)
        lbBase2.Text = Format(ImporteTotal, Aplicacion.Decimales.DecimCompra)

        lbBase.Text = Format(Importe - (Importe * DtoPP / 100), Aplicacion.Decimales.DecimCompra)
        ' The Tag holds the unformatted base, kept apart from the text shaped by DecimCompra.
        lbBase.Tag = ImporteTotal - (ImporteTotal * DtoPP / 100)

        'Calculamos la retencion

        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(cbTipoRetencion.Text, "'", "''") & "'", Ds)
        ' TipoIva is reused here for the retention rate, which is zero when the retention type
        ' name is not found.
        If Ds.Tables(0).Rows.Count > 0 Then
            TipoIva = ExtraeCampo(Ds.Tables(0).Rows(0)("Valor"), 0)
        Else
            TipoIva = 0
        End If
        Dim ImporteBase As Decimal
        Dim ImporteImpuesto As Decimal

        ' The retention works on the displayed base text, e.g. 196.00 at 15 gives 29.40, and a
        ' non-numeric label gives 0.
        ImporteBase = IIf(Not IsNumeric(lbBase.Text), 0, lbBase.Text)
        ImporteImpuesto = (TipoIva * ImporteBase) / 100
        lbImporteRetencion.Text = Format(ImporteImpuesto, "0.00")

    End Sub


    ''' <summary>
    ''' Refreshes only the discount and base labels from the stored Importe, without rebuilding the
    ''' VAT groups or the retention.
    ''' </summary>
    Private Sub CalcularDescuento()
        Dim Dto As Decimal

        Dto = TextoNumerico(txtDtoPPago.Text)

        ImporteTotal = Math.Round(Importe, 2)

        lbImporteDto.Text = Format(ImporteTotal * Dto / 100, Aplicacion.Decimales.DecimCompra)
        lbBase2.Text = Format(ImporteTotal, Aplicacion.Decimales.DecimCompra)

        lbBase.Text = Format(ImporteTotal - (ImporteTotal * Dto / 100), Aplicacion.Decimales.DecimCompra)
        lbBase.Tag = ImporteTotal - (ImporteTotal * Dto / 100)

    End Sub


    ''' <summary>
    ''' When unchecked, the amount and discount columns, chDescuento and Panel4 are hidden; when
    ''' checked, the discount column comes back only if chDescuento is checked.
    ''' </summary>
    Private Sub chValorado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        If Me.chValorado.Checked = True Then
            Me.dgConceptos.Columns(cImporte.Name).Visible = True

            If Me.chDescuento.Checked = True Then Me.dgConceptos.Columns(cDto.Name).Visible = True

            Me.chDescuento.Visible = True
            Me.Panel4.Visible = True
        Else
            Me.dgConceptos.Columns(cImporte.Name).Visible = False
            Me.dgConceptos.Columns(cDto.Name).Visible = False

            Me.chDescuento.Visible = False
            Me.Panel4.Visible = False
        End If

    End Sub

    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ActualizarCodigoAlbaran()

    End Sub

    Private Sub cbFormaPago_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged
        ' Only the second entry of cbFormaPago shows the payment-form search controls.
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

        ' Maturities are regenerated on every change, whichever entry is chosen.
        GenerarVencimientos()

    End Sub

    Private Sub btnBuscarFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFPago.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.FormasPago
        Buscador.ShowDialog()
        ' An empty Codigo means nothing was picked, so the labels keep their previous values.
        If Buscador.Codigo <> "" Then
            lbNFPago.Text = Buscador.Codigo
            lbFPago.Text = Buscador.Nombre
        End If
        ' Forms shown with ShowDialog are not disposed when closed, so the dialog is disposed
        ' here.
        Buscador.Dispose()
    End Sub
End Class
