' Computes line amounts, commission values and document totals for an outgoing delivery note.
' CalcularImportes works through every detail row in turn. For each row it first sets the amount
' from the unit price, any per-line surcharges, the quantity and up to two discounts, then derives
' the commission value from that amount. CalcularTotales then sums the line amounts into a
' per-VAT-type breakdown and applies the prompt-payment discount to each base. It looks up VAT,
' surcharge and withholding rates by SQL query and produces the header totals.
Imports GestionComercial.ModuloComun
Partial Public Class clsAlbaranSalida

    Public Sub CalcularImportes()

        For Each row As dsAplicacion.DetalleAlbaranSalidaRow In Me.dtDetalleAlbaran.Rows
            ' The amount must be set before the commission, because CalcularValorComisionFila
            ' reads Row.Importe.
            Call CalcularImporteFila(row, Me.Valorado, Me.Descuento, Me.Descuento2, Me.TipoCalculoDescuentoComercial, dtTasas)
            Call CalcularValorComisionFila(row, Me.DescuentoProntoPago)
        Next

        ' Runs after the loop so the totals see every recalculated line amount.
        Call Me.CalcularTotales()

    End Sub
    Public Shared Sub CalcularImporteFila(ByRef Row As dsAplicacion.DetalleAlbaranSalidaRow, ByVal Valorado As Boolean, ByVal Descuento As Boolean, ByVal Descuento2 As Boolean, ByVal TipoCalculoDescuento As clsDatosArticulo.TiposCalculoDescuentoComercial, ByVal Tasas As dsAplicacion.TasasDocumentosDataTable)
        Dim Dto, Dto2, Precio2 As Decimal

        Precio2 = Nothing
        ' When a flag is off, that discount is treated as 0 in every formula below.
        Dto = IIf(Descuento = True, Row.Dto, 0)
        Dto2 = IIf(Descuento2 = True, Row.Dto2, 0)

        ' A zero quantity gives zero amounts and skips the surcharge lookup entirely.
        If Row.Cantidad = 0 Then
            Row.Importe = 0
            Row.ImporteConDto1 = 0
        Else


            'tasas
            If Not IsNothing(Tasas) Then
                ' Surcharge rows whose NLinea equals this row's NConcepto are summed into Precio2,
                ' which is added to the unit price. If Tasas is Nothing, Precio2 stays 0.
                Dim vista As New DataView(Tasas, "NLinea=" & Row.NConcepto, "NTasa", DataViewRowState.CurrentRows)
                For Each linea As DataRow In vista.ToTable.Rows
                    Precio2 = Precio2 + linea("Precio")
                Next
            End If

            If Row.Precio = 0 And Precio2 = 0 Then
                Row.Importe = 0
                Row.ImporteConDto1 = 0
            Else
                ' Example: price 10, surcharge 2, quantity 3 gives 36. With Dto 10, ImporteConDto1
                ' = 36 - 3.6 = 32.4.
                Row.ImporteConDto1 = (((Row.Precio + Precio2) * Row.Cantidad) - ((((Row.Precio + Precio2) * Row.Cantidad)) * Dto / 100))

                ' Continuing the example with Dto2 5: cascaded gives 32.4 - 1.62 = 30.78. Any
                ' other type adds both discounts to the gross, giving 36 - 36*15/100 = 30.6.
                If TipoCalculoDescuento = clsDatosArticulo.TiposCalculoDescuentoComercial.DescuentosEnCascada Then
                    Row.Importe = Row.ImporteConDto1 - (Row.ImporteConDto1 * Dto2 / 100)
                Else
                    Row.Importe = (((Row.Precio + Precio2) * Row.Cantidad) - ((((Row.Precio + Precio2) * Row.Cantidad) * (Dto + Dto2)) / 100))
                End If
            End If
        End If
    End Sub
    Public Shared Sub CalcularValorComisionFila(ByRef Row As dsAplicacion.DetalleAlbaranSalidaRow, ByVal DescuentoProntoPago As Decimal)

        ' Commission is taken on the amount net of prompt-payment discount. Example: Importe 100,
        ' discount 2, commission 5% gives 100*0.98*0.05 = 4.90.
        Row.ValorComision = Math.Round((Row.Importe * (1 - DescuentoProntoPago / 100)) * (Row.PorcentajeComision / 100), 2, MidpointRounding.AwayFromZero)

    End Sub
    Public Shared Sub CalcularPorcentajeComisionFila(ByRef Row As dsAplicacion.DetalleAlbaranSalidaRow, ByVal DescuentoProntoPago As Decimal)

        ' Inverse of CalcularValorComisionFila. The guard avoids dividing by zero when the amount
        ' is 0 or the prompt-payment discount is 100, and the percentage becomes 0 in those cases.
        If Not Row.Importe = 0 And Not DescuentoProntoPago = 100 Then
            Row.PorcentajeComision = Math.Round(((Row.ValorComision / (Row.Importe * (1 - DescuentoProntoPago / 100))) * 100), 2, MidpointRounding.AwayFromZero)
        Else
            Row.PorcentajeComision = 0
        End If

    End Sub
    Public Shared Sub ActualizarComisionFila(ByRef Row As dsAplicacion.DetalleAlbaranSalidaRow, ByVal NCliente As String, ByVal Descuento As Boolean, ByVal Descuento2 As Boolean, ByVal DescuentoProntoPago As Decimal, ByVal TipoCalculoDescuento As clsDatosArticulo.TiposCalculoDescuentoComercial)

        Dim EnOferta As Boolean = False

        ' A row counts as on offer only if its price equals the tariff offer price and that offer
        ' is active.
        If Row.Precio = Row.PrecioOfertaTarifa And Row.OfertaActivaTarifa = True Then EnOferta = True

        ' Discounts are gated by the same flags as in CalcularImporteFila. The value is then
        ' recomputed from the new percentage.
        Row.PorcentajeComision = clsDatosArticulo.ComisionCombinacionCliente(NCliente, Row.NArticulo, Row.Talla, Row.Color, IIf(Descuento = True, Row.Dto, 0), IIf(Descuento2 = True, Row.Dto2, 0), TipoCalculoDescuento, EnOferta, -1)
        Call clsAlbaranSalida.CalcularValorComisionFila(Row, DescuentoProntoPago)

    End Sub
    Private Sub CalcularTotales()

        Dim TablaIva As DataTable
        Dim ValorIva, ValorRecargo As Decimal
        Dim ImporteIva As Decimal
        Dim ImporteRecargo As Decimal
        Dim PorcentajeRetencion As Decimal

        Me.Importe = Nothing
        ' The VAT breakdown is rebuilt from scratch on each call, discarding any earlier one.
        Me.dtIva = New dsAplicacion.IvaDataTable


        Dim vistaiva As New DataView(dtIva)

        For Each row_albaran As dsAplicacion.DetalleAlbaranSalidaRow In Me.dtDetalleAlbaran.Rows
            Me.Importe = Me.Importe + row_albaran.Importe

            ' Lines without a VAT type inherit the header's type, and this is written back to the
            ' row itself.
            If row_albaran.NTipoIva = "" Then
                row_albaran.NTipoIva = Me.NTipoIva
                row_albaran.NombreTipoIva = Me.NombreTipoIva
            End If

            ' Accumulates each line's amount into the breakdown row for its VAT type, creating
            ' that row on first occurrence.
            vistaiva.RowFilter = "NTipoIva='" & row_albaran.NTipoIva & "'"
            If vistaiva.Count > 0 Then
                vistaiva.Item(0)("BaseImponible") = ExtraeCampo(vistaiva.Item(0)("BaseImponible"), 0, "dd/MM/yy") + row_albaran.Importe
            Else
                dtIva.AddIvaRow(row_albaran.NTipoIva, "", row_albaran.Importe, 0, 0, 0)
            End If
        Next

        ' Iterates backwards so removing a row does not shift rows not yet visited. Zero bases,
        ' such as lines that cancel out, are dropped.
        For i As Integer = dtIva.Rows.Count - 1 To 0 Step -1
            Dim row_iva As dsAplicacion.IvaRow = CType(dtIva.Rows(i), dsAplicacion.IvaRow)
            If row_iva.BaseImponible = 0 Then
                Me.dtIva.Rows.Remove(row_iva)
            End If
        Next

        TablaIva = New DataTable
        ImporteIva = Nothing
        ImporteRecargo = Nothing

        For Each row_iva As dsAplicacion.IvaRow In Me.dtIva.Rows

            ' The prompt-payment discount is applied per VAT base and rounded to cents before the
            ' rates are used.
            row_iva.BaseImponible = Math.Round(row_iva.BaseImponible - ((row_iva.BaseImponible * DescuentoProntoPago) / 100), 2, MidpointRounding.AwayFromZero)

            ' If the VAT type is not found, the breakdown row keeps its base but gets no quotas
            ' and adds nothing to ImporteIva or ImporteRecargo.
            ConsultaSQL("SELECT NIva,Nombre,Valor,valorRecargo FROM TiposIva WHERE NIva='" & Replace(row_iva.NTipoIva, "'", "''") & "'", TablaIva, -1)
            If TablaIva.Rows.Count > 0 Then
                ValorIva = ExtraeCampo(TablaIva.Rows(0).Item("Valor"), 0, "dd/MM/yy")
                ValorRecargo = ExtraeCampo(TablaIva.Rows(0).Item("ValorRecargo"), 0, "dd/MM/yy")

                row_iva.NombreTipoIva = ExtraeCampo(TablaIva.Rows(0).Item("Nombre"), "", "dd/MM/yy")
                row_iva.CuotaIva = Math.Round((row_iva.BaseImponible * (ValorIva / 100)), 2, MidpointRounding.AwayFromZero)
                row_iva.CuotaRecargo = Math.Round((row_iva.BaseImponible * (ValorRecargo / 100)), 2, MidpointRounding.AwayFromZero)

                row_iva.Total = Math.Round(row_iva.BaseImponible + row_iva.CuotaIva + row_iva.CuotaRecargo, 2, MidpointRounding.AwayFromZero)

                ' Uses the same rounded quota stored on the row, so the header VAT equals the sum
                ' of the row quotas.
                ImporteIva = ImporteIva + Math.Round((row_iva.BaseImponible * (ValorIva / 100)), 2, MidpointRounding.AwayFromZero)
                ImporteRecargo = ImporteRecargo + Math.Round((row_iva.BaseImponible * (ValorRecargo / 100)), 2, MidpointRounding.AwayFromZero)
            End If

        Next

        Me.ImporteIva = ImporteIva
        Me.ImporteRecargo = ImporteRecargo

        Me.Importe = Math.Round(Me.Importe, 2, MidpointRounding.AwayFromZero)
        Me.ImporteDescuentoProntoPago = Math.Round((Me.Importe * Me.DescuentoProntoPago) / 100, 2, MidpointRounding.AwayFromZero)
        ' Derived from the rounded gross total, not from the per-type rounded bases, so the two
        ' can differ by cents.
        Me.BaseImponible = Math.Round(Me.Importe - ((Me.Importe * Me.DescuentoProntoPago) / 100), 2, MidpointRounding.AwayFromZero)

        'Retencion
        TablaIva = New DataTable
        ' The withholding rate is found by name, and an unknown name means 0.
        ConsultaSQL("SELECT Valor FROM TiposRetencion WHERE Nombre='" & Replace(Me.NombreTipoRetencion, "'", "''") & "'", TablaIva, -1)
        If TablaIva.Rows.Count > 0 Then
            PorcentajeRetencion = ExtraeCampo(TablaIva.Rows(0).Item("Valor"), 0, "dd/MM/yy")
        Else
            PorcentajeRetencion = 0
        End If

        Me.ImporteRetencion = Math.Round(PorcentajeRetencion * Me.BaseImponible / 100, 2, MidpointRounding.AwayFromZero)
        ' Example: base 98, VAT 20.58 (21%), withholding 14.70 (15%) gives 103.88.
        Me.Total = Math.Round(Me.BaseImponible + Me.ImporteIva + Me.ImporteRecargo - Me.ImporteRetencion, 2, MidpointRounding.AwayFromZero)

    End Sub
End Class
