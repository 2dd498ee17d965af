' Computes the amounts of an incoming invoice form from its concept grid, and loads a supplier's
' header data and the bank-account and series combos. CalculaImporte writes each line's amount
' into the grid. CalcularImporte then sums those cells, groups them by IVA type into lstIva with
' the prompt-payment discount applied, and sets the discount, base, IVA, surcharge and retention
' labels. CalcularTotal adds those labels into lbTotal, so the three must run in that order.
' Importe and ImporteTotal are shared with CalcularDescuento, and all rates come from TiposIVA and
' TiposRetencion, looked up by the names shown in the combos.
Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' A line amount is price times quantity less the line discount percent. For example, 3 units
    ''' at 10 with 5% give 30 - 1.5 = 28.5.
    ''' </summary>
    Private Sub CalculaImporte()
        Dim dCantidad, dDto, dImporte, dImporteTotal, dPrecio As Decimal
        Dim Row As DataGridViewRow

        dImporteTotal = 0

        For Each Row In dgConceptos.Rows
            If Not Row.IsNewRow Then
                dCantidad = TextoNumerico(Row.Cells(cCantidad.Name).Value)
                dPrecio = TextoNumerico(Row.Cells(cPrecio.Name).Value)
                dDto = IIf(chDescuento.Checked, CDec(TextoNumerico(Row.Cells(cDto.Name).Value)), 0) 'Si no esta marcado el check Decto de la cabecera no hay descuento
                dImporte = (dPrecio * dCantidad) - ((dPrecio * dCantidad * dDto) / 100)
                ' A row with no Tag and zero quantity gets a blank amount rather than 0.00, so
                ' empty lines stay empty.
                If CStr(Row.Tag) = "" And dCantidad = 0 Then
                    Row.Cells(cImporte.Name).Value = ""
                Else
                    Row.Cells(cImporte.Name).Value = Format(dImporte, Aplicacion.Decimales.DecimCompra)
                End If
                dImporteTotal += dImporte
            End If
        Next


        ' CalcularImporte sums the amount cells written above, and CalcularTotal reads the labels
        ' CalcularImporte sets, so this order is required.
        CalcularImporte()
        CalcularTotal()

    End Sub

    Private Sub CalcularTotal()
        Dim dBase As Decimal
        Dim dPorcIVA As Decimal
        Dim dPorcRecargo As Decimal
        Dim dPorcRetencion As Decimal


        ' While Bloqueo2 is set, the total label keeps its previous value. The four labels hold
        ' amounts, not percentages, so total = base + IVA + surcharge - retention.
        If Bloqueo2 Then Exit Sub

        dBase = TextoNumerico(lbBase.Text)
        dPorcIVA = TextoNumerico(lbImporteIVA.Text)
        dPorcRecargo = TextoNumerico(lbImporteRecargo.Text)
        dPorcRetencion = TextoNumerico(lbImporteRetencion.Text)

        lbTotal.Text = Format((dBase + dPorcIVA + dPorcRecargo - dPorcRetencion), Aplicacion.Decimales.DecimCompra)

    End Sub

    ''' <summary>
    ''' Applies the header combo's single IVA rate to the whole base instead of the per-type
    ''' buckets, then rewrites the IVA, surcharge, retention and total labels.
    ''' </summary>
    Private Sub CalcularTotal2()
        Dim objDataSet As New DataSet
        Dim dPorcIva As Decimal
        Dim dPorcRecargo As Decimal
        Dim dPorcRetencion As Decimal

        '   Se calcula el total
        '---------------------------
        ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & Replace(cbTipoIVA.Text, "'", "''") & "'", objDataSet)
        If objDataSet.Tables(0).Rows.Count > 0 Then
            ' Rates are rounded to two decimals away from zero, and an unknown IVA name gives zero
            ' for both rates.
            dPorcIva = Math.Round(ExtraeCampo(objDataSet.Tables(0).Rows(0).Item("Valor"), 0), 2, MidpointRounding.AwayFromZero)
            dPorcRecargo = Math.Round(ExtraeCampo(objDataSet.Tables(0).Rows(0).Item("ValorRecargo"), 0), 2, MidpointRounding.AwayFromZero)
        Else
            dPorcIva = 0
            dPorcRecargo = 0
        End If

        ' An empty base counts as zero. For example, a base of 200 at 21% puts 42 in the IVA
        ' label.
        lbImporteIVA.Text = Format((IIf(lbBase.Text = "", 0, lbBase.Text) * dPorcIva) / 100, Aplicacion.Decimales.DecimCompra)
        lbImporteRecargo.Text = Format((IIf(lbBase.Text = "", 0, lbBase.Text) * dPorcRecargo) / 100, Aplicacion.Decimales.DecimCompra)

        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(cbTipoRetencion.Text, "'", "''") & "'", objDataSet)
        If objDataSet.Tables(0).Rows.Count > 0 Then
            dPorcRetencion = ExtraeCampo(objDataSet.Tables(0).Rows(0).Item("Valor"))
        Else
            dPorcRetencion = 0
        End If
        lbImporteRetencion.Text = Format((IIf(lbBase.Text = "", 0, lbBase.Text) * dPorcRetencion) / 100, Aplicacion.Decimales.DecimCompra)


        lbTotal.Text = Format(IIf(lbBase.Text = "", 0, CDec(lbBase.Text)) + IIf(lbImporteIVA.Text = "", 0, CDec(lbImporteIVA.Text)) + IIf(lbImporteRecargo.Text = "", 0, CDbl(lbImporteRecargo.Text)) - IIf(lbImporteRetencion.Text = "", 0, CDbl(lbImporteRetencion.Text)), Aplicacion.Decimales.DecimCompra)


    End Sub

    ''' <summary>
    ''' Resets Importe and rebuilds lstIva from scratch on each call, so no bucket carries an amount
    ''' over from a previous calculation.
    ''' </summary>
    Private Sub CalcularImporte()
        Dim Row As DataGridViewRow
        Dim dPorcIVA As Decimal
        Dim dPorcRecargo As Decimal
        Dim RowIva As DataGridViewRow
        Dim dPorcRetencion As Decimal
        Dim dDto As Decimal
        Dim dRetencion As Decimal
        Dim dImporte As Decimal
        Dim dTotalIVA, dTotalRecargo As Decimal
        Dim bEncontrado As Boolean

        Importe = 0

        lstIva.Rows.Clear()

        For Each Row In dgConceptos.Rows
            If Not Row.IsNewRow Then
                Importe += CDec(TextoNumerico(Row.Cells(cImporte.Name).Value))

                'Se selecciona el Tipo de IVA por defecto a la primera linea del concepto, si solo se ha metido el Tipo de IVA de la cabecera
                If (Row.Cells(cTipoIva.Name).Value Is Nothing And cTipoIva.Items.Count > 0) Then
                    If chIvaXLinea.Checked = False And cbTipoIVA.SelectedIndex >= 0 Then
                        Row.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                    Else
                        Row.Cells(cTipoIva.Name).Value = cTipoIva.Items(0)

                    End If
                End If
                'Agregamos el importe a la cuba del lstiva
                bEncontrado = False


                ' Zero-amount lines are not bucketed. Buckets are keyed by the IVA type name in
                ' column 2, and a match adds the amount to column 1. Otherwise a new row is added,
                ' with the other columns blank until the rates are looked up below.
                If TextoNumerico(Row.Cells(cImporte.Name).Value) <> 0 Then
                    For Each RowIva In lstIva.Rows
                        If CStr(RowIva.Cells(2).Value) = ExtraeCampo(Row.Cells(cTipoIva.Name).Value) Then
                            bEncontrado = True
                            RowIva.Cells(1).Value = CStr(CDec(RowIva.Cells(1).Value) + CDec(TextoNumerico(Row.Cells(cImporte.Name).Value)))
                            Exit For
                        End If
                    Next
                    If Not bEncontrado Then
                        lstIva.Rows.Add()
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(0).Value = ""                 'IVA
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(1).Value = TextoNumerico(Row.Cells(cImporte.Name).Value) 'Importe
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(2).Value = CStr(Row.Cells(cTipoIva.Name).Value)    'Tipo IVA
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(3).Value = ""
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(4).Value = ""
                        lstIva.Rows(lstIva.Rows.Count - 1).Cells(5).Value = ""
                    End If
                End If

            End If

        Next

        'Recorremos la cuba del lstIVA para calcular el Iva y el recargo
        dDto = TextoNumerico(txtDtoPPago.Text)

        Dim ds As New DataSet
        dTotalIVA = 0
        dTotalRecargo = 0

        For Each RowIva In lstIva.Rows

            ' The prompt-payment discount is taken off each bucket and rounded to cents before any
            ' tax. For example, a bucket of 100 with 2% becomes 98.00; at 21% IVA and 5.2%
            ' surcharge that gives 20.58 and 5.10 (from 5.096), and 123.68 in column 5.
            RowIva.Cells(1).Value = Format(CDec(RowIva.Cells(1).Value) - ((CDec(RowIva.Cells(1).Value) * dDto) / 100), "0.00")

            ConsultaSQL("SELECT NIva,Valor,valorRecargo " & _
                        "FROM TiposIva " & _
                        "WHERE Nombre='" & Replace(CStr(RowIva.Cells(2).Value), "'", "''") & "'", _
                        ds)
            ' A bucket whose type name is not in TiposIva keeps blank NIva, tax and total columns
            ' and adds nothing to the totals.
            If ds.Tables(0).Rows.Count > 0 Then
                dPorcIVA = ExtraeCampo(ds.Tables(0).Rows(0).Item("Valor"), 0)
                dPorcRecargo = ExtraeCampo(ds.Tables(0).Rows(0).Item("ValorRecargo"), 0)
                RowIva.Cells(0).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("NIva"))
                RowIva.Cells(3).Value = Format(CDec(RowIva.Cells(1).Value) * (dPorcIVA / 100), "0.00")
                RowIva.Cells(4).Value = Format(CDec(RowIva.Cells(1).Value) * (dPorcRecargo / 100), "0.00")
                RowIva.Cells(5).Value = Format(CDec(RowIva.Cells(1).Value) + CDec(RowIva.Cells(3).Value) + CDec(RowIva.Cells(4).Value), "0.00")

                ' The label totals add each bucket's tax rounded to cents, so they can differ by a
                ' cent from applying one rate to the whole base.
                dTotalIVA += Math.Round(CDec(RowIva.Cells(1).Value) * (dPorcIVA / 100), 2, MidpointRounding.AwayFromZero)
                dTotalRecargo += Math.Round(CDec(RowIva.Cells(1).Value) * (dPorcRecargo / 100), 2, MidpointRounding.AwayFromZero)

            End If

        Next

        lbImporteIVA.Text = dTotalIVA.ToString("0.00")
        lbImporteRecargo.Text = dTotalRecargo.ToString("0.00")

        ' lbBase2 shows the rounded sum before discount, and lbImporteDto shows the discount on
        ' that sum. lbBase takes the discount from the unrounded Importe, while its Tag keeps the
        ' unformatted discounted base.
        ImporteTotal = Math.Round(Importe, 2)

        lbImporteDto.Text = Format(ImporteTotal * dDto / 100, "#,##0.00")
        lbBase2.Text = Format(ImporteTotal, "#,##0.00")
        lbBase.Text = Format(Importe - Importe * dDto / 100, "#,##0.00")
        lbBase.Tag = ImporteTotal - ImporteTotal * dDto / 100
        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(cbTipoRetencion.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            dPorcRetencion = ExtraeCampo(ds.Tables(0).Rows(0).Item("Valor"), 0)
        Else
            dPorcRetencion = 0
        End If

        ' Retention is the header retention rate applied to the displayed base, with a non-numeric
        ' base counted as zero. For example, 15% of 1,000.00 gives 150.00.
        dImporte = IIf(IsNumeric(lbBase.Text) = False, 0, lbBase.Text)
        dRetencion = (dPorcRetencion * dImporte) / 100

        lbImporteRetencion.Text = Format(dRetencion, "0.00")

    End Sub

    ''' <summary>
    ''' Refreshes only the discount and base labels from the Importe left by the last
    ''' CalcularImporte; the IVA, surcharge and retention labels keep their values. An empty
    ''' discount box counts as zero.
    ''' </summary>
    Private Sub CalcularDescuento()
        Dim dDto As Double

        dDto = IIf(txtDtoPPago.Text = "", 0, txtDtoPPago.Text)

        ImporteTotal = Math.Round(Importe, 2)

        lbImporteDto.Text = Format(ImporteTotal * dDto / 100, Aplicacion.Decimales.DecimCompra)
        lbBase2.Text = Format(ImporteTotal, Aplicacion.Decimales.DecimCompra)
        lbBase.Text = Format(ImporteTotal - ImporteTotal * dDto / 100, Aplicacion.Decimales.DecimCompra)
        lbBase.Tag = ImporteTotal - ImporteTotal * dDto / 100

    End Sub


    ''' <summary>
    ''' Fills the invoice header from the supplier whose code is typed in txtNProveedor. Nothing
    ''' happens when the box is empty.
    ''' </summary>
    Private Sub CargarDatosProveedor()
        Dim ds As New DataSet
        Dim dsDatos As New DataSet

        If txtNProveedor.Text <> "" Then


            Dim SQLProveedor As String = "SELECT NGasto," & _
                        "NProveedor as Codigo," & _
                        "Proveedores.NTipoOperacion," & _
                        "Proveedores.NRetencion," & _
                        "Proveedores.CuentaBancaria," & _
                        "Entidades.Nombre As NombreCta, " & _
                        "Proveedores.Nombre, " & _
                        "TiposIVA.Nombre AS NombreIVA, " & _
                        "FormasPago.Descripcion as FormaPago, " & _
                        "FormasPago.CPago,Proveedores.FPago " & _
                        "FROM Proveedores" & _
                        " LEFT OUTER JOIN FormasPago ON Proveedores.CPago = FormasPago.CPago" & _
                        " LEFT OUTER JOIN Entidades ON Proveedores.CuentaBancaria=Entidades.Codigo" & _
                        " LEFT OUTER JOIN TiposIVA ON Proveedores.NIVA = TiposIVA.NIVA" & _
                        " WHERE NProveedor "
            Dim CodigoBuscado As String = Replace(Trim(txtNProveedor.Text), "'", "''")
            ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado & "'", ds)
            ' The code is tried three ways until rows come back: as typed, left-padded with zeros
            ' to six characters, then as a suffix. For "42" that is '42', then '000042', then any
            ' code ending in 42.
            If ds.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado.PadLeft(6, "0"c) & "'", ds)
            If ds.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor & "LIKE '%" & CodigoBuscado & "'", ds)


            ' Fields are filled only on exactly one match, so a suffix search matching several
            ' suppliers leaves the header untouched. On a match, the box is rewritten with the
            ' stored code.
            If ds.Tables(0).Rows.Count = 1 Then

                txtNProveedor.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Codigo"))
                lblNombre.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"))
                cbTipoRetencion.Text = ExtraeNombreRetencion(ExtraeCampo(ds.Tables(0).Rows(0).Item("NRetencion")))
                cbTipoIVA.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("NombreIVA"), "<NINGUNO>")
                cbFormaPago.SelectedIndex = ExtraeCampo(ds.Tables(0).Rows(0).Item("FPago"), 0)
                cbTipoOperacion.SelectedValue = ExtraeCampo(ds.Tables(0).Rows(0).Item("NTipoOperacion"), 0)
                ' Index 1 of the payment-form combo shows the payment-form code, its description
                ' and their buttons; any other index hides them.
                If cbFormaPago.SelectedIndex = 1 Then
                    lbNFPago.Visible = True
                    lbFPago.Visible = True
                    btnBuscarFPago.Visible = True
                    btnFPago.Visible = True

                    lbNFPago.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("CPago"))
                    lbFPago.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("FormaPago"))
                Else
                    lbNFPago.Visible = False
                    lbFPago.Visible = False
                    btnBuscarFPago.Visible = False
                    btnFPago.Visible = False
                End If

                ' "<NINGUNO>" is both the fallback when the supplier has no IVA type and the
                ' signal to use the first TiposIVA row marked Predefinido.
                If cbTipoIVA.Text = "<NINGUNO>" Then
                    'Si no tiene configurado un tipo de IVA, se establecerá el que haya marcado como predefinido
                    ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido=1", dsDatos)
                    If dsDatos.Tables(0).Rows.Count > 0 Then
                        cbTipoIVA.Text = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Nombre"), "<NINGUNO>")
                    End If

                End If
                cbTipoGasto.Text = ExtraeNombreGasto(ExtraeCampo(ds.Tables(0).Rows(0).Item("NGasto")))

                ' Built as "code - name" so it matches the item text that
                ' CargarComboCuentasBancarias adds.
                cbCuentas.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("CuentaBancaria")) + " - " + ExtraeCampo(ds.Tables(0).Rows(0).Item("NombreCta"))


                GenerarVencimientos()
                cbSerie.Focus()

                ' The default origin is the second option when
                ' clsProveedor.ProveedorMateriasPrimas returns true for this code, and the first
                ' option otherwise.
                If clsProveedor.ProveedorMateriasPrimas(txtNProveedor.Text) Then
                    cbOrigenDefecto.SelectedIndex = 1
                Else
                    cbOrigenDefecto.SelectedIndex = 0
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Lists "&lt;NINGUNO&gt;" first, then each Entidades row as "code - name". It selects the
    ''' first real account when there is one, otherwise "&lt;NINGUNO&gt;".
    ''' </summary>
    Private Sub CargarComboCuentasBancarias()
        Dim ds As New DataSet
        Dim row As DataRow

        cbCuentas.Items.Clear()
        cbCuentas.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT * FROM Entidades ", ds)
        For Each row In ds.Tables(0).Rows
            cbCuentas.Items.Add(ExtraeCampo(row.Item("Codigo")) + " - " + ExtraeCampo(row.Item("Nombre")))
        Next
        If cbCuentas.Items.Count > 1 Then cbCuentas.SelectedIndex = 1 Else cbCuentas.SelectedIndex = 0
    End Sub

    Private Sub CargarComboSeries()
        Dim ds As New DataSet
        Dim row As DataRow

        Dim Ocultas As String
        ' Unless hidden series are allowed, series flagged OcultarSerie are left out, with a null
        ' flag counted as visible. When they are allowed, Ocultas stays Nothing and adds nothing
        ' to the query.
        If Not Aplicacion.MostrarSeriesOcultas Then Ocultas = " AND isnull(SeriesFacturasEntrada.OcultarSerie,0)=0"

        ConsultaSQL("SELECT * FROM SeriesFacturasEntrada WHERE 1=1 " & Ocultas & " ORDER BY Serie", ds)
        cbSerie.Items.Clear()
        For Each row In ds.Tables(0).Rows
            cbSerie.Items.Add(row.Item("Serie"))
        Next
        ' The first series in Serie order is preselected when any exist.
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub


End Class
