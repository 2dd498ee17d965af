' Handles the end of a cell edit in dgConceptos. Text typed into a lookup column is used to find
' an item, limited to the supplier number in txtNProveedor, and on a hit the row is filled from
' that item. Rows whose origin resolves to "Mat. Prima" are looked up through clsDatosMateriaPrima
' and filled by AsignarDatosFilaConceptosMateriasPrimas; every other row goes through
' clsDatosArticulo and AsignarDatosFilaConceptos. The row Tag is read as the NMateriaPrima or
' NArticulo key when size, colour or measure is edited. Whatever column was edited, the row is
' then validated and the amounts and total are recomputed.
Imports System.Windows.Forms

Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once for each committed cell edit; e.RowIndex and e.ColumnIndex locate the edited cell,
    ''' and every branch below works only on that row.
    ''' </summary>
    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' RepetirFinEdicionFilaNueva receives this same handler as a delegate. When it returns
        ' True the handler stops here, so no lookup, validation or recalculation runs on this
        ' pass.
        If RepetirFinEdicionFilaNueva(sender, dgConceptos, e, AddressOf dgConceptos_CellEndEdit) Then Exit Sub

        ' The grid reuses its editing control across cells, so the numeric and character
        ' TextChanged filters are detached here to keep them off the next cell. In VB, removing a
        ' handler that is not attached does nothing, so both removals are harmless whichever
        ' filter was added.
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If

        'Datos tipo artículo
        Dim cEAN As clsDatosArticulo
        'Datos tipo materia prima
        Dim cEANMP As clsDatosMateriaPrima

        ' Fresh objects are created for every edit, so no result from an earlier lookup can carry
        ' into this row; only one of the two is used, depending on the branch.
        cEANMP = New clsDatosMateriaPrima
        cEAN = New clsDatosArticulo


        ' ExtraeCampo reads the row's origin cell and also receives cbOrigenDefecto.Text. Only the
        ' exact result "Mat. Prima" selects the raw material branch; any other result takes the
        ' article branch.
        If ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
            ' Dispatch depends on the edited column's name. A column that is not listed falls to
            ' Case Else, so a cCodBarras edit on a raw material row, for example, only
            ' recalculates the row.
            Select Case dgConceptos.Columns(e.ColumnIndex).Name

                Case cReferencia.Name
                    ' The cell value is an Object compared with a string, so a cell left as
                    ' Nothing counts as empty under VB comparison rules and skips the lookup.
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' Reference and name edits search with EmpiezaPor, while the supplier code
                        ' columns below use IdenticaNoDistingueMayuscula. Every search passes the
                        ' supplier number from txtNProveedor.
                        cEANMP.CargarDatosDesdeColumna(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), clsDatosMateriaPrima.ColumnasDatos.Referencia, clsDatosMateriaPrima.TiposBusquedas.EmpiezaPor, "", "", txtNProveedor.Text, False, "")

                        ' A number of zero or less means no match. The typed text then stays in
                        ' the cell and the row is not filled, but validation and totals still run
                        ' at the end.
                        If cEANMP.NMateriaPrima > 0 Then
                            ' The edited column name is passed so the fill routine knows which
                            ' cell triggered it.
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, cEANMP, "", cReferencia.Name, "")
                        End If
                    Else
                        ' Only an emptied reference clears the Tag. Emptying the name or a code
                        ' column leaves the previous key on the row.
                        dgConceptos.Rows(e.RowIndex).Tag = ""
                    End If
                ' The name column is searched against the Nombre data column with the same search
                ' type as the reference.
                Case cArticulo.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        cEANMP.CargarDatosDesdeColumna(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), clsDatosMateriaPrima.ColumnasDatos.Nombre, clsDatosMateriaPrima.TiposBusquedas.EmpiezaPor, "", "", txtNProveedor.Text, False, "")

                        If cEANMP.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, cEANMP, "", cArticulo.Name, "")
                        End If
                    End If
                Case cReferenciaProveedor.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        cEANMP.CargarDatosDesdeColumna(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), clsDatosMateriaPrima.ColumnasDatos.ReferenciaProveedor, clsDatosMateriaPrima.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", txtNProveedor.Text, False, "")

                        If cEANMP.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, cEANMP, "", cReferenciaProveedor.Name, "")
                        End If
                    End If
                Case cCodBarrasProveedor.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        cEANMP.CargarDatosDesdeColumna(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), clsDatosMateriaPrima.ColumnasDatos.CodBarrasProveedor, clsDatosMateriaPrima.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", txtNProveedor.Text, False, "")

                        If cEANMP.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, cEANMP, "", cCodBarrasProveedor.Name, "")
                        End If
                    End If

                Case cColor.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' A colour edit does not search by the typed text. The row Tag is searched
                        ' with Identica on NMateriaPrima, and the colour is passed as an extra
                        ' filter.
                        cEANMP.CargarDatosDesdeColumna(CStr(dgConceptos.Rows(e.RowIndex).Tag), clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), "", txtNProveedor.Text, False, "")

                        If cEANMP.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, cEANMP, "", cColor.Name, "")
                        End If
                    End If
                Case Else
                    ' Any unlisted column skips the lookup and runs only CalcularImporteFila for
                    ' this row.
                    CalcularImporteFila(e.RowIndex)
            End Select
        Else

            Select Case dgConceptos.Columns(e.ColumnIndex).Name
                Case cReferencia.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' Article lookups take more arguments than raw material lookups. Apart
                        ' from the searched text, data column, search type and supplier number,
                        ' the rest are passed empty or False here.
                        cEAN.CargarDatosDesdeColumna(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")

                        If cEAN.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, cEAN, "", cReferencia.Name)

                        End If
                    Else
                        dgConceptos.Rows(e.RowIndex).Tag = ""
                    End If
                Case cArticulo.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        cEAN.CargarDatosDesdeColumna(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")

                        If cEAN.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, cEAN, "", cArticulo.Name)
                        End If
                    End If
                ' The article branch searches both of its own barcodes and the client and supplier
                ' references and barcodes, each with IdenticaNoDistingueMayuscula.
                Case cCodBarras.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        cEAN.CargarDatosDesdeColumna(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")

                        If cEAN.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, cEAN, "", cCodBarras.Name)
                        End If
                    End If
                Case cCodBarras2.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        cEAN.CargarDatosDesdeColumna(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")

                        If cEAN.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, cEAN, "", cCodBarras2.Name)
                        End If
                    End If
                Case cReferenciaCliente.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        cEAN.CargarDatosDesdeColumna(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), clsDatosArticulo.ColumnasDatos.ReferenciaCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")

                        If cEAN.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, cEAN, "", cReferenciaCliente.Name)
                        End If
                    End If
                Case cCodBarrasCliente.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        cEAN.CargarDatosDesdeColumna(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), clsDatosArticulo.ColumnasDatos.CodBarrasCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")

                        If cEAN.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, cEAN, "", cCodBarrasCliente.Name)
                        End If
                    End If
                Case cReferenciaProveedor.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        cEAN.CargarDatosDesdeColumna(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), clsDatosArticulo.ColumnasDatos.ReferenciaProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")

                        If cEAN.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, cEAN, "", cReferenciaProveedor.Name)
                        End If
                    End If
                Case cCodBarrasProveedor.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        cEAN.CargarDatosDesdeColumna(CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), clsDatosArticulo.ColumnasDatos.CodBarrasProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")

                        If cEAN.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, cEAN, "", cCodBarrasProveedor.Name)
                        End If
                    End If
                Case cTalla.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' Size, colour and measure edits refine the item keyed by the row Tag. The
                        ' typed value goes into its own slot and sibling cells supply the others.
                        ' For example, editing size to M on a row whose colour cell holds Red
                        ' searches the Tag's NArticulo with size M and colour Red.
                        cEAN.CargarDatosDesdeColumna(CStr(dgConceptos.Rows(e.RowIndex).Tag), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), CStr(dgConceptos(cColor.Name, e.RowIndex).Value), "", "", "", txtNProveedor.Text, "", False, "", "")

                        If cEAN.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, cEAN, "", cTalla.Name)
                        End If
                    End If
                Case cColor.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        cEAN.CargarDatosDesdeColumna(CStr(dgConceptos.Rows(e.RowIndex).Tag), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, CStr(dgConceptos(cTalla.Name, e.RowIndex).Value), CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), "", "", "", txtNProveedor.Text, "", False, "", "")

                        If cEAN.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, cEAN, "", cColor.Name)
                        End If
                    End If
                Case CMedida.Name
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        ' Only a measure edit passes the measure cell; size and colour edits pass
                        ' an empty measure.
                        cEAN.CargarDatosDesdeColumna(CStr(dgConceptos.Rows(e.RowIndex).Tag), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, CStr(dgConceptos(cTalla.Name, e.RowIndex).Value), CStr(dgConceptos(cColor.Name, e.RowIndex).Value), CStr(dgConceptos(e.ColumnIndex, e.RowIndex).Value), "", "", txtNProveedor.Text, "", False, "", "")

                        If cEAN.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, cEAN, "", CMedida.Name)
                        End If
                    End If
                Case Else
                    CalcularImporteFila(e.RowIndex)

            End Select

        End If

        ' Every path that does not exit early ends here, after any fill. This lets validation and
        ' the amount recalculations see the values just written, and CalcularImporte runs before
        ' CalcularTotal.
        ValidarDatosFila(e.RowIndex)
        CalcularImporte()
        CalcularTotal()

    End Sub


End Class
