' Works out the money totals of a shipment detail form and switches related controls on and off.
' CalcularImporte adds up the amounts in dgConceptos into Importe and groups them by VAT type in
' lstIva. It then applies the prompt-payment discount, reads VAT, surcharge and withholding rates
' from the database, and writes the results to labels. CalcularDescuento only redoes the discount
' and base labels from the Importe already summed, so it depends on CalcularImporte having run
' first. The event handlers show or hide the amount columns and payment-method controls, pick the
' document code for the chosen series, and fill in the payment method from a search dialog.
Partial Public Class frmDetalleEmbarque
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

#End Region

#Region "Funciones"

    ''' <summary>
    ''' Each call rebuilds everything from scratch, because Importe is reset and lstIva is cleared
    ''' before any row is read.
    ''' </summary>
    Private Sub CalcularImporte()
        Importe = 0
        lstIva.Rows.Clear()

        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Not Fila.IsNewRow Then

                Importe = Importe + CDec(TextoNumerico(Fila.Cells(cImporte.Name).Value))

                ' A row without a VAT type gets the first item of the cTipoIva column, so every
                ' row has a type to be grouped under.
                If Fila.Cells(cTipoIva.Name).Value Is Nothing And cTipoIva.Items.Count > 0 Then Fila.Cells(cTipoIva.Name).Value = cTipoIva.Items(0)
                Dim AsignadaAlguna As Boolean = False
                ' Rows with a zero amount still add to Importe but never create or change an
                ' lstIva group.
                If TextoNumerico(Fila.Cells(cImporte.Name).Value) <> 0 Then
                    For Each Fila2 As DataGridViewRow In lstIva.Rows
                        ' Column 2 of lstIva holds the VAT type name and works as the group key.
                        ' For example, rows of 100 and 50 that are both of the same type end up as
                        ' one group of 150.
                        If CStr(Fila2.Cells(2).Value) = ExtraeCampo(Fila.Cells(cTipoIva.Name).Value) Then
                            AsignadaAlguna = True
                            Fila2.Cells(1).Value = CStr(CDec(Fila2.Cells(1).Value) + CDec(TextoNumerico(Fila.Cells(cImporte.Name).Value)))
                            Exit For
                        End If
                    Next

                    ' A new group starts with its code (column 0) and its tax and total cells
                    ' (columns 3 to 5) blank. These are filled in by the rate lookup below.
                    If AsignadaAlguna = False Then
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

        Dim DtoPP As Decimal = TextoNumerico(txtDtoPPago.Text)
        Dim DSDatos As New DataSet
        Dim TotalIVA As Decimal = 0
        Dim TotalRE As Decimal = 0


        For Each Fila As DataGridViewRow In lstIva.Rows
            ' The discount is taken off each group's base before tax is worked out. For example, a
            ' base of 150 with DtoPP 2 becomes 147.00.
            Fila.Cells(1).Value = Format(CDec(Fila.Cells(1).Value) - ((CDec(Fila.Cells(1).Value) * DtoPP) / 100), "0.00")

            ' If no rate row matches the name, the group keeps its discounted base but its code,
            ' tax and total cells stay blank, and it adds nothing to TotalIVA or TotalRE.
            ConsultaSQL("SELECT NIva,Valor,valorRecargo FROM TiposIva WHERE Nombre='" & Replace(CStr(Fila.Cells(2).Value), "'", "''") & "'", DSDatos)
            If DSDatos.Tables(0).Rows.Count > 0 Then

                Dim PIva As Decimal = ExtraeCampo(DSDatos.Tables(0).Rows(0).Item("Valor"), 0)
                Dim PRE As Decimal = ExtraeCampo(DSDatos.Tables(0).Rows(0).Item("ValorRecargo"), 0)

                Fila.Cells(0).Value = ExtraeCampo(DSDatos.Tables(0).Rows(0).Item("NIva"), "")
                ' For example, 147.00 at 21% gives 30.87, a 5.2% surcharge gives 7.64, and column
                ' 5 becomes 185.51.
                Fila.Cells(3).Value = Format(CDec(Fila.Cells(1).Value) * (PIva / 100), "0.00")
                Fila.Cells(4).Value = Format(CDec(Fila.Cells(1).Value) * (PRE / 100), "0.00")
                Fila.Cells(5).Value = Format(CDec(Fila.Cells(1).Value) + CDec(Fila.Cells(3).Value) + CDec(Fila.Cells(4).Value), "0.00")

                ' Each group's amount is rounded to cents with AwayFromZero before it is added to
                ' the total.
                TotalIVA = TotalIVA + Math.Round(CDec(Fila.Cells(1).Value) * (PIva / 100), 2, System.MidpointRounding.AwayFromZero)
                TotalRE = TotalRE + Math.Round(CDec(Fila.Cells(1).Value) * (PRE / 100), 2, System.MidpointRounding.AwayFromZero)

            End If
        Next

        lbImporteIVA.Text = TotalIVA.ToString("0.00")
        lbImporteRecargo.Text = TotalRE.ToString("0.00")

        ' ImporteTotal is the gross sum before the discount, rounded by Math.Round, which by
        ' default rounds to even.
        ImporteTotal = Math.Round(Importe, 2)

        lbImporteDto.Text = Format(ImporteTotal * Convert.ToDouble(DtoPP) / 100, Aplicacion.Decimales.DecimCompra)
        lbBase2.Text = Format(ImporteTotal, Aplicacion.Decimales.DecimCompra)
        lbBase.Text = Format(Importe - ((Importe * Convert.ToDouble(DtoPP) / 100)), Aplicacion.Decimales.DecimCompra)
        ' The Tag holds the unformatted discounted base, while the Text is formatted with the
        ' purchase decimals setting.
        lbBase.Tag = ImporteTotal - (ImporteTotal * Convert.ToDouble(DtoPP) / 100)


        Dim PorRetencion As Decimal

        ' The withholding rate is looked up by the combo's text, and it falls back to 0 when no
        ' row matches.
        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(cbTipoRetencion.Text, "'", "''") & "'", DSDatos)
        If DSDatos.Tables(0).Rows.Count > 0 Then
            PorRetencion = ExtraeCampo(DSDatos.Tables(0).Rows(0).Item("Valor"), 0)
        Else
            PorRetencion = 0
        End If

        ' aplicamos la retencion


        Dim BaseRetencion As Decimal = CType(IIf(IsNumeric(lbBase.Text) = False, 0, lbBase.Text), Decimal)

        ' The base is read back from the displayed lbBase text, and non-numeric text counts as 0.
        ' For example, a base of 150 at 15% gives 22.50.
        Dim ImporteRetencion As Decimal = (PorRetencion * BaseRetencion) / 100

        lbImporteRetencion.Text = Format(ImporteRetencion, "0.00")


    End Sub

    ''' <summary>
    ''' Leaves lstIva and the VAT and surcharge labels alone, so those still show the discount as it
    ''' was at the last CalcularImporte.
    ''' </summary>
    Private Sub CalcularDescuento()
        Dim DtoPP As Decimal = TextoNumerico(txtDtoPPago.Text)

        ImporteTotal = Math.Round(Importe, 2)

        lbImporteDto.Text = Format(ImporteTotal * Convert.ToDouble(DtoPP) / 100, Aplicacion.Decimales.DecimCompra)
        lbBase2.Text = Format(ImporteTotal, Aplicacion.Decimales.DecimCompra)
        lbBase.Text = Format(ImporteTotal - ((ImporteTotal * Convert.ToDouble(DtoPP) / 100)), Aplicacion.Decimales.DecimCompra)
        lbBase.Tag = ImporteTotal - (ImporteTotal * Convert.ToDouble(DtoPP) / 100)
    End Sub

