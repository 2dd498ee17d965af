' Handles the stock, supplier-price, support and label actions on the raw-material form. Clicking
' the detail column in the warehouse stock grid opens a dialog for one colour. It makes sure a
' StockMateriasPrimas row exists for every warehouse and saves the minimum stock levels. When
' moduloAlmacen is False, it also replaces the stock at location 1/1/1 with a subtract-then-add
' adjustment, then rebinds the grid to MateriaPrima's reloaded table. The supports grid shares
' textoDgReferencias between EditingControlShowing, which attaches a TextChanged handler, and
' CellEndEdit, which detaches it. Labels can only be queued while btnGuardar is disabled.
Partial Public Class frmMateriasPrimas
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton

    Private Sub dgStockAlmacenes_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStockAlmacenes.CellClick

        If e.ColumnIndex = cDetalleStock.Index Then
            If e.RowIndex >= 0 Then
                ' DataBoundItem is read late-bound and its Row is used as the typed stock row.
                ' That row's Color is the filter for every query and update below.
                Dim rowStock As dsAplicacion.StockMateriaPrimaRow = dgStockAlmacenes.Rows(e.RowIndex).DataBoundItem.Row

                Dim dlg As New dlgStockColorMP
                dlg.Owner = Me
                dlg.NMateriaPrima = MateriaPrima.NMateriaPrima
                dlg.Color = rowStock.Color
                dlg.ControlLotes = MateriaPrima.ControlLotes

                ' At least one warehouse must exist before the dialog opens. With none, the
                ' handler returns without showing it.
                Dim dtAlm As New DataTable
                ConsultaSQL("Select NAlmacen From Almacenes ", dtAlm)
                If dtAlm.Rows.Count <= 0 Then
                    MsgBox("No hay almacenes. Cree un almacén como minimo para poder realizar operaciones de stock.", MsgBoxStyle.Information)
                    Return
                Else
                    ' With moduloAlmacen set, the dialog's current-stock column is read-only.
                    ' Otherwise it is editable, and the value typed there is applied further down
                    ' as stock adjustments.
                    If moduloAlmacen Then
                        dlg.cStockActual.ReadOnly = True
                        cDetalleStock.Visible = True
                    Else
                        dlg.cStockActual.ReadOnly = False
                        cDetalleStock.Visible = False
                    End If

                    If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Dim dt As New DataTable
                        ' The LEFT OUTER JOIN lists every warehouse next to this material and
                        ' colour's stock row, so a warehouse without a row comes back with a null
                        ' StockMin. ISNULL(Color,'') lets a null colour match an empty colour
                        ' string.
                        ConsultaSQL("SELECT Almacenes.NAlmacen,T1.Color,T1.StockMin" & _
                                    " FROM Almacenes LEFT OUTER JOIN" & _
                                    " (SELECT * FROM StockMateriasPrimas" & _
                                    " WHERE NMateriaPrima='" & SqlStr(MateriaPrima.NMateriaPrima) & "' and ISNULL(Color,'')='" & SqlStr(rowStock.Color) & "') as T1" & _
                                    " ON Almacenes.NAlmacen=T1.NAlmacen", dt)

                        For Each row As DataRow In dt.Rows
                            ' A null StockMin marks a warehouse with no usable row. Any leftover
                            ' row is deleted first and a zeroed one is inserted, so the UPDATE
                            ' below always has a row to hit. For example, with warehouses A, B and
                            ' C and stock only in A, rows for B and C are created with StockAct 0
                            ' and StockMin 0.
                            If IsDBNull(row("StockMin")) Then
                                EjecutaSQL("Delete StockMateriasPrimas Where NMateriaPrima='" & SqlStr(MateriaPrima.NMateriaPrima) & "' and ISNULL(Color,'')='" & SqlStr(rowStock.Color) & "' AND NAlmacen='" & SqlStr(ExtraeCampo(row("NAlmacen"))) & "'")
                                EjecutaSQL("Insert into StockMateriasPrimas (NMateriaPrima,Color,NAlmacen,StockAct,StockMin,CodBarras) values ('" & SqlStr(MateriaPrima.NMateriaPrima) & "','" & SqlStr(rowStock.Color) & "','" & SqlStr(ExtraeCampo(row("NAlmacen"))) & "','" & 0 & "','" & 0 & "','')")
                            End If
                        Next

                        ' Each row of the dialog writes its minimum back to the matching warehouse
                        ' row. The cell text is converted with TextoNumerico and then SqlNumero
                        ' before it goes into the SQL.
                        For Each rowAlmacen As DataGridViewRow In dlg.dgStockAlmacenes.Rows
                            EjecutaSQL("UPDATE StockMateriasPrimas SET StockMin='" & SqlNumero(TextoNumerico(rowAlmacen.Cells(dlg.cStockMinimo.Name).Value)) & _
                                       "' WHERE NMateriaPrima='" & SqlStr(MateriaPrima.NMateriaPrima) & "' and ISNULL(Color,'')='" & SqlStr(rowStock.Color) & _
                                       "' and NAlmacen='" & SqlStr(ExtraeCampo(rowAlmacen.Cells(dlg.cNAlmacenStock.Name).Value)) & "'")

                            ' Without the warehouse module, stock is held only at aisle 1, row 1,
                            ' height 1. The stored quantity is subtracted and the new one is
                            ' added, both as AjusteStock movements stamped with Now and the
                            ' current operator. For example, 40 stored and 25 entered gives Restar
                            ' 40 then Sumar 25, leaving 25.
                            If moduloAlmacen = False Then
                                Dim dtS As New DataTable
                                ConsultaSQL("Select Cantidad from stockubicacionMP where NMateriaPrima='" & SqlStr(MateriaPrima.NMateriaPrima) & _
                                            "' and nalmacen='" & SqlStr(ExtraeCampo(rowAlmacen.Cells(dlg.cNAlmacenStock.Name).Value)) & "' " & _
                                            " and npasillo='1' and hilera='1' " & _
                                            " and altura='1' " & _
                                            " and color='" & SqlStr(rowStock.Color) & "'", dtS)

                                ' If no location row exists yet, nothing is subtracted and only
                                ' the Sumar below runs.
                                If dtS.Rows.Count > 0 Then
                                    ' ExtraeCampo's second argument gives 0 when Cantidad is null.
                                    Dim dblCantidad As Double = ExtraeCampo(dtS.Rows(0).Item("Cantidad"), 0)
                                    Call clsMateriasPrimas.OperacionStock(MateriaPrima.NMateriaPrima, rowStock.Color, rowAlmacen.Cells(dlg.cNAlmacenStock.Name).Value, "1", "1", "1", CDec(dblCantidad), clsMateriasPrimas.OperacionesStock.Restar, clsMateriasPrimas.TiposDocumentos.AjusteStock, "", 0, Now, CInt(NOperarioActual), True, "", Nothing)
                                End If
                                Call clsMateriasPrimas.OperacionStock(MateriaPrima.NMateriaPrima, rowStock.Color, rowAlmacen.Cells(dlg.cNAlmacenStock.Name).Value, "1", "1", "1", CDec(TextoNumerico(rowAlmacen.Cells(dlg.cStockActual.Name).Value)), clsMateriasPrimas.OperacionesStock.Sumar, clsMateriasPrimas.TiposDocumentos.AjusteStock, "", 0, Now, CInt(NOperarioActual), True, "", Nothing)
                            End If
                        Next

                        ' The barcode is shared by every warehouse row of this material and
                        ' colour.
                        EjecutaSQL("UPDATE StockMateriasPrimas SET CodBarras='" & SqlStr(dlg.txtCodBarras.Text) & _
                                   "' WHERE NMateriaPrima='" & SqlStr(MateriaPrima.NMateriaPrima) & "' and ISNULL(Color,'')='" & SqlStr(rowStock.Color) & "'")

                        ' After the reload, the grid is rebound with AutoGenerateColumns off so
                        ' the designer columns, including the detail and label columns, are kept.
                        Call MateriaPrima.CargarTablaStockColores()
                        dgStockAlmacenes.AutoGenerateColumns = False
                        dgStockAlmacenes.DataSource = MateriaPrima.dtStock
                    End If
                End If
            End If
        ElseIf e.ColumnIndex = cImprEtiqueta.Index Then
            ' Labels are only queued when the save button is disabled, meaning the record is not
            ' being edited.
            If btnGuardar.Enabled = False Then
                If dgStockAlmacenes.SelectedCells.Count > 0 Then
                    ' Queues the selected row's colour and barcode under the form's code text. A
                    ' confirmation message is shown afterwards.
                    clsDiseñosEtiquetas.AñadirMateriaPrimaAlBuffer(txtCodigo.Text, dgStockAlmacenes.SelectedRows(0).Cells(cColorStock.Name).Value, dgStockAlmacenes.SelectedRows(0).Cells(cCodBarras.Name).Value, 1, "")
                    MsgBox("Materia prima añadida correctamente a la cola de impresión", MsgBoxStyle.Information)
                End If
            Else
                MsgBox("Solo se pueden añadir etiquetas si la materia prima no se está modificando.", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub btnActualizarPrecioMedio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizarPrecioMedio.Click

        Dim PrecioMedio As Decimal
        For Each row As DataGridViewRow In dgReferenciasProveedores.Rows
            If Not row.IsNewRow Then
                ' The average price is worked out per supplier and colour over the number of
                ' invoices set in udNFacturasPrecioMedio. The new-row placeholder is skipped.
                PrecioMedio = clsMateriasPrimas.CalcularPrecioMedioProveedor(MateriaPrima.NMateriaPrima, ExtraeCampo(row.Cells(cNProveedorDatosProveedor.Name).Value), ExtraeCampo(row.Cells(cColorDatosProveedor.Name).Value), CInt(udNFacturasPrecioMedio.Value))
                ' The result is written as text formatted with the purchase decimal format.
                row.Cells(cPrecioMedioDatosProveedor.Name).Value = PrecioMedio.ToString(Aplicacion.Decimales.DecimCompra)
            End If
        Next
    End Sub

    Private Sub txtPrecioCoste_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecioCoste.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub txtCantidadMedidaProduccion_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCantidadMedidaProduccion.Validating
        ' When this other field is validated, the cost price box is reformatted to the purchase
        ' decimal format. Non-numeric text is left as typed.
        If IsNumeric(txtPrecioCoste.Text) Then txtPrecioCoste.Text = CDec(txtPrecioCoste.Text).ToString(Aplicacion.Decimales.DecimCompra)
    End Sub

    Private Sub btnImprimirEtiq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEtiq.Click
        ' Opens the label print queue modally, with this form as owner.
        Dim dlg As New dlgColaImpresionEtiquetasMateriasPrimas
        dlg.Owner = Me
        dlg.ShowDialog()
    End Sub

    Private Sub dgSoportes_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSoportes.CellEndEdit
        ' Both handlers are removed because which one was attached is not recorded. Removing a
        ' handler that was never attached does nothing.
        If textoDgReferencias IsNot Nothing Then
            RemoveHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
        End If
    End Sub

    Private Sub dgSoportes_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgSoportes.EditingControlShowing
        If dgSoportes.SelectedCells.Count > 0 Then
            ' The column of the first selected cell decides which handler is attached. The name
            ' column gets the text handler and every other column gets the numeric one.
            Dim NombreColumna As String = dgSoportes.Columns(dgSoportes.SelectedCells(0).ColumnIndex).Name
            If NombreColumna = cNombreSoporte.Name Then
                ' DirectCast throws if the editing control is not a text box.
                textoDgReferencias = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None
                AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            Else
                textoDgReferencias = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None
                AddHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub

    Private Sub dgSoportes_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgSoportes.RowValidating
        ' The new-row placeholder is never flagged. Its error text is cleared instead.
        If dgSoportes.Rows(e.RowIndex).IsNewRow = False Then
            If ExtraeCampo(dgSoportes.Item(cNombreSoporte.Name, e.RowIndex).Value) = "" Then
                dgSoportes.Rows(e.RowIndex).ErrorText = "El nombre del soporte no puede estar en blanco."
            Else
                Dim AsignacionDuplicada As Boolean = False
                ' Every other row is compared with this row's name as a string. Any match marks it
                ' as a duplicate.
                For Each row As DataGridViewRow In dgSoportes.Rows
                    If CStr(dgSoportes.Item(cNombreSoporte.Name, e.RowIndex).Value) = CStr(row.Cells(cNombreSoporte.Name).Value) And Not row.Index = e.RowIndex Then
                        AsignacionDuplicada = True
                    End If
                Next
                ' Problems are only shown through ErrorText. e.Cancel is never set, so the user
                ' can still leave the row.
                If AsignacionDuplicada = True Then
                    dgSoportes.Rows(e.RowIndex).ErrorText = "Ya existe este soporte en la tabla."
                Else
                    dgSoportes.Rows(e.RowIndex).ErrorText = ""
                End If
            End If
        Else
            dgSoportes.Rows(e.RowIndex).ErrorText = ""
        End If
    End Sub

    Private Sub dgReferenciasProveedores_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferenciasProveedores.CellContentClick

    End Sub

    Private Sub dgColores_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgColores.CellContentClick

    End Sub

    Private Sub btnAñadirSoporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirSoporte.Click
        ' The row is added to dtSoportes with an empty name and appears through the grid's
        ' binding. RowValidating then reports the blank name until one is typed.
        Dim nRow As dsAplicacion.SoportesMateriaPrimaRow = MateriaPrima.dtSoportes.NewSoportesMateriaPrimaRow
        nRow.Nombre = ""
        MateriaPrima.dtSoportes.AddSoportesMateriaPrimaRow(nRow)
    End Sub

    Private Sub btnEliminarSoporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarSoporte.Click
        ' Each removal changes the selection, so the first selected row is removed again and again
        ' until none is left.
        While dgSoportes.SelectedRows.Count > 0
            dgSoportes.Rows.Remove(dgSoportes.SelectedRows(0))
        End While
    End Sub

    Private Sub dgStockAlmacenes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStockAlmacenes.CellContentClick

    End Sub
End Class
