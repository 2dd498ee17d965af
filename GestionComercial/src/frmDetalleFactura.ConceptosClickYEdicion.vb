' Drives the invoice's line-item grid, dgConceptos, when a cell is clicked, edited or validated.
' When a lookup cell such as reference, name, barcode, customer or supplier code, size, colour or
' measure finishes editing, the typed value is used to find an article, and a match fills the row
' through AsignarDatosFilaConceptos. Price, discount and commission edits recalculate the line,
' and every edit then revalidates the row and the invoice total. The taxes column opens a dialog
' whose result is kept as a DataTable in that cell's Tag. EditingControlShowing attaches
' autocomplete lists and TextChanged handlers to the shared EditingControlTexto field, and
' CellEndEdit detaches them.
Imports GestionComercial.ModuloComun

Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clicking a row loads that row's article, size, colour and measure before checking which
    ''' column was clicked.
    ''' </summary>
    Private Sub dgConceptos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgConceptos.CellClick
        ' Header cells report RowIndex -1, so header clicks skip all row work.
        If e.RowIndex >= 0 Then
            Dim nArt As String = dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value
            Dim talla As String = dgConceptos.Rows(e.RowIndex).Cells(cTalla.Name).Value
            Dim Color As String = dgConceptos.Rows(e.RowIndex).Cells(cColor.Name).Value
            Dim medida As String = dgConceptos.Rows(e.RowIndex).Cells(cMedida.Name).Value

            'Datos que se deben rellenar por filas
            Dim articulo As New clsDatosArticulo

            ' Exact search on the article number, narrowed by the row's size, colour and measure;
            ' the customer and remaining arguments are passed empty or False.
            articulo.CargarDatosDesdeColumna(nArt, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, talla, Color, medida, "", "", "", "", False, "", "")

            ' Only the taxes column does anything beyond the lookup; clicks on other columns end
            ' here.
            If e.ColumnIndex = dgConceptos.Columns(cTasas.Name).Index Then
                If Editando Then
                    Dim dlgTasas As New dlgTasasFactura()
                    ' While btnModificar is enabled, the dialog opens with its attach button
                    ' disabled.
                    If btnModificar.Enabled Then
                        dlgTasas.btnAñadirAdjunto.Enabled = False
                    End If
                    ' Setting Owner keeps the dialog tied to this form while it is shown modally.
                    dlgTasas.Owner = Me

                    ' The Tag holds the taxes table saved by an earlier accepted dialog, so
                    ' reopening shows them again; on first use the Tag is Nothing and tasas is
                    ' left unset.
                    If dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag IsNot Nothing Then
                        Dim dtTasas As DataTable = dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag
                        dlgTasas.tasas = dtTasas
                    End If

                    dlgTasas.tipoDocumento = 1
                    ' The document code joins series and number with no separator, e.g. series "A"
                    ' and number "15" give "A15".
                    dlgTasas.codigo = cbSerie.Text & lbNFactura.Text
                    dlgTasas.NArticulo = nArt
                    dlgTasas.Referencia = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value
                    dlgTasas.Nombre = dgConceptos.Rows(e.RowIndex).Cells(cArticulo.Name).Value
                    dlgTasas.ShowDialog()

                    ' Only an accepted dialog replaces the Tag; if it is cancelled the previous
                    ' taxes stay, but the amounts below are still recalculated.
                    If dlgTasas.ok Then
                        ' A fresh table is built each time, so the dialog's rows fully replace the
                        ' line's taxes rather than being merged in.
                        Dim tsstasas As New dsAplicacion.TasasDocumentosDataTable
                        For Each rowTasas As DataGridViewRow In dlgTasas.dgConceptos.Rows
                            ' Rows whose price converts to 0 are dropped, e.g. prices 2.5, 0 and 1
                            ' store two taxes, so setting a tax to 0 removes it from the line.
                            If CDbl(rowTasas.Cells(dlgTasas.cPrecio.Name).Value) <> 0 Then
                                ' Each stored tax carries the article number, the tax id kept in
                                ' the name cell's Tag, its name, its price and this grid row's
                                ' index, tying it to this line.
                                tsstasas.AddTasasDocumentosRow(nArt, rowTasas.Cells(dlgTasas.cNombre.Name).Tag, rowTasas.Cells(dlgTasas.cNombre.Name).Value, rowTasas.Cells(dlgTasas.cPrecio.Name).Value, e.RowIndex)
                            End If
                        Next
                        dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag = tsstasas
                    End If
                    CalcularImporteFila(e.RowIndex)
                    ActualizarComisionFila(e.RowIndex)

                    CalcularTotal()
                Else
                    MsgBox("La ventana de tasas solo es accesible si se está creando o modificando un albarán.", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after any cell edit: does the column-specific lookup or recalculation, then fills a
    ''' default return reason, validates the row and recomputes the total.
    ''' </summary>
    Private Sub dgConceptos_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' The helper receives this handler's own address; when it returns True the handler stops
        ' here and does nothing else.
        If RepetirFinEdicionFilaNueva(sender, dgConceptos, e, AddressOf dgConceptos_CellEndEdit) Then Exit Sub
        ' The grid reuses its editing controls and EditingControlShowing adds a handler on every
        ' edit, so both are removed here to stop duplicates piling up; removing one that was not
        ' attached has no effect.
        If EditingControlTexto IsNot Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If

        ' One empty article object, filled only by the lookup case that matches the edited column.
        Dim articulo As New clsDatosArticulo

        Select Case dgConceptos.Columns(e.ColumnIndex).Name
            Case cReferencia.Name
                ' A blank reference clears the row's article number; the other lookup columns
                ' leave it unchanged when blanked.
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then

                    ' Reference and name match by prefix and pass the customer number; only a
                    ' result with NArticulo > 0 counts as found, otherwise the typed text stays as
                    ' entered.
                    articulo.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                    If articulo.NArticulo > 0 Then
                        ' The edited column's name is passed so the fill knows which column the
                        ' article came from.
                        AsignarDatosFilaConceptos(e.RowIndex, articulo, "", cReferencia.Name)
                    End If
                Else
                    dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value = ""
                End If
            Case cArticulo.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    articulo.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                    If articulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, articulo, "", cArticulo.Name)
                    End If
                End If
            Case cCodBarras.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Barcode and customer or supplier code columns use an exact, case-insensitive
                    ' match instead of a prefix match.
                    articulo.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                    If articulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, articulo, "", cCodBarras.Name)
                    End If
                End If
            Case cCodBarras2.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    articulo.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                    If articulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, articulo, "", cCodBarras2.Name)
                    End If
                End If
            Case cReferenciaCliente.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    articulo.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                    If articulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, articulo, "", cReferenciaCliente.Name)
                    End If
                End If
            Case cCodBarrasCliente.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    articulo.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                    If articulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, articulo, "", cCodBarrasCliente.Name)
                    End If
                End If
            Case cReferenciaProveedor.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    articulo.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                    If articulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, articulo, "", cReferenciaProveedor.Name)
                    End If
                End If
            Case cCodBarrasProveedor.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    articulo.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                    If articulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, articulo, "", cCodBarrasProveedor.Name)
                    End If
                End If
            Case cTalla.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Variant columns repeat the exact search on the row's article number, pairing
                    ' the new value with the other variant cells; e.g. a size edit sends the new
                    ' size and the current colour but an empty measure.
                    articulo.CargarDatosDesdeColumna(dgConceptos(cNArticulo.Name, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos(e.ColumnIndex, e.RowIndex).Value, dgConceptos(cColor.Name, e.RowIndex).Value, "", "", txtNCliente.Text, "", "", False, "", "")

                    If articulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, articulo, "", cTalla.Name)
                    End If
                End If
            Case cColor.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    articulo.CargarDatosDesdeColumna(dgConceptos(cNArticulo.Name, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos(cTalla.Name, e.RowIndex).Value, dgConceptos(e.ColumnIndex, e.RowIndex).Value, "", "", txtNCliente.Text, "", "", False, "", "")

                    If articulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, articulo, "", cColor.Name)
                    End If
                End If
            Case cMedida.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Only a measure edit sends all three variant values: size, colour and the new
                    ' measure.
                    articulo.CargarDatosDesdeColumna(dgConceptos(cNArticulo.Name, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos(cTalla.Name, e.RowIndex).Value, dgConceptos(cColor.Name, e.RowIndex).Value, dgConceptos(e.ColumnIndex, e.RowIndex).Value, "", txtNCliente.Text, "", "", False, "", "")

                    If articulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, articulo, "", cMedida.Name)
                    End If
                End If
            Case cValCom.Name
                ' Editing the commission value recomputes the commission percentage for the row.
                CalcularPorcentajeComisionFila(e.RowIndex)
            Case cTipoIva.Name
                ' IIf evaluates both branches; an empty cell falls back to the column's NullValue
                ' text, and the VAT type name is converted to its number in cNTipoIva.
                dgConceptos.Rows(e.RowIndex).Cells(cNTipoIva.Name).Value = clsAlbaranSalida.NumeroTipoIva(IIf(dgConceptos(cTipoIva.Name, e.RowIndex).Value Is Nothing, cTipoIva.DefaultCellStyle.NullValue, dgConceptos(cTipoIva.Name, e.RowIndex).Value))
            Case cMotivoDevolucion.Name
                ' Same pattern for the return reason: the chosen name, or the NullValue text, is
                ' looked up by name and its number is stored in cNMotivoDevolucion.
                dgConceptos.Rows(e.RowIndex).Cells(cNMotivoDevolucion.Name).Value = New clsMotivoDevolucion(IIf(dgConceptos(cMotivoDevolucion.Name, e.RowIndex).Value Is Nothing, cMotivoDevolucion.DefaultCellStyle.NullValue, dgConceptos(cMotivoDevolucion.Name, e.RowIndex).Value), clsMotivoDevolucion.ColumnasDatos.Nombre).NMotivo
            ' For discounts and price the commission is updated before the line amount is
            ' recalculated.
            Case cDto.Name, cDto2.Name
                ActualizarComisionFila(e.RowIndex)
                CalcularImporteFila(e.RowIndex)
            Case cPrecio.Name
                ActualizarComisionFila(e.RowIndex)
                CalcularImporteFila(e.RowIndex)
            Case Else
                ' Any other column, e.g. quantity, only recalculates the line amount.
                CalcularImporteFila(e.RowIndex)
        End Select

        ' After every edit, a row with no return reason takes the form's default reason, both its
        ' text and its SelectedValue id.
        If dgConceptos.Rows(e.RowIndex).Cells(cMotivoDevolucion.Name).Value Is Nothing Or dgConceptos.Rows(e.RowIndex).Cells(cMotivoDevolucion.Name).Value = "" Then
            dgConceptos.Rows(e.RowIndex).Cells(cMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.Text
            dgConceptos.Rows(e.RowIndex).Cells(cNMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.SelectedValue
        End If

        ' Row validation and the invoice total run whichever column was edited, including after
        ' lookups.
        ValidarDatosFila(e.RowIndex)

        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Decides which lookup list and TextChanged handler to attach, based on the column of the
    ''' cell being edited. Each case reloads its list from scratch every time a cell enters edit mode.
    ''' </summary>
    Private Sub dgConceptos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        ' The column comes from CurrentCell, and nothing is attached when no cell is selected.
        If dgConceptos.SelectedCells.Count > 0 Then
            Select Case dgConceptos.Columns(dgConceptos.CurrentCell.ColumnIndex).Name
                Case cReferencia.Name
                    ' Kept in a shared field so CellEndEdit can later detach the handler added
                    ' here.
                    EditingControlTexto = e.Control
                    ' The suggestion list is reloaded every time the cell enters edit mode, so
                    ' newly added articles show up without reopening the form.
                    Dim tablaArticulos As DataTable = clsDatosArticulo.CargarTablaReferenciasArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaArticulos)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cCodBarras.Name
                    EditingControlTexto = e.Control
                    Dim tablaArticulos As DataTable = clsDatosArticulo.CargarTablaCodBarrasArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaArticulos)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cCodBarras2.Name
                    EditingControlTexto = e.Control
                    Dim tablaArticulos As DataTable = clsDatosArticulo.CargarTablaCodBarras2Articulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaArticulos)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cReferenciaCliente.Name
                    EditingControlTexto = e.Control
                    ' Customer lists are filtered by the current txtNCliente text, so changing the
                    ' customer changes the suggestions at the next edit.
                    Dim tablaArticulos As DataTable = clsDatosArticulo.CargarTablaReferenciasClienteArticulos(txtNCliente.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaArticulos)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cCodBarrasCliente.Name
                    EditingControlTexto = e.Control
                    Dim tablaArticulos As DataTable = clsDatosArticulo.CargarTablaCodBarrasClienteArticulos(txtNCliente.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaArticulos)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cReferenciaProveedor.Name
                    EditingControlTexto = e.Control
                    ' Supplier lists are loaded with an empty supplier argument.
                    Dim tablaArticulos As DataTable = clsDatosArticulo.CargarTablaReferenciasProveedorArticulos("", False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaArticulos)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cCodBarrasProveedor.Name
                    EditingControlTexto = e.Control
                    Dim tablaArticulos As DataTable = clsDatosArticulo.CargarTablaCodBarrasProveedorArticulos("", False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaArticulos)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cArticulo.Name
                    EditingControlTexto = e.Control
                    Dim tablaArticulos As DataTable = clsDatosArticulo.CargarTablaNombresArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaArticulos)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cTalla.Name
                    EditingControlTexto = e.Control
                    ' Size and colour suggestions depend on the current row's article number, so
                    ' they follow whichever article the row already holds.
                    Dim tablaTallas As DataTable = clsDatosArticulo.CargarTablaTallas(dgConceptos(cNArticulo.Name, dgConceptos.CurrentCell.RowIndex).Value)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaTallas)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cColor.Name
                    EditingControlTexto = e.Control
                    Dim tablaColores As DataTable = clsDatosArticulo.CargarTablaColores(dgConceptos(cNArticulo.Name, dgConceptos.CurrentCell.RowIndex).Value)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaColores)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cMedida.Name
                    EditingControlTexto = e.Control
                    ' Measure suggestions are narrowed by article, size and colour together, so
                    ' filling size and colour first gives a narrower list.
                    Dim tablaMedidas As DataTable = clsDatosArticulo.CargarTablaMedidas(dgConceptos(cNArticulo.Name, dgConceptos.CurrentCell.RowIndex).Value, dgConceptos(cTalla.Name, dgConceptos.CurrentCell.RowIndex).Value, dgConceptos(cColor.Name, dgConceptos.CurrentCell.RowIndex).Value)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaMedidas)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                ' VAT type and return reason get no autocomplete and no TextChanged handler.
                Case cTipoIva.Name, cMotivoDevolucion.Name
                Case Else

                    ' Every other column is treated as numeric; autocomplete is switched off
                    ' because the reused control may still carry a list from a text column.
                    EditingControlTexto = e.Control
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Validation also runs when the user leaves a row; e.Cancel is never set here, so leaving the
    ''' row is never blocked.
    ''' </summary>
    Private Sub dgConceptos_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgConceptos.RowValidating
        ValidarDatosFila(e.RowIndex)
    End Sub

End Class
