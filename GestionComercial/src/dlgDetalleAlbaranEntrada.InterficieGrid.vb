' Reacts to the end of a cell edit in the concepts grid by filling the row from a raw material or
' article lookup and then revalidating and re-totalling. The row's origin cell, or the default
' origin combo when that cell is empty, picks the branch: "Mat. Prima" searches raw materials and
' any other value searches articles. Both searches are filtered by the supplier number typed in
' txtNProveedor. A found record is written into the row by the AsignarDatos helpers. The row's Tag
' is shared state: the size, colour and measure columns use it as the record key, so those lookups
' need an earlier lookup on the same row to have set it. Row validation and the amount and total
' recalculation run at the end of every edit that is not handed back by
' RepetirFinEdicionFilaNueva.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

#Region "Interficie Grid partial, nomes es defineix en aquesta classe"
    ''' <summary>
    ''' Runs once per finished cell edit; e.RowIndex and e.ColumnIndex locate the edited cell, and
    ''' the column name, not its position, selects the lookup.
    ''' </summary>
    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' The helper receives this handler's own address; when it returns True the handler stops
        ' at once, so no lookup, validation or total runs for this event.
        If RepetirFinEdicionFilaNueva(sender, dgConceptos, e, AddressOf dgConceptos_CellEndEdit) Then Exit Sub
        ' The guard is needed because RemoveHandler on a Nothing control would throw; removing a
        ' handler that was never attached is harmless in VB, so both handlers can be removed
        ' without tracking which one was added.
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If

        ' Both lookup objects are created up front, but only the one matching the row's origin is
        ' used below.
        Dim oMP As New clsDatosMateriaPrima
        Dim oArt As New clsDatosArticulo

        ' Orig is Object, so the string comparison on the next line is late-bound.
        Dim Orig As Object
        Orig = ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
        ' Only this exact text selects the raw material path; any other origin, including an empty
        ' one replaced by the combo default, uses the article path.
        If Orig = "Mat. Prima" Then
            Select Case dgConceptos.Columns(e.ColumnIndex).Name
                Case cReferencia.Name 'Referencia
                    ' A cell holding Nothing compares equal to "" here, so an empty or
                    ' never-filled cell skips the search.
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        ' Reference is a prefix search limited to the current supplier; the found
                        ' record's NMateriaPrima is above zero only when a match was loaded.
                        oMP.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.Referencia, clsDatosMateriaPrima.TiposBusquedas.EmpiezaPor, "", "", txtNProveedor.Text, False, "")
                        If oMP.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, oMP, "", cReferencia.Name, "")
                        End If
                    Else
                        ' Emptying the reference also empties the row key that the colour lookup
                        ' below depends on; the other text columns leave the Tag as it is when
                        ' cleared.
                        dgConceptos.Rows(e.RowIndex).Tag = ""
                    End If
                Case cArticulo.Name 'Nombre Artículo
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        oMP.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.Nombre, clsDatosMateriaPrima.TiposBusquedas.EmpiezaPor, "", "", txtNProveedor.Text, False, "")
                        If oMP.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, oMP, "", cArticulo.Name, "")
                        End If
                    End If
                ' Supplier reference and supplier barcode need a whole-value match, ignoring case,
                ' not a prefix match.
                Case cReferenciaProveedor.Name 'Referencia Proveedor
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        oMP.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.ReferenciaProveedor, clsDatosMateriaPrima.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", txtNProveedor.Text, False, "")
                        If oMP.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, oMP, "", cReferenciaProveedor.Name, "")
                        End If
                    End If
                Case cCodBarrasProveedor.Name 'Código Barras Proveedor
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        oMP.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.CodBarrasProveedor, clsDatosMateriaPrima.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", txtNProveedor.Text, False, "")
                        If oMP.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, oMP, "", cCodBarrasProveedor.Name, "")
                        End If
                    End If
                Case cColor.Name 'Color
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        ' The colour lookup does not search by the typed text. It reloads the
                        ' record whose number is in the row Tag, with an exact match, and passes
                        ' the typed colour as an extra filter. If the Tag is empty, nothing is
                        ' found and the row stays unchanged.
                        oMP.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, "", txtNProveedor.Text, False, "")
                        If oMP.NMateriaPrima > 0 Then
                            AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, oMP, "", cColor.Name, "")
                        End If
                    End If
                Case Else
                    ' Columns without a lookup, such as quantities or prices, only refresh the
                    ' location check and the line amount.
                    ComprobarUbicacionesArticulo(e.RowIndex)
                    CalcularImporteFila(e.RowIndex)
            End Select
        Else
            Select Case dgConceptos.Columns(e.ColumnIndex).Name
                Case cReferencia.Name 'Referencia
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        ' Article lookups take more filter arguments than raw material ones; the
                        ' supplier number is passed in the same way so results stay limited to
                        ' that supplier.
                        oArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If oArt.NArticulo > 0 Then
                            ' The origin is read again and passed on, so the row fill uses the
                            ' same origin value, with the same fallback, that chose this branch.
                            AsignarDatosFilaConceptos(e.RowIndex, oArt, "", cReferencia.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                        End If
                    Else
                        dgConceptos.Rows(e.RowIndex).Tag = ""
                    End If
                Case cArticulo.Name 'Nombre Artículo
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        oArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If oArt.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, oArt, "", cArticulo.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                        End If
                    End If
                ' Both barcodes, the customer reference and the customer barcode all use the
                ' whole-value match that ignores case.
                Case cCodBarras.Name  'Código de Barras
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        oArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If oArt.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, oArt, "", cCodBarras.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                        End If
                    End If
                Case cCodBarras2.Name 'Código de Barras 2
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        oArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If oArt.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, oArt, "", cCodBarras2.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                        End If
                    End If
                Case cReferenciaCliente.Name 'Referencia Cliente
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        oArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If oArt.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, oArt, "", cReferenciaCliente.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                        End If
                    End If
                Case cCodBarrasCliente.Name 'Código Barras Cliente
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        oArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If oArt.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, oArt, "", cCodBarrasCliente.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                        End If
                    End If
                Case cReferenciaProveedor.Name 'Referencia Proveedor
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        oArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If oArt.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, oArt, "", cReferenciaProveedor.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                        End If
                    End If
                Case cCodBarrasProveedor.Name 'Código Barras Proveedor
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        oArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                        If oArt.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, oArt, "", cCodBarrasProveedor.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                        End If
                    End If
                Case cTalla.Name 'Talla
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        ' Size, colour and measure reload the article whose number is in the row
                        ' Tag and narrow it by the variant cells. For example, typing "M" in size
                        ' while colour holds "Rojo" searches that article with size "M" and colour
                        ' "Rojo", and the measure argument is left empty.
                        oArt.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, dgConceptos.Item(cColor.Name, e.RowIndex).Value, "", "", "", txtNProveedor.Text, "", False, "", "")
                        If oArt.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, oArt, "", cTalla.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                        End If
                    End If
                Case cColor.Name 'Color
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        ' The colour edit uses the row's current size cell together with the new
                        ' colour, so the combination is matched as a pair.
                        oArt.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(cTalla.Name, e.RowIndex).Value, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, "", "", "", txtNProveedor.Text, "", False, "", "")
                        If oArt.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, oArt, "", cColor.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                        End If
                    End If
                Case CMedida.Name  'Medida
                    If Not dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                        ' Measure passes size, colour and measure together, so all three variant
                        ' cells take part in the match.
                        oArt.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(cTalla.Name, e.RowIndex).Value, dgConceptos.Item(cColor.Name, e.RowIndex).Value, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, "", "", txtNProveedor.Text, "", False, "", "")
                        If oArt.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, oArt, "", CMedida.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                        End If
                    End If
                ' The lot is free text, so no lookup runs; only the location check is repeated for
                ' the row.
                Case cNLote.Name 'Lote-Partida
                    'En esta columna no se pude nesecitar autorelleno de datos relacionado con esta celda, solo en columnas que no son en texto y que sus datos no son arbitrarios
                    ComprobarUbicacionesArticulo(e.RowIndex)
                Case Else
                    ' On the article path the line amount is computed before the location check,
                    ' which is the reverse of the raw material path.
                    CalcularImporteFila(e.RowIndex)
                    ComprobarUbicacionesArticulo(e.RowIndex)
            End Select
        End If

        ' Validation runs even when the lookup found nothing, so a row left with text that matches
        ' no record is still checked.
        ValidarDatosFila(e.RowIndex)
        ' The amounts are recalculated before the grand total, so the total is based on the
        ' updated line values.
        CalcularImporte()

        CalcularTotal()
    End Sub

#End Region

End Class
