' Finishes the edit of a cell in the order-lines grid, `dgConceptos`. Each row is either a raw
' material or an article, chosen by the row's origin cell. Some columns act as search keys: the
' typed value looks up the item for the current supplier, and a match fills the row through
' `AsignarDatosFilaConceptosMateriasPrimas` or `AsignarDatosFilaConceptos`. Any other column only
' recalculates the row amount. Every edit that gets past the first check then validates the row
' and recalculates the amount and total.
Imports GestionComercial.ModuloComun

Partial Public Class dlgDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raised by the grid after any cell leaves edit mode. It reads the column name to choose the
    ''' lookup, so renaming a column object changes which branch an edit takes.
    ''' </summary>
    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' This handler passes its own address to `RepetirFinEdicionFilaNueva`. When that helper
        ' returns True, the handler stops at once, with no lookup, validation or totals.
        If RepetirFinEdicionFilaNueva(sender, dgConceptos, e, AddressOf dgConceptos_CellEndEdit) Then Exit Sub
        ' The text-changed handlers hooked to the editing control are removed once the edit ends.
        ' Both are removed without checking which one was attached, which is harmless because
        ' `RemoveHandler` on a handler that is not attached does nothing in Visual Basic.
        If EditingControlTexto IsNot Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If

        ' Both lookup objects are created, but the origin check below uses only one of them.
        Dim datosMateriaPrima As New clsDatosMateriaPrima
        Dim datosArticulo As New clsDatosArticulo
        ' The origin cell goes through `ExtraeCampo` together with the default-origin combo text.
        ' Only a result of exactly "Mat. Prima" takes the raw-material branch. Any other origin,
        ' including an empty one, is treated as an article.
        If ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(Me.cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
            ' Raw-material key columns are reference, name, supplier reference, supplier barcode
            ' and colour.
            Select Case dgConceptos.Columns(e.ColumnIndex).Name
                Case cReferencia.Name
                    ' An empty cell skips the lookup. The row keeps whatever data it already had.
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' Reference uses a starts-with search filtered by the supplier number in
                        ' `txtNProveedor`. For example, typing "AB" can match a reference
                        ' "AB-100". The row is filled only when `NMateriaPrima` comes back above
                        ' zero, so a failed search leaves the row as it was.
                        datosMateriaPrima.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.Referencia, clsDatosMateriaPrima.TiposBusquedas.EmpiezaPor, "", "", txtNProveedor.Text, False, "")
                        If datosMateriaPrima.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, datosMateriaPrima, "", cReferencia.Name, "")
                        End If
                    Else
                        ' The row `Tag` holds the item number that the colour lookup below
                        ' searches by. Emptying the reference clears it, so a later colour edit
                        ' cannot reuse the previous item. Only the reference column clears the
                        ' `Tag`; emptying the name does not.
                        dgConceptos.Rows(e.RowIndex).Tag = ""
                    End If
                Case cArticulo.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        datosMateriaPrima.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.Nombre, clsDatosMateriaPrima.TiposBusquedas.EmpiezaPor, "", "", txtNProveedor.Text, False, "")
                        If datosMateriaPrima.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, datosMateriaPrima, "", cArticulo.Name, "")
                        End If
                    End If
                Case cReferenciaProveedor.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' Supplier reference and supplier barcode need an exact match that ignores
                        ' case, not a prefix match.
                        datosMateriaPrima.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.ReferenciaProveedor, clsDatosMateriaPrima.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", txtNProveedor.Text, False, "")
                        If datosMateriaPrima.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, datosMateriaPrima, "", cReferenciaProveedor.Name, "")
                        End If
                    End If
                Case cCodBarrasProveedor.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        datosMateriaPrima.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.CodBarrasProveedor, clsDatosMateriaPrima.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", txtNProveedor.Text, False, "")
                        If datosMateriaPrima.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, datosMateriaPrima, "", cCodBarrasProveedor.Name, "")
                        End If
                    End If
                Case cColor.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' Colour does not search by the typed text. It looks up the item number
                        ' stored in the row `Tag` with an exact match, and passes the edited
                        ' colour as an extra criterion.
                        datosMateriaPrima.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, "", txtNProveedor.Text, False, "")
                        If datosMateriaPrima.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, datosMateriaPrima, "", cColor.Name, "")
                        End If
                    End If
                ' Columns that are not search keys trigger no lookup; only the row amount is
                ' recalculated.
                Case Else
                    CalcularImporteFila(e.RowIndex)
            End Select
        Else

            ' Articles have more key columns than raw materials: two own barcodes, customer
            ' reference, customer barcode, and size, colour and measure.
            Select Case dgConceptos.Columns(e.ColumnIndex).Name
                Case cReferencia.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' In article lookups, the supplier number goes in the tenth argument; the
                        ' empty strings fill the other criteria.
                        datosArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If datosArticulo.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, datosArticulo, "", cReferencia.Name)
                        End If
                    Else
                        ' As in the raw-material branch, emptying the article reference clears the
                        ' row `Tag` that the size, colour and measure lookups depend on.
                        dgConceptos.Rows(e.RowIndex).Tag = ""
                    End If
                Case cArticulo.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        datosArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If datosArticulo.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, datosArticulo, "", cArticulo.Name)
                        End If
                    End If
                ' Barcode columns use exact, case-insensitive matching, so a partial code never
                ' matches.
                Case cCodBarras.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        datosArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If datosArticulo.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, datosArticulo, "", cCodBarras.Name)
                        End If
                    End If
                Case cCodBarras2.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        datosArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If datosArticulo.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, datosArticulo, "", cCodBarras2.Name)
                        End If
                    End If
                Case cReferenciaCliente.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        datosArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If datosArticulo.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, datosArticulo, "", cReferenciaCliente.Name)
                        End If
                    End If
                Case cCodBarrasCliente.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        datosArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If datosArticulo.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, datosArticulo, "", cCodBarrasCliente.Name)
                        End If
                    End If
                Case cReferenciaProveedor.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        datosArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If datosArticulo.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, datosArticulo, "", cReferenciaProveedor.Name)
                        End If
                    End If
                Case cCodBarrasProveedor.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        datosArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If datosArticulo.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, datosArticulo, "", cCodBarrasProveedor.Name)
                        End If
                    End If
                Case cTalla.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' Size, colour and measure look up the article number stored in the row
                        ' `Tag`. Each passes the edited value together with the current values of
                        ' the other variant cells. For example, editing size sends the new size
                        ' along with the colour already in the row.
                        datosArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, dgConceptos.Item(Me.cColor.Name, e.RowIndex).Value, "", "", "", txtNProveedor.Text, "", False, "", "")
                        If datosArticulo.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, datosArticulo, "", cTalla.Name)
                        End If
                    End If
                Case cColor.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' When colour is edited, the size from the size cell comes first and the
                        ' edited colour second, matching the argument order used for size edits.
                        datosArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(Me.cTalla.Name, e.RowIndex).Value, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, "", "", "", txtNProveedor.Text, "", False, "", "")
                        If datosArticulo.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, datosArticulo, "", cColor.Name)
                        End If
                    End If
                Case Me.CMedida.Name
                    If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' Measure adds the third variant criterion after size and colour, so all
                        ' three current cells take part in the search.
                        datosArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(Me.cTalla.Name, e.RowIndex).Value, dgConceptos.Item(Me.cColor.Name, e.RowIndex).Value, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, "", "", txtNProveedor.Text, "", False, "", "")
                        If datosArticulo.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, datosArticulo, "", CMedida.Name)
                        End If
                    End If
                ' Any other article column, as in the raw-material branch, only recalculates the
                ' row amount.
                Case Else
                    CalcularImporteFila(e.RowIndex)
            End Select
        End If

        ' Validation and both recalculations run on every path that passes the first check,
        ' including empty cells and searches that found nothing. `CalcularTotal` is called after
        ' `CalcularImporte`.
        ValidarDatosFila(e.RowIndex)

        CalcularImporte()
        CalcularTotal()
    End Sub

End Class
