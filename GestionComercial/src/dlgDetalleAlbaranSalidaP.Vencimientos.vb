' Builds and maintains the payment schedule grid dgVencimientos from the chosen supplier, the
' payment-terms code in lbNFPago and the document date. GenerarVencimientos rebuilds the grid from
' scratch whenever the date or the payment code changes, so rows added or edited by hand are lost
' on those changes. TotalVencimientos sums the grid into lblTotalVencim after every generation,
' cell edit, added row and deleted row. While a cell in the total column is edited, a TextChanged
' handler formats the typed amount. That handler is attached when the editor appears and removed
' when the edit ends.
Imports GestionComercial.ModuloComun
Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the supplier's three payment days and its no-payment month, then lays out one or more
    ''' due dates and amounts from the FormasPago row. If the supplier is not found it exits before
    ''' clearing, so the previous grid stays as it was.
    ''' </summary>
    Private Sub GenerarVencimientos()
        Dim dsFormas As New DataSet
        Dim VtoDiaPago1 As Integer
        Dim VtoDiaPago2 As Integer
        Dim VtoDiaPago3 As Integer
        Dim MesNoPago As Integer
        Dim dsProveedores As New DataSet
        Dim PrimerVencimiento As String
        Dim SegundoVencimiento As String
        Dim TipoFor As Integer
        ' Commits any pending cell edit before the rows are read or cleared.
        dgVencimientos.EndEdit()
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", dsProveedores)
        If dsProveedores.Tables(0).Rows.Count > 0 Then
            VtoDiaPago1 = ExtraeCampo(dsProveedores.Tables(0).Rows(0).Item("DiaPago1"), 0, "dd/MM/yy")
            VtoDiaPago2 = ExtraeCampo(dsProveedores.Tables(0).Rows(0).Item("DiaPago2"), 0, "dd/MM/yy")
            VtoDiaPago3 = ExtraeCampo(dsProveedores.Tables(0).Rows(0).Item("DiaPago3"), 0, "dd/MM/yy")
            MesNoPago = ExtraeCampo(dsProveedores.Tables(0).Rows(0).Item("mesNoPago"), 0, "dd/MM/yy")
        Else
            Exit Sub
        End If
        ' The grid is cleared before the payment terms are looked up. An unknown code with a combo
        ' index other than 0 therefore leaves the grid empty, and lblTotalVencim is recalculated
        ' to match.
        dgVencimientos.Rows.Clear()
        Dim VtoCliente As Integer = cbFormaPago.SelectedIndex
        Dim TotalVencimiento As Decimal = TextoNumerico(lbTotal.Text, "0", , False)
        Dim FVencimiento As Date = dtFecha.Value
        ' Clase is returned as a text label, and that label is written into the class column of
        ' every generated row.
        ConsultaSQL("SELECT Tipo, Dias,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase FROM FormasPago WHERE CPago = '" & Replace(lbNFPago.Text, "'", "''") & "' ", dsFormas)
        If dsFormas.Tables(0).Rows.Count > 0 Or cbFormaPago.SelectedIndex = 0 Then
            ' If several FormasPago rows match, the loop leaves the values of the last one. Dias
            ' goes into SegundoVencimiento and the Clase label into PrimerVencimiento.
            For Each row As DataRow In dsFormas.Tables(0).Rows
                TipoFor = ExtraeCampo(row.Item("Tipo"), 0, "dd/MM/yy")
                SegundoVencimiento = ExtraeCampo(row.Item("Dias"), "", "dd/MM/yy")
                PrimerVencimiento = ExtraeCampo(row.Item("Clase"), "", "dd/MM/yy")
            Next
            ' Combo index 0 overrides the terms with a single Contado row on dtFecha for the full
            ' total, with no no-payment-month shift.
            If VtoCliente = 0 Then
                Dim FilaNueva = dgVencimientos.Rows.Add
                dgVencimientos.Rows(FilaNueva).Cells(cNumero.Name).Value = 1
                dgVencimientos.Rows(FilaNueva).Cells(cFecha.Name).Value = Format(FVencimiento, "dd/MM/yyyy")
                dgVencimientos.Rows(FilaNueva).Cells(cTotal.Name).Value = TotalVencimiento
                dgVencimientos.Rows(FilaNueva).Cells(cClase.Name).Value = "Contado"
            Else
                Select Case TipoFor
                    ' Tipo 0 gives one row on the document date, moved a month ahead if it falls
                    ' in MesNoPago.
                    Case 0
                        If FVencimiento.Month = MesNoPago Then
                            FVencimiento = FVencimiento.AddMonths(1)
                        End If
                        Dim FilaNueva = dgVencimientos.Rows.Add
                        dgVencimientos.Rows(FilaNueva).Cells(cNumero.Name).Value = 1
                        dgVencimientos.Rows(FilaNueva).Cells(cFecha.Name).Value = Format(FVencimiento, "dd/MM/yyyy")
                        dgVencimientos.Rows(FilaNueva).Cells(cTotal.Name).Value = TotalVencimiento
                        dgVencimientos.Rows(FilaNueva).Cells(cClase.Name).Value = PrimerVencimiento
                    Case 1
                        ' With no first payment day configured, the due date is simply dtFecha
                        ' plus Dias days. Example: 10/03 plus 30 gives 09/04, which becomes 09/05
                        ' if MesNoPago is 4.
                        If VtoDiaPago1 = 0 Then
                            Dim FechaVto As Date = FVencimiento.AddDays(CInt(TextoNumerico(SegundoVencimiento, "0", , False)))
                            If FechaVto.Month = MesNoPago Then
                                FechaVto = FechaVto.AddMonths(1)
                            End If
                            Dim FilaNueva = dgVencimientos.Rows.Add
                            dgVencimientos.Rows(FilaNueva).Cells(cNumero.Name).Value = 1
                            dgVencimientos.Rows(FilaNueva).Cells(cFecha.Name).Value = Format(FechaVto, "dd/MM/yyyy")
                            dgVencimientos.Rows(FilaNueva).Cells(cTotal.Name).Value = TotalVencimiento
                            dgVencimientos.Rows(FilaNueva).Cells(cClase.Name).Value = PrimerVencimiento
                        Else
                            ' Dias is converted here with CInt directly, so it must be a single
                            ' whole number for this type.
                            FVencimiento = FVencimiento.AddDays(CInt(SegundoVencimiento))
                            ' Picks the first of the three payment days that is on or after the
                            ' day reached. Example: day 9 with payment days 5 and 20 becomes the
                            ' 20th of the same month. A payment day of 0 never matches, because
                            ' Day is at least 1.
                            If FVencimiento.Day <= CInt(TextoNumerico(VtoDiaPago1, "0", , False)) Then
                                ' Moves ahead month by month until the month has enough days for
                                ' the payment day. Example: DiaPago1 31 and 20/04 gives 20/05,
                                ' then 31/05.
                                Do Until System.DateTime.DaysInMonth(FVencimiento.Year, FVencimiento.Month) >= VtoDiaPago1
                                    FVencimiento = FVencimiento.AddMonths(1)
                                Loop
                                ' The "d/M/yyyy" string is turned back into a Date by the implicit
                                ' String-to-Date conversion, which reads it in the current
                                ' culture's date order.
                                FVencimiento = VtoDiaPago1 & "/" & FVencimiento.Month & "/" & FVencimiento.Year
                            ElseIf FVencimiento.Day <= CInt(TextoNumerico(VtoDiaPago2, "0", , False)) Then
                                Do Until System.DateTime.DaysInMonth(FVencimiento.Year, FVencimiento.Month) >= VtoDiaPago2
                                    FVencimiento = FVencimiento.AddMonths(1)
                                Loop
                                FVencimiento = VtoDiaPago2 & "/" & FVencimiento.Month & "/" & FVencimiento.Year
                            ElseIf FVencimiento.Day <= CInt(TextoNumerico(VtoDiaPago3, "0", , False)) Then
                                Do Until System.DateTime.DaysInMonth(FVencimiento.Year, FVencimiento.Month) >= VtoDiaPago3
                                    FVencimiento = FVencimiento.AddMonths(1)
                                Loop
                                FVencimiento = VtoDiaPago3 & "/" & FVencimiento.Month & "/" & FVencimiento.Year
                            Else
                                ' When the day is past every configured payment day, the date goes
                                ' to the first payment day of a later month. Example: the 25th
                                ' with days 5 and 20 gives the 5th of the next month.
                                FVencimiento = FVencimiento.AddMonths(1)
                                Do Until System.DateTime.DaysInMonth(FVencimiento.Year, FVencimiento.Month) >= VtoDiaPago1
                                    FVencimiento = FVencimiento.AddMonths(1)
                                Loop
                                FVencimiento = VtoDiaPago1 & "/" & FVencimiento.Month & "/" & FVencimiento.Year
                            End If
                            ' The no-payment-month shift happens once, after snapping. AddMonths
                            ' clamps the day, so 31/03 with MesNoPago 3 becomes 30/04. A MesNoPago
                            ' of 0 never matches.
                            If FVencimiento.Month = MesNoPago Then
                                FVencimiento = FVencimiento.AddMonths(1)
                            End If
                            Dim FilaNueva = dgVencimientos.Rows.Add
                            dgVencimientos.Rows(FilaNueva).Cells(cNumero.Name).Value = 1
                            dgVencimientos.Rows(FilaNueva).Cells(cFecha.Name).Value = Format(FVencimiento, "dd/MM/yyyy")
                            dgVencimientos.Rows(FilaNueva).Cells(cTotal.Name).Value = TotalVencimiento
                            dgVencimientos.Rows(FilaNueva).Cells(cClase.Name).Value = PrimerVencimiento
                        End If
                    Case 2
                        ' For Tipo 2, Dias is a comma-separated list of day offsets with one
                        ' installment per entry. Each offset is counted from dtFecha, so "30,60"
                        ' gives dtFecha+30 and dtFecha+60. An empty list produces no rows.
                        If VtoDiaPago1 = 0 Then
                            Dim NVtos As Integer = 1
                            Dim CadenaNVto As Integer = 0
                            Dim i2 As Integer = 0
                            Dim ImporteVto As Decimal = 0
                            ' The installment count is one more than the number of commas, so
                            ' "30,60,90" gives 3.
                            For x = 1 To Len(SegundoVencimiento)
                                If Mid(SegundoVencimiento, x, 1) = "," Then
                                    NVtos += 1
                                End If
                            Next
                            For y = 1 To Len(SegundoVencimiento)
                                ' A token ends at a comma or at the last character. The last
                                ' character is not followed by a comma, so it is appended before
                                ' the token is used.
                                If Mid(SegundoVencimiento, y, 1) = "," Or Len(SegundoVencimiento) = y Then
                                    If Len(SegundoVencimiento) = y Then
                                        ' Concatenating an Integer with a digit and converting
                                        ' back accumulates decimal digits: 0 then "3" gives 3,
                                        ' then "0" gives 30. Dias must therefore hold only digits
                                        ' and commas.
                                        CadenaNVto &= CInt(Mid(SegundoVencimiento, y, 1))
                                    End If
                                    Dim FechaVto As Date = FVencimiento.AddDays(CadenaNVto)
                                    ' The final installment gets the total minus every row already
                                    ' in the grid, so it absorbs rounding: 100 over 3 gives 33.33,
                                    ' 33.33 and 33.34. This relies on the grid having been cleared
                                    ' first.
                                    If i2 >= NVtos - 1 Then
                                        ImporteVto = TotalVencimiento
                                        For Each rowVto As DataGridViewRow In dgVencimientos.Rows
                                            If Not rowVto.IsNewRow Then
                                                ImporteVto = ImporteVto - CDec(TextoNumerico(rowVto.Cells(cTotal.Name).Value, "0", , False))
                                            End If
                                        Next
                                    End If
                                    ' Each non-final installment gets an equal share rounded to
                                    ' two decimals, with halves rounded away from zero.
                                    If i2 < NVtos - 1 Then
                                        If FechaVto.Month = MesNoPago Then
                                            FechaVto = FechaVto.AddMonths(1)
                                        End If
                                        Dim FilaNueva = dgVencimientos.Rows.Add
                                        dgVencimientos.Rows(FilaNueva).Cells(cNumero.Name).Value = i2 + 1
                                        dgVencimientos.Rows(FilaNueva).Cells(cFecha.Name).Value = Format(FechaVto, "dd/MM/yyyy")
                                        dgVencimientos.Rows(FilaNueva).Cells(cTotal.Name).Value = Math.Round(TotalVencimiento / NVtos, 2, MidpointRounding.AwayFromZero)
                                        dgVencimientos.Rows(FilaNueva).Cells(cClase.Name).Value = PrimerVencimiento
                                    Else
                                        If FechaVto.Month = MesNoPago Then
                                            FechaVto = FechaVto.AddMonths(1)
                                        End If
                                        Dim FilaNueva = dgVencimientos.Rows.Add
                                        dgVencimientos.Rows(FilaNueva).Cells(cNumero.Name).Value = i2 + 1
                                        dgVencimientos.Rows(FilaNueva).Cells(cFecha.Name).Value = Format(FechaVto, "dd/MM/yyyy")
                                        dgVencimientos.Rows(FilaNueva).Cells(cTotal.Name).Value = ImporteVto
                                        dgVencimientos.Rows(FilaNueva).Cells(cClase.Name).Value = PrimerVencimiento
                                    End If
                                    ' Resets the digit accumulator for the next token. i2 counts
                                    ' the installments already written and gives the row number.
                                    CadenaNVto = 0
                                    i2 += 1
                                Else
                                    CadenaNVto &= CInt(Mid(SegundoVencimiento, y, 1))
                                End If
                            Next
                        Else
                            ' Same installment split as above, but each installment date is
                            ' snapped to the supplier's payment days, as for Tipo 1, before the
                            ' no-payment-month shift.
                            Dim NVtos As Integer = 1
                            Dim CadenaNVto As Integer = 0
                            Dim i2 As Integer = 0
                            Dim ImporteVto As Decimal = 0
                            For x = 1 To Len(SegundoVencimiento)
                                If Mid(SegundoVencimiento, x, 1) = "," Then
                                    NVtos += 1
                                End If
                            Next
                            For y = 1 To Len(SegundoVencimiento)
                                If Mid(SegundoVencimiento, y, 1) = "," Or Len(SegundoVencimiento) = y Then
                                    If Len(SegundoVencimiento) = y Then
                                        CadenaNVto &= CInt(Mid(SegundoVencimiento, y, 1))
                                    End If
                                    Dim FechaVto As Date = FVencimiento.AddDays(CadenaNVto)
                                    ' Here the payment days are compared directly. Payment days of
                                    ' 0 again never match, so the chain falls through to DiaPago1
                                    ' of the next month.
                                    If FechaVto.Day <= VtoDiaPago1 Then
                                        Do Until System.DateTime.DaysInMonth(FechaVto.Year, FechaVto.Month) >= VtoDiaPago1
                                            FechaVto = FechaVto.AddMonths(1)
                                        Loop
                                        FechaVto = VtoDiaPago1 & "/" & FechaVto.Month & "/" & FechaVto.Year
                                    ElseIf FechaVto.Day <= VtoDiaPago2 Then
                                        Do Until System.DateTime.DaysInMonth(FechaVto.Year, FechaVto.Month) >= VtoDiaPago2
                                            FechaVto = FechaVto.AddMonths(1)
                                        Loop
                                        FechaVto = VtoDiaPago2 & "/" & FechaVto.Month & "/" & FechaVto.Year
                                    ElseIf FechaVto.Day <= VtoDiaPago3 Then
                                        Do Until System.DateTime.DaysInMonth(FechaVto.Year, FechaVto.Month) >= VtoDiaPago3
                                            FechaVto = FechaVto.AddMonths(1)
                                        Loop
                                        FechaVto = VtoDiaPago3 & "/" & FechaVto.Month & "/" & FechaVto.Year
                                    Else
                                        FechaVto = FechaVto.AddMonths(1)
                                        Do Until System.DateTime.DaysInMonth(FechaVto.Year, FechaVto.Month) >= VtoDiaPago1
                                            FechaVto = FechaVto.AddMonths(1)
                                        Loop
                                        FechaVto = VtoDiaPago1 & "/" & FechaVto.Month & "/" & FechaVto.Year
                                    End If
                                    If i2 >= NVtos - 1 Then
                                        ImporteVto = TotalVencimiento
                                        For Each rowVto As DataGridViewRow In dgVencimientos.Rows
                                            If Not rowVto.IsNewRow Then
                                                ImporteVto = ImporteVto - CDec(TextoNumerico(rowVto.Cells(cTotal.Name).Value, "0", , False))
                                            End If
                                        Next
                                    End If
                                    If i2 < NVtos - 1 Then
                                        If FechaVto.Month = MesNoPago Then
                                            FechaVto = FechaVto.AddMonths(1)
                                        End If
                                        Dim FilaNueva = dgVencimientos.Rows.Add
                                        dgVencimientos.Rows(FilaNueva).Cells(cNumero.Name).Value = i2 + 1
                                        dgVencimientos.Rows(FilaNueva).Cells(cFecha.Name).Value = Format(FechaVto, "dd/MM/yyyy")
                                        dgVencimientos.Rows(FilaNueva).Cells(cTotal.Name).Value = Math.Round(TotalVencimiento / NVtos, 2, MidpointRounding.AwayFromZero)
                                        dgVencimientos.Rows(FilaNueva).Cells(cClase.Name).Value = PrimerVencimiento
                                    Else
                                        If FechaVto.Month = MesNoPago Then
                                            FechaVto = FechaVto.AddMonths(1)
                                        End If
                                        Dim FilaNueva = dgVencimientos.Rows.Add
                                        dgVencimientos.Rows(FilaNueva).Cells(cNumero.Name).Value = i2 + 1
                                        dgVencimientos.Rows(FilaNueva).Cells(cFecha.Name).Value = Format(FechaVto, "dd/MM/yyyy")
                                        dgVencimientos.Rows(FilaNueva).Cells(cTotal.Name).Value = ImporteVto
                                        dgVencimientos.Rows(FilaNueva).Cells(cClase.Name).Value = PrimerVencimiento
                                    End If
                                    CadenaNVto = 0
                                    i2 += 1
                                Else
                                    ' Builds the offset digit by digit until the next comma or the
                                    ' end of the list.
                                    CadenaNVto &= CInt(Mid(SegundoVencimiento, y, 1))
                                End If
                            Next
                        End If
                End Select
            End If
        End If
        ' Runs even when the grid was left empty, so the label then shows zero.
        TotalVencimientos()
    End Sub

    ''' <summary>
    ''' Sums the total column of every real row; the new-row placeholder is skipped. The result is
    ''' shown with the purchase decimal format so it can be compared with lbTotal.
    ''' </summary>
    Private Sub TotalVencimientos()
        Dim TotalVto As Decimal = 0
        For Each row As DataGridViewRow In dgVencimientos.Rows
            If Not row.IsNewRow Then
                TotalVto += CDec(TextoNumerico(row.Cells(cTotal.Name).Value, "0", , False))
            End If
        Next
        lblTotalVencim.Text = Format(TotalVto, Aplicacion.Decimales.DecimCompra)
    End Sub

    ''' <summary>
    ''' Opens the payment-terms picker modally and reads its results before disposing it.
    ''' </summary>
    Private Sub btnFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim dlg As New dlgFpago
        dlg.Origen = True
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.Ok Then
            ' Setting lbNFPago raises its TextChanged event and regenerates the schedule before
            ' lbFPago shows the new description. Choosing the same code leaves the text unchanged,
            ' so no regeneration happens.
            lbNFPago.Text = dlg.FPago
            lbFPago.Text = dlg.Descripcion
        End If
        dlg.Dispose()
    End Sub

    Private Sub dgVencimientos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellContentClick

    End Sub

    ''' <summary>
    ''' Detaches the formatting handler added in EditingControlShowing. The grid reuses its editing
    ''' control, so without this the handler would stay attached and stack up. Then the total is
    ''' refreshed after the edit.
    ''' </summary>
    Private Sub dgVencimientos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellEndEdit
        If Not TextodgVencimientos Is Nothing Then
            RemoveHandler TextodgVencimientos.TextChanged, AddressOf TextodgTextoVencimientos_TextChanged
        End If
        TotalVencimientos()
    End Sub
    ''' <summary>
    ''' Formats the text being typed into a total cell as an amount.
    ''' </summary>
    Private Sub TextodgTextoVencimientos_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, TipoCeldadgCompra.Importe)
    End Sub

    ''' <summary>
    ''' Attaches amount formatting only when the edited cell's column, taken from the first selected
    ''' cell, is the total column.
    ''' </summary>
    Private Sub dgVencimientos_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgVencimientos.EditingControlShowing
        If dgVencimientos.SelectedCells.Count > 0 Then
            If dgVencimientos.Columns(dgVencimientos.SelectedCells(0).ColumnIndex).Name = cTotal.Name Then
                TextodgVencimientos = e.Control
                AddHandler TextodgVencimientos.TextChanged, AddressOf TextodgTextoVencimientos_TextChanged
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks the row with an error when its total is not numeric but does not set e.Cancel, so the
    ''' user can still leave the row. Negative row indexes are ignored.
    ''' </summary>
    Private Sub dgVencimientos_RowValidating(sender As System.Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgVencimientos.RowValidating
        If Not e.RowIndex < 0 Then
            If IsNumeric(dgVencimientos.Rows(e.RowIndex).Cells(cTotal.Name).Value) = False Then
                dgVencimientos.Rows(e.RowIndex).ErrorText = "El importe total del vencimiento no puede estar en blanco"
            Else
                dgVencimientos.Rows(e.RowIndex).ErrorText = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a manual row only when txtNProveedor matches a supplier. The row is numbered from its
    ''' grid position and dated dtFecha with a zero total, so the label does not change until the
    ''' amount is edited.
    ''' </summary>
    Private Sub btnAñadirVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirVto.Click
        Dim datSet As New DataSet
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", datSet)
        If datSet.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor válido" + lblNombre.Text, MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim FilaNueva = dgVencimientos.Rows.Add
        dgVencimientos.Rows(FilaNueva).Cells(cNumero.Name).Value = FilaNueva + 1
        dgVencimientos.Rows(FilaNueva).Cells(cFecha.Name).Value = Format(dtFecha.Value, "dd/MM/yyyy")
        dgVencimientos.Rows(FilaNueva).Cells(cTotal.Name).Value = 0
        dgVencimientos.Rows(FilaNueva).Cells(cClase.Name).Value = "Contado"
        TotalVencimientos()
    End Sub

    ''' <summary>
    ''' Deletes the selected schedule rows after the same supplier check and a confirmation, then
    ''' renumbers and re-totals.
    ''' </summary>
    Private Sub btnEliminarVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarVto.Click
        Dim datSet As New DataSet
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", datSet)
        If datSet.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor válido" + lblNombre.Text, MsgBoxStyle.Information)
            Exit Sub
        End If
        If dgVencimientos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            If MsgBox("¿Está seguro de eliminar el vencimiento actual?", MsgBoxStyle.Information + vbYesNo) = MsgBoxResult.Yes Then
                ' Always takes the first selected row, and each removal shrinks the selection. The
                ' new-row placeholder cannot be removed, so it is deselected instead; otherwise
                ' the loop would never end.
                Do While dgVencimientos.SelectedRows.Count > 0
                    If Not dgVencimientos.SelectedRows(0).IsNewRow Then
                        dgVencimientos.Rows.Remove(dgVencimientos.SelectedRows(0))
                    Else
                        dgVencimientos.SelectedRows(0).Selected = False
                    End If
                Loop
                ' Renumbers the remaining rows consecutively from 1 so the numbering has no gaps
                ' after deletion.
                For Each row As DataGridViewRow In dgVencimientos.Rows
                    row.Cells(cNumero.Name).Value = row.Index + 1
                Next
                TotalVencimientos()
            End If
        End If

    End Sub


    ''' <summary>
    ''' Any change of payment code rebuilds the schedule, discarding rows added or edited by hand.
    ''' </summary>
    Private Sub lbNFPago_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNFPago.TextChanged
        GenerarVencimientos()
    End Sub

    ''' <summary>
    ''' Takes effect only when chValorado is checked. It then shows or hides the discount column of
    ''' dgConceptos and recalculates the amounts.
    ''' </summary>
    Private Sub chDescuento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDescuento.CheckedChanged
        If chValorado.Checked Then
            If Not chDescuento.Checked Then
                dgConceptos.Columns(cDto.Name).Visible = False
            Else
                dgConceptos.Columns(cDto.Name).Visible = True
            End If
            CalculaImporte()
        End If
    End Sub
    ''' <summary>
    ''' The document code is updated first, then the schedule is rebuilt from the new date.
    ''' </summary>
    Private Sub dtFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFecha.ValueChanged
        ActualizarCodigoAlbaran()
        GenerarVencimientos()
    End Sub


    ''' <summary>
    ''' Formats the supplier number as it is typed. A supplier change alone does not regenerate the
    ''' schedule.
    ''' </summary>
    Private Sub txtNProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNProveedor.TextChanged
        FormatoTextBox(sender, TipoCeldaDatGridCliente.numero)
    End Sub

End Class
