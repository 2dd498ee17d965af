' Code-behind for the delivery-note detail form. It keeps the concept grid, header controls and
' the Albaran object in step. Edits to values, discounts, VAT, series or date re-run row amounts
' and commissions through CalcularImporteFila and ActualizarComisionFila, then CalcularTotal.
' Changes that affect payment, such as the total label, the payment form or the date, call
' GenerarVencimientos to rebuild due dates. Lookup dialogs write their results back into controls,
' whose own change events then start the recalculation. Both recalculation entry points do nothing
' while BloqueoCalculos is set, so bulk loads can fill controls without cascading recalculations.
Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

#Region "Calculos"
    Private Sub CalcularTotal()
        ' While BloqueoCalculos is true nothing is recalculated, so any caller that sets it must
        ' call this again once it is cleared.
        If BloqueoCalculos Then Exit Sub


        ' Form data is pushed into Albaran first and the calculated controls are refreshed second,
        ' the same order GenerarVencimientos uses around Albaran.GenerarVencimientos.
        ActualizarDatosClase()
        ActualizarDatosControlesCalculados()
    End Sub


    Private Sub chValorado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        ' When valued, the VAT and discount columns reappear only if their own checkboxes are on.
        ' When not valued, every price-related column and discount option is hidden, whatever
        ' those checkboxes say.
        If chValorado.Checked Then
            dgConceptos.Columns(cPrecio.Name).Visible = True
            If chIvaXLinea.Checked Then dgConceptos.Columns(cTipoIva.Name).Visible = True
            If chDescuento.Checked Then dgConceptos.Columns(cDto.Name).Visible = True
            If chDescuento2.Checked Then dgConceptos.Columns(cDto2.Name).Visible = True
            dgConceptos.Columns(cImporte.Name).Visible = True
            chDescuento.Visible = True
            chDescuento2.Visible = True
            Panel4.Visible = True
        Else
            dgConceptos.Columns(cPrecio.Name).Visible = False
            dgConceptos.Columns(cTipoIva.Name).Visible = False
            dgConceptos.Columns(cDto.Name).Visible = False
            dgConceptos.Columns(cDto2.Name).Visible = False
            dgConceptos.Columns(cImporte.Name).Visible = False
            chDescuento.Visible = False
            chDescuento2.Visible = False
            Panel4.Visible = False
        End If
        ActualizarTipoCalculoDescuento()


        ' Rows are recalculated even when valuation is turned off. Any active discount is reset to
        ' the customer's default on every row, so discounts typed by hand are overwritten.
        For Each fila As DataGridViewRow In dgConceptos.Rows
            If Not fila.IsNewRow Then
                If chDescuento.Checked Then
                    If Not fila.IsNewRow Then fila.Cells(cDto.Name).Value = Albaran.DescuentoDefectoCliente
                End If
                If chDescuento2.Checked Then
                    If Not fila.IsNewRow Then fila.Cells(cDto2.Name).Value = Albaran.Descuento2DefectoCliente
                End If
                CalcularImporteFila(fila.Index)
                ActualizarComisionFila(fila.Index)

            End If
        Next
        CalcularTotal()
    End Sub
    Private Sub btnBuscarTransportista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTransportista.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = GestionComercial.dlgBuscador.Buscadores.Transportistas

        Buscador.ShowDialog()

        ' An empty code means the search was closed without choosing anything, so the current
        ' carrier is kept.
        If Not Buscador.Codigo = "" Then
            cbTransportista.SelectedValue = Buscador.Codigo
        End If
        ' The dialog is disposed only after its Codigo has been read.
        Buscador.Dispose()
    End Sub
    Private Sub btnTransportistas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransportistas.Click
        Dim Tra As New dlgTransportistas
        Tra.Owner = Me
        Tra.Origen = True
        Tra.ShowDialog()
        If Tra.Ok = True Then
            ' The combo is reloaded before selecting, so a carrier just created in the dialog is
            ' present in its list.
            CargarComboTransportistas()
            cbTransportista.SelectedValue = Tra.Codigo
        End If
        Tra.Dispose()
    End Sub


    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ActualizarCodigoAlbaran()
        CargarIVASerie()
    End Sub

    Private Sub cbFormaPago_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged
        ' Index 1 is the only option that shows the controls for choosing a specific payment form.
        ' Due dates are regenerated for every option.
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
        Dim Buscador As New dlgBuscador

        Buscador.Owner = Me
        Buscador.TipoBuscador = GestionComercial.dlgBuscador.Buscadores.FormasPago
        Buscador.ShowDialog()
        If Not Buscador.Codigo = "" Then
            ' Setting lbNFPago.Text raises lbNFPago_TextChanged, which regenerates the due dates.
            lbNFPago.Text = Buscador.Codigo
            lbFPago.Text = Buscador.Nombre
        End If
        Buscador.Dispose()
    End Sub
    Private Sub GenerarVencimientos()
        ' Same guard as CalcularTotal; the Albaran object must be refreshed from the controls
        ' before it builds due dates.
        If BloqueoCalculos Then Exit Sub

        ActualizarDatosClase()
        Albaran.GenerarVencimientos()

        ActualizarDatosControlesCalculados()
    End Sub
    Private Sub btnFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim FormPag As New dlgFpago
        FormPag.Origen = True
        FormPag.Owner = Me
        FormPag.ShowDialog()
        If FormPag.Ok = True Then
            ' As with the search button, writing lbNFPago triggers GenerarVencimientos through its
            ' TextChanged handler.
            lbNFPago.Text = FormPag.FPago
            lbFPago.Text = FormPag.Descripcion
        End If
        FormPag.Dispose()
    End Sub

    ''' <summary>
    ''' Unlike the other recalculations, this is not blocked by BloqueoCalculos. It syncs Albaran
    ''' and shows the sum of the due-date totals.
    ''' </summary>
    Private Sub TotalVencimientos()
        ActualizarDatosClase()
        Albaran.CalcularTotalVencimientos()
        lblTotalVencim.Text = Albaran.TotalVencimientos

    End Sub

    Private Sub dgVencimientos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellEndEdit
        ' The TextChanged handler attached in EditingControlShowing is removed here, because the
        ' grid can hand the same editing control back for later cells and handlers would otherwise
        ' pile up.
        If Not TextodgVencimientos Is Nothing Then RemoveHandler TextodgVencimientos.TextChanged, AddressOf TextodgTextoVencimientos_TextChanged
        TotalVencimientos()
    End Sub
    Private Sub TextodgTextoVencimientos_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Formats the due-date amount as it is typed, using mode 6 of FormatoTextBox.
        FormatoTextBox(sender, 6)
    End Sub
    Private Sub dgVencimientos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgVencimientos.EditingControlShowing
        If dgVencimientos.SelectedCells.Count > 0 Then
            ' Only the total column gets live formatting; other due-date columns are edited
            ' unformatted.
            If dgVencimientos.Columns(dgVencimientos.CurrentCell.ColumnIndex).Name = cTotal.Name Then
                TextodgVencimientos = e.Control
                AddHandler TextodgVencimientos.TextChanged, AddressOf TextodgTextoVencimientos_TextChanged
            End If
        End If

    End Sub

    Private Sub dgVencimientos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgVencimientos.RowValidating
        If e.RowIndex >= 0 Then
            ' Only an error marker is set; e.Cancel is never set, so the user can still leave a
            ' row whose total is blank or non-numeric (IsNumeric of Nothing is False).
            If Not IsNumeric(dgVencimientos.Rows(e.RowIndex).Cells(cTotal.Name).Value) Then
                dgVencimientos.Rows(e.RowIndex).ErrorText = "El importe total del vencimiento no puede estar en blanco"
            Else
                dgVencimientos.Rows(e.RowIndex).ErrorText = ""
            End If
        End If
    End Sub
    Private Sub btnRepresentantes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRepresentantes.Click
        Dim Rep As New dlgRepresentantes
        Rep.Origen = True
        Rep.Owner = Me
        Rep.ShowDialog()
        If Rep.Ok = True Then
            CargarComboRepresentantes()

            cbRepresentante.SelectedValue = Rep.Codigo

        End If
        Rep.Dispose()
    End Sub

    Private Sub btnAñadirVto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirVto.Click
        Dim dset As New DataSet
        Dim Fila As Integer

        'Comprobación que se ha seleccionado un cliente
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(txtNCliente.Text, "'", "''") & "'", dset)
        If dset.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente válido", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' A new due date gets the row count after the add as its number (e.g. 3 when two rows
        ' existed), the document date, an amount of 0 and the cash class.
        Fila = dgVencimientos.Rows.Add()
        dgVencimientos.Rows(Fila).Cells(cNumero.Name).Value = dgVencimientos.Rows.Count
        dgVencimientos.Rows(Fila).Cells(cFecha.Name).Value = Format(dtFecha.Value, "dd/MM/yyyy")
        dgVencimientos.Rows(Fila).Cells(cTotal.Name).Value = 0
        dgVencimientos.Rows(Fila).Cells(cClase.Name).Value = clsAlbaranSalida.NombreClaseVencimiento(clsAlbaranSalida.ClasesVencimientos.Contado)
        TotalVencimientos()
    End Sub

    Private Sub btnEliminarVto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarVto.Click
        Dim dset As New DataSet
        ' Deleting also requires a valid customer, the same rule as adding.
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(txtNCliente.Text, "'", "''") & "'", dset)
        If dset.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente válido", MsgBoxStyle.Information)
            Exit Sub
        End If
        If dgVencimientos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("¿Está seguro de eliminar el vencimiento actual?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        ' Rows are removed one at a time because SelectedRows shrinks after each removal. A
        ' selected placeholder row cannot be removed, so it is unselected instead; otherwise the
        ' loop would never end.
        While dgVencimientos.SelectedRows.Count > 0
            If Not dgVencimientos.SelectedRows(0).IsNewRow Then
                dgVencimientos.Rows.Remove(dgVencimientos.SelectedRows(0))
            Else
                dgVencimientos.SelectedRows(0).Selected = False
            End If

        End While
        ' Renumbers so numbers stay consecutive: deleting the second of three rows turns the old
        ' number 3 into 2.
        For Each Fila As DataGridViewRow In dgVencimientos.Rows
            Fila.Cells(cNumero.Name).Value = Fila.Index + 1
        Next
        TotalVencimientos()
    End Sub
    Private Sub lbTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbTotal.TextChanged
        ' Any change to the total label, for example after CalcularTotal refreshes it, rebuilds
        ' the due dates so they match the new total.
        GenerarVencimientos()
    End Sub

    Private Sub lbNFPago_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNFPago.TextChanged
        GenerarVencimientos()
    End Sub

    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CalcularTotal()
    End Sub
    Private Sub cbTipoRetencion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoRetencion.SelectedIndexChanged
        CalcularTotal()
    End Sub
    Private Sub chDescuento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chDescuento.CheckedChanged
        ' Without valuation the discount column is hidden, so the rows are left untouched.
        If Not chValorado.Checked Then Exit Sub
        If chDescuento.Checked Then
            dgConceptos.Columns(cDto.Name).Visible = True
        Else
            dgConceptos.Columns(cDto.Name).Visible = False

        End If
        ActualizarTipoCalculoDescuento()
        For Each fila As DataGridViewRow In dgConceptos.Rows
            If Not fila.IsNewRow Then
                ' Checking fills every row with the customer's default discount; unchecking blanks
                ' it. Either way, per-row values are replaced before amounts and commissions are
                ' recalculated.
                If chDescuento.Checked Then
                    If Not fila.IsNewRow Then fila.Cells(cDto.Name).Value = Albaran.DescuentoDefectoCliente
                Else
                    fila.Cells(cDto.Name).Value = ""
                End If
                CalcularImporteFila(fila.Index)
                ActualizarComisionFila(fila.Index)
            End If
        Next
        CalcularTotal()
    End Sub

    Private Sub chDescuento2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chDescuento2.CheckedChanged
        ' Mirrors chDescuento_CheckedChanged for the second discount, using the customer's second
        ' default.
        If Not chValorado.Checked Then Exit Sub
        If chDescuento2.Checked Then
            dgConceptos.Columns(cDto2.Name).Visible = True
        Else
            dgConceptos.Columns(cDto2.Name).Visible = False

        End If
        ActualizarTipoCalculoDescuento()
        For Each fila As DataGridViewRow In dgConceptos.Rows
            If Not fila.IsNewRow Then
                If chDescuento2.Checked Then
                    If Not fila.IsNewRow Then fila.Cells(cDto2.Name).Value = Albaran.Descuento2DefectoCliente
                Else
                    fila.Cells(cDto2.Name).Value = ""
                End If
                CalcularImporteFila(fila.Index)
                ActualizarComisionFila(fila.Index)
            End If
        Next
        CalcularTotal()
    End Sub
    Private Sub ActualizarTipoCalculoDescuento()
        ' The calculation-mode panel is shown only when both discounts are active. Index 1 of that
        ' mode combo is the only one that shows the intermediate amount-after-first-discount
        ' column.
        If chDescuento.Checked And chDescuento2.Checked Then
            PanelTipoCalculoDescuento.Visible = True
            If cbTipoCalculoDescuentos.SelectedIndex = 1 Then
                cImporteConDto1.Visible = True
            Else
                cImporteConDto1.Visible = False
            End If
        Else
            PanelTipoCalculoDescuento.Visible = False
            dgConceptos.Columns(cImporteConDto1.Name).Visible = False
            cImporteConDto1.Visible = False
        End If
    End Sub
    Private Sub dtFecha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFecha.ValueChanged
        ' Both the note code and the due dates depend on the date, so both are rebuilt.
        ActualizarCodigoAlbaran()
        GenerarVencimientos()

    End Sub

    Private Sub txtBultos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBultos.TextChanged
        ' Formats the text as typed using mode 1 of FormatoTextBox, the same mode used for the
        ' customer number.
        FormatoTextBox(sender, 1)
    End Sub
    Private Sub txtNCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub cbTipoIVA_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        ' Every existing row takes the header VAT's text and key, whether or not per-line VAT is
        ' enabled, and is recalculated before the total.
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Not Fila.IsNewRow Then

                Fila.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                Fila.Cells(cNTipoIva.Name).Value = cbTipoIVA.SelectedValue

                CalcularImporteFila(Fila.Index)
            End If

        Next

        CalcularTotal()
    End Sub

    Private Sub chIvaXLinea_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chIvaXLinea.CheckedChanged
        ' Per-line VAT swaps the header VAT bar for the grid column. Turning it off also resets
        ' every row to the header rate, so no stale per-line rates remain.
        If chIvaXLinea.Checked = True Then
            pIva.Visible = False  'Invisible la barra tipos de iva de la cabecera
            cTipoIva.Visible = True ' Visible la columna tipos de ivas del input de conceptos
        Else
            cTipoIva.Visible = False  'Invisible la columna tipos de ivas del input de conceptos
            pIva.Visible = True  ' Visible la barra tipos de iva de la cabecera
            For Each Fila As DataGridViewRow In dgConceptos.Rows
                If Not Fila.IsNewRow Then

                    Fila.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                    Fila.Cells(cNTipoIva.Name).Value = cbTipoIVA.SelectedValue

                    CalcularImporteFila(Fila.Index)
                End If

            Next

        End If

        CalcularTotal()
    End Sub
#End Region

#Region "Concepto albaran"


    Private Sub btnBuscarArticulo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuscarArticulo.Click
        Dim Art As clsDatosArticulo

        Dim Fila As Integer
        Dim dtsCombinaciones As dsAplicacion.CombinacionesArticuloDataTable


        ' Commits any pending cell edit before rows are inserted, so the edit isn't lost or
        ' applied to a shifted row.
        dgConceptos.EndEdit()

        Dim Buscador As New dlgBuscadorArticulos




        Buscador.Owner = Me
        Buscador.ShowDialog()


        If Buscador.Codigo <> "" Then
            Art = New clsDatosArticulo
            ' The item is loaded by exact article number together with the customer number.
            ' NArticulo greater than 0 is treated as found.
            Art.CargarDatosDesdeColumna(Buscador.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
            If Art.NArticulo > 0 Then
                If Art.UsarTallasColores Then

                    dtsCombinaciones = New dsAplicacion.CombinacionesArticuloDataTable
                    ' For size/colour items, one concept row is created per combination returned,
                    ' each carrying that combination's quantity. Art is reloaded with the
                    ' combination's size and colour before each row.
                    dtsCombinaciones = Art.AñadirCombinaciones(Art.NArticulo)

                    For Each FilaCombinacion As DataRow In dtsCombinaciones.Rows
                        Art.CargarDatosDesdeColumna(Buscador.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, CStr(FilaCombinacion("Talla")), CStr(FilaCombinacion("Color")), "", "", txtNCliente.Text, "", "", False, "", "")
                        ' Each row starts with the item's default sales unit and unit quantity.
                        Art.NMedida = Art.NMedidaVentaDefecto
                        Art.CantidadMedida = Art.CantidadMedidaVentaDefecto


                        Fila = NuevaFilaConceptos()
                        AsignarDatosFilaConceptos(Fila, Art, CStr(FilaCombinacion("Cantidad")), "", "")
                        ValidarDatosFila(Fila)

                    Next

                Else
                    Art.NMedida = Art.NMedidaVentaDefecto
                    Art.CantidadMedida = Art.CantidadMedidaVentaDefecto
                    Fila = NuevaFilaConceptos()

                    AsignarDatosFilaConceptos(Fila, Art, "", "", "")
                    ValidarDatosFila(Fila)
                End If

                ' The total is recalculated once, after all rows are added.
                CalcularTotal()
            End If

        End If
        Buscador.Dispose()
    End Sub
    Private Sub btnAñadirArticulo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAñadirArticulo.Click
        Dim Fila As Integer

        ' A row is appended at the end. If exactly one row is selected, a copy of that blank row
        ' is inserted at the selected position and the appended original, now pushed to Fila + 1,
        ' is removed.
        Fila = dgConceptos.Rows.Add()

        If dgConceptos.SelectedRows.Count = 1 Then
            ' Example: with rows 0 to 4 and row 2 selected, Add returns 5. The copy goes to index
            ' 2 and the original shifts to 6, which is then removed.
            dgConceptos.Rows.InsertCopy(Fila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(Fila + 1)
        End If
    End Sub
    Private Sub btnEliminarArticulo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEliminarArticulo.Click
        If dgConceptos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Same selection-draining loop as for due dates. Concepts are not renumbered; the total is
        ' recalculated afterwards.
        While dgConceptos.SelectedRows.Count > 0
            If Not dgConceptos.SelectedRows(0).IsNewRow Then
                dgConceptos.Rows.Remove(dgConceptos.SelectedRows(0))
            Else
                dgConceptos.SelectedRows(0).Selected = False
            End If

        End While

        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Returns the index of a new blank concept row, using the same insert-copy-remove sequence as
    ''' btnAñadirArticulo_Click.
    ''' </summary>
    Private Function NuevaFilaConceptos() As Integer
        Dim Fila As Integer
        Fila = dgConceptos.Rows.Add

        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(Fila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(Fila + 1)
            ' The selected row has moved down by one, so its index minus 1 is the inserted row.
            ' With row 2 selected, the new row is 2 and the selection is now 3. Repeated calls
            ' therefore keep several new rows in order above the selection.
            Fila = dgConceptos.SelectedRows(0).Index - 1
        End If

        Return Fila
    End Function

#End Region

End Class
