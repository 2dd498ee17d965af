' Drives the line-item grid dgConceptos: it turns what the user types or scans into article data
' and keeps row amounts, commissions and the form total up to date. When a cell enters edit mode,
' dgConceptos_EditingControlShowing stores the editing TextBox in EditingControlTexto, fills its
' autocomplete list from an article table that matches the column, and attaches a TextChanged
' handler. When editing ends, dgConceptos_CellEndEdit detaches that handler and looks up an
' article with clsDatosArticulo, using the edited column as the search key. It then fills the row
' through AsignarDatosFilaConceptos, validates the row and recalculates the total. Each row's Tag
' holds the article key that the size, colour, measure and lot lookups read.
Imports System.Math
Imports System.Web
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data

Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

#Region "Conceptos"
    ''' <summary>
    ''' Runs after any cell edit. It first unhooks the text handlers, then uses the edited column's
    ''' name to choose a lookup or recalculation. After that it fills a missing return reason from
    ''' the default combo box, and it ends by validating the row and recalculating the form total on
    ''' every path that gets past the first guard.
    ''' </summary>
    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' The helper gets this handler's own address along with the grid and event data; whenever
        ' it returns True, nothing else in this handler runs for this edit.
        If RepetirFinEdicionFilaNueva(sender, dgConceptos, e, AddressOf dgConceptos_CellEndEdit) Then Exit Sub
        ' Both handlers are removed because EditingControlShowing attaches one or the other
        ' depending on the column. Leaving one attached would add a second subscription on the
        ' next edit of the same editing control, so its TextChanged logic would run twice.
        If Not EditingControlTexto Is Nothing Then
            'Quitar los eventos del textbox
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If

        ' A new instance is used for each edit; later branches use NArticulo (0 or greater than 0)
        ' to tell whether the lookup found an article.
        Dim DatosArt As New clsDatosArticulo

        Select Case dgConceptos.Columns(e.ColumnIndex).Name
            Case cReferencia.Name
                Dim clsApli As New clsAplicacion
                Dim ReferenciaCB As String = dgConceptos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                ' In separator-reading mode, the reference cell can hold a whole scanned string
                ' whose fields are split by SeparadorCB. The Indice*CB settings are 1-based field
                ' positions, and 0 means the field is not present.
                If clsApli.TipoLecturaCB = clsAplicacion.TipoLect.LecturaSeparador And Not IsNothing(ReferenciaCB) Then
                    Dim ReferenciaArt As String = ""
                    Dim Lote As String = ""
                    Dim Cantidad As Double = 0
                    Dim CodigoBarras As String = ""
                    If ReferenciaCB.Contains(clsApli.SeparadorCB) Then
                        ' Length - 1 >= Index - 1 is the same as Index <= number of fields. For
                        ' example, "A|L1|5" split on "|" gives 3 fields, so any configured index
                        ' from 0 to 3 passes. If any index is larger, the whole block is skipped,
                        ' and the row is neither filled nor cleared.
                        If ReferenciaCB.Split(clsApli.SeparadorCB).Length - 1 >= clsApli.IndiceCantCB - 1 And ReferenciaCB.Split(clsApli.SeparadorCB).Length - 1 >= clsApli.IndiceRefCB - 1 And ReferenciaCB.Split(clsApli.SeparadorCB).Length - 1 >= clsApli.IndiceCodCB - 1 And ReferenciaCB.Split(clsApli.SeparadorCB).Length - 1 >= clsApli.IndiceLoteCB - 1 Then
                            If clsApli.IndiceCodCB <> 0 Then CodigoBarras = ReferenciaCB.Split(clsApli.SeparadorCB)(clsApli.IndiceCodCB - 1)
                            If clsApli.IndiceLoteCB <> 0 Then Lote = ReferenciaCB.Split(clsApli.SeparadorCB)(clsApli.IndiceLoteCB - 1)
                            If clsApli.IndiceRefCB <> 0 Then ReferenciaArt = ReferenciaCB.Split(clsApli.SeparadorCB)(clsApli.IndiceRefCB - 1)
                            If clsApli.IndiceCantCB <> 0 Then Cantidad = TextoNumerico(ReferenciaCB.Split(clsApli.SeparadorCB)(clsApli.IndiceCantCB - 1), "0", -1, False)

                            ' If no quantity field is configured, the quantity comes from
                            ' ObtenerCantidadApliExterna instead of the scanned string.
                            If clsApli.IndiceCantCB = 0 Then Cantidad = ObtenerCantidadApliExterna()

                            ' The reference field is used when it is present. Otherwise the code
                            ' field is matched exactly against the NArticulo column. Both lookups
                            ' pass the current customer number.
                            If ReferenciaArt <> "" Then
                                DatosArt.CargarDatosDesdeColumna(ReferenciaArt, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", Me.txtNCliente.Text, "", "", False, "", "")
                            Else
                                DatosArt.CargarDatosDesdeColumna(CodigoBarras, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", Me.txtNCliente.Text, "", "", False, "", "")
                            End If

                            ' When an article is found, the default sales measure and its quantity
                            ' are set before the row is filled, so the row takes the measure along
                            ' with the scanned quantity and lot.
                            If DatosArt.NArticulo <> 0 Then
                                DatosArt.NMedida = DatosArt.NMedidaVentaDefecto
                                DatosArt.CantidadMedida = DatosArt.CantidadMedidaVentaDefecto

                                Dim Fila As Integer = e.RowIndex
                                AsignarDatosFilaConceptos(Fila, DatosArt, Cantidad, "", Lote)
                                ValidarDatosFila(Fila)
                                CalcularTotal()
                            End If
                        End If
                    Else
                        ' This branch handles text with no separator, such as a reference typed by
                        ' hand, and falls back to the same prefix search as the non-separator
                        ' mode. Under VB string comparison, a Nothing cell counts as empty here.
                        If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                            DatosArt.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", Me.txtNCliente.Text, "", "", False, "", "")
                            If DatosArt.NArticulo > 0 Then
                                AsignarDatosFilaConceptos(e.RowIndex, DatosArt, "", cReferencia.Name, "")
                            End If
                        Else
                            ' Clearing the row's article key means later size, colour, measure and
                            ' lot lookups on this row have no article to filter on.
                            dgConceptos.Rows(e.RowIndex).Tag = ""
                        End If
                    End If
                Else
                    ' The reference is matched with EmpiezaPor, so a partial reference can resolve
                    ' to an article. The column name passed to AsignarDatosFilaConceptos tells it
                    ' which cell the data came from.
                    If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                        DatosArt.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", Me.txtNCliente.Text, "", "", False, "", "")
                        If DatosArt.NArticulo > 0 Then
                            AsignarDatosFilaConceptos(e.RowIndex, DatosArt, "", cReferencia.Name, "")
                        End If
                    Else
                        dgConceptos.Rows(e.RowIndex).Tag = ""
                    End If
                End If
            ' An article name is searched with EmpiezaPor, the same prefix mode used for
            ' references.
            Case cArticulo.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    DatosArt.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", Me.txtNCliente.Text, "", "", False, "", "")
                    If DatosArt.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, DatosArt, "", cArticulo.Name, "")
                    End If
                End If
            ' The code and external-reference columns from here down use an exact,
            ' case-insensitive match. Each passes its own column name so the row fill knows which
            ' cell was typed.
            Case cCodBarras.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    DatosArt.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", Me.txtNCliente.Text, "", "", False, "", "")
                    If DatosArt.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, DatosArt, "", cCodBarras.Name, "")
                    End If
                End If
            Case cCodBarras2.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    DatosArt.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", Me.txtNCliente.Text, "", "", False, "", "")
                    If DatosArt.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, DatosArt, "", cCodBarras2.Name, "")
                    End If
                End If
            ' The customer number from txtNCliente is passed to every lookup here. The
            ' customer-specific columns are the ones whose lists in EditingControlShowing are
            ' filtered by that customer.
            Case cReferenciaCliente.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    DatosArt.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", Me.txtNCliente.Text, "", "", False, "", "")
                    If DatosArt.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, DatosArt, "", cReferenciaCliente.Name, "")
                    End If
                End If
            Case cCodBarrasCliente.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    DatosArt.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", Me.txtNCliente.Text, "", "", False, "", "")
                    If DatosArt.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, DatosArt, "", cCodBarrasCliente.Name, "")
                    End If
                End If
            Case cReferenciaProveedor.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    DatosArt.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", Me.txtNCliente.Text, "", "", False, "", "")
                    If DatosArt.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, DatosArt, "", cReferenciaProveedor.Name, "")
                    End If
                End If
            Case cCodBarrasProveedor.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    DatosArt.CargarDatosDesdeColumna(dgConceptos(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", Me.txtNCliente.Text, "", "", False, "", "")
                    If DatosArt.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, DatosArt, "", cCodBarrasProveedor.Name, "")
                    End If
                End If
            ' The size, colour and measure columns resolve a variant of the article already on the
            ' row. The article key comes from the row's Tag, combined with the size and colour
            ' cells, and for the measure column the measure cell as well.
            Case cTalla.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    DatosArt.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos(e.ColumnIndex, e.RowIndex).Value, dgConceptos(cColor.Name, e.RowIndex).Value, "", "", Me.txtNCliente.Text, "", "", False, "", "")
                    If DatosArt.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, DatosArt, "", cTalla.Name, "")
                    End If
                End If
            Case cColor.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    DatosArt.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos(cTalla.Name, e.RowIndex).Value, dgConceptos(e.ColumnIndex, e.RowIndex).Value, "", "", Me.txtNCliente.Text, "", "", False, "", "")
                    If DatosArt.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, DatosArt, "", cColor.Name, "")
                    End If
                End If
            Case cMedida.Name
                If dgConceptos(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    DatosArt.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos(cTalla.Name, e.RowIndex).Value, dgConceptos(cColor.Name, e.RowIndex).Value, dgConceptos(e.ColumnIndex, e.RowIndex).Value, "", Me.txtNCliente.Text, "", "", False, "", "")
                    If DatosArt.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, DatosArt, "", cMedida.Name, "")
                    End If
                End If
            ' Changing the lot only triggers a location check; no article lookup takes place.
            Case cNLote.Name
                ComprobarUbicacionesArticulo(e.RowIndex)
            Case cValCom.Name
                CalcularPorcentajeComisionFila(e.RowIndex)
            Case cTipoIva.Name
                ' When the cell is empty, the column's NullValue is used as the displayed default.
                ' Its name is converted by NumeroTipoIva and stored in the companion cNTipoIva
                ' cell.
                dgConceptos.Rows(e.RowIndex).Cells(cNTipoIva.Name).Value = clsAlbaranSalida.NumeroTipoIva(IIf(dgConceptos(cTipoIva.Name, e.RowIndex).Value Is Nothing, cTipoIva.DefaultCellStyle.NullValue, dgConceptos(cTipoIva.Name, e.RowIndex).Value))
            Case cMotivoDevolucion.Name
                ' The reason shown in the cell is resolved by name into a clsMotivoDevolucion, and
                ' its NMotivo is kept in cNMotivoDevolucion. An empty cell falls back to the
                ' column's NullValue, just as the tax-type column does.
                dgConceptos.Rows(e.RowIndex).Cells(cNMotivoDevolucion.Name).Value = New clsMotivoDevolucion(IIf(dgConceptos(cMotivoDevolucion.Name, e.RowIndex).Value Is Nothing, cMotivoDevolucion.DefaultCellStyle.NullValue, dgConceptos(cMotivoDevolucion.Name, e.RowIndex).Value), clsMotivoDevolucion.ColumnasDatos.Nombre).NMotivo
            ' Discount and price edits change the row amount, and the commission is refreshed
            ' afterwards so that it is based on the new amount.
            Case cDto.Name, cDto2.Name
                CalcularImporteFila(e.RowIndex)
                ActualizarComisionFila(e.RowIndex)
            Case cPrecio.Name
                CalcularImporteFila(e.RowIndex)
                ActualizarComisionFila(e.RowIndex)
            ' Every other column, such as quantity, recalculates the amount and rechecks
            ' locations. A commission update runs only for the price and discount columns.
            Case Else
                CalcularImporteFila(e.RowIndex)
                ComprobarUbicacionesArticulo(e.RowIndex)
        End Select

        ' Whatever column was edited, an empty return reason is filled with both the text and the
        ' SelectedValue of the default combo box, so the displayed name and the stored number stay
        ' paired.
        If dgConceptos.Rows(e.RowIndex).Cells(cMotivoDevolucion.Name).Value Is Nothing Or dgConceptos.Rows(e.RowIndex).Cells(cMotivoDevolucion.Name).Value = "" Then
            dgConceptos.Rows(e.RowIndex).Cells(cMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.Text
            dgConceptos.Rows(e.RowIndex).Cells(cNMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.SelectedValue
        End If

        ' On the scanned-article path, ValidarDatosFila and CalcularTotal have already run once;
        ' they run again here for every edit.
        ValidarDatosFila(e.RowIndex)
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Runs when a cell enters edit mode. It sets up the shared TextBox editing control for the
    ''' column being edited, and CellEndEdit later relies on EditingControlTexto to detach the
    ''' handler attached here.
    ''' </summary>
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        ' The guard skips setup when the grid reports no selected cells.
        If dgConceptos.SelectedCells.Count > 0 Then
            ' The column is taken from the cell being edited.
            Select Case dgConceptos.Columns(dgConceptos.CurrentCell.ColumnIndex).Name
                ' Each lookup column loads its own table as the autocomplete source and attaches
                ' editingControlCar_TextChanged. The order matters: EditingControlTexto is
                ' assigned first, because both later calls use it.
                Case cReferencia.Name
                    EditingControlTexto = e.Control
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaReferenciasArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cCodBarras.Name
                    EditingControlTexto = e.Control
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaCodBarrasArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cCodBarras2.Name
                    EditingControlTexto = e.Control
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaCodBarras2Articulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cReferenciaCliente.Name
                    EditingControlTexto = e.Control
                    ' The customer tables are filtered by the current customer number, while the
                    ' supplier tables below are loaded with an empty supplier argument.
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaReferenciasClienteArticulos(Me.txtNCliente.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cCodBarrasCliente.Name
                    EditingControlTexto = e.Control
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaCodBarrasClienteArticulos(Me.txtNCliente.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cReferenciaProveedor.Name
                    EditingControlTexto = e.Control
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaReferenciasProveedorArticulos("", False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cCodBarrasProveedor.Name
                    EditingControlTexto = e.Control
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaCodBarrasProveedorArticulos("", False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cArticulo.Name
                    EditingControlTexto = e.Control
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaNombresArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                ' The size and colour lists are limited to the article stored in the row's Tag, so
                ' they only become meaningful after a reference, name or code lookup has set that
                ' key.
                Case cTalla.Name
                    EditingControlTexto = e.Control
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaTallas(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cColor.Name
                    EditingControlTexto = e.Control
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaColores(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cMedida.Name
                    EditingControlTexto = e.Control
                    ' The measure list is narrowed by article, size and colour together, and the
                    ' lot list by article, size and colour.
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaMedidas(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag, dgConceptos(cTalla.Name, dgConceptos.CurrentCell.RowIndex).Value, dgConceptos(cColor.Name, dgConceptos.CurrentCell.RowIndex).Value)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cNLote.Name
                    EditingControlTexto = e.Control
                    Dim Tabla As DataTable = clsDatosArticulo.CargarTablaLotes(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag, dgConceptos(cTalla.Name, dgConceptos.CurrentCell.RowIndex).Value, dgConceptos(cColor.Name, dgConceptos.CurrentCell.RowIndex).Value, Nothing, Nothing, Nothing, Nothing)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, Tabla)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                ' These two columns leave EditingControlTexto as it was and attach nothing, so
                ' CellEndEdit's removals then act on whichever control was stored last.
                Case cTipoIva.Name, cMotivoDevolucion.Name
                Case Else
                    ' The grid reuses one TextBox for text columns, so autocomplete is switched
                    ' off here. Otherwise a list built for a lookup column would still show up in
                    ' numeric cells.
                    EditingControlTexto = e.Control
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Validation also runs when focus leaves a row, covering rows that were left without any cell
    ''' edit that raised CellEndEdit.
    ''' </summary>
    Private Sub dgConceptos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgConceptos.RowValidating
        ValidarDatosFila(e.RowIndex)
    End Sub
#End Region

End Class