#End Region

    ''' <summary>
    ''' The discount column reappears only if chDescuento is checked, but unchecking chValorado
    ''' hides both columns either way.
    ''' </summary>
    Private Sub chValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        If chValorado.Checked Then
            dgConceptos.Columns(cImporte.Name).Visible = True
            If chDescuento.Checked Then
                dgConceptos.Columns(cDto.Name).Visible = True
            End If
            chDescuento.Visible = True
            Panel4.Visible = True
        Else
            dgConceptos.Columns(cImporte.Name).Visible = False
            dgConceptos.Columns(cDto.Name).Visible = False
            chDescuento.Visible = False
            Panel4.Visible = False
        End If
    End Sub

    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ' The first character of NAlbaranAnt is taken as the series and its last seven as the
        ' code. The old code is reused only when the chosen series matches; otherwise a new one is
        ' assigned.
        If NAlbaranAnt <> "" Then
            If cbSerie.Text = Microsoft.VisualBasic.Left(NAlbaranAnt, 1) Then
                lbCodigo.Text = Microsoft.VisualBasic.Right(NAlbaranAnt, 7)
            Else
                lbCodigo.Text = AsignarCodigoPedido()
            End If
        Else
            lbCodigo.Text = AsignarCodigoPedido()
        End If
    End Sub

    Private Sub cbFormaPago_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged
        ' Only index 1 shows the payment-method fields, and the due dates are generated again on
        ' every change.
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
        Dim ListaArticulosBuscador As New dlgBuscador
        ListaArticulosBuscador.Owner = Me
        ListaArticulosBuscador.TipoBuscador = dlgBuscador.Buscadores.FormasPago
        ListaArticulosBuscador.ShowDialog()
        ' An empty Codigo leaves the labels unchanged, and the dialog is disposed afterwards
        ' because ShowDialog does not dispose it.
        If ListaArticulosBuscador.Codigo <> "" Then
            lbNFPago.Text = ListaArticulosBuscador.Codigo
            lbFPago.Text = ListaArticulosBuscador.Nombre
        End If
        ListaArticulosBuscador.Dispose()
    End Sub

End Class
