' Builds and maintains the supplier payment schedule in dgVencimientos for the shipment form, plus
' two handlers for the concepts grid. GenerarVencimientos reads the supplier's three payment days
' and no-pay month, the payment method picked through the dlgFpago dialog, the document date and
' the total label, then rebuilds the grid from scratch. Changing lbNFPago or dtFecha reruns it, so
' rows added or edited by hand are replaced. Manual edits go through EditingControlShowing, which
' hooks decimal formatting onto the total editor, and CellEndEdit, which unhooks it. Every path
' that changes the grid ends in TotalVencimientos, which writes the sum into lblTotalVencim.
Imports System.Data.SqlClient

Partial Public Class frmDetalleEmbarque
    Inherits System.Windows.Forms.Form

    Private Sub GenerarVencimientos()
        'Genera los vecimientos en funcion de la FPago. Si es contado, incluye 1 solo vto.

        Dim dsFPago, DatosProveedor As New DataSet, iDiaPago1, iDiaPago2, iDiaPago3, iMesNoPago As Integer, tClase As String
        Dim iTipoVto As Integer, tDias As String
        ' dDia starts as the document date; in the single due date branch with payment days it is
        ' shifted, snapped to a payment day and rebuilt in place.
        Dim dDia As Date
        Dim FilaNueva As Integer
        Dim deTotal As Decimal, dtBaseVto As Date, iFPago As Integer

        ' Commits any pending cell edit so the grid is not in edit mode when its rows are cleared
        ' and rebuilt.
        dgVencimientos.EndEdit()

        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", DatosProveedor)

        ' With no matching supplier the method leaves before the grid is cleared, so the previous
        ' schedule and its displayed total stay untouched.
        If DatosProveedor.Tables(0).Rows.Count > 0 Then
            iDiaPago1 = ExtraeCampo(DatosProveedor.Tables(0).Rows(0).Item("DiaPago1"), 0)
            iDiaPago2 = ExtraeCampo(DatosProveedor.Tables(0).Rows(0).Item("DiaPago2"), 0)
            iDiaPago3 = ExtraeCampo(DatosProveedor.Tables(0).Rows(0).Item("DiaPago3"), 0)
            iMesNoPago = ExtraeCampo(DatosProveedor.Tables(0).Rows(0).Item("mesNoPago"), 0)

        Else
            Exit Sub
        End If

        dgVencimientos.Rows.Clear()
        ' Index 0 of the combo is treated as cash, whatever payment method row is found.
        iFPago = cbFormaPago.SelectedIndex
        ' The amount to split comes from the total label's text, not from the concept rows.
        deTotal = CDec(TextoNumerico(lbTotal.Text))

        dDia = dtFecha.Value

        ' The CASE turns the numeric Clase into the label written into each row's class column; a
        ' code outside 0 to 4 yields NULL.
        ConsultaSQL("SELECT Tipo, Dias,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase FROM FormasPago WHERE CPago = '" & Replace(lbNFPago.Text, "'", "''") & "' ", dsFPago)
        ' If there is no payment method row and the combo is not at index 0, nothing is added, so
        ' the grid stays empty and its total becomes zero.
        If dsFPago.Tables(0).Rows.Count > 0 Or cbFormaPago.SelectedIndex = 0 Then

            ' Only the last row read here is kept; with no row, iTipoVto stays 0 and tDias empty, which
            ' is only reached when index 0 sends the code to the cash branch.
            For Each fRow As DataRow In dsFPago.Tables(0).Rows

                iTipoVto = ExtraeCampo(fRow.Item("Tipo"), 0)
                tDias = ExtraeCampo(fRow.Item("Dias"), "")
                tClase = ExtraeCampo(fRow.Item("Clase"), "")

            Next

            If iFPago = 0 Then

                FilaNueva = dgVencimientos.Rows.Add
                dgVencimientos.Rows.Item(FilaNueva).Cells(cNumero.Name).Value = 1
                dgVencimientos.Rows.Item(FilaNueva).Cells(cFecha.Name).Value = Format(dDia, "dd/MM/yyyy")
                dgVencimientos.Rows.Item(FilaNueva).Cells(cTotal.Name).Value = deTotal
                dgVencimientos.Rows.Item(FilaNueva).Cells(cClase.Name).Value = "Contado"

            Else

                ' A Tipo that matches none of the cases adds no rows.
                Select Case iTipoVto
                    Case TipoFP.DiasFecha 'Dias adicionales a partir de la fecha

                        ' The day offset in tDias is not applied here; the due date is the
                        ' document date, pushed a month if it falls in the no-pay month, e.g.
                        ' 15/08 with iMesNoPago 8 becomes 15/09.
                        If dDia.Month = iMesNoPago Then
                            dDia = dDia.AddMonths(1)
                        End If

                        FilaNueva = dgVencimientos.Rows.Add
                        dgVencimientos.Rows.Item(FilaNueva).Cells(cNumero.Name).Value = 1
                        dgVencimientos.Rows.Item(FilaNueva).Cells(cFecha.Name).Value = Format(dDia, "dd/MM/yyyy")
                        dgVencimientos.Rows.Item(FilaNueva).Cells(cTotal.Name).Value = deTotal
                        dgVencimientos.Rows.Item(FilaNueva).Cells(cClase.Name).Value = tClase

                    Case TipoFP.DiasFechaFactura 'Dias adicionales a partir de la fecha de factura
                        If iDiaPago1 = 0 Then
                            ' Without payment days the offset is simply added: 10/01 with tDias
                            ' "30" gives 09/02, and with iMesNoPago 2 that becomes 09/03.
                            dtBaseVto = dDia.AddDays((CInt(TextoNumerico(tDias))))


                            If dtBaseVto.Month = iMesNoPago Then
                                dtBaseVto = dtBaseVto.AddMonths(1)
                            End If

                            FilaNueva = dgVencimientos.Rows.Add
                            dgVencimientos.Rows.Item(FilaNueva).Cells(cNumero.Name).Value = 1
                            dgVencimientos.Rows.Item(FilaNueva).Cells(cFecha.Name).Value = Format(dtBaseVto, "dd/MM/yyyy")
                            dgVencimientos.Rows.Item(FilaNueva).Cells(cTotal.Name).Value = deTotal
                            dgVencimientos.Rows.Item(FilaNueva).Cells(cClase.Name).Value = tClase

                        Else 'Buscar el primer dia de pago posterior al que indica DiaPago (igoal que los dias a fecha fra.)
                            ' The slots are tried in order and the first whose day is not below
                            ' the shifted date's day wins. With DiaPago1 5, DiaPago2 20, DiaPago3
                            ' 0: 10/03 plus 30 days is 09/04, which is past 5 but not past 20, so
                            ' it becomes 20/04.
                            dDia = dDia.AddDays(CInt(tDias))
                            If dDia.Day <= CInt(TextoNumerico(iDiaPago1)) Then
                                ' Moves forward a month at a time until the month is long enough
                                ' for the payment day, e.g. day 31 from April lands on 31/05.
                                Do While Date.DaysInMonth(dDia.Year, dDia.Month) < iDiaPago1
                                    dDia = dDia.AddMonths(1)
                                Loop
                                ' The date is rebuilt from the payment day and the found month and
                                ' year as a day-first string and converted back to Date.
                                dDia = iDiaPago1 & "/" & dDia.Month & "/" & dDia.Year
                            Else
                                If dDia.Day <= CInt(TextoNumerico(iDiaPago2)) Then
                                    Do While Date.DaysInMonth(dDia.Year, dDia.Month) < iDiaPago2
                                        dDia = dDia.AddMonths(1)
                                    Loop
                                    dDia = iDiaPago2 & "/" & dDia.Month & "/" & dDia.Year
                                Else
                                    If dDia.Day <= CInt(TextoNumerico(iDiaPago3)) Then
                                        Do While Date.DaysInMonth(dDia.Year, dDia.Month) < iDiaPago3
                                            dDia = dDia.AddMonths(1)
                                        Loop
                                        dDia = iDiaPago3 & "/" & dDia.Month & "/" & dDia.Year
                                    Else
                                        ' Past every slot, the date moves to the next month's
                                        ' first slot; 25/04 with slots 5 and 20 gives 05/05. A
                                        ' slot of 0 never matches, since a day is at least 1.
                                        dDia = dDia.AddMonths(1)
                                        Do While Date.DaysInMonth(dDia.Year, dDia.Month) < iDiaPago1
                                            dDia = dDia.AddMonths(1)
                                        Loop
                                        dDia = iDiaPago1 & "/" & dDia.Month & "/" & dDia.Year
                                    End If
                                End If
                            End If

                            ' The no-pay month is checked after the payment day is chosen, so the
                            ' day of the month is kept and only the month moves.
                            If dDia.Month = iMesNoPago Then
                                dDia = dDia.AddMonths(1)
                            End If

                            FilaNueva = dgVencimientos.Rows.Add
                            dgVencimientos.Rows.Item(FilaNueva).Cells(cNumero.Name).Value = 1
                            dgVencimientos.Rows.Item(FilaNueva).Cells(cFecha.Name).Value = Format(dDia, "dd/MM/yyyy")
                            dgVencimientos.Rows.Item(FilaNueva).Cells(cTotal.Name).Value = deTotal
                            dgVencimientos.Rows.Item(FilaNueva).Cells(cClase.Name).Value = tClase

                        End If

                    ' tDias holds day offsets separated by commas, e.g. "30,60,90". It is read one
                    ' character at a time, so it may contain only digits and commas and must end
                    ' in a digit; any other character makes CInt throw.
                    Case TipoFP.varios 'Vencimientos separados por ,

                        If iDiaPago1 = 0 Then
                            ' NumeroVtos starts at 1 and gains one per comma, giving the number of
                            ' offsets; iDiasExtra collects the digits of the current offset.
                            Dim NumeroVtos As Integer = 1, iDiasExtra As Integer = 0, contador As Integer = 0, TotalAcumulado As Decimal = 0
                            Dim FilaNueva1 As Integer

                            For i = 1 To Len(tDias)
                                If Mid(tDias, i, 1) = "," Then
                                    NumeroVtos = NumeroVtos + 1
                                End If
                            Next

                            For i = 1 To Len(tDias)
                                If Mid(tDias, i, 1) = "," Or Len(tDias) = i Then
                                    ' On the final character its digit is appended before the
                                    ' offset is used, because no comma follows it; for "30,60,90"
                                    ' the last offset becomes 9 and then 90.
                                    If Len(tDias) = i Then iDiasExtra = CInt(CStr(iDiasExtra) & CStr(CInt(Mid(tDias, i, 1))))
                                    dtBaseVto = dDia.AddDays(iDiasExtra)

                                    ' The remainder is computed before the last row is added, so
                                    ' it subtracts only the rows already written in this run,
                                    ' since the grid was cleared at the start.
                                    If contador >= NumeroVtos - 1 Then 'Si es el ultimo  vto 
                                        TotalAcumulado = deTotal
                                        For Each fRow1 As DataGridViewRow In dgVencimientos.Rows
                                            If Not fRow1.IsNewRow Then TotalAcumulado -= CDec(TextoNumerico(fRow1.Cells(cTotal.Name).Value))
                                        Next
                                    End If

                                    If contador < NumeroVtos - 1 Then 'Si no es el ultimo
                                        If dtBaseVto.Month = iMesNoPago Then
                                            dtBaseVto = dtBaseVto.AddMonths(1)
                                        End If
                                        FilaNueva1 = dgVencimientos.Rows.Add
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cNumero.Name).Value = contador + 1
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cFecha.Name).Value = Format(dtBaseVto, "dd/MM/yyyy")
                                        ' Every row but the last gets the total divided evenly,
                                        ' rounded to 2 decimals: 100.00 over "30,60,90" gives
                                        ' 33.33 and 33.33.
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cTotal.Name).Value = Math.Round((deTotal / NumeroVtos), 2)
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cClase.Name).Value = tClase
                                    Else 'Si es el ultimo
                                        If dtBaseVto.Month = iMesNoPago Then
                                            dtBaseVto = dtBaseVto.AddMonths(1)
                                        End If
                                        FilaNueva1 = dgVencimientos.Rows.Add
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cNumero.Name).Value = contador + 1
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cFecha.Name).Value = Format(dtBaseVto, "dd/MM/yyyy")
                                        ' The last row takes whatever the rounded rows left over,
                                        ' 100.00 minus 66.66 = 33.34, so the rows always add up to
                                        ' the total. A single offset with no comma is the last row
                                        ' at once and gets the whole total.
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cTotal.Name).Value = TotalAcumulado
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cClase.Name).Value = tClase
                                    End If
                                    iDiasExtra = 0
                                    contador = contador + 1
                                Else
                                    ' Each digit is appended to the running offset through string
                                    ' concatenation: starting from 0, "3" gives 3, then "0" gives
                                    ' 30.
                                    iDiasExtra = CInt(CStr(iDiasExtra) & CStr(CInt(Mid(tDias, i, 1))))
                                End If
                            Next
                        Else
                            Dim NumeroVtos As Integer = 1, iDiasExtra As Integer = 0, contador As Integer = 0, TotalAcumulado As Decimal = 0
                            Dim dBaseVto As Date
                            Dim FilaNueva1 As Integer
                            For i = 1 To Len(tDias)
                                If Mid(tDias, i, 1) = "," Then
                                    NumeroVtos = NumeroVtos + 1
                                End If
                            Next
                            For i = 1 To Len(tDias)
                                If Mid(tDias, i, 1) = "," Or Len(tDias) = i Then
                                    If Len(tDias) = i Then iDiasExtra = CInt(CStr(iDiasExtra) & CStr(CInt(Mid(tDias, i, 1))))
                                    ' dDia is not changed in this branch, so every offset counts
                                    ' from the document date, not from the previous due date.
                                    dBaseVto = dDia.AddDays(iDiasExtra)
                                    ' The payment day is chosen from each offset date's day, so
                                    ' every due date in the list gets its own payment-day slot.
                                    If dBaseVto.Day <= iDiaPago1 Then
                                        Do While Date.DaysInMonth(dBaseVto.Year, dBaseVto.Month) < iDiaPago1
                                            dBaseVto = dBaseVto.AddMonths(1)
                                        Loop
                                        dBaseVto = iDiaPago1 & "/" & dBaseVto.Month & "/" & dBaseVto.Year
                                    Else
                                        If dBaseVto.Day <= iDiaPago2 Then
                                            Do While Date.DaysInMonth(dBaseVto.Year, dBaseVto.Month) < iDiaPago2
                                                dBaseVto = dBaseVto.AddMonths(1)
                                            Loop
                                            dBaseVto = iDiaPago2 & "/" & dBaseVto.Month & "/" & dBaseVto.Year
                                        Else
                                            If dBaseVto.Day <= iDiaPago3 Then
                                                Do While Date.DaysInMonth(dBaseVto.Year, dBaseVto.Month) < iDiaPago3
                                                    dBaseVto = dBaseVto.AddMonths(1)
                                                Loop
                                                dBaseVto = iDiaPago3 & "/" & dBaseVto.Month & "/" & dBaseVto.Year
                                            Else
                                                ' Past every slot, the date moves a month and takes
                                                ' the first payment day, as in the single due date
                                                ' branch.
                                                dBaseVto = dBaseVto.AddMonths(1)
                                                Do While Date.DaysInMonth(dBaseVto.Year, dBaseVto.Month) < iDiaPago1
                                                    dBaseVto = dBaseVto.AddMonths(1)
                                                Loop
                                                dBaseVto = iDiaPago1 & "/" & dBaseVto.Month & "/" & dBaseVto.Year
                                            End If
                                        End If
                                    End If
                                    ' Same remainder rule as the branch without payment days, so
                                    ' the amounts match while only the dates differ.
                                    If contador >= NumeroVtos - 1 Then 'Si es el ultimo  vto 
                                        TotalAcumulado = deTotal
                                        For Each fRow1 As DataGridViewRow In dgVencimientos.Rows
                                            If Not fRow1.IsNewRow Then TotalAcumulado -= CDec(TextoNumerico(fRow1.Cells(cTotal.Name).Value))
                                        Next
                                    End If

                                    If contador < NumeroVtos - 1 Then 'Si no es el ultimo
                                        ' The no-pay month is applied after the payment day is
                                        ' chosen; two offsets can end on the same date after this
                                        ' shift.
                                        If dBaseVto.Month = iMesNoPago Then
                                            dBaseVto = dBaseVto.AddMonths(1)
                                        End If
                                        FilaNueva1 = dgVencimientos.Rows.Add
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cNumero.Name).Value = contador + 1
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cFecha.Name).Value = Format(dBaseVto, "dd/MM/yyyy")
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cTotal.Name).Value = Math.Round((deTotal / NumeroVtos), 2)
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cClase.Name).Value = tClase
                                    Else 'Si es el ultimo
                                        If dBaseVto.Month = iMesNoPago Then
                                            dBaseVto = dBaseVto.AddMonths(1)
                                        End If
                                        FilaNueva1 = dgVencimientos.Rows.Add
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cNumero.Name).Value = contador + 1
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cFecha.Name).Value = Format(dBaseVto, "dd/MM/yyyy")
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cTotal.Name).Value = TotalAcumulado
                                        dgVencimientos.Rows.Item(FilaNueva1).Cells(cClase.Name).Value = tClase
                                    End If
                                    iDiasExtra = 0
                                    contador = contador + 1
                                Else
                                    iDiasExtra = CInt(CStr(iDiasExtra) & CStr(CInt(Mid(tDias, i, 1))))
                                End If
                            Next
                        End If


                End Select

            End If

        End If

        ' The total is refreshed whenever the grid was cleared.
        Call TotalVencimientos()

    End Sub

    Private Sub TotalVencimientos()
        ' Sums the total column over all real rows; the grid's placeholder row for new entries is
        ' skipped.
        Dim TotalVto As Decimal = 0

        For Each FilaNueva As DataGridViewRow In dgVencimientos.Rows
            If Not FilaNueva.IsNewRow Then TotalVto += CDec(TextoNumerico(FilaNueva.Cells(cTotal.Name).Value))
        Next
        ' The sum is formatted with the purchase decimal setting, not with the plain two-decimal
        ' rounding used when splitting.
        lblTotalVencim.Text = Format(TotalVto, Aplicacion.Decimales.DecimCompra)

    End Sub

    Private Sub btnFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFPago.Click

        Dim Dialogo As New dlgFpago

        ' Origen is set before the dialog is shown.
        Dialogo.Origen = True

        Dialogo.Owner = Me
        ' Modal, so the result is read only after the user closes the dialog.
        Dialogo.ShowDialog()

        If Dialogo.Ok = True Then
            ' Setting lbNFPago raises its TextChanged handler, which regenerates the schedule for
            ' the new payment method.
            lbNFPago.Text = Dialogo.FPago
            lbFPago.Text = Dialogo.Descripcion
        End If

        ' A form shown with ShowDialog is not disposed on close, hence the explicit Dispose once
        ' its values are read.
        Dialogo.Dispose()
    End Sub

    Private Sub dgVencimientos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellContentClick

    End Sub

    Private Sub dgVencimientos_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellEndEdit

        ' The editing control is reused by the grid, so the formatting handler added for the total
        ' column is removed here; otherwise handlers would pile up and apply to other columns'
        ' edits.
        If Not TextodgVencimientos Is Nothing Then
            RemoveHandler TextodgVencimientos.TextChanged, AddressOf TextodgVencimientos_TextChanged
        End If

        ' Recomputes the displayed sum after each committed edit.
        TotalVencimientos()

    End Sub

    Private Sub TextodgVencimientos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Applies decimal formatting to the total cell's editor while the user types.
        FormatoTextBox(sender, TipoTextoFormato.Decimales)

    End Sub

    Private Sub dgVencimientos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgVencimientos.EditingControlShowing

        If dgVencimientos.SelectedCells.Count > 0 Then

            ' Only the total column gets the formatting handler; the cast expects that column's
            ' editor to be a text box.
            If dgVencimientos.Columns(dgVencimientos.CurrentCell.ColumnIndex).Name = cTotal.Name Then
                TextodgVencimientos = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler TextodgVencimientos.TextChanged, AddressOf TextodgVencimientos_TextChanged
            End If

        End If

    End Sub

    Private Sub dgVencimientos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgVencimientos.RowValidating

        ' A negative index has no row to check.
        If e.RowIndex < 0 Then Exit Sub


        ' A total that is blank or not numeric marks the row with an error icon; the event is not
        ' cancelled, so the user can still leave the row.
        If Not (IsNumeric(dgVencimientos.Rows(e.RowIndex).Cells(cTotal.Name).Value)) Then

            dgVencimientos.Rows(e.RowIndex).ErrorText = "El importe total del vencimiento no puede estar en blanco"

        Else

            dgVencimientos.Rows(e.RowIndex).ErrorText = ""

        End If

    End Sub

    Private Sub btnAñadirVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirVto.Click
        Dim DatosProveedor As New DataSet

        ' Adding a row requires the supplier number to match a stored supplier.
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", DatosProveedor)
        If DatosProveedor.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor válido" & lblNombre.Text, MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim FilaNueva As Integer

        FilaNueva = dgVencimientos.Rows.Add
        ' The row number is the grid's row count right after the add.
        dgVencimientos.Rows.Item(FilaNueva).Cells(cNumero.Name).Value = dgVencimientos.Rows.Count
        dgVencimientos.Rows.Item(FilaNueva).Cells(cFecha.Name).Value = Format(dtFecha.Value, "dd/MM/yyyy")
        ' The new row starts at zero with the document date and cash class, and the user types the
        ' amount.
        dgVencimientos.Rows.Item(FilaNueva).Cells(cTotal.Name).Value = 0
        dgVencimientos.Rows.Item(FilaNueva).Cells(cClase.Name).Value = "Contado"

        TotalVencimientos()
    End Sub

    Private Sub btnEliminarVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarVto.Click
        Dim DatosProveedor As New DataSet

        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", DatosProveedor)
        If DatosProveedor.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor válido" & lblNombre.Text, MsgBoxStyle.Information)
            Exit Sub
        End If

        If dgVencimientos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If

        If MsgBox("¿Está seguro de eliminar el vencimiento actual?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' SelectedRows(0) is read again on each pass because each removal changes the
            ' selection. The placeholder row for new entries cannot be removed, so it is
            ' deselected instead; without that the loop would never end.
            Do While dgVencimientos.SelectedRows.Count > 0
                If Not dgVencimientos.SelectedRows(0).IsNewRow Then
                    dgVencimientos.Rows.Remove(dgVencimientos.SelectedRows(0))
                Else

                    dgVencimientos.SelectedRows(0).Selected = False
                End If
            Loop
            ' Renumbers the remaining rows 1, 2, 3 in grid order so gaps left by deletions
            ' disappear.
            For Each fila As DataGridViewRow In dgVencimientos.Rows
                fila.Cells(cNumero.Name).Value = fila.Index + 1
            Next

            TotalVencimientos()
        End If
    End Sub

    Private Sub lbNFPago_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNFPago.TextChanged

        ' A new payment method code replaces the whole schedule, discarding manual rows.
        GenerarVencimientos()

    End Sub

    Private Sub chDescuento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDescuento.CheckedChanged

        ' The discount column is shown or hidden only when chValorado is checked.
        If Not chValorado.Checked Then Exit Sub

        If chDescuento.Checked Then
            dgConceptos.Columns.Item(cDto.Name).Visible = True
        Else
            dgConceptos.Columns.Item(cDto.Name).Visible = False
        End If

        ' Recomputes amounts so the discount is applied or dropped.
        CalculaImporte()

    End Sub

    Private Sub dtFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFecha.ValueChanged

        ' The schedule depends on the document date, so any date change rebuilds it.
        GenerarVencimientos()

    End Sub

    Private Sub txtNProveedor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNProveedor.TextChanged

        ' Only keeps the supplier number numeric; it does not regenerate the schedule.
        FormatoTextBox(sender, TipoTextoFormato.Entero)

    End Sub

    Private Sub chIvaXLinea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chIvaXLinea.CheckedChanged
        ' When checked, VAT is chosen per line, so the single VAT panel is hidden and the per-line
        ' VAT column is shown.
        If chIvaXLinea.Checked = True Then
            pIva.Visible = False
            IvaXLineaCompras = True
            cTipoIva.Visible = True
        Else
            cTipoIva.Visible = False
            pIva.Visible = True
            IvaXLineaCompras = False
            ' modificandoIva is held True only while every concept row is given the form-wide VAT
            ' type from cbTipoIVA and recomputed.
            modificandoIva = True
            For Each fila As DataGridViewRow In dgConceptos.Rows
                fila.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                Me.CalcularImporteFila(fila.Index)

            Next
            modificandoIva = False
        End If

        ' Both branches end by recomputing the amounts and the total.
        CalcularImporte()
        CalcularTotal()
    End Sub


    ''' <summary>
    ''' FormasPago.Tipo as dlgFPago saves it (the index of its cmbTipo): 0 one due date on the date,
    ''' 1 one due date after the days, 2 several due dates (the days separated by commas).
    ''' </summary>
    Private Enum TipoFP As Integer
        DiasFecha = 0
        DiasFechaFactura = 1
        ''' <summary>
        ''' Several due dates: the total is split evenly and the last date takes the rounding
        ''' remainder.
        ''' </summary>
        varios = 2
    End Enum
   End Class
