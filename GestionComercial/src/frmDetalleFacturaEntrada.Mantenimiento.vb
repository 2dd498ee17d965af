' Fills the incoming-invoice detail form's lookup combos, switches the form between viewing and
' editing, resets it for a new invoice and builds the payment schedule. CargarCombos runs the
' lookup queries through ConsultaSQL and ends by loading the operation-type combo. The button
' handlers pass control to Nuevo, Modificar, Guardar and Cancelar, while Habilitar and Bloquear
' decide which controls and buttons are live. GenerarVencimientos reads the supplier's payment
' days and excluded month plus the chosen payment method, rebuilds dgVencimientos from the amount
' in lbTotal and finishes with TotalVencimientos. Form-level state such as editando, modificando,
' NFacturaAnt, indiceSerie, Importe and ImporteTotal is written here.
Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form

#Region "FUNCIONES DEL MANTENIMIENTO"

    ''' <summary>
    ''' Fills the VAT, expense-type and withholding lists from their tables, then the operation-type
    ''' combo; items are appended with Items.Add, so calling this twice would duplicate the entries.
    ''' </summary>
    Private Sub CargarCombos()
        Dim ds As New DataSet
        Dim dsfpago As New DataSet

        'carga la columna tipo de iva de facturas entrada
        '----------------------------------------------
        ConsultaSQL("SELECT * FROM TiposIVA ORDER BY Predefinido DESC, NIVA", ds)
        ' Each VAT type goes both to the concepts grid column and to the standalone combo, and
        ' because the query sorts Predefinido descending the predefined type is listed first.
        For Each dr As DataRow In ds.Tables(0).Rows
            cTipoIva.Items.Add(dr!Nombre)
            'Para que aparezca en el combob de dgflavbles
            cbTipoIVA.Items.Add(dr!Nombre)
        Next
        'siempre aparece seleccionado el predeterminado
        If cTipoIva.Items.Count > 0 Then
            ' NullValue makes empty grid cells show the first listed type, the same one the combo
            ' selects at index 0.
            cTipoIva.DefaultCellStyle.NullValue = cTipoIva.Items(0)
            cbTipoIVA.SelectedIndex = 0
        End If
        'TIPO DE GASTO DE FACTURAS DE ENTRADA
        '------------------------------------
        cbTipoGasto.Items.Add(" - Ninguno - ")
        ConsultaSQL("SELECT * FROM TiposGastos ORDER BY Codigo", ds)
        For Each dr As DataRow In ds.Tables(0).Rows
            cbTipoGasto.Items.Add(dr!Nombre)
            cTipoGasto.Items.Add(dr!Nombre)
        Next
        If cTipoGasto.Items.Count > 0 Then
            ' The grid column gets no "Ninguno" entry, so its blank-cell default is the first
            ' expense type by Codigo, while the standalone combo below defaults to its " - Ninguno
            ' - " placeholder.
            cTipoGasto.DefaultCellStyle.NullValue = cTipoGasto.Items(0)
        End If
        cbTipoGasto.SelectedIndex = 0

        'TIPOS DE RETENCION
        '------------------
        ConsultaSQL("SELECT * FROM TiposRetencion ORDER BY NRetencion", ds)
        ' The "<NINGUNO>" placeholder is added first, so index 0 means no withholding and the
        ' count check that follows is always true.
        cbTipoRetencion.Items.Add("<NINGUNO>")
        For Each dr As DataRow In ds.Tables(0).Rows
            cbTipoRetencion.Items.Add(dr!Nombre)
        Next
        If cbTipoRetencion.Items.Count > 0 Then
            ' A separate DataSet looks up the predefined withholding; when one exists its name is
            ' selected, otherwise the placeholder at index 0 stays selected.
            ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", dsfpago)
            If dsfpago.Tables(0).Rows.Count > 0 Then
                ' Setting Text selects the item whose name matches, with "<NINGUNO>" passed to
                ' ExtraeCampo as the fallback value.
                cbTipoRetencion.Text = ExtraeCampo(dsfpago.Tables(0).Rows(0)!Nombre, "<NINGUNO>", "dd/MM/yy")
            Else
                cbTipoRetencion.SelectedIndex = 0
            End If
        End If
        CargarComboTiposOperacion()
    End Sub


    ''' <summary>
    ''' Binds the operation-type combo to a table whose first UNION part is a "&lt;NINGUNO&gt;" row
    ''' with an empty NTipoOperacion, so SelectedValue is an empty string when no operation type
    ''' applies.
    ''' </summary>
    Private Sub CargarComboTiposOperacion()
        Dim dt As New DataTable
        ' CARGA DE COMBO TIPO DESCLARACION 
        ConsultaSQL("SELECT  '<NINGUNO>' AS TipoOperacion,'' as NTipoOperacion UNION ALL  SELECT TipoOperacion,NTipoOperacion FROM TiposOperacion ORDER BY TipoOperacion", dt, -1)
        ' Display and value members are set before DataSource so the binding uses them as soon as
        ' the data arrives.
        cbTipoOperacion.ValueMember = "NTipoOperacion"
        cbTipoOperacion.DisplayMember = "TipoOperacion"
        cbTipoOperacion.DataSource = dt
        ' The ORDER BY applies to the whole UNION, so the placeholder row is sorted along with the
        ' real types and index 0 is whichever TipoOperacion sorts first.
        cbTipoOperacion.SelectedIndex = 0
    End Sub


    Private Sub frmDetalleFacturaEntrada_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Hides the title-bar control box on every resize, including the first layout, so the
        ' system menu and caption buttons stay hidden whatever size the form takes.
        ControlBox = False
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo(sender, e)
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' EndEdit commits any cell still being edited in both grids, so Guardar reads the typed
        ' values rather than the last committed ones.
        dgConceptos.EndEdit()
        dgVencimientos.EndEdit()
        Guardar(sender, e)
    End Sub
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar(sender, e)
    End Sub

    ''' <summary>
    ''' Switches the data-entry controls between editable and read-only together with the editando
    ''' flag; Bloquear does the matching job for the action buttons.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)

        GroupBox1.Enabled = activo
        GroupBox3.Enabled = activo
        gbCuentaBancaria.Enabled = activo
        editando = activo
        dgConceptos.ReadOnly = Not activo
        If activo Then
            ' In edit mode single cells can be selected and edited; in view mode a click selects
            ' the whole row.
            dgConceptos.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            dgConceptos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If
        cCuotaIva2.ReadOnly = Not activo
        dgVencimientos.Enabled = activo
        btnAñadirArticulo.Enabled = activo
        btnEliminarArticulo.Enabled = activo
        btnBuscarArticulo.Enabled = activo
        cbTipoIVA.Enabled = activo
        gbFormaPago.Enabled = activo
        gbVencimientos.Enabled = activo
        frResumen.Enabled = activo
    End Sub

    ''' <summary>
    ''' Bloquear(True) is the editing state, where only Guardar and Cancelar are usable;
    ''' Bloquear(False) brings back Nuevo, Modificar and Cerrar and disables the other two.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
    End Sub

    ''' <summary>
    ''' Resets header fields, totals and grids for a blank invoice and clears modificando,
    ''' NFacturaAnt and indiceSerie; sender and e are only forwarded to CargarFactura.
    ''' </summary>
    Private Sub Limpiar(ByVal sender As Object, ByVal e As System.EventArgs)

        modificando = False
        txtNProveedor.Text = ""
        lblNombre.Text = ""
        lbNFactura.Text = ""
        dpFecha.Value = Now.Date
        txtObservaciones.Text = ""
        cbTipoOperacion.SelectedIndex = 0
        lbFPago.Text = ""
        lbNFPago.Text = ""

        cbFormaPago.SelectedIndex = 0
        cbTipoGasto.SelectedIndex = 0
        NFacturaAnt = ""
        indiceSerie = 0
        ' CargarFactura runs before the concept and VAT grids are cleared, so any rows those grids
        ' hold at this point are removed by the next lines.
        CargarFactura(sender, e)
        dgConceptos.Rows.Clear()
        lstIva.Rows.Clear()
        chDescuento.Checked = False
        lbBase.Text = "0.00"
        lbBase2.Text = "0.00"
        lbImporteIVA.Text = "0.00"
        lbImporteRetencion.Text = "0.00"
        ' cbTipoOperacion is set back to index 0 a second time, now after CargarFactura has run.
        cbTipoOperacion.SelectedIndex = 0
        txtDtoPPago.Text = ""
        lblTotalVencim.Text = ""
        lbTotal.Text = "0.00"
        cbOrigenDefecto.SelectedIndex = 0
        ' The form-level amounts Importe and ImporteTotal are zeroed along with the displayed
        ' totals.
        Importe = 0
        ImporteTotal = 0
    End Sub

    ' genera los vencimientos usando el importe de la factura o el restante si ya existen
    ' vencimientos
    Private Sub GenerarVencimientos()
        ' dVence starts at the invoice date and is moved forward by the payment rules below.
        Dim dVence As DateTime
        Dim dsfpago As New DataSet
        Dim dias, clase As String
        Dim tipo As Integer
        ' Payment days and the excluded month come from the supplier; 0 means unset, so diaPago1 =
        ' 0 selects plain day offsets and mesNoPago = 0 never matches a month.
        Dim diaPago1, diaPago2, diaPago3, mesNoPago As Integer
        Dim dstpago As New DataSet

        ' Commits any pending edit in the schedule grid before its rows are cleared.
        dgVencimientos.EndEdit()
        'Generar vencimientos.
        'este codigo busca los datos de las formas de pago
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", dstpago)
        ' Without a matching supplier the method exits before touching the grid, so any existing
        ' schedule stays as it is.
        If dstpago.Tables(0).Rows.Count > 0 Then
            diaPago1 = ExtraeCampo(dstpago.Tables(0).Rows(0)!DiaPago1, 0, "dd/MM/yy")
            diaPago2 = ExtraeCampo(dstpago.Tables(0).Rows(0)!DiaPago2, 0, "dd/MM/yy")
            diaPago3 = ExtraeCampo(dstpago.Tables(0).Rows(0)!DiaPago3, 0, "dd/MM/yy")
            mesNoPago = ExtraeCampo(dstpago.Tables(0).Rows(0)!mesNoPago, 0, "dd/MM/yy")
        Else
            Exit Sub
        End If

        ' este codigo genera los vencimientos
        '------------------------------------
        Dim i, ind2, numVenc, cont As Integer
        Dim total As Decimal
        Dim fv As Date

        ' Any previous schedule is discarded, and the rows built below split the whole amount read
        ' from lbTotal.
        dgVencimientos.Rows.Clear()

        i = cbFormaPago.SelectedIndex

        total = TextoNumerico(lbTotal.Text, "0", -1, False)

        ' añadido otro campo mas para saber la forma de pago por ejemplo talon, para el tema de las
        ' remesas de pago

        dVence = dpFecha.Value
        'cogemos los datos de la forma de pago
        ConsultaSQL("SELECT Tipo, Dias,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase FROM FormasPago WHERE CPago = '" & Replace(lbNFPago.Text, "'", "''") & "' ", dsfpago)

        ' The schedule is built when the method code in lbNFPago has a FormasPago row, or when the
        ' first payment option is selected even without one; otherwise the grid stays empty and
        ' TotalVencimientos is not called.
        If dsfpago.Tables(0).Rows.Count > 0 Or cbFormaPago.SelectedIndex = 0 Then
            ' If several rows match, the last one's Tipo, Dias and Clase are the ones used.
            For Each rsfpago As DataRow In dsfpago.Tables(0).Rows
                tipo = ExtraeCampo(rsfpago!Tipo, 0, "dd/MM/yy")
                dias = ExtraeCampo(rsfpago!Dias, "", "dd/MM/yy")
                clase = ExtraeCampo(rsfpago!Clase, "", "dd/MM/yy")
            Next
            ' The first payment option always yields one cash installment for the full total on
            ' the invoice date, ignoring Tipo, Dias and the supplier's payment days.
            If i = 0 Then
                Dim fila As Integer
                fila = dgVencimientos.Rows.Add
                dgVencimientos.Rows(fila).Cells(cNumero.Name).Value = 1
                dgVencimientos.Rows(fila).Cells(cFecha.Name).Value = Format(dVence, "dd/MM/yyyy")
                dgVencimientos.Rows(fila).Cells(cTotal.Name).Value = total
                dgVencimientos.Rows(fila).Cells(cClase.Name).Value = "Contado"

            Else
                ' Only Tipo values 0 to 2 add rows; any other value leaves the grid empty.
                Select Case tipo
                    Case 0 ' sin vencimiento
                        ' One installment on the invoice date, pushed a month later when it falls
                        ' in the excluded month; an invoice dated 15/08 with mesNoPago 8 falls due
                        ' 15/09.
                        If dVence.Month = mesNoPago Then
                            dVence = dVence.AddMonths(1)
                        End If
                        Dim fila As Integer
                        fila = dgVencimientos.Rows.Add
                        dgVencimientos.Rows(fila).Cells(cNumero.Name).Value = 1
                        dgVencimientos.Rows(fila).Cells(cFecha.Name).Value = Format(dVence, "dd/MM/yyyy")
                        dgVencimientos.Rows(fila).Cells(cTotal.Name).Value = total
                        dgVencimientos.Rows(fila).Cells(cClase.Name).Value = clase
                    Case 1 ' un vencimiento despues de los dias
                        If diaPago1 = 0 Then
                            ' Without payment days the due date is the invoice date plus Dias;
                            ' 10/01 plus "30" gives 09/02, which is then shifted only if February
                            ' is the excluded month.
                            fv = dVence.AddDays(CInt(TextoNumerico(dias, "0", -1, False)))
                            If fv.Month = mesNoPago Then
                                fv = fv.AddMonths(1)
                            End If
                            Dim fila As Integer
                            fila = dgVencimientos.Rows.Add
                            dgVencimientos.Rows(fila).Cells(cNumero.Name).Value = 1
                            dgVencimientos.Rows(fila).Cells(cFecha.Name).Value = Format(fv, "dd/MM/yyyy")
                            dgVencimientos.Rows(fila).Cells(cTotal.Name).Value = total
                            dgVencimientos.Rows(fila).Cells(cClase.Name).Value = clase
                        Else
                            ' With payment days the offset date is moved forward to the first of
                            ' diaPago1, diaPago2, diaPago3 not earlier than its day; with days 5
                            ' and 20, a due date of 09/02 becomes 20/02 and 25/02 becomes 05/03.
                            dVence = dVence.AddDays(CInt(dias))
                            If dVence.Day <= CInt(TextoNumerico(diaPago1, "0", -1, False)) Then
                                ' Months shorter than the payment day are skipped, so a payment
                                ' day of 31 moves a February date into March before the day is
                                ' set.
                                Do While DateTime.DaysInMonth(dVence.Year, dVence.Month) < diaPago1
                                    dVence = dVence.AddMonths(1)
                                Loop
                                ' The day/month/year text is turned back into a date by implicit
                                ' conversion, which reads it in the current culture's date order.
                                dVence = diaPago1 & "/" & dVence.Month & "/" & dVence.Year
                            ElseIf dVence.Day <= CInt(TextoNumerico(diaPago2, "0", -1, False)) Then
                                Do While DateTime.DaysInMonth(dVence.Year, dVence.Month) < diaPago2
                                    dVence = dVence.AddMonths(1)
                                Loop
                                dVence = diaPago2 & "/" & dVence.Month & "/" & dVence.Year
                            ElseIf dVence.Day <= CInt(TextoNumerico(diaPago3, "0", -1, False)) Then
                                Do While DateTime.DaysInMonth(dVence.Year, dVence.Month) < diaPago3
                                    dVence = dVence.AddMonths(1)
                                Loop
                                dVence = diaPago3 & "/" & dVence.Month & "/" & dVence.Year
                            Else
                                ' When the day is past every payment day, the date moves to
                                ' diaPago1 of a following month long enough to hold it.
                                dVence = dVence.AddMonths(1)
                                While DateTime.DaysInMonth(dVence.Year, dVence.Month) < diaPago1
                                    dVence = dVence.AddMonths(1)
                                End While
                                dVence = diaPago1 & "/" & dVence.Month & "/" & dVence.Year
                            End If
                            ' The excluded-month shift comes after the payment-day step and keeps
                            ' the chosen day, so 20/08 with mesNoPago 8 becomes 20/09.
                            If dVence.Month = mesNoPago Then
                                dVence = dVence.AddMonths(1)
                            End If
                            Dim fila As Integer
                            fila = dgVencimientos.Rows.Add
                            dgVencimientos.Rows(fila).Cells(cNumero.Name).Value = 1
                            dgVencimientos.Rows(fila).Cells(cFecha.Name).Value = Format(dVence, "dd/MM/yyyy")
                            dgVencimientos.Rows(fila).Cells(cTotal.Name).Value = total
                            dgVencimientos.Rows(fila).Cells(cClase.Name).Value = clase
                        End If
                    ' Dias holds comma-separated day offsets, each counted from the invoice date,
                    ' with one installment per entry.
                    Case 2 ' vencimientos repartidos en varios meses
                        Dim vencPL, vencUPL As Integer
                        Dim totAcumulado As Decimal
                        Dim diasAcum As Integer

                        If diaPago1 = 0 Then

                            numVenc = 0
                            diasAcum = 0
                            vencUPL = 1
                            totAcumulado = 0

                            ' calculamos los vencimientos a hacer en la factura
                            ' recorremos la longitud de la cadena para buscar las separaciones
                            For cont = 1 To Len(dias)
                                If Mid(dias, cont, 1) = "," Then
                                    vencUPL = vencUPL + 1
                                End If
                            Next

                            ' Digits build the current offset by string concatenation that is
                            ' converted back to Integer, so "6" then "0" gives 60; an empty Dias
                            ' adds no rows.
                            For cont = 1 To Len(dias)
                                ' si encontramos una separación sacamos lo leido en vencimientos
                                ' a pagar
                                If Mid(dias, cont, 1) = "," Or Len(dias) = cont Then
                                    If Len(dias) = cont Then
                                        ' The last character has no comma after it, so its digit
                                        ' is appended here before the final installment is
                                        ' written.
                                        diasAcum = diasAcum & CInt(Mid(dias, cont, 1))
                                    End If

                                    fv = dVence.AddDays(diasAcum)

                                    ' For the last installment the amount is the total minus every
                                    ' row already added, so rounding lands on it: 100 over 3 gives
                                    ' 33.33, 33.33 and 33.34.
                                    If numVenc >= vencUPL - 1 Then
                                        totAcumulado = total
                                        For Each f As DataGridViewRow In dgVencimientos.Rows
                                            If Not f.IsNewRow Then
                                                totAcumulado = totAcumulado - CDec(TextoNumerico(f.Cells(cTotal.Name).Value, "0", -1, False))
                                            End If

                                        Next
                                    End If
                                    If numVenc < vencUPL - 1 Then
                                        If fv.Month = mesNoPago Then
                                            fv = fv.AddMonths(1)
                                        End If
                                        Dim fila As Integer
                                        fila = dgVencimientos.Rows.Add
                                        dgVencimientos.Rows(fila).Cells(cNumero.Name).Value = numVenc + 1
                                        dgVencimientos.Rows(fila).Cells(cFecha.Name).Value = Format(fv, "dd/MM/yyyy")
                                        ' Every installment except the last is the total divided
                                        ' by the count, rounded to cents with halves away from
                                        ' zero.
                                        dgVencimientos.Rows(fila).Cells(cTotal.Name).Value = Math.Round(total / vencUPL, 2, MidpointRounding.AwayFromZero)
                                        dgVencimientos.Rows(fila).Cells(cClase.Name).Value = clase

                                    Else
                                        If fv.Month = mesNoPago Then
                                            fv = fv.AddMonths(1)
                                        End If
                                        Dim fila As Integer
                                        fila = dgVencimientos.Rows.Add
                                        dgVencimientos.Rows(fila).Cells(cNumero.Name).Value = numVenc + 1
                                        dgVencimientos.Rows(fila).Cells(cFecha.Name).Value = Format(fv, "dd/MM/yyyy")
                                        dgVencimientos.Rows(fila).Cells(cTotal.Name).Value = totAcumulado
                                        dgVencimientos.Rows(fila).Cells(cClase.Name).Value = clase
                                    End If
                                    ' The accumulator restarts for the next entry, and numVenc
                                    ' counting up is what marks the final entry.
                                    diasAcum = 0
                                    numVenc = numVenc + 1

                                Else
                                    ' vamos acumulando los dias de cada vencimiento 
                                    diasAcum = diasAcum & CInt(Mid(dias, cont, 1))
                                End If

                            Next
                        Else
                            ' Same parsing and split as the branch above, but each offset date is
                            ' then moved onto one of the supplier's payment days.
                            diasAcum = 0
                            vencUPL = 1
                            vencPL = 0
                            totAcumulado = 0


                            For ind2 = 1 To Len(dias)
                                If Mid(dias, ind2, 1) = "," Then
                                    vencUPL = vencUPL + 1
                                End If
                            Next


                            For ind2 = 1 To Len(dias)

                                If Mid(dias, ind2, 1) = "," Or Len(dias) = ind2 Then
                                    If Len(dias) = ind2 Then
                                        diasAcum = diasAcum & CInt(Mid(dias, ind2, 1))
                                    End If

                                    fv = dVence.AddDays(diasAcum)
                                    ' Same rule as the single-installment case: the first payment
                                    ' day not earlier than the date's day, in a month long enough
                                    ' to hold it; zero payment days never pass the later tests.
                                    If fv.Day <= diaPago1 Then
                                        Do While DateTime.DaysInMonth(fv.Year, fv.Month) < diaPago1
                                            fv = fv.AddMonths(1)
                                        Loop
                                        fv = diaPago1 & "/" & fv.Month & "/" & fv.Year
                                    ElseIf fv.Day <= diaPago2 Then

                                        Do While DateTime.DaysInMonth(fv.Year, fv.Month) < diaPago2
                                            fv = fv.AddMonths(1)
                                        Loop
                                        fv = diaPago2 & "/" & fv.Month & "/" & fv.Year
                                    ElseIf fv.Day <= diaPago3 Then

                                        Do While DateTime.DaysInMonth(fv.Year, fv.Month) < diaPago3
                                            fv = fv.AddMonths(1)
                                        Loop
                                        fv = diaPago3 & "/" & fv.Month & "/" & fv.Year
                                    Else
                                        fv = fv.AddMonths(1)
                                        While DateTime.DaysInMonth(fv.Year, fv.Month) < diaPago1
                                            fv = fv.AddMonths(1)
                                        End While
                                        fv = diaPago1 & "/" & fv.Month & "/" & fv.Year
                                    End If


                                    ' The last installment again takes whatever remains of the
                                    ' total after the rows already added.
                                    If vencPL >= vencUPL - 1 Then
                                        totAcumulado = total
                                        For Each f As DataGridViewRow In dgVencimientos.Rows
                                            If Not f.IsNewRow Then
                                                totAcumulado = totAcumulado - CDec(TextoNumerico(f.Cells(cTotal.Name).Value, "0", -1, False))
                                            End If
                                        Next
                                    End If
                                    If vencPL < vencUPL - 1 Then

                                        ' The excluded-month shift comes after the payment-day
                                        ' step, as in the single-installment case.
                                        If fv.Month = mesNoPago Then
                                            fv = fv.AddMonths(1)

                                        End If
                                        Dim fila As Integer
                                        fila = dgVencimientos.Rows.Add
                                        dgVencimientos.Rows(fila).Cells(cNumero.Name).Value = vencPL + 1
                                        dgVencimientos.Rows(fila).Cells(cFecha.Name).Value = Format(fv, "dd/MM/yyyy")
                                        dgVencimientos.Rows(fila).Cells(cTotal.Name).Value = Math.Round(total / vencUPL, 2, MidpointRounding.AwayFromZero)
                                        dgVencimientos.Rows(fila).Cells(cClase.Name).Value = clase
                                    Else

                                        If fv.Month = mesNoPago Then
                                            fv = fv.AddMonths(1)

                                        End If
                                        Dim fila As Integer
                                        fila = dgVencimientos.Rows.Add
                                        dgVencimientos.Rows(fila).Cells(cNumero.Name).Value = vencPL + 1
                                        dgVencimientos.Rows(fila).Cells(cFecha.Name).Value = Format(fv, "dd/MM/yyyy")
                                        dgVencimientos.Rows(fila).Cells(cTotal.Name).Value = totAcumulado
                                        dgVencimientos.Rows(fila).Cells(cClase.Name).Value = clase
                                    End If
                                    diasAcum = 0

                                    vencPL = vencPL + 1

                                Else
                                    diasAcum = diasAcum & CInt(Mid(dias, ind2, 1))
                                End If

                            Next
                        End If

                End Select


            End If

            ' Recomputes the schedule totals from the rows just rebuilt.
            TotalVencimientos()
        End If

    End Sub

#End Region


End Class
