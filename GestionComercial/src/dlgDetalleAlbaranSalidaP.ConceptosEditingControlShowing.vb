' Supplies per-column typing help for the dgConceptos grid of this form. When a cell starts
' editing, the handler picks a suggestion list from the column and the row's origin, loads it as a
' DataTable and installs it on the grid's text editing control. That control is kept in the form
' field EditingControlTexto, which every text branch overwrites before using it. A TextChanged
' handler is then attached: editingControlCar_TextChanged for code, name and attribute columns,
' and editingControlNum_TextChanged for the rest. A shared helper reads raw-material colors by
' joining two tables, and row validation hands the row index to ValidarDatosFila.
Imports System.Data.SqlClient
Imports TextBoxConFormatoVB.ModuloFormatoPersonalizado

Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs each time a cell enters edit mode. The column of the cell being edited decides which
    ''' suggestion list is loaded and which TextChanged handler is attached to the shared editing
    ''' control.
    ''' </summary>
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        ' The guard skips the whole setup when the grid reports no selected cells, so nothing
        ' below reads CurrentCell in that case.
        If dgConceptos.SelectedCells.Count > 0 Then
            Dim Fila As Integer
            ' The row and the column come from the current cell, the one being edited.
            Fila = dgConceptos.CurrentCell.RowIndex
            ' Branching compares this column's Name with the Name of each designer column field,
            ' so the matches follow the grid's own column objects rather than header texts.
            Dim NombreColumna As String = dgConceptos.Columns(dgConceptos.CurrentCell.ColumnIndex).Name
            If NombreColumna = cReferencia.Name Then
                ' e.Control is the editing control the grid supplies for this cell. The cast
                ' expects a text box and is repeated in each text branch, so EditingControlTexto
                ' points at the control of the current edit.
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                ' The row's origin is extracted from its Origen cell, with the default-origin
                ' combo text passed as the second argument. The literal "Mat. Prima" selects
                ' raw-material lookups and any other result selects article lookups. For example,
                ' a row whose origin resolves to "Mat. Prima" gets references from
                ' clsMateriasPrimas; one resolving to anything else gets them from
                ' clsDatosArticulo.
                Dim Origen = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
                If Origen = "Mat. Prima" Then
                    Dim tablaReferencias As DataTable = clsMateriasPrimas.CargarTablaReferenciasMateriaPrima()
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaReferencias)
                Else
                    Dim tablaReferencias As DataTable = clsDatosArticulo.CargarTablaReferenciasArticulos()
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaReferencias)
                End If
                ' editingControlCar_TextChanged is the character-text handler shared by every
                ' code, name and attribute column below.
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = cCodBarras.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                Dim Origen = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
                ' For raw materials this column has no list, so autocomplete is switched off. This
                ' matters because the grid reuses its editing control, which could otherwise keep
                ' the mode and list set during an earlier edit of another column.
                If Origen = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    Dim tablaCodBarras As DataTable = clsDatosArticulo.CargarTablaCodBarrasArticulos()
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaCodBarras)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = cCodBarras2.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                Dim Origen = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
                If Origen = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    Dim tablaCodBarras As DataTable = clsDatosArticulo.CargarTablaCodBarras2Articulos()
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaCodBarras)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = cReferenciaCliente.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                Dim Origen = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
                If Origen = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    ' Client references are loaded with an empty string argument rather than a
                    ' value from the form, unlike the supplier columns below.
                    Dim tablaReferencias As DataTable = clsDatosArticulo.CargarTablaReferenciasClienteArticulos("")
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaReferencias)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = cCodBarrasCliente.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                Dim Origen = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
                If Origen = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    Dim tablaCodBarras As DataTable = clsDatosArticulo.CargarTablaCodBarrasClienteArticulos("")
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaCodBarras)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = cReferenciaProveedor.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                Dim Origen = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
                If Origen = "Mat. Prima" Then
                    ' Supplier columns pass txtNProveedor.Text to both lookups, so the suggestions
                    ' follow the supplier number on the form at the moment editing starts.
                    ' Changing the supplier afterwards only shows up on the next edit of the cell.
                    Dim tablaReferencias As DataTable = clsMateriasPrimas.CargarTablaReferenciasProveedorMateriaPrima(txtNProveedor.Text)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaReferencias)
                Else
                    Dim tablaReferencias As DataTable = clsDatosArticulo.CargarTablaReferenciasProveedorArticulos(txtNProveedor.Text)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaReferencias)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = cCodBarrasProveedor.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                Dim Origen = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
                If Origen = "Mat. Prima" Then
                    Dim tablaCodBarras As DataTable = clsMateriasPrimas.CargarTablaCodBarrasProveedorMateriaPrima(txtNProveedor.Text)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaCodBarras)
                Else
                    Dim tablaCodBarras As DataTable = clsDatosArticulo.CargarTablaCodBarrasProveedorArticulos(txtNProveedor.Text)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaCodBarras)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = cArticulo.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                Dim Origen = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
                If Origen = "Mat. Prima" Then
                    Dim tablaNombres As DataTable = clsMateriasPrimas.CargarTablaNombresMateriaPrima()
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaNombres)
                Else
                    Dim tablaNombres As DataTable = clsDatosArticulo.CargarTablaNombresArticulos()
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaNombres)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = cTalla.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                Dim Origen = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
                If Origen = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    ' Size, color, measure and lot lists are keyed by the row's Tag. The Tag is
                    ' read through CurrentCell.RowIndex, which is the same index as Fila here, and
                    ' is passed through exactly as stored.
                    Dim tablaTallas As DataTable = clsDatosArticulo.CargarTablaTallas(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaTallas)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = cColor.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                Dim Origen = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
                If Origen = "Mat. Prima" Then
                    Dim tablaColores As DataTable = clsMateriasPrimas.CargarTablaColores(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaColores)
                Else
                    Dim tablaColores As DataTable = clsDatosArticulo.CargarTablaColores(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaColores)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = CMedida.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                Dim Origen = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
                If Origen = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    ' Measures receive the row Tag plus the current Talla and Color cell values of
                    ' that row, so whatever those cells hold when editing starts is what the
                    ' lookup works with.
                    Dim tablaMedidas As DataTable = clsDatosArticulo.CargarTablaMedidas(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag, dgConceptos(cTalla.Name, dgConceptos.CurrentCell.RowIndex).Value, dgConceptos(cColor.Name, dgConceptos.CurrentCell.RowIndex).Value)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaMedidas)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = cNLote.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                Dim Origen = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
                If Origen = "Mat. Prima" Then
                    Dim tablaLotes As DataTable
                    ' Raw-material lots are looked up by Tag and color only, while article lots
                    ' below also take the size. Here the handler is attached inside each branch,
                    ' which has the same result as attaching it once after the If in the other
                    ' columns.
                    tablaLotes = clsMateriasPrimas.CargarTablaLotes(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag, dgConceptos(cColor.Name, dgConceptos.CurrentCell.RowIndex).Value)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaLotes)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Else
                    Dim tablaLotes As DataTable
                    tablaLotes = clsDatosArticulo.CargarTablaLotes(dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag, dgConceptos(cTalla.Name, dgConceptos.CurrentCell.RowIndex).Value, dgConceptos(cColor.Name, dgConceptos.CurrentCell.RowIndex).Value)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, tablaLotes)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                End If

            ElseIf NombreColumna = cTipoIva.Name Then
            ElseIf NombreColumna = cOrigen.Name Then
            ElseIf NombreColumna = cUbicacionesStock.Name Then
            Else
                ' Tax type, origin and stock location columns fall into the empty branches above,
                ' so they get no cast, no suggestions and no handler. Every other column reaches
                ' this branch and is treated as numeric.
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                ' Autocomplete is turned off because the reused editing control could otherwise
                ' keep a list loaded for a text column.
                EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                ' editingControlNum_TextChanged is the numeric counterpart of the handler attached
                ' in the text branches.
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the color names available for one raw material: Colores is joined to MateriasPrimas
    ''' through their color-group numbers and filtered by NMateriaPrima. Being Shared, it uses no
    ''' form state and can be called without an instance of the dialog.
    ''' </summary>
    Public Shared Function CargarTablaColoresMP(ByVal NMateriaPrima As String) As DataTable
        Dim tablaColores As New DataTable

        ' The raw-material number goes through TextoNumerico before being placed between quotes in
        ' the SQL text. Because the WHERE condition tests a MateriasPrimas column, colors with no
        ' matching material drop out, so the left outer join yields the same rows as an inner
        ' join. A material number that matches nothing gives an empty table.
        ConsultaSQL("SELECT Color FROM Colores left outer join MateriasPrimas on MateriasPrimas.NgrupoColores=Colores.NGrupocolores where NMateriaPrima='" & TextoNumerico(NMateriaPrima) & "'", tablaColores)

        ' The same DataTable handed to ConsultaSQL is returned, so the caller receives whatever
        ' rows that call loaded into it, under the Color column.
        Return tablaColores
    End Function


    ''' <summary>
    ''' Fires each time the grid is about to leave a row and passes that row's index to
    ''' ValidarDatosFila. This handler does not set e.Cancel, so leaving the row is not blocked from
    ''' here.
    ''' </summary>
    Private Sub dgConceptos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgConceptos.RowValidating
        ValidarDatosFila(e.RowIndex)
    End Sub


End Class
