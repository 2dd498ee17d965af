' Builds and maintains the due-date schedule (vencimientos) grid of the incoming order dialog.
' GenerarVencimientos reads the supplier's payment days and excluded month from Proveedores and
' the payment-term rule from FormasPago. It then refills dgVencimientos with rows whose amounts
' add up to the total shown in lbTotal. It runs again whenever the payment-form code label or the
' delivery date changes. TotalVencimientos sums the grid into lblTotalVencim after generation,
' edits, additions and removals, and the editing handlers attach a TextChanged handler to the
' grid's edit box only while the amount column is being edited.
Imports System.Windows.Forms

Partial Public Class dlgDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts from the delivery date and the supplier rules, then lays out one row per installment.
    ''' Each date is snapped to the supplier's payment days when it has any, and any date falling in
    ''' MesNoPago is pushed one month later.
    ''' </summary>
    Private Sub GenerarVencimientos()
        Dim D1, D2, D3 As Int32
        Dim MesNoPago As Integer
        Dim Tipo As Integer
        Dim Dias, Clase As String
        Dim RsVen As New DataSet, ContProv As DataSet = New DataSet

        ' Commits any pending cell edit before the grid is read or cleared.
        dgVencimientos.EndEdit()
        ' Looks up the supplier by number, with single quotes doubled inside the literal. With no
        ' matching supplier the method exits before clearing the grid, so the existing rows and
        ' total stay as they were.
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", ContProv)
        If ContProv.Tables(0).Rows.Count > 0 Then
            ' D1, D2 and D3 are days of the month on which the supplier pays, and D1 = 0 selects
            ' the branches without payment days. MesNoPago is a month number compared against
            ' Fecha.Month.
            D1 = ExtraeCampo(ContProv.Tables(0).Rows(0).Item("DiaPago1"), 0, "dd/MM/yy")
            D2 = ExtraeCampo(ContProv.Tables(0).Rows(0).Item("DiaPago2"), 0, "dd/MM/yy")
            D3 = ExtraeCampo(ContProv.Tables(0).Rows(0).Item("DiaPago3"), 0, "dd/MM/yy")
            MesNoPago = ExtraeCampo(ContProv.Tables(0).Rows(0).Item("mesNoPago"), 0, "dd/MM/yy")
        Else : Exit Sub
        End If

        ' Every generation starts from an empty grid, so rows added or edited by hand are
        ' discarded.
        dgVencimientos.Rows.Clear()
        ' Index 0 of the payment-form combo is handled as cash (Contado) further down.
        Dim FPago As Integer = cbFormaPago.SelectedIndex
        ' ImportePrimero is the amount that all generated rows share out.
        Dim ImportePrimero As Decimal = TextoNumerico(lbTotal.Text, "0", -1, False)
        Dim Fecha As Date = dtFechaEntrega.Value

        ' The CASE turns the numeric Clase into the Spanish label written to each row's class
        ' cell.
        ConsultaSQL("SELECT Tipo, Dias,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase FROM FormasPago WHERE CPago = '" & Replace(lbNFPago.Text, "'", "''") & "' ", RsVen)

        ' Without a matching payment form and with no cash selected, no rows are added and the
        ' total is recalculated as zero.
        If RsVen.Tables(0).Rows.Count > 0 Or cbFormaPago.SelectedIndex = 0 Then
            ' If several payment-form rows match, each pass overwrites the values, so the last row
            ' is the one used. With no rows, Tipo, Dias and Clase keep their default values.
            For Each RegVen As DataRow In RsVen.Tables(0).Rows
                Tipo = ExtraeCampo(RegVen("Tipo"), 0, "dd/MM/yy")      ' Forma de pago actual (teniendo en cuenta la antigüedad de la ficha)
                Dias = ExtraeCampo(RegVen("Dias"), "", "dd/MM/yy")     ' Número de Días de la vigencia 
                Clase = ExtraeCampo(RegVen("Clase"), "", "dd/MM/yy")   ' Clase de pago
            Next

            ' Cash gives one row dated on the delivery date for the full amount, labelled
            ' "Contado" whatever Clase holds.
            If FPago = 0 Then 'Contado
                Dim IndiceNuevaFila As Integer = dgVencimientos.Rows.Add()
                dgVencimientos.Rows(IndiceNuevaFila).Cells(cNumero.Name).Value = 1
                dgVencimientos.Rows(IndiceNuevaFila).Cells(cFecha.Name).Value = Format(Fecha, "dd/MM/yyyy")
                dgVencimientos.Rows(IndiceNuevaFila).Cells(cTotal.Name).Value = ImportePrimero
                dgVencimientos.Rows(IndiceNuevaFila).Cells(cClase.Name).Value = "Contado"
            Else
                ' Tipo 0 gives one row on the delivery date. Tipo 1 gives one row after Dias days.
                ' Tipo 2 gives one row per comma-separated day offset in Dias. Any other Tipo adds
                ' no rows.
                Select Case Tipo
                    Case 0 '30 días Fecha de Factura
                        ' Tipo 0 does not use Dias, and only the excluded month moves the date.
                        ' For example, delivery on 15/08 with MesNoPago = 8 gives 15/09.
                        If Fecha.Month = MesNoPago Then
                            Fecha = Fecha.AddMonths(1)
                        End If
                        Dim IndiceNuevaFila As Integer = dgVencimientos.Rows.Add()
                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cNumero.Name).Value = 1
                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cFecha.Name).Value = Format(Fecha, "dd/MM/yyyy")
                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cTotal.Name).Value = ImportePrimero
                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cClase.Name).Value = Clase

                    Case 1
                        If D1 = 0 Then
                            ' Without payment days the due date is the delivery date plus Dias.
                            ' For example, 10/03 plus 60 gives 09/05, or 09/06 if MesNoPago = 5.
                            Fecha = Fecha.AddDays(CInt(TextoNumerico(Dias, "0", -1, False)))  ' Calcular la fecha de Vencimiento Min
                            If Fecha.Month = MesNoPago Then Fecha = Fecha.AddMonths(1)

                            Dim IndiceNuevaFila As Integer = dgVencimientos.Rows.Add()
                            dgVencimientos.Rows(IndiceNuevaFila).Cells(cNumero.Name).Value = 1
                            dgVencimientos.Rows(IndiceNuevaFila).Cells(cFecha.Name).Value = Format(Fecha, "dd/MM/yyyy")
                            dgVencimientos.Rows(IndiceNuevaFila).Cells(cTotal.Name).Value = ImportePrimero
                            dgVencimientos.Rows(IndiceNuevaFila).Cells(cClase.Name).Value = Clase
                        Else
                            ' After adding Dias, the date moves to the first of D1, D2, D3 that is
                            ' not earlier than its day. For example, with D1 = 10, D2 = 25 and D3
                            ' = 0, 12/04 plus 30 is 12/05, which becomes 25/05.
                            Fecha = Fecha.AddDays(CInt(TextoNumerico(Dias, "0", -1, False)))
                            If Fecha.Day <= CInt(TextoNumerico(D1, "0", -1, False)) Then
                                ' Months too short to hold the payment day are skipped. With D1 =
                                ' 31, a date in April moves to May before the day is set to 31.
                                While Date.DaysInMonth(Fecha.Year, Fecha.Month) < D1
                                    Fecha = Fecha.AddMonths(1)
                                End While
                                ' The date is rebuilt from a day/month/year string, keeping the
                                ' day-first order used by the dd/MM/yyyy formats in this file.
                                Fecha = CDate(D1 & "/" & Fecha.Month & "/" & Fecha.Year)
                            ElseIf Fecha.Day <= CInt(TextoNumerico(D2, "0", -1, False)) Then
                                While Date.DaysInMonth(Fecha.Year, Fecha.Month) < D2
                                    Fecha = Fecha.AddMonths(1)
                                End While
                                Fecha = CDate(D2 & "/" & Fecha.Month & "/" & Fecha.Year)

                            ElseIf Fecha.Day <= CInt(TextoNumerico(D3, "0", -1, False)) Then
                                While Date.DaysInMonth(Fecha.Year, Fecha.Month) < D3
                                    Fecha = Fecha.AddMonths(1)
                                End While
                                Fecha = CDate(D3 & "/" & Fecha.Month & "/" & Fecha.Year)
                            Else
                                ' The day is past every payment day, so the due date goes to D1 of
                                ' the next month. In the example above, a computed 28/05 becomes
                                ' 10/06.
                                Fecha = Fecha.AddMonths(1)
                                While Date.DaysInMonth(Fecha.Year, Fecha.Month) < D1
                                    Fecha = Fecha.AddMonths(1)
                                End While
                                Fecha = CDate(D1 & "/" & Fecha.Month & "/" & Fecha.Year)
                            End If

                            ' The excluded month is checked only after snapping, so the date moves
                            ' by exactly one month and keeps the payment day.
                            If Fecha.Month = MesNoPago Then
                                Fecha = Fecha.AddMonths(1)
                            End If

                            Dim IndiceNuevaFila As Integer = dgVencimientos.Rows.Add()
                            dgVencimientos.Rows(IndiceNuevaFila).Cells(cNumero.Name).Value = 1
                            dgVencimientos.Rows(IndiceNuevaFila).Cells(cFecha.Name).Value = Format(Fecha, "dd/MM/yyyy")
                            dgVencimientos.Rows(IndiceNuevaFila).Cells(cTotal.Name).Value = ImportePrimero
                            dgVencimientos.Rows(IndiceNuevaFila).Cells(cClase.Name).Value = Clase
                        End If
                    Case 2
                        ' Actual is the number of installments. NVencimientos counts rows already
                        ' added. Incremento accumulates the day offset being read from Dias.
                        Dim Actual As Integer, NVencimientos As Integer
                        Dim ImporteActual As Decimal, Incremento As Integer
                        If D1 = 0 Then
                            Actual = 1
                            Incremento = 0
                            NVencimientos = 0
                            ImporteActual = 0
                            ' One installment per comma plus one: "30,60,90" gives Actual = 3.
                            For i As Integer = 1 To Len(Dias)
                                If Mid(Dias, i, 1) = "," Then Actual = Actual + 1
                            Next
                            ' Dias is scanned one character at a time. A comma or the last
                            ' character closes an offset, which is measured from the original
                            ' Fecha and not from the previous due date.
                            For i As Integer = 1 To Len(Dias)
                                If Mid(Dias, i, 1) = "," Or Len(Dias) = i Then
                                    ' The last character is still a digit, so it is appended
                                    ' before the offset is used. For example, "30,60" closes at i
                                    ' = 5 with "6" & "0" giving 60.
                                    If Len(Dias) = i Then Incremento = CInt(Incremento & CInt(Mid(Dias, i, 1)))
                                    Dim FechaCompara As Date = Fecha.AddDays(Incremento)
                                    ' On the last installment the remainder is computed as the
                                    ' total minus every amount already in the grid. This makes the
                                    ' rounding difference fall on the last row.
                                    If NVencimientos >= Actual - 1 Then
                                        ImporteActual = ImportePrimero
                                        For Each FilaVen As DataGridViewRow In dgVencimientos.Rows
                                            If FilaVen.IsNewRow = False Then ImporteActual = ImporteActual - CDec(TextoNumerico(FilaVen.Cells(cTotal.Name).Value, "0", -1, False))
                                        Next
                                    End If
                                    ' Installments before the last get the total divided by
                                    ' Actual, rounded to cents away from zero. For example, 100
                                    ' over 3 gives 33.33, 33.33 and then a remainder of 33.34.
                                    If NVencimientos < Actual - 1 Then
                                        If FechaCompara.Month = MesNoPago Then FechaCompara = FechaCompara.AddMonths(1)
                                        Dim IndiceNuevaFila As Integer = dgVencimientos.Rows.Add()
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cNumero.Name).Value = NVencimientos + 1
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cFecha.Name).Value = Format(FechaCompara, "dd/MM/yyyy")
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cTotal.Name).Value = Math.Round((ImportePrimero / Actual), 2, MidpointRounding.AwayFromZero)
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cClase.Name).Value = Clase
                                    Else
                                        If FechaCompara.Month = MesNoPago Then FechaCompara = FechaCompara.AddMonths(1)
                                        Dim IndiceNuevaFila As Integer = dgVencimientos.Rows.Add()
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cNumero.Name).Value = NVencimientos + 1
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cFecha.Name).Value = Format(FechaCompara, "dd/MM/yyyy")
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cTotal.Name).Value = ImporteActual
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cClase.Name).Value = Clase
                                    End If
                                    ' Resets the offset so the next number between commas starts
                                    ' from zero.
                                    Incremento = 0
                                    NVencimientos = NVencimientos + 1
                                Else
                                    ' Digits are joined as text and converted back, building the
                                    ' number digit by digit: "3" then "0" gives 3, then 30.
                                    Incremento = CInt(Incremento & CInt(Mid(Dias, i, 1)))
                                End If
                            Next
                        Else
                            ' Same parsing and amount sharing as the branch without payment days,
                            ' but each offset date is first snapped to D1, D2 or D3 as in Tipo 1.
                            Actual = 1
                            Incremento = 0
                            NVencimientos = 0
                            ImporteActual = 0
                            For i As Integer = 1 To Len(Dias)
                                If Mid(Dias, i, 1) = "," Then Actual = Actual + 1
                            Next
                            For i As Integer = 1 To Len(Dias)
                                If Mid(Dias, i, 1) = "," Or Len(Dias) = i Then
                                    If Len(Dias) = i Then Incremento = CInt(Incremento & CInt(Mid(Dias, i, 1)))
                                    Dim FechaCompara As Date = Fecha.AddDays(Incremento)
                                    ' The chain picks the first payment day not earlier than the
                                    ' date's day. This is the nearest one when D1 <= D2 <= D3, and
                                    ' a date past all of them goes to D1 of the next month.
                                    If FechaCompara.Day <= D1 Then
                                        While Date.DaysInMonth(FechaCompara.Year, FechaCompara.Month) < D1
                                            FechaCompara = FechaCompara.AddMonths(1)
                                        End While
                                        FechaCompara = CDate(D1 & "/" & FechaCompara.Month & "/" & FechaCompara.Year)
                                    ElseIf FechaCompara.Day <= D2 Then
                                        While Date.DaysInMonth(FechaCompara.Year, FechaCompara.Month) < D2
                                            FechaCompara = FechaCompara.AddMonths(1)
                                        End While
                                        FechaCompara = CDate(D2 & "/" & FechaCompara.Month & "/" & FechaCompara.Year)

                                    ElseIf FechaCompara.Day <= D3 Then
                                        While Date.DaysInMonth(FechaCompara.Year, FechaCompara.Month) < D3
                                            FechaCompara = FechaCompara.AddMonths(1)
                                        End While
                                        FechaCompara = CDate(D3 & "/" & FechaCompara.Month & "/" & FechaCompara.Year)
                                    Else
                                        FechaCompara = FechaCompara.AddMonths(1)
                                        While Date.DaysInMonth(FechaCompara.Year, FechaCompara.Month) < D1
                                            FechaCompara = FechaCompara.AddMonths(1)
                                        End While
                                        FechaCompara = CDate(D1 & "/" & FechaCompara.Month & "/" & FechaCompara.Year)
                                    End If


                                    If NVencimientos >= Actual - 1 Then
                                        ImporteActual = ImportePrimero
                                        For Each FilaVen As DataGridViewRow In dgVencimientos.Rows
                                            If Not FilaVen.IsNewRow Then ImporteActual = ImporteActual - CDec(TextoNumerico(FilaVen.Cells(cTotal.Name).Value, "0", -1, False))
                                        Next
                                    End If
                                    If NVencimientos < Actual - 1 Then
                                        ' Here the excluded-month shift follows the snapping, so
                                        ' each installment keeps its payment day.
                                        If FechaCompara.Month = MesNoPago Then FechaCompara = FechaCompara.AddMonths(1)
                                        Dim IndiceNuevaFila As Integer = dgVencimientos.Rows.Add()
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cNumero.Name).Value = NVencimientos + 1
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cFecha.Name).Value = Format(FechaCompara, "dd/MM/yyyy")
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cTotal.Name).Value = Math.Round((ImportePrimero / Actual), 2, MidpointRounding.AwayFromZero)
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cClase.Name).Value = Clase
                                    Else
                                        If FechaCompara.Month = MesNoPago Then FechaCompara = FechaCompara.AddMonths(1)
                                        Dim IndiceNuevaFila As Integer = dgVencimientos.Rows.Add()
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cNumero.Name).Value = NVencimientos + 1
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cFecha.Name).Value = Format(FechaCompara, "dd/MM/yyyy")
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cTotal.Name).Value = ImporteActual
                                        dgVencimientos.Rows(IndiceNuevaFila).Cells(cClase.Name).Value = Clase
                                    End If
                                    Incremento = 0
                                    NVencimientos = NVencimientos + 1
                                Else
                                    Incremento = CInt(Incremento & CInt(Mid(Dias, i, 1)))
                                End If
                            Next
                        End If

                End Select
            End If
        End If
        Call TotalVencimientos()
    End Sub

    ''' <summary>
    ''' Sums the amount cells and skips the grid's new-row placeholder. Cells that TextoNumerico
    ''' reads with its "0" argument, such as blanks, go through that same call as every other value.
    ''' </summary>
    Private Sub TotalVencimientos()
        Dim Total As Decimal = 0
        For Each Fila As DataGridViewRow In dgVencimientos.Rows
            If Not Fila.IsNewRow Then
                Total += CDec(TextoNumerico(Fila.Cells(cTotal.Name).Value, "0", -1, False))
            End If
        Next
        ' The sum is shown with the purchase decimal format held in
        ' Aplicacion.Decimales.DecimCompra.
        lblTotalVencim.Text = Format(Total, Aplicacion.Decimales.DecimCompra)
    End Sub

    ''' <summary>
    ''' Opens the payment-form picker modally with Origen set. When it returns Ok, setting lbNFPago
    ''' raises its TextChanged handler, which rebuilds the schedule if the code changed.
    ''' </summary>
    Private Sub btnFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim f As New dlgFpago
        f.Origen = True
        f.Owner = Me
        f.ShowDialog()
        If f.Ok Then
            lbNFPago.Text = f.FPago
            lbFPago.Text = f.Descripcion
        End If
        ' The form was shown with ShowDialog, so it is disposed here once its values have been
        ' read.
        f.Dispose()
    End Sub
    Private Sub dgVencimientos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellContentClick

    End Sub

    ''' <summary>
    ''' Detaches the handler added in EditingControlShowing. The grid reuses its editing control, so
    ''' without this every new edit would add another subscription and FormatoTextBox would run
    ''' several times per keystroke.
    ''' </summary>
    Private Sub dgVencimientos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellEndEdit
        If Not TextodgVencimientos Is Nothing Then RemoveHandler TextodgVencimientos.TextChanged, AddressOf TextodgVencimientos_TextChanged
        TotalVencimientos()
    End Sub

    Private Sub TextodgVencimientos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Applies FormatoTextBox to the amount being typed, on each change of the editing box's
        ' text.
        FormatoTextBox(sender, 6)
    End Sub

    ''' <summary>
    ''' Keeps the editing control in TextodgVencimientos only when the selected cell belongs to the
    ''' amount column. The other columns edit without formatting.
    ''' </summary>
    Private Sub dgVencimientos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgVencimientos.EditingControlShowing
        If dgVencimientos.SelectedCells.Count > 0 Then
            If dgVencimientos.Columns.Item(dgVencimientos.SelectedCells(0).ColumnIndex).Name = cTotal.Name Then
                TextodgVencimientos = e.Control
                AddHandler TextodgVencimientos.TextChanged, AddressOf TextodgVencimientos_TextChanged
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks the row with an error icon when its amount is not numeric and clears the mark
    ''' otherwise. The event is never cancelled, so the user can still leave the row.
    ''' </summary>
    Private Sub dgVencimientos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgVencimientos.RowValidating
        If e.RowIndex >= 0 Then
            If Not IsNumeric(dgVencimientos.Rows(e.RowIndex).Cells(cTotal.Name).Value) Then
                dgVencimientos.Rows(e.RowIndex).ErrorText = "El importe total del vencimiento no puede estar en blanco"
            Else
                dgVencimientos.Rows(e.RowIndex).ErrorText = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a blank installment only when the supplier number matches a supplier. The new row is
    ''' numbered with the row count after adding, dated on the delivery date, and given amount 0 and
    ''' class "Contado".
    ''' </summary>
    Private Sub btnAñadirVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirVto.Click
        Dim ContProv As DataSet = New DataSet

        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", ContProv)
        If ContProv.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor válido" & lblNombre.Text, MsgBoxStyle.Information)
            Exit Sub
        Else
            Dim IndiceNuevaFila As Integer = dgVencimientos.Rows.Add()
            dgVencimientos.Rows(IndiceNuevaFila).Cells(cNumero.Name).Value = dgVencimientos.Rows.Count
            dgVencimientos.Rows(IndiceNuevaFila).Cells(cFecha.Name).Value = Format(dtFechaEntrega.Value, "dd/MM/yyyy")
            dgVencimientos.Rows(IndiceNuevaFila).Cells(cTotal.Name).Value = 0
            dgVencimientos.Rows(IndiceNuevaFila).Cells(cClase.Name).Value = "Contado"
            Call TotalVencimientos()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected installments after the supplier check and a confirmation.
    ''' </summary>
    Private Sub btnEliminarVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarVto.Click
        Dim ContProv As DataSet = New DataSet
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", ContProv)
        If ContProv.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor válido" & lblNombre.Text, MsgBoxStyle.Information)
        ElseIf dgVencimientos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        ElseIf MsgBox("¿Está seguro de eliminar el vencimiento actual?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            ' Removes selected rows one at a time from the front of the selection. The new-row
            ' placeholder cannot be removed, so it is deselected instead, which lets the loop end.
            While dgVencimientos.SelectedRows.Count > 0
                If Not dgVencimientos.SelectedRows(0).IsNewRow Then
                    dgVencimientos.Rows.Remove(dgVencimientos.SelectedRows(0))
                Else
                    dgVencimientos.SelectedRows(0).Selected = False
                End If
            End While
            ' Renumbers the remaining rows 1..n so numbers stay consecutive after gaps are
            ' removed.
            For Each Fila As DataGridViewRow In dgVencimientos.Rows
                Fila.Cells(cNumero.Name).Value = Fila.Index + 1
            Next
            Call TotalVencimientos()
        End If
    End Sub

    ''' <summary>
    ''' Any change of the payment-form code regenerates the schedule and discards rows edited by
    ''' hand.
    ''' </summary>
    Private Sub lbNFPago_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbNFPago.TextChanged
        Call GenerarVencimientos()
    End Sub

    Private Sub chDescuento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDescuento.CheckedChanged
        ' The discount column is toggled only while chValorado is checked. The amounts are then
        ' recalculated through CalculaImporte.
        If chValorado.Checked = False Then Exit Sub
        If chDescuento.Checked Then
            dgConceptos.Columns(cDto.Name).Visible = True
        Else
            dgConceptos.Columns(cDto.Name).Visible = False
        End If
        Call CalculaImporte()
    End Sub

    ''' <summary>
    ''' A new delivery date shifts every due date, so the whole schedule is rebuilt.
    ''' </summary>
    Private Sub dtFechaEntrega_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFechaEntrega.ValueChanged
        Call GenerarVencimientos()
    End Sub

    Private Sub cbTipoRetencion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRetencion.SelectedIndexChanged
        ' A new retention type recalculates the retention through CalcularRetencion.
        Call CalcularRetencion()
    End Sub
End Class
