' Computes line amounts, commissions and invoice totals for an outgoing invoice, saves the
' per-line commissions, and checks that an invoice date fits between the dates of its neighbours
' in the numbering. CalcularImportes is the recalculation path: each detail row gets its amount
' from price, fees and the two discounts, then its commission from that amount, and only then does
' CalcularTotales group the rows by VAT type into dtIva and derive the header totals. The shared
' row helpers take the discount flags and early-payment percentage as arguments, so they can be
' called on a single row without an instance. GuardarComisiones computes nothing itself and writes
' the commission values already held in dtDetalleFactura.
Imports GestionComercial.clsDatosArticulo
Imports TextBoxConFormatoVB.ModuloTextBox
Imports GestionComercial.ModuloComun
Imports GestionComercial.Numeros_a_Letras
Imports System.Data.SqlClient

Partial Public Class clsFacturaSalida

    ''' <summary>
    ''' Writes each detail row's commission percentage and value to DetalleFactura inside one
    ''' transaction, matching rows by NFactura and NConcepto. It returns False with MensajeError set
    ''' if the invoice has not been saved yet or if any update reports an error.
    ''' </summary>
    Public Function GuardarComisiones(Optional ByRef MensajeError As String = "") As Boolean

        Dim sql As String
        Dim Transaccion As SqlTransaction
        Dim FilaDetalleFactura As dsAplicacion.DetalleFacturaSalidaRow

        'Si el proceso está guardando una factura nueva, no hay comisiones que guardar
        If Me.NFacturaModificando = "" Then
            MensajeError = "Error guardando comisiones de la factura: No existe la factura."
            Return False
        End If

        ' The connection opened here is closed on both result paths below; the early return above
        ' exits before it is opened.
        Conexion.Open()

        sql = ""

        Call IniciaTransaccion(Conexion, Transaccion)

        ' sql also carries the error: EjecutaSQLTransaccion's return value replaces the statement,
        ' and an empty value means the update succeeded. The loop therefore goes on only while sql
        ' stays empty and stops at the first non-empty result.
        For Each FilaDetalleFactura In dtDetalleFactura.Rows

            If sql = "" Then
                ' Str writes the decimals with a period whatever the regional settings, which
                ' keeps the numeric literals valid in SQL. The row is located by Me.NFactura, even
                ' though the guard above tests NFacturaModificando.
                sql = "UPDATE DetalleFactura set PorcComision=" & Str(FilaDetalleFactura.PorcentajeComision) & _
                ", ValorComision=" & Str(FilaDetalleFactura.ValorComision) & _
                " WHERE NFactura='" & ModuloComun.SqlStr(Me.NFactura) & _
                "' and NConcepto='" & FilaDetalleFactura.NConcepto.ToString & "'"

                sql = ModuloComun.EjecutaSQLTransaccion(sql, Transaccion)
            End If

            If Not sql = "" Then
                Exit For
            End If
        Next

        ' The commit happens only when every row updated; on error, the returned message embeds
        ' the text returned by the failed call.
        If sql = "" Then
            Transaccion.Commit()
            Conexion.Close()
        Else
            Conexion.Close()
            MensajeError = "Error guardando comisiones de la factura. No se ha realizado ningún cambio en la base de datos" & vbCrLf & _
            "Detalle del error: " & sql
            Return False
        End If

        If sql = "" Then
            Return True
        Else

        End If

    End Function

    ''' <summary>
    ''' Checks that FechaFactura is not earlier than the date of the closest lower-numbered invoice,
    ''' nor later than the closest higher-numbered one, within the same series letter and year. A
    ''' missing neighbour leaves that side open, and finding no neighbours at all returns True.
    ''' </summary>
    Public Shared Function ComprobarFechaFactura(ByVal NFactura As String, ByVal FechaFactura As Date, Optional ByRef MensajeError As String = "") As Boolean


        Dim dtFacturasAnteriores As New DataTable
        Dim dtFacturasPosteriores As New DataTable
        Dim FechaFacturaSiguiente, FechaFacturaAnterior As String
        Dim LetraFactura As String

        ' The search prefix is the first character of the number plus the two-digit year of the
        ' date, so for a number starting with "A" dated in 2024 the LIKE pattern is 'A24%'.
        ' Numbers are compared as text, so "next" and "previous" follow alphabetical order.
        LetraFactura = Mid(NFactura, 1, 1)

        ConsultaSQL("SELECT Fecha FROM Facturas WHERE NFactura = (SELECT MIN(NFactura) " & _
        "From Facturas WHERE  NFactura LIKE '" & ModuloComun.SqlStr(LetraFactura) & Format(FechaFactura, "yy") & "%' " & _
                        "AND (NFactura > '" & ModuloComun.SqlStr(NFactura) & "'))", dtFacturasPosteriores, -1)

        If dtFacturasPosteriores.Rows.Count > 0 Then

            ' The neighbour's date goes to text and back through CDate, so only its day part, at
            ' midnight, takes part in the comparison below.
            FechaFacturaSiguiente = Format(CDate(ExtraeCampo(dtFacturasPosteriores.Rows(0).Item("Fecha"), "", "dd/MM/yy")), "dd/MM/yyyy")

        End If

        dtFacturasAnteriores = New DataTable

        ConsultaSQL("SELECT Fecha FROM Facturas WHERE  NFactura = (SELECT MAX(NFactura) " & _
                       "From Facturas WHERE  NFactura LIKE '" & ModuloComun.SqlStr(LetraFactura) & Format(FechaFactura, "yy") & "%' " & _
                        "AND (NFactura < '" & ModuloComun.SqlStr(NFactura) & "'))", dtFacturasAnteriores, -1)

        If dtFacturasAnteriores.Rows.Count > 0 Then

            FechaFacturaAnterior = Format(CDate(ExtraeCampo(dtFacturasAnteriores.Rows(0).Item("Fecha"), "", "dd/MM/yy")), "dd/MM/yyyy")

        End If

        ' An unset String is Nothing, which VB treats as equal to "", so each branch reflects
        ' which neighbours were found. Bounds are inclusive: neighbours dated 03/05/2024 and
        ' 10/05/2024 accept any date from the 3rd to the 10th.
        If Not FechaFacturaAnterior = "" And Not FechaFacturaSiguiente = "" Then

            If FechaFactura.Date < CDate(FechaFacturaAnterior) Or FechaFactura.Date > CDate(FechaFacturaSiguiente) Then

                MensajeError = "La fecha de la factura debe estar comprendida entre el " & FechaFacturaAnterior & " y el " & FechaFacturaSiguiente

                Return False

            Else

                Return True

            End If

        ElseIf Not FechaFacturaAnterior = "" And FechaFacturaSiguiente = "" Then

            If FechaFactura.Date < CDate(FechaFacturaAnterior) Then

                MensajeError = "La fecha de la factura debe ser mayor o igual que el " & FechaFacturaAnterior

                Return False
            Else
                Return True
            End If

        ElseIf FechaFacturaAnterior = "" And Not FechaFacturaSiguiente = "" Then

            If FechaFactura.Date > CDate(FechaFacturaSiguiente) Then

                MensajeError = "La fecha de la factura debe ser menor o igual que el " & FechaFacturaSiguiente

                Return False

            Else

                Return True

            End If
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Order matters here: each row's commission is taken from the Importe computed just before it,
    ''' and the totals read the finished row amounts.
    ''' </summary>
    Public Sub CalcularImportes()

        For Each FilaDetalleFactura As dsAplicacion.DetalleFacturaSalidaRow In dtDetalleFactura.Rows

            clsFacturaSalida.CalcularImporteFila(FilaDetalleFactura, Me.Descuento, Me.Descuento2, Me.TipoCalculoDescuentoComercial, dtTasas)
            clsFacturaSalida.CalcularValorComisionFila(FilaDetalleFactura, Me.DescuentoProntoPago)

        Next

        Call CalcularTotales()

    End Sub

    ''' <summary>
    ''' Sets the row's Importe and ImporteConDto1 from unit price plus attached fees, quantity and
    ''' the two discount percentages. Each discount applies only when its flag is True, and the
    ''' results are left unrounded.
    ''' </summary>
    Public Shared Sub CalcularImporteFila(ByRef Row As dsAplicacion.DetalleFacturaSalidaRow, ByVal Descuento As Boolean, ByVal Descuento2 As Boolean, ByVal TipoCalculoDescuento As TiposCalculoDescuentoComercial, ByVal Tasas As dsAplicacion.TasasDocumentosDataTable)

        Dim PorcDto As Decimal
        Dim PorcDto2 As Decimal
        Dim Tasa As Decimal

        Tasa = 0

        PorcDto = IIf(Descuento, Row.Dto, 0)
        PorcDto2 = IIf(Descuento2, Row.Dto2, 0)

        ' A zero quantity, or a zero price with no fees, short-circuits to zero amounts.
        If Row.Cantidad = 0 Then

            Row.Importe = 0
            Row.ImporteConDto1 = 0

            Exit Sub

        End If

        'Calculamos el posible total de las tasas que pudieran haberse añadido a la factura
        If Not IsNothing(Tasas) Then

            Dim DVTasas As DataView
            Dim FilaTasa As DataRow

            ' Fees are the Tasas rows whose NLinea equals this line's NConcepto; their Precio
            ' values are summed and treated as part of the unit price.
            DVTasas = New DataView(Tasas, "NLinea=" & Row.NConcepto, "NTasa", DataViewRowState.CurrentRows)

            For Each FilaTasa In DVTasas.ToTable.Rows

                Tasa += FilaTasa("Precio")

            Next

        End If

        If Row.Precio = 0 And Tasa = 0 Then

            Row.Importe = 0
            Row.ImporteConDto1 = 0

            Exit Sub

        End If

        'cuando los descuentos van en cascada, en el campo importeconDto1 nos grabamos el importe con el primer descuento
        Row.ImporteConDto1 = ((Row.Precio + Tasa) * Row.Cantidad) - ((((Row.Precio + Tasa) * Row.Cantidad) * PorcDto) / 100)

        ' Example with price 10, no fees, quantity 3, Dto 10 and Dto2 5: the gross is 30 and
        ' ImporteConDto1 is 27. Cascading gives 27 minus 5%, which is 25.65, while the other mode
        ' subtracts 15% of 30, giving 25.5.
        If TipoCalculoDescuento = TiposCalculoDescuentoComercial.DescuentosEnCascada Then
            Row.Importe = Row.ImporteConDto1 - ((Row.ImporteConDto1 * PorcDto2) / 100)
        Else
            Row.Importe = ((Row.Precio + Tasa) * Row.Cantidad) - ((((Row.Precio + Tasa) * Row.Cantidad) * (PorcDto + PorcDto2)) / 100)
        End If

    End Sub

    ''' <summary>
    ''' Commission is taken on the line amount after the early-payment discount: Importe 25.65,
    ''' early payment 2 and a 5% rate give 25.137 × 0.05 = 1.25685, rounded to 1.26.
    ''' </summary>
    Public Shared Sub CalcularValorComisionFila(ByRef Row As dsAplicacion.DetalleFacturaSalidaRow, ByVal DescuentoProntoPago As Decimal)
        Row.ValorComision = Math.Round(((Row.Importe) * (1 - (DescuentoProntoPago / 100))) * (Row.PorcentajeComision / 100), 2, MidpointRounding.AwayFromZero)
    End Sub

    ''' <summary>
    ''' Inverse of CalcularValorComisionFila; the guard avoids dividing by zero when the amount is
    ''' zero or the early-payment discount is 100. Rounding makes the round trip inexact: 1.26 on a
    ''' base of 25.137 gives 5.01, not 5.
    ''' </summary>
    Public Shared Sub CalcularPorcentajeComisionFila(ByRef Row As dsAplicacion.DetalleFacturaSalidaRow, ByVal DescuentoProntoPago As Decimal)

        If Row.Importe <> 0 And DescuentoProntoPago <> 100 Then
            Row.PorcentajeComision = Math.Round((Row.ValorComision / (((Row.Importe) * (1 - (DescuentoProntoPago / 100))))) * (100), 2, MidpointRounding.AwayFromZero)
        Else
            Row.PorcentajeComision = 0
        End If

    End Sub

    Public Shared Sub ActualizarComisionFila(ByRef Row As dsAplicacion.DetalleFacturaSalidaRow, ByVal NCliente As String, ByVal Descuento As Boolean, ByVal Descuento2 As Boolean, ByVal DescuentoProntoPago As Decimal, ByVal TipoCalculoDescuento As TiposCalculoDescuentoComercial)

        Dim EsOferta As Boolean = False

        ' A line counts as an offer only when its price still equals the tariff's offer price and
        ' that offer is active.
        If Row.Precio = Row.PrecioOfertaTarifa And Row.OfertaActivaTarifa Then
            EsOferta = True
        End If

        ' Discount percentages are passed with the same flag gating as in CalcularImporteFila, and
        ' the commission value is recomputed from the new percentage right after.
        Row.PorcentajeComision = ComisionCombinacionCliente(NCliente, Row.NArticulo, Row.Talla, Row.Color, IIf(Descuento, Row.Dto, 0), IIf(Descuento2, Row.Dto2, 0), TipoCalculoDescuento, EsOferta, -1)
        Call clsFacturaSalida.CalcularValorComisionFila(Row, DescuentoProntoPago)

    End Sub


    ''' <summary>
    ''' Rebuilds dtIva from scratch on each call, one row per VAT type holding the sum of its line
    ''' amounts. From it, the method derives the invoice's VAT, surcharge, early-payment discount,
    ''' taxable base, withholding and total.
    ''' </summary>
    Private Sub CalcularTotales()

        Dim Retencion As Decimal
        Dim Iva As Decimal
        Dim Recargo As Decimal
        Dim dtTiposIva As DataTable
        Dim FilaDetalleFactura As dsAplicacion.DetalleFacturaSalidaRow
        Dim IVA1 As dsAplicacion.IvaRow
        Dim FilaIva As dsAplicacion.IvaRow

        Me.Importe = 0
        Dim DVIva As DataView
        dtIva = New dsAplicacion.IvaDataTable
        DVIva = New DataView(dtIva)

        For Each FilaDetalleFactura In dtDetalleFactura.Rows
            Me.Importe += FilaDetalleFactura.Importe

            ' Lines without a VAT type take the invoice's default, and that default is written
            ' back to the detail row itself.
            If FilaDetalleFactura.NTipoIva = "" Then
                FilaDetalleFactura.NTipoIva = Me.NTipoIva
                FilaDetalleFactura.NombreTipoIva = Me.NombreTipoIva
            End If

            ' The filter either finds an existing VAT row to add to or leads to a new one, so two
            ' lines of the same type give a single row whose base is the sum of both.
            DVIva.RowFilter = "NTipoIva='" & FilaDetalleFactura.NTipoIva & "'"

            If DVIva.Count > 0 Then
                DVIva.Item(0).Item("BaseImponible") = ExtraeCampo(DVIva.Item(0).Item("BaseImponible"), 0, "dd/MM/yy") + FilaDetalleFactura.Importe
            Else
                dtIva.AddIvaRow(FilaDetalleFactura.NTipoIva, "", FilaDetalleFactura.Importe, 0, 0, 0)
            End If

        Next

        'Eliminamos del datatable Iva todas las filas con base imponible 0
        For i As Integer = dtIva.Rows.Count - 1 To 0 Step -1
            ' Walking backwards keeps the indices of rows still to be visited valid when one is
            ' removed.
            IVA1 = CType(dtIva.Rows(i), dsAplicacion.IvaRow)
            If IVA1.BaseImponible = 0 Then
                dtIva.Rows.Remove(IVA1)
            End If
        Next

        dtTiposIva = New DataTable
        Iva = 0
        Recargo = 0

        For Each FilaIva In dtIva.Rows

            ' Each per-type base is reduced by the early-payment percentage and rounded before the
            ' VAT and surcharge quotas are taken from it; for example, 98.00 at 21% gives 20.58.
            FilaIva.BaseImponible = Math.Round(FilaIva.BaseImponible - ((FilaIva.BaseImponible * Me.DescuentoProntoPago) / 100), 2, MidpointRounding.AwayFromZero)

            ConsultaSQL("SELECT NIva, Nombre, Valor, valorRecargo FROM TiposIva WHERE NIva='" & ModuloComun.SqlStr(FilaIva.NTipoIva) & "'", dtTiposIva, -1)

            ' A VAT type missing from TiposIva leaves its row with the reduced base but no quotas
            ' or name, and it adds nothing to the invoice VAT or surcharge.
            If dtTiposIva.Rows.Count > 0 Then

                Dim ValorIva, ValorRecargo As Decimal

                ValorIva = ExtraeCampo(dtTiposIva.Rows(0).Item("Valor"), 0, "dd/MM/yy")
                ValorRecargo = ExtraeCampo(dtTiposIva.Rows(0).Item("ValorRecargo"), 0, "dd/MM/yy")

                FilaIva.NombreTipoIva = ExtraeCampo(dtTiposIva.Rows(0).Item("Nombre"), "", "dd/MM/yy")
                FilaIva.CuotaIva = Math.Round(FilaIva.BaseImponible * (ValorIva / 100), 2, MidpointRounding.AwayFromZero)
                FilaIva.CuotaRecargo = Math.Round(FilaIva.BaseImponible * (ValorRecargo / 100), 2, MidpointRounding.AwayFromZero)
                FilaIva.Total = Math.Round(FilaIva.BaseImponible + FilaIva.CuotaIva + FilaIva.CuotaRecargo, 2, MidpointRounding.AwayFromZero)

                ' Invoice totals add up the per-type rounded quotas, so they match the sum of the
                ' dtIva rows rather than one rounding of the whole base.
                Iva += Math.Round(FilaIva.BaseImponible * (ValorIva / 100), 2, MidpointRounding.AwayFromZero)
                Recargo += Math.Round(FilaIva.BaseImponible * (ValorRecargo / 100), 2, MidpointRounding.AwayFromZero)

            End If

        Next

        Me.ImporteIva = Iva
        Me.ImporteRecargo = Recargo

        Me.Importe = Math.Round(Me.Importe, 2, MidpointRounding.AwayFromZero)
        Me.ImporteDescuentoProntoPago = Math.Round((Me.Importe * Me.DescuentoProntoPago) / 100, 2, MidpointRounding.AwayFromZero)

        ' The header base is computed from the whole rounded Importe, not from the per-type bases.
        ' It includes GastosSuplidos, which are not part of any VAT base above.
        Me.BaseImponible = Math.Round(((Me.Importe - (Me.Importe * Me.DescuentoProntoPago) / 100) + Me.GastosSuplidos), 2, MidpointRounding.AwayFromZero)

        dtTiposIva = New DataTable
        ' The withholding rate is looked up by name; if no name matches, the rate is 0 and no
        ' withholding is applied.
        ConsultaSQL("SELECT Valor FROM TiposRetencion WHERE Nombre='" & ModuloComun.SqlStr(Me.NombreTipoRetencion) & "'", dtTiposIva, -1)

        If dtTiposIva.Rows.Count > 0 Then

            Retencion = ExtraeCampo(dtTiposIva.Rows(0).Item("Valor"), 0, "dd/MM/yy")

        Else
            Retencion = 0
        End If

        Me.ImporteRetencion = Math.Round((Retencion * Me.BaseImponible) / 100, 2, MidpointRounding.AwayFromZero)

        ' Example: Importe 100, early payment 2 and GastosSuplidos 10 give a base of 108. With
        ' 20.58 VAT and a 15% withholding of 16.20, the total is 108 + 20.58 − 16.20 = 112.38.
        Me.Total = Math.Round((Me.BaseImponible + Me.ImporteIva + Me.ImporteRecargo) - Me.ImporteRetencion, 2, MidpointRounding.AwayFromZero)

    End Sub


End Class
