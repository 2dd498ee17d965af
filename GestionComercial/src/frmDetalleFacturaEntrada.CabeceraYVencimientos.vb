' Runs the header of an incoming-invoice form: starting a new invoice, numbering it by series and
' year, choosing supplier and payment method, and keeping the due-dates grid total current.
' AsignarCodigoFactura proposes the next number from the highest stored one, and ComprobarHuecos
' may swap it for the first gap. Both read cbSerie and dpFecha, so the series and date must be set
' first. The flags cargandoFac, Bloqueo2, editando and modificando stop handlers from renumbering
' while an invoice is loaded or edited. Date, payment-method and total changes call
' GenerarVencimientos, and grid edits refresh lblTotalVencim through TotalVencimientos.
Imports GestionComercial.ModuloComun

Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums the cTotal cell of every real row, reading each through TextoNumerico with "0" as the
    ''' fallback, then formats the sum with the purchase decimals setting; rows of 100 and 50 give
    ''' 150.
    ''' </summary>
    Private Sub TotalVencimientos()
        Dim fila As DataGridViewRow
        Dim total As Decimal = 0

        For Each fila In dgVencimientos.Rows
            ' The placeholder new row is skipped because it holds no entered amount.
            If Not fila.IsNewRow Then total += TextoNumerico(fila.Cells(cTotal.Name).Value, "0", -1, False)
        Next
        lblTotalVencim.Text = Format(total, Aplicacion.Decimales.DecimCompra)
    End Sub

    ''' <summary>
    ''' In demo mode the stored invoices are counted first and creation stops once there are five or
    ''' more.
    ''' </summary>
    Private Sub Nuevo(ByVal sender As Object, ByVal e As System.EventArgs)
        If versionDemo Then
            Dim res As New DataSet

            ConsultaSQL("Select Count(*) From FacturasEntrada", res)
            If res.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(res.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco facturas de entrada.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        Habilitar(True)
        Bloquear(True)
        Limpiar(sender, e)
        txtNProveedor.Focus()
        ' The proposed number has no series prefix; NFactura is the full key of series plus
        ' number.
        lbNFactura.Text = ComprobarHuecos(AsignarCodigoFactura)
        NFactura = cbSerie.Text & lbNFactura.Text
        NuevaFactura = True
        ' Assigning the date fires dpFecha_ValueChanged only if the value actually changes, and
        ' that handler renumbers unless modificando or cargandoFac is set.
        dpFecha.Value = Now.Date
        lbBase.Text = "0,00"
        cbSerie.Enabled = True

        cbFormaPago.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Returns Nothing while cargandoFac is set and "" while Bloqueo2 is set. Otherwise it walks
    ''' the stored numbers for the series and two-digit year in order, comparing each with the
    ''' expected next counter. Example: series A, year 2024, stored A2400001, A2400002, A2400004;
    ''' the third row expects A2400003, finds a gap, and if accepted returns 2400003. On no gap or
    ''' refusal the passed number comes back unchanged.
    ''' </summary>
    Private Function ComprobarHuecos(ByVal NFactura As String) As String

        If cargandoFac Then
            Exit Function
        End If

        Dim resC As New DataSet
        Dim serieActual, ultCodigo As String
        Dim hay As Boolean


        If Bloqueo2 Then
            Return ("")
        End If

        serieActual = cbSerie.Text
        ' Mid(Year, 3, 2) keeps the last two digits of the year, and the counter starts at 00000
        ' so the first expected code ends in 00001.
        ultCodigo = serieActual & Mid(Year(dpFecha.Value), 3, 2) & "00000"
        hay = False
        ' The string ordering matches numeric order only because every counter is zero-padded to
        ' five digits.
        ConsultaSQL("SELECT NFactura FROM FacturasEntrada WHERE NFactura LIKE '" & Replace(serieActual, "'", "''") & Mid(Year(dpFecha.Value), 3, 2) & "%' ORDER BY NFactura", resC)

        For Each fila As DataRow In resC.Tables(0).Rows
            ' Mid(ultCodigo, 4, 5) takes the five-digit counter, which assumes a one-character
            ' series; the string is converted to a number before adding one.
            ultCodigo = serieActual & Mid(Year(dpFecha.Value), 3, 2) & Format(Mid(ultCodigo, 4, 5) + 1, "00000")
            If ultCodigo <> ExtraeCampo(fila.Item("NFactura"), "", "dd/MM/yy") Then
                hay = True
                Exit For
            End If
        Next
        If hay Then
            If MsgBox("Existen huecos en la numeración para la serie " & serieActual & ". ¿Desea utilizar el primero de estos huecos?", _
                      MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Mid from position 2 drops the series letter, returning the seven-character
                ' number that lbNFactura holds.
                Return (Mid(ultCodigo, 2, 7))
            Else
                Return (NFactura)
            End If
        Else
            Return (NFactura)
        End If

    End Function

    ''' <summary>
    ''' Takes the highest stored number with the series and year prefix and adds one to its counter;
    ''' Mid(Year, 3, 4) on a four-digit year yields the same two digits. An aggregate query always
    ''' returns one row, with a null when nothing matches, which gives YY00001. Example: maximum
    ''' A2400007 returns 2400008.
    ''' </summary>
    Private Function AsignarCodigoFactura() As String
        Dim resC As New DataSet

        ConsultaSQL("SELECT MAX(NFactura) as Maximo FROM FacturasEntrada WHERE NFactura LIKE '" & Replace(cbSerie.Text, "'", "''") & Mid(Year(dpFecha.Value), 3, 4) & "%'", resC)

        If ExtraeCampo(resC.Tables(0).Rows(0).Item(0), "", "dd/MM/yy") = "" Then
            Return (Mid(Year(dpFecha.Value), 3, 4) & "00001")
        Else
            Return (Mid(Year(dpFecha.Value), 3, 4) & Format(CDbl(Mid(ExtraeCampo(resC.Tables(0).Rows(0).Item(0), "", "dd/MM/yy"), 4, 5)) + 1, "00000"))
        End If
    End Function

    Private Sub txtNProveedor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNProveedor.KeyDown

        ' Only Enter acts: an empty code opens the supplier search, otherwise the typed code is
        ' loaded directly.
        If e.KeyCode <> Keys.Enter Then Exit Sub

        If txtNProveedor.Text = "" Then
            Dim Buscador As New dlgBuscador

            Buscador.Owner = Me
            Buscador.TipoBuscador = dlgBuscador.Buscadores.Proveedores
            Buscador.ShowDialog()

            If Buscador.Codigo <> "" Then
                txtNProveedor.Text = Buscador.Codigo
                lblNombre.Text = Buscador.Nombre
                CargarDatosProveedor()
            End If
        Else
            CargarDatosProveedor()
        End If
    End Sub

    Private Sub txtNProveedor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNProveedor.TextChanged

    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim Buscador As New dlgBuscador

        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        Buscador.ShowDialog()

        If Buscador.Codigo <> "" Then
            txtNProveedor.Text = Buscador.Codigo
            lblNombre.Text = Buscador.Nombre
            CargarDatosProveedor()
        End If
    End Sub

    ''' <summary>
    ''' Uses the full supplier form as a picker and takes its result only when ok is set.
    ''' </summary>
    Private Sub btnProveedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProveedores.Click
        Dim Seleccion As New frmProveedores

        Seleccion.Owner = Me
        Seleccion.ShowDialog()
        If Seleccion.ok = True Then
            txtNProveedor.Text = Seleccion.codigo
            lblNombre.Text = Seleccion.nombre
            CargarDatosProveedor()
        End If
    End Sub

    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged

        If cargandoFac Then
            Exit Sub
        End If

        ' The invoice key is one series character plus seven characters. The gap check runs only
        ' when the series differs from the one the invoice was loaded with and no edit is in progress.
        If cbSerie.Text <> Microsoft.VisualBasic.Left(NFacturaAnt, 1) AndAlso Not editando Then
            ' The current label is passed as the fallback, so refusing to fill a gap keeps the
            ' shown number.
            lbNFactura.Text = ComprobarHuecos(lbNFactura.Text)
        End If

        If editando Then
            If NFacturaAnt <> "" Then
                If MsgBox("Si cambia la serie de una factura modificada puede dejar huecos en la facturación." & _
                       "¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Returning to the invoice's original series restores its original number
                    ' instead of allocating a new one.
                    If cbSerie.Text = Microsoft.VisualBasic.Left(NFacturaAnt, 1) Then
                        lbNFactura.Text = Microsoft.VisualBasic.Right(NFacturaAnt, 7)
                    Else
                        lbNFactura.Text = ComprobarHuecos(AsignarCodigoFactura)
                    End If
                Else
                    ' editando is cleared while the previous index is restored so the nested
                    ' SelectedIndexChanged does not ask again, then set back.
                    editando = False
                    cbSerie.SelectedIndex = indiceSerie
                    editando = True
                End If
            Else
                lbNFactura.Text = ComprobarHuecos(AsignarCodigoFactura)
            End If
        End If

        ' Remembers the last accepted index for the revert above.
        indiceSerie = cbSerie.SelectedIndex

    End Sub

    Private Sub dpFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpFecha.ValueChanged

        If cargandoFac Then
            Exit Sub
        End If

        ' A date change can change the year prefix, so a new invoice is renumbered; an invoice
        ' being modified keeps its number.
        If Not modificando Then
            lbNFactura.Text = ComprobarHuecos(AsignarCodigoFactura)
        End If

        GenerarVencimientos()
    End Sub

    Private Sub txtCodFacProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodFacProveedor.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub chDescuento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDescuento.CheckedChanged
        ' Showing or hiding the discount column changes which amounts apply, so the import is
        ' recalculated.
        If chDescuento.Checked Then
            dgConceptos.Columns(cDto.Name).Visible = True
        Else
            dgConceptos.Columns(cDto.Name).Visible = False
        End If
        CalculaImporte()
    End Sub

    Private Sub cbFormaPago_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged
        ' Index 1 shows the payment-method code, name and buttons; any other index hides them.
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

    Private Sub btnBuscarFPago_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarFPago.Click
        Dim Buscador As New dlgBuscador

        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.FormasPago
        Buscador.ShowDialog()

        If Buscador.Codigo <> "" Then
            lbNFPago.Text = Buscador.Codigo
            lbFPago.Text = Buscador.Nombre
        End If

        ' Due dates are regenerated even when the search was cancelled.
        GenerarVencimientos()
    End Sub

    Private Sub btnFPago_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim fPago As New dlgFpago

        fPago.Origen = True
        fPago.Owner = Me
        fPago.ShowDialog()

        If fPago.Ok = True Then
            lbNFPago.Text = fPago.FPago
            lbFPago.Text = fPago.Descripcion
        End If

        GenerarVencimientos()
    End Sub

    ''' <summary>
    ''' Needs the typed supplier to exist. The new row gets the row count after adding as its
    ''' number, the invoice date, a zero total and class "Contado".
    ''' </summary>
    Private Sub btnAñadirVto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirVto.Click
        Dim res As New DataSet
        Dim filaN As Integer

        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", res)
        If res.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor válido", MsgBoxStyle.Information)
            Exit Sub
        End If
        filaN = dgVencimientos.Rows.Add
        dgVencimientos.Rows(filaN).Cells(cNumero.Name).Value = dgVencimientos.Rows.Count
        dgVencimientos.Rows(filaN).Cells(cFecha.Name).Value = Format(dpFecha.Value, "dd/MM/yyyy")
        dgVencimientos.Rows(filaN).Cells(cTotal.Name).Value = 0
        dgVencimientos.Rows(filaN).Cells(cClase.Name).Value = "Contado"
        TotalVencimientos()
    End Sub

    Private Sub btnEliminarVto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarVto.Click
        Dim res As New DataSet

        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", res)
        If res.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor válido" & lblNombre.Text, MsgBoxStyle.Information)
            Exit Sub
        End If

        If dgVencimientos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If

        If MsgBox("¿Está seguro de eliminar el vencimiento actual?", _
                  MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then

            ' Rows are removed one by one because each removal changes SelectedRows; the new-row
            ' placeholder cannot be removed, so it is deselected instead, otherwise the loop would
            ' never end.
            While dgVencimientos.SelectedRows.Count > 0
                If Not dgVencimientos.SelectedRows.Item(0).IsNewRow Then
                    dgVencimientos.Rows.Remove(dgVencimientos.SelectedRows(0))
                Else
                    dgVencimientos.SelectedRows(0).Selected = False
                End If
            End While

            ' Renumbers the remaining rows 1..n by position so numbering has no holes after
            ' deletions.
            For Each fila As DataGridViewRow In dgVencimientos.Rows
                fila.Cells(cNumero.Name).Value = fila.Index + 1
            Next

            TotalVencimientos()
        End If

    End Sub

    Private Sub txtDtoPPago_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalcularImporte()
    End Sub

    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalcularImporte()
    End Sub

    ''' <summary>
    ''' The grid reuses its editing text box, so the handler added in EditingControlShowing is
    ''' removed here; without that, handlers would pile up across edits.
    ''' </summary>
    Private Sub dgVencimientos_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellEndEdit
        If TextodgVencimientos IsNot Nothing Then RemoveHandler TextodgVencimientos.TextChanged, AddressOf TextodgVencimientos_TextChanged
        TotalVencimientos()
    End Sub

    Private Sub dgVencimientos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgVencimientos.EditingControlShowing
        If dgVencimientos.SelectedCells.Count > 0 Then
            ' Only the total column gets the text-length handler; other columns edit unformatted.
            If dgVencimientos.Columns(dgVencimientos.CurrentCell.ColumnIndex).Name = cTotal.Name Then
                Me.TextodgVencimientos = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler TextodgVencimientos.TextChanged, AddressOf TextodgVencimientos_TextChanged
            End If
        End If
    End Sub

    Private Sub TextodgVencimientos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub lbTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GenerarVencimientos()
    End Sub

    ''' <summary>
    ''' Any change to the invoice total rebuilds the due dates.
    ''' </summary>
    Private Sub lbTotal_TextChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTotal.TextChanged
        GenerarVencimientos()
    End Sub

    Private Sub cbTipoIVA_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalcularTotal()
    End Sub

    Private Sub cbTipoRetencion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRetencion.SelectedIndexChanged
        CalcularRetencion()
    End Sub

    ''' <summary>
    ''' Looks up the percentage by retention-type name, using 0 when the name is not found, and
    ''' applies it to lbBase, which counts as 0 when not numeric. Example: 15 on a base of 1000
    ''' shows 150.00.
    ''' </summary>
    Private Sub CalcularRetencion()
        Dim RES As New DataSet
        Dim base, retencion, Porcentaje As Double

        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(cbTipoRetencion.Text, "'", "''") & "'", RES)
        If RES.Tables(0).Rows.Count > 0 Then
            Porcentaje = ExtraeCampo(RES.Tables(0).Rows(0).Item("Valor"), 0, "dd/MM/yy")
        Else
            Porcentaje = 0
        End If

        base = IIf(Not IsNumeric(lbBase.Text), 0, lbBase.Text)
        retencion = Porcentaje * base / 100
        lbImporteRetencion.Text = Format(retencion, "0.00")
    End Sub

    Private Sub txtDtoPPago_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDtoPPago.TextChanged

        ' Order matters: the discount is computed before the import, and the import before the
        ' total.
        CalcularDescuento()
        CalcularImporte()
        CalcularTotal()

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' Prints by the full key of series plus number.
        Imprimir(cbSerie.Text & lbNFactura.Text, True, False)
    End Sub

End Class
