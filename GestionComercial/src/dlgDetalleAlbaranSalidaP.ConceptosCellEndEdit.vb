' Handles the end of a cell edit in the dgConceptos grid by looking up the row's item from the
' value just typed. The row's Origen cell, read through ExtraeCampo with cbOrigenDefecto.Text as a
' fallback, picks one of two catalogues: "Mat. Prima" rows search clsDatosMateriaPrima and all
' other rows search clsDatosArticulo. The edited column decides which field is searched and how
' strictly, and txtNProveedor.Text is passed with every search. When a match is found, the row is
' refilled. Any path that gets past the first check then validates the row and recalculates the
' import and total, in that order.
Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form

    Private Sub dgConceptos_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' When RepetirFinEdicionFilaNueva returns True, the handler stops here, so no lookup,
        ' validation or recalculation happens on this call. The handler passes its own address to
        ' that helper.
        If RepetirFinEdicionFilaNueva(sender, dgConceptos, e, AddressOf dgConceptos_CellEndEdit) Then Exit Sub
        ' Detaches the numeric and character TextChanged handlers from the editing control once
        ' editing ends. Both are removed because the code does not track which one was attached,
        ' and RemoveHandler on a handler that is not attached does nothing.
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If


        Dim dtsDatosArt As clsDatosArticulo
        Dim dtsDatosMP As clsDatosMateriaPrima
        Dim Origen As Object
        Dim NombreColumna As String
        Dim NombreColumnaMP As String

        ' Both lookup objects are created on every edit, even though only one is used. Each starts
        ' empty, so its NMateriaPrima or NArticulo value reflects only the search run below.
        dtsDatosMP = New clsDatosMateriaPrima
        dtsDatosArt = New clsDatosArticulo
        ' Origen is declared as Object, so the comparison on the next line is resolved at run
        ' time. Any origin text other than exactly "Mat. Prima" falls through to the article
        ' branch.
        Origen = ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
        If Origen = "Mat. Prima" Then
            NombreColumnaMP = dgConceptos.Columns(e.ColumnIndex).Name
            ' A reference is matched with EmpiezaPor, so a partial reference can select an item.
            ' The column name is passed on so the fill routine knows which column started the
            ' lookup.
            If NombreColumnaMP = cReferencia.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    dtsDatosMP.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.Referencia, clsDatosMateriaPrima.TiposBusquedas.EmpiezaPor, , , txtNProveedor.Text)
                    ' A positive NMateriaPrima means the search found a row. When nothing matches,
                    ' the cell keeps the typed text and the rest of the row is left as it was.
                    If dtsDatosMP.NMateriaPrima > 0 Then AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, dtsDatosMP, , cReferencia.Name)
                Else
                    ' An emptied reference cell clears the row Tag. The colour lookup below uses
                    ' the Tag as the raw-material key, so after this it has no item to search
                    ' against.
                    dgConceptos.Rows(e.RowIndex).Tag = ""
                End If
            ElseIf NombreColumnaMP = cArticulo.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    dtsDatosMP.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.Nombre, clsDatosMateriaPrima.TiposBusquedas.EmpiezaPor, , , txtNProveedor.Text)
                    If dtsDatosMP.NMateriaPrima > 0 Then AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, dtsDatosMP, , cArticulo.Name)
                End If
            ElseIf NombreColumnaMP = cReferenciaProveedor.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Supplier references and supplier barcodes need a whole-value match that
                    ' ignores case, unlike the prefix search used for reference and name.
                    dtsDatosMP.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.ReferenciaProveedor, clsDatosMateriaPrima.TiposBusquedas.IdenticaNoDistingueMayuscula, , , txtNProveedor.Text)
                    If dtsDatosMP.NMateriaPrima > 0 Then AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, dtsDatosMP, , cReferenciaProveedor.Name)
                End If
            ElseIf NombreColumnaMP = cCodBarrasProveedor.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    dtsDatosMP.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.CodBarrasProveedor, clsDatosMateriaPrima.TiposBusquedas.IdenticaNoDistingueMayuscula, , , txtNProveedor.Text)
                    If dtsDatosMP.NMateriaPrima > 0 Then AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, dtsDatosMP, , cCodBarrasProveedor.Name)
                End If
            ElseIf NombreColumnaMP = cColor.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' The colour search does not use the typed text as the key. It passes the row
                    ' Tag as the NMateriaPrima value with an exact search and sends the colour as
                    ' an extra argument, so it only works once the Tag holds the identifier of a
                    ' raw material.
                    dtsDatosMP.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, , txtNProveedor.Text)
                    If dtsDatosMP.NMateriaPrima > 0 Then AsignarDatosFilaConceptosMateriasPrimas(e.RowIndex, dtsDatosMP, , cColor.Name)
                End If
            Else
                ' For any other raw-material column, locations are checked before the row import
                ' is recalculated. The article branch below does these two steps in the opposite
                ' order.
                ComprobarUbicacionesArticulo(e.RowIndex)
                CalcularImporteFila(e.RowIndex)
            End If
        Else
            ' Article rows use the same pattern as raw-material rows, with more searchable
            ' columns. Each fill call re-reads the origin through ExtraeCampo rather than reusing
            ' Origen.
            NombreColumna = dgConceptos.Columns(e.ColumnIndex).Name
            If NombreColumna = cReferencia.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Reference and name lookups use prefix matching, so the first article whose
                    ' reference starts with the typed text can fill the row.
                    dtsDatosArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, , , , , , txtNProveedor.Text)
                    If dtsDatosArt.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, dtsDatosArt, , cReferencia.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                Else
                    ' Clearing the reference empties the Tag. The talla, colour and medida lookups
                    ' read the Tag as the article number, so they stop resolving an article after
                    ' this.
                    dgConceptos.Rows(e.RowIndex).Tag = ""
                End If

            ElseIf NombreColumna = cArticulo.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    dtsDatosArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.EmpiezaPor, , , , , , txtNProveedor.Text)
                    If dtsDatosArt.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, dtsDatosArt, , cArticulo.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                End If
            ElseIf NombreColumna = cCodBarras.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Barcodes, both internal and customer or supplier ones, are matched exactly
                    ' without regard to case, so a partial code finds nothing.
                    dtsDatosArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, , , , , , txtNProveedor.Text)
                    If dtsDatosArt.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, dtsDatosArt, , cCodBarras.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                End If
            ElseIf NombreColumna = cCodBarras2.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    dtsDatosArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, , , , , , txtNProveedor.Text)
                    If dtsDatosArt.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, dtsDatosArt, , cCodBarras2.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                End If

            ElseIf NombreColumna = cReferenciaCliente.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    dtsDatosArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, , , , , , txtNProveedor.Text)
                    If dtsDatosArt.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, dtsDatosArt, , cReferenciaCliente.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                End If
            ElseIf NombreColumna = cCodBarrasCliente.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    dtsDatosArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, , , , , , txtNProveedor.Text)
                    If dtsDatosArt.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, dtsDatosArt, , cCodBarrasCliente.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                End If
            ElseIf NombreColumna = cReferenciaProveedor.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    dtsDatosArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, , , , , , txtNProveedor.Text)
                    If dtsDatosArt.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, dtsDatosArt, , cReferenciaProveedor.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                End If
            ElseIf NombreColumna = cCodBarrasProveedor.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    dtsDatosArt.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, , , , , , txtNProveedor.Text)
                    If dtsDatosArt.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, dtsDatosArt, , cCodBarrasProveedor.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                End If

            ElseIf NombreColumna = cTalla.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' The talla lookup finds the article variant from the row Tag, used as
                    ' NArticulo with an exact search, together with the new size and the colour
                    ' already in the row. For example, editing size to "M" on a row whose colour
                    ' is "Red" searches for that article number with "M" and "Red".
                    dtsDatosArt.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, dgConceptos.Item(cColor.Name, e.RowIndex).Value, , , , txtNProveedor.Text)
                    If dtsDatosArt.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, dtsDatosArt, , cTalla.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                End If
            ElseIf NombreColumna = cColor.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Colour takes the same variant path as talla, with the roles swapped: the
                    ' size comes from the talla column and the colour from the edited cell.
                    dtsDatosArt.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(cTalla.Name, e.RowIndex).Value, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, , , , txtNProveedor.Text)
                    If dtsDatosArt.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, dtsDatosArt, , cColor.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                End If
            ElseIf NombreColumna = CMedida.Name Then
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Medida adds the measure as a third variant value after size and colour,
                    ' taken from the same row.
                    dtsDatosArt.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(cTalla.Name, e.RowIndex).Value, dgConceptos.Item(cColor.Name, e.RowIndex).Value, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, , , txtNProveedor.Text)
                    If dtsDatosArt.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, dtsDatosArt, , CMedida.Name, ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy"))
                End If
            ElseIf NombreColumna = cNLote.Name Then
                ' Changing the lot only rechecks locations. The row import is not recalculated
                ' here, though the totals below still are.
                ComprobarUbicacionesArticulo(e.RowIndex)
            Else
                ' Any other article column, such as one not listed above, recalculates the row
                ' import first and then checks locations.
                CalcularImporteFila(e.RowIndex)
                ComprobarUbicacionesArticulo(e.RowIndex)
            End If
        End If
        ' Every path that got past the early exit reaches here. The row is validated before the
        ' document import and total are recalculated, so the totals reflect the row as just edited
        ' or looked up.
        ValidarDatosFila(e.RowIndex)
        CalcularImporte()
        CalcularTotal()
    End Sub

End Class
