' Builds and maintains the payment schedule of an incoming delivery note in the dgVencimientos
' grid. GenerarVencimientos reads the supplier's payment days and excluded month, and the selected
' payment method's type and day list. It then fills the grid with one or more dated instalments
' that add up to the note total. The rebuild runs whenever the payment method code or the note
' date changes. The grid handlers let the user add, delete or edit instalments, and
' TotalVencimientos refreshes the running sum after each change.
Imports GestionComercial.ModuloComun

Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole schedule from scratch. It leaves the grid untouched and returns early if
    ''' the supplier number matches no row in Proveedores. Otherwise every existing instalment is
    ''' discarded, including manual edits, so callers should expect user changes to be lost.
    ''' </summary>
    Private Sub GenerarVencimientos()

        'Genera los vencimientos en base a la Forma de pago
        'Ordinario o Rappel

        'Mantiene la Fecha Inicial del Primer Vencimiento
        'si Dia de Pago1 es 0 los siguientes vencimientos se suman a la fecha del primer pago

        Dim Clase As String
        ' Holds the Tipo column of the payment method: 0 gives one instalment on a fixed date, 1
        ' gives one instalment a number of days later, and 2 gives one instalment per
        ' comma-separated day count.
        Dim TipoVto As Integer

        ' The three payment days are days of the month on which the supplier is paid. A due date
        ' is snapped forward to the first of them that is not earlier than its day. MesNoPago is a
        ' month number; a due date that falls in it is pushed one month later.
        Dim DiaPago1, DiaPago2, DiaPago3, MesNoPago As Integer
        Dim DtsProveedor, DtsFPago As New DataSet

        ' Commits any cell still being edited, so the grid is not in edit mode when its rows are
        ' cleared below.
        dgVencimientos.EndEdit()

        ' Apostrophes are doubled so the supplier number can sit inside the SQL string literal.
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", DtsProveedor)
        If DtsProveedor.Tables(0).Rows.Count > 0 Then
            DiaPago1 = ExtraeCampo(DtsProveedor.Tables(0).Rows(0)("DiaPago1"), 0, "dd/MM/yy")
            DiaPago2 = ExtraeCampo(DtsProveedor.Tables(0).Rows(0)("DiaPago2"), 0, "dd/MM/yy")
            DiaPago3 = ExtraeCampo(DtsProveedor.Tables(0).Rows(0)("DiaPago3"), 0, "dd/MM/yy")
            MesNoPago = ExtraeCampo(DtsProveedor.Tables(0).Rows(0)("mesNoPago"), 0, "dd/MM/yy")
        Else
            ' Leaving here skips the final TotalVencimientos call, so the displayed total keeps
            ' its previous value.
            Exit Sub
        End If

        Dim FPago As Integer

        ' Because the grid is emptied here, the remainder sums further down only ever see
        ' instalments added in this same run.
        dgVencimientos.Rows.Clear()

        ' The branch is chosen by the combo box position, while the method details are looked up
        ' by the code in lbNFPago. Index 0 always produces a single cash instalment.
        FPago = cbFormaPago.SelectedIndex

        Dim ImporteTotal As Decimal
        Dim Dias As String
        Dim Desde As DateTime
        ' The amount to split is parsed from the total label, so the schedule follows whatever
        ' total is currently displayed.
        ImporteTotal = CDec(TextoNumerico(lbTotal.Text, "0", -1, False))
        Desde = dtFecha.Value

        ' The CASE turns the stored Clase code into the text shown in the grid's class column.
        ' Codes outside 0 to 4 come back as NULL.
        ConsultaSQL("SELECT Tipo, Dias,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase FROM FormasPago WHERE CPago = '" & Replace(lbNFPago.Text, "'", "''") & "' ", DtsFPago)

        ' When a non-zero method code matches no FormasPago row, nothing is generated, and the
        ' schedule stays empty with a total of 0.
        If DtsFPago.Tables(0).Rows.Count > 0 Or cbFormaPago.SelectedIndex = 0 Then
            ' Each pass overwrites the three variables, so only the values of the last row
            ' returned are used.
            For Each dr As DataRow In DtsFPago.Tables(0).Rows
                TipoVto = ExtraeCampo(dr("Tipo"), 0, "dd/MM/yy")
                Dias = ExtraeCampo(dr("Dias"), "", "dd/MM/yy")
                Clase = ExtraeCampo(dr("Clase"), "", "dd/MM/yy")

            Next

            ' *****************************************************************************
            ' Generación de Vencimientos
            ' *****************************************************************************
            Dim FilaVencimiento As Integer

            ' Cash payment: one instalment for the whole amount, dated on the note date, with no
            ' payment-day or excluded-month adjustment.
            If FPago = 0 Then
                FilaVencimiento = dgVencimientos.Rows.Add()

                dgVencimientos.Rows(FilaVencimiento).Cells(cNumero.Name).Value = 1
                dgVencimientos.Rows(FilaVencimiento).Cells(cFecha.Name).Value = Format(Desde, "dd/MM/yyyy")
                dgVencimientos.Rows(FilaVencimiento).Cells(cTotal.Name).Value = ImporteTotal
                dgVencimientos.Rows(FilaVencimiento).Cells(cClase.Name).Value = "Contado"

            Else

                Select Case TipoVto

                    Case 0  'Fechas Fijas
                        ' AddMonths keeps the day where possible and clamps it to the end of a
                        ' shorter month, e.g. 31 January becomes 28 or 29 February.
                        If Desde.Month = MesNoPago Then
                            Desde = Desde.AddMonths(1)
                        End If
                        FilaVencimiento = dgVencimientos.Rows.Add()

                        dgVencimientos.Rows(FilaVencimiento).Cells(cNumero.Name).Value = 1
                        dgVencimientos.Rows(FilaVencimiento).Cells(cFecha.Name).Value = Format(Desde, "dd/MM/yyyy")
                        dgVencimientos.Rows(FilaVencimiento).Cells(cTotal.Name).Value = ImporteTotal
                        dgVencimientos.Rows(FilaVencimiento).Cells(cClase.Name).Value = Clase

                    Case 1  'Dias

                        ' With no first payment day configured, the due date is simply the note
                        ' date plus Dias, with no snapping to payment days.
                        If DiaPago1 = 0 Then
                            Dim NFecha As DateTime
                            NFecha = Desde.AddDays(CInt(TextoNumerico(Dias, "0", -1, False)))
                            If NFecha.Month = MesNoPago Then
                                NFecha = NFecha.AddMonths(1)
                            End If

                            FilaVencimiento = dgVencimientos.Rows.Add()

                            dgVencimientos.Rows(FilaVencimiento).Cells(cNumero.Name).Value = 1
                            dgVencimientos.Rows(FilaVencimiento).Cells(cFecha.Name).Value = Format(NFecha, "dd/MM/yyyy")
                            dgVencimientos.Rows(FilaVencimiento).Cells(cTotal.Name).Value = ImporteTotal
                            dgVencimientos.Rows(FilaVencimiento).Cells(cClase.Name).Value = Clase
                        Else
                            ' Worked example with DiaPago1=10, DiaPago2=25, DiaPago3=0, note date
                            ' 1 March and Dias=30. The date becomes 31 March, which is later than
                            ' 10, 25 and 0, so it takes the last branch. AddMonths gives 30 April,
                            ' and the day is set to 10, giving 10 April. A payment day of 0 is
                            ' never matched, because a day is never 0 or less.
                            Desde = Desde.AddDays(CInt(TextoNumerico(Dias, "0", -1, False)))
                            'Dia Vencimiento 1

                            If Desde.Day <= CInt(TextoNumerico(DiaPago1, "0", -1, False)) Then
                                ' Skips months too short to hold the payment day. For example, day
                                ' 31 in April moves to May, so the snapped date is 31 May.
                                While DateTime.DaysInMonth(Desde.Year, Desde.Month) < DiaPago1
                                    Desde = Desde.AddMonths(1)
                                End While
                                ' The date is assembled as day/month/year text and converted
                                ' implicitly. The current culture must therefore read it in
                                ' day/month/year order.
                                Desde = DiaPago1 & "/" & Desde.Month & "/" & Desde.Year
                            ElseIf Desde.Day <= CInt(TextoNumerico(DiaPago2, "0", -1, False)) Then
                                While DateTime.DaysInMonth(Desde.Year, Desde.Month) < DiaPago2
                                    Desde = Desde.AddMonths(1)
                                End While
                                Desde = DiaPago2 & "/" & Desde.Month & "/" & Desde.Year
                            ElseIf Desde.Day <= CInt(TextoNumerico(DiaPago3, "0", -1, False)) Then
                                While DateTime.DaysInMonth(Desde.Year, Desde.Month) < DiaPago3
                                    Desde = Desde.AddMonths(1)
                                End While
                                Desde = DiaPago3 & "/" & Desde.Month & "/" & Desde.Year
                            Else
                                ' Past the last payment day of the month, the instalment moves to
                                ' the first payment day of the following month.
                                Desde = Desde.AddMonths(1)
                                While DateTime.DaysInMonth(Desde.Year, Desde.Month) < DiaPago1
                                    Desde = Desde.AddMonths(1)
                                End While
                                Desde = DiaPago1 & "/" & Desde.Month & "/" & Desde.Year
                            End If
                            ' The excluded-month shift is applied after snapping, so the result
                            ' can land on a day that is not a payment day.
                            If Desde.Month = MesNoPago Then
                                Desde = Desde.AddMonths(1)
                            End If
                            FilaVencimiento = dgVencimientos.Rows.Add()

                            dgVencimientos.Rows(FilaVencimiento).Cells(cNumero.Name).Value = 1
                            dgVencimientos.Rows(FilaVencimiento).Cells(cFecha.Name).Value = Format(Desde, "dd/MM/yyyy")
                            dgVencimientos.Rows(FilaVencimiento).Cells(cTotal.Name).Value = ImporteTotal
                            dgVencimientos.Rows(FilaVencimiento).Cells(cClase.Name).Value = Clase
                        End If
                    Case 2  'Primeros y Segundos

                        Dim Pos As Integer
                        Dim StrDias As Integer
                        Dim ImpVto As Decimal
                        Dim Vencimiento As Integer
                        Dim NumVtos As Integer
                        Dim UltInsV As Integer
                        ' Without payment days, each instalment is the note date plus its own day
                        ' count. The amounts are split evenly, and the last instalment absorbs the
                        ' rounding.
                        If DiaPago1 = 0 Then
                            NumVtos = 1
                            StrDias = 0
                            Vencimiento = 0
                            ImpVto = 0

                            ' Counts the instalments as commas plus one, so "30,60,90" gives 3.
                            For Pos = 1 To Len(Dias)
                                If Mid(Dias, Pos, 1) = "," Then
                                    NumVtos = NumVtos + 1
                                End If
                            Next
                            For Pos = 1 To Len(Dias)
                                ' Parses the day list one character at a time. StrDias is an
                                ' Integer, so appending a digit through string concatenation
                                ' builds the number: "0"&"3" gives 3, then "3"&"0" gives 30. A
                                ' comma, or the last character, closes the current number. For
                                ' "30,60", instalments are created at 30 and at 60 days.
                                If Mid(Dias, Pos, 1) = "," Or Len(Dias) = Pos Then
                                    If Len(Dias) = Pos Then
                                        StrDias = StrDias & CInt(Mid(Dias, Pos, 1))
                                    End If
                                    Dim NFecha As DateTime
                                    ' Every offset is counted from the note date, not from the
                                    ' previous instalment.
                                    NFecha = Desde.AddDays(StrDias)

                                    ' The last instalment takes the total minus whatever the rows
                                    ' already added hold. The new-row placeholder is excluded from
                                    ' this sum.
                                    If Vencimiento >= NumVtos - 1 Then 'Copio el resto del Nro de Vto
                                        ImpVto = ImporteTotal
                                        For Each Fila As DataGridViewRow In dgVencimientos.Rows
                                            If Not Fila.IsNewRow Then
                                                ImpVto = ImpVto - CDec(TextoNumerico(Fila.Cells(cTotal.Name).Value, "0", -1, False))
                                            End If
                                        Next
                                    End If

                                    If Vencimiento < NumVtos - 1 Then
                                        If NFecha.Month = MesNoPago Then
                                            NFecha = NFecha.AddMonths(1)
                                        End If
                                        UltInsV = dgVencimientos.Rows.Add()
                                        dgVencimientos.Rows(UltInsV).Cells(cNumero.Name).Value = Vencimiento + 1
                                        dgVencimientos.Rows(UltInsV).Cells(cFecha.Name).Value = Format(NFecha, "dd/MM/yyyy")
                                        ' Worked example: a total of 100 over 3 instalments gives
                                        ' 33.33 and 33.33, and the last one receives 100 - 66.66 =
                                        ' 33.34, so the schedule sums exactly to the total.
                                        dgVencimientos.Rows(UltInsV).Cells(cTotal.Name).Value = Math.Round(ImporteTotal / NumVtos, 2, MidpointRounding.AwayFromZero)
                                        dgVencimientos.Rows(UltInsV).Cells(cClase.Name).Value = Clase
                                    Else
                                        If NFecha.Month = MesNoPago Then
                                            NFecha = NFecha.AddMonths(1)
                                        End If
                                        UltInsV = dgVencimientos.Rows.Add()
                                        dgVencimientos.Rows(UltInsV).Cells(cNumero.Name).Value = Vencimiento + 1
                                        dgVencimientos.Rows(UltInsV).Cells(cFecha.Name).Value = Format(NFecha, "dd/MM/yyyy")
                                        dgVencimientos.Rows(UltInsV).Cells(cTotal.Name).Value = ImpVto
                                        dgVencimientos.Rows(UltInsV).Cells(cClase.Name).Value = Clase
                                    End If
                                    ' Resets the accumulator so the next number in the list starts
                                    ' from zero.
                                    StrDias = 0
                                    Vencimiento = Vencimiento + 1
                                Else
                                    StrDias = StrDias & CInt(Mid(Dias, Pos, 1))
                                End If
                            Next

                        Else

                            ' Same parsing and amount split as above, but each due date is snapped
                            ' to the supplier's payment days in the same way as the
                            ' single-instalment Dias case.
                            NumVtos = 1
                            StrDias = 0
                            Vencimiento = 0
                            ImpVto = 0
                            For Pos = 1 To Len(Dias)
                                If Mid(Dias, Pos, 1) = "," Then
                                    NumVtos = NumVtos + 1
                                End If
                            Next
                            For Pos = 1 To Len(Dias)
                                If Mid(Dias, Pos, 1) = "," Or Len(Dias) = Pos Then
                                    If Len(Dias) = Pos Then
                                        StrDias = StrDias & CInt(Mid(Dias, Pos, 1))
                                    End If
                                    Dim NFecha As DateTime
                                    ' Snapping is applied separately to each instalment. Two
                                    ' offsets can therefore land on the same payment day, e.g. 5
                                    ' and 8 days from the 1st both become day 10 when DiaPago1 is
                                    ' 10.
                                    NFecha = Desde.AddDays(StrDias)

                                    'Calculamos los vencimientos en base a las Fechas de Pago
                                    If NFecha.Day <= DiaPago1 Then
                                        While DateTime.DaysInMonth(NFecha.Year, NFecha.Month) < DiaPago1
                                            NFecha = NFecha.AddMonths(1)
                                        End While
                                        NFecha = DiaPago1 & "/" & NFecha.Month & "/" & NFecha.Year
                                    ElseIf NFecha.Day <= DiaPago2 Then
                                        While DateTime.DaysInMonth(NFecha.Year, NFecha.Month) < DiaPago2
                                            NFecha = NFecha.AddMonths(1)
                                        End While
                                        NFecha = DiaPago2 & "/" & NFecha.Month & "/" & NFecha.Year
                                    ElseIf NFecha.Day <= DiaPago3 Then
                                        While DateTime.DaysInMonth(NFecha.Year, NFecha.Month) < DiaPago3
                                            NFecha = NFecha.AddMonths(1)

                                        End While
                                        NFecha = DiaPago3 & "/" & NFecha.Month & "/" & NFecha.Year
                                    Else
                                        NFecha = NFecha.AddMonths(1)
                                        While DateTime.DaysInMonth(NFecha.Year, NFecha.Month) < DiaPago1
                                            NFecha = NFecha.AddMonths(1)
                                        End While
                                        NFecha = DiaPago1 & "/" & NFecha.Month & "/" & NFecha.Year
                                    End If

                                    ' The remainder is computed from the grid rows, as in the
                                    ' branch without payment days, so the rounding difference
                                    ' always goes to the last instalment.
                                    If Vencimiento >= NumVtos - 1 Then 'Copio el resto del Nro de Vto
                                        ImpVto = ImporteTotal
                                        For Each Fila As DataGridViewRow In dgVencimientos.Rows
                                            If Not Fila.IsNewRow Then
                                                ImpVto = ImpVto - CDec(TextoNumerico(Fila.Cells(cTotal.Name).Value, "0", -1, False))
                                            End If
                                        Next
                                    End If

                                    If Vencimiento < NumVtos - 1 Then
                                        If NFecha.Month = MesNoPago Then
                                            NFecha = NFecha.AddMonths(1)
                                        End If
                                        UltInsV = dgVencimientos.Rows.Add()
                                        dgVencimientos.Rows(UltInsV).Cells(cNumero.Name).Value = Vencimiento + 1
                                        dgVencimientos.Rows(UltInsV).Cells(cFecha.Name).Value = Format(NFecha, "dd/MM/yyyy")
                                        dgVencimientos.Rows(UltInsV).Cells(cTotal.Name).Value = Math.Round(ImporteTotal / NumVtos, 2, MidpointRounding.AwayFromZero)
                                        dgVencimientos.Rows(UltInsV).Cells(cClase.Name).Value = Clase
                                    Else
                                        If NFecha.Month = MesNoPago Then
                                            NFecha = NFecha.AddMonths(1)
                                        End If
                                        UltInsV = dgVencimientos.Rows.Add()
                                        dgVencimientos.Rows(UltInsV).Cells(cNumero.Name).Value = Vencimiento + 1
                                        dgVencimientos.Rows(UltInsV).Cells(cFecha.Name).Value = Format(NFecha, "dd/MM/yyyy")
                                        dgVencimientos.Rows(UltInsV).Cells(cTotal.Name).Value = ImpVto
                                        dgVencimientos.Rows(UltInsV).Cells(cClase.Name).Value = Clase
                                    End If

                                    StrDias = 0
                                    Vencimiento = Vencimiento + 1
                                Else
                                    StrDias = StrDias & CInt(Mid(Dias, Pos, 1))
                                End If
                            Next

                        End If
                End Select
            End If
        End If
        ' Runs on every path that reaches the end, including the one where no instalments were
        ' generated, so the label always matches the grid afterwards.
        TotalVencimientos()
    End Sub


    ''' <summary>
    ''' Sums the amount column of all real rows, skipping the empty row kept for new input. Cells
    ''' that TextoNumerico cannot read count as its "0" fallback.
    ''' </summary>
    Private Sub TotalVencimientos()
        Dim Vto As Decimal
        For Each fila As DataGridViewRow In dgVencimientos.Rows
            If Not fila.IsNewRow Then
                Vto = Vto + CDec(TextoNumerico(fila.Cells(cTotal.Name).Value, "0", -1, False))
            End If
        Next
        ' Displays the sum with the purchase decimal format from the application settings.
        lblTotalVencim.Text = Format(Vto, Aplicacion.Decimales.DecimCompra)
    End Sub


    ''' <summary>
    ''' Lets the user pick a payment method in a modal dialog. Origen is set to True before it is
    ''' shown.
    ''' </summary>
    Private Sub btnFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim Fpago As New dlgFpago
        Fpago.Origen = True ' Si viene de albaranesEntrada, Presupuestos...

        Fpago.Owner = Me
        Fpago.ShowDialog()
        If Fpago.Ok Then
            ' Assigning the code raises lbNFPago_TextChanged, which regenerates the schedule. The
            ' description label is updated only after that rebuild.
            lbNFPago.Text = Fpago.FPago
            lbFPago.Text = Fpago.Descripcion
        End If
        ' Forms shown with ShowDialog are not disposed when closed, so the dialog is released here
        ' once its results have been read.
        Fpago.Dispose()
    End Sub


    Private Sub dgVencimientos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellContentClick

    End Sub

    ''' <summary>
    ''' Detaches the formatting handler that was added when editing of the amount column began. The
    ''' grid reuses its editing textbox, so a handler left attached would keep formatting other
    ''' cells and would pile up on later edits.
    ''' </summary>
    Private Sub dgVencimientos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellEndEdit
        If Not TextodgVencimientos Is Nothing Then
            RemoveHandler TextodgVencimientos.TextChanged, AddressOf TextodgVencimientos_TextChanged
        End If
        TotalVencimientos()
    End Sub

    Private Sub TextodgVencimientos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Applies the shared textbox formatting to the amount while it is being typed.
        FormatoTextBox(sender, 6)
    End Sub


    ''' <summary>
    ''' The column is taken from the first selected cell. Only the amount column gets the formatter,
    ''' and the editing control is stored so CellEndEdit can remove the handler again.
    ''' </summary>
    Private Sub dgVencimientos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgVencimientos.EditingControlShowing
        If dgVencimientos.SelectedCells.Count > 0 Then
            If dgVencimientos.Columns(dgVencimientos.SelectedCells(0).ColumnIndex).Name = cTotal.Name Then
                TextodgVencimientos = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler TextodgVencimientos.TextChanged, AddressOf TextodgVencimientos_TextChanged
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks a row whose amount is not numeric with an error icon. The event is not cancelled, so
    ''' the user can still leave the row.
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
    ''' Adds one manual cash instalment for 0 on the note date, but only when the supplier number
    ''' exists in Proveedores. The user then types its amount.
    ''' </summary>
    Private Sub btnAñadirVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirVto.Click
        'Comprobamos que haya un proveedor seleccionado:
        Dim DtsProveedor As New DataSet
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", DtsProveedor)

        If DtsProveedor.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor válido" & lblNombre.Text, MsgBoxStyle.Information)
        Else
            Dim FilaVencimiento As Integer
            FilaVencimiento = dgVencimientos.Rows.Add()
            ' The instalment number is the grid's row count taken right after the row is added.
            dgVencimientos.Rows(FilaVencimiento).Cells(cNumero.Name).Value = dgVencimientos.Rows.Count
            dgVencimientos.Rows(FilaVencimiento).Cells(cFecha.Name).Value = Format(dtFecha.Value, "dd/MM/yyyy")
            dgVencimientos.Rows(FilaVencimiento).Cells(cTotal.Name).Value = 0
            dgVencimientos.Rows(FilaVencimiento).Cells(cClase.Name).Value = "Contado"
            TotalVencimientos()
        End If
    End Sub


    ''' <summary>
    ''' Deletes the selected instalments after a single confirmation, and then renumbers the rest.
    ''' </summary>
    Private Sub btnEliminarVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarVto.Click
        'Comprobamos que haya un proveedor seleccionado:
        Dim DtsProveedor As New DataSet
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", DtsProveedor)

        If DtsProveedor.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor válido" & lblNombre.Text, MsgBoxStyle.Information)
        Else
            If dgVencimientos.SelectedRows.Count = 0 Then
                MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Else
                If MsgBox("¿Está seguro de eliminar el vencimiento actual?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                    ' The placeholder row for new input cannot be removed, so it is deselected
                    ' instead. Without that, SelectedRows would never empty and the loop would not
                    ' end.
                    While dgVencimientos.SelectedRows.Count > 0
                        If Not dgVencimientos.SelectedRows(0).IsNewRow Then
                            dgVencimientos.Rows.Remove(dgVencimientos.SelectedRows(0))
                        Else
                            dgVencimientos.SelectedRows(0).Selected = False
                        End If
                    End While

                    ' Renumbers every row from 1 in its current order, so the numbers stay
                    ' consecutive after a deletion.
                    For Each fila As DataGridViewRow In dgVencimientos.Rows
                        fila.Cells(cNumero.Name).Value = fila.Index + 1
                    Next
                    TotalVencimientos()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Any change to the payment method code, whether from the dialog or from elsewhere, rebuilds
    ''' the schedule and discards manual instalments.
    ''' </summary>
    Private Sub lbNFPago_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbNFPago.TextChanged
        GenerarVencimientos()
    End Sub

    ''' <summary>
    ''' The discount column is toggled and the amounts recalculated only when chValorado is checked.
    ''' Otherwise the change has no effect.
    ''' </summary>
    Private Sub chDescuento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDescuento.CheckedChanged
        If Not chValorado.Checked Then
        Else
            If chDescuento.Checked Then
                dgConceptos.Columns(cDto.Name).Visible = True
            Else
                dgConceptos.Columns(cDto.Name).Visible = False
            End If
            CalculaImporte()
        End If
    End Sub

    ''' <summary>
    ''' The note date feeds both the note code and the start date of every instalment, so both are
    ''' refreshed. Changing the date therefore also discards manual instalments.
    ''' </summary>
    Private Sub dtFecha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFecha.ValueChanged
        ActualizarCodigoAlbaran()
        GenerarVencimientos()

    End Sub

    ''' <summary>
    ''' Only reformats the supplier number as it is typed. The schedule is not regenerated on this
    ''' change.
    ''' </summary>
    Private Sub txtNProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNProveedor.TextChanged
        FormatoTextBox(sender, 1)
    End Sub


End Class
