' Drives the editing and checking of the invoice-entry line grid dgConceptos. When a cell enters
' edit mode, the form loads an autocomplete list for that column from raw-material or article
' data, chosen by the row's origin, and hooks a TextChanged handler onto the shared
' EditingControlTexto field. When a row is validated, it is checked against the database and its
' ErrorText is set, or, for a valid article, its cells get tooltips. The row Tag carries the item
' number used in every lookup. Removing rows recalculates amounts and total, and the expense-type
' checkbox and combo push one value into every row's cTipoGasto cell.
Imports System.Windows.Forms
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports TextBoxConFormatoVB.TextBoxFormato

Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form
#Region "Autocompletado y validación de líneas"

    ''' <summary>
    ''' Runs each time a grid cell enters edit mode and shapes that cell's editing text box by
    ''' column. Each branch stores the control in EditingControlTexto and attaches
    ''' editingControlCar_TextChanged. The final Else attaches editingControlNum_TextChanged
    ''' instead. The cTipoIva, cTipoGasto and cOrigen columns are left untouched, with no cast and
    ''' no handler.
    ''' </summary>
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        ' CurrentCell is read below, so the method only acts while a cell is selected.
        If Me.dgConceptos.SelectedCells.Count > 0 Then
            Dim Fila As Integer = Me.dgConceptos.CurrentCell.RowIndex
            Dim NombreColumna As String = Me.dgConceptos.Columns(Me.dgConceptos.CurrentCell.ColumnIndex).Name
            If NombreColumna = Me.cReferencia.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                ' A row whose origin cell reads "Mat. Prima" (cbOrigenDefecto's text is passed as
                ' the second argument) gets raw-material lists. Any other origin gets article
                ' lists. The same test picks the source in every branch below.
                If ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
                    Dim DT As DataTable = clsMateriasPrimas.CargarTablaReferenciasMateriaPrima(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                Else
                    Dim DT As DataTable = clsDatosArticulo.CargarTablaReferenciasArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = Me.cCodBarras.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                If ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
                    ' The raw-material branch loads no barcode list, so autocomplete is switched
                    ' off rather than left with a list from another column.
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    Dim DT As DataTable = clsDatosArticulo.CargarTablaCodBarrasArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = Me.cCodBarras2.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                If ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    Dim DT As DataTable = clsDatosArticulo.CargarTablaCodBarras2Articulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = Me.cReferenciaCliente.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                If ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    ' The client-reference list is loaded with an empty first argument, unlike the
                    ' supplier lists below, which pass the supplier number.
                    Dim DT As DataTable = clsDatosArticulo.CargarTablaReferenciasClienteArticulos("", False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                End If

                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = Me.cCodBarrasCliente.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                If ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    Dim DT As DataTable = clsDatosArticulo.CargarTablaCodBarrasClienteArticulos("", False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = Me.cReferenciaProveedor.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                If ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
                    ' Supplier references are narrowed to the supplier typed in txtNProveedor, so
                    ' changing the supplier changes the suggestions offered on the next edit.
                    Dim DT As DataTable = clsMateriasPrimas.CargarTablaReferenciasProveedorMateriaPrima(Me.txtNProveedor.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                Else
                    Dim DT As DataTable = clsDatosArticulo.CargarTablaReferenciasProveedorArticulos(Me.txtNProveedor.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                End If

                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = Me.cCodBarrasProveedor.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                If ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
                    Dim DT As DataTable = clsMateriasPrimas.CargarTablaCodBarrasProveedorMateriaPrima(Me.txtNProveedor.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                Else
                    Dim DT As DataTable = clsDatosArticulo.CargarTablaCodBarrasProveedorArticulos(Me.txtNProveedor.Text, False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = Me.cArticulo.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                If ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
                    Dim DT As DataTable = clsMateriasPrimas.CargarTablaNombresMateriaPrima(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                Else
                    Dim DT As DataTable = clsDatosArticulo.CargarTablaNombresArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = Me.cTalla.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                If ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    ' Sizes depend on the row Tag, which holds the item number, so they only make
                    ' sense once an article has been picked for the row.
                    Dim DT As DataTable = clsDatosArticulo.CargarTablaTallas(Me.dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = Me.cColor.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                If ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
                    Dim DT As DataTable = clsMateriasPrimas.CargarTablaColores(Me.dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                Else
                    Dim DT As DataTable = clsDatosArticulo.CargarTablaColores(Me.dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = Me.CMedida.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                If ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                Else
                    ' Measures are looked up from the row's item number together with its current
                    ' size and colour cells, so they follow whatever was entered in those two
                    ' columns first.
                    Dim DT As DataTable = clsDatosArticulo.CargarTablaMedidas(Me.dgConceptos.Rows(dgConceptos.CurrentCell.RowIndex).Tag, Me.dgConceptos(cTalla.Name, dgConceptos.CurrentCell.RowIndex).Value, Me.dgConceptos(cColor.Name, dgConceptos.CurrentCell.RowIndex).Value)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DT)
                End If
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = Me.cTipoIva.Name Then
            ElseIf NombreColumna = Me.cTipoGasto.Name Then
            ElseIf NombreColumna = Me.cOrigen.Name Then
            Else
                ' Every remaining column is treated as numeric entry: no suggestions, and the
                ' numeric TextChanged handler. The cast assumes a text-box editing control.
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the colours of the colour group tied to one raw material. The number passes through
    ''' TextoNumerico (with "0" as second argument) before it is placed in the query. Because the
    ''' WHERE clause filters on a MateriasPrimas column, colours with no matching raw material drop
    ''' out despite the outer join.
    ''' </summary>
    Public Shared Function CargarTablaColoresMP(ByVal NMateriaPrima As String) As DataTable
        Dim DT As New DataTable
        ConsultaSQL("SELECT Color FROM Colores left outer join MateriasPrimas on MateriasPrimas.NgrupoColores=Colores.NGrupocolores where NMateriaPrima='" & TextoNumerico(NMateriaPrima, "0", -1, False) & "'", DT, -1)
        Return DT
    End Function


    ''' <summary>
    ''' e.Cancel is never set, so validation only marks the row with an error text. The user can
    ''' still leave the row.
    ''' </summary>
    Private Sub dgConceptos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgConceptos.RowValidating
        ValidarDatosFila(e.RowIndex)
    End Sub
    ''' <summary>
    ''' Sets the row's ErrorText from database checks, with the raw-material and article paths
    ''' handled separately. Later checks in each path may overwrite an earlier message, so the order
    ''' of the steps decides which message the user sees.
    ''' </summary>
    Private Sub ValidarDatosFila(ByVal Fila As Integer)
        ' The grid's placeholder row for new entries has no data to check.
        If dgConceptos.Rows(Fila).IsNewRow Then
            Exit Sub
        End If
        If ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
            Dim DT As New DataTable
            ' Only raw materials whose Descatalogado is null or '0' count as existing, so a
            ' discontinued one falls to the "does not exist" branch. Quotes in the Tag are doubled
            ' before it goes into the SQL text.
            ConsultaSQL("SELECT * FROM MateriasPrimas WHERE NMateriaPrima='" & Replace(CStr(dgConceptos.Rows(Fila).Tag), "'", "''") & "' AND isnull(Descatalogado,'0')='0' ORDER BY NMateriaPrima", DT, -1)
            If DT.Rows.Count > 0 Then
                Dim existelinea As Boolean = False
                For Each row As DataGridViewRow In dgConceptos.Rows
                    ' A duplicate is another row with the same origin, the same numeric Tag, and
                    ' equal size, colour and measure. Example: rows 0 and 2 both with Tag "15",
                    ' size "M", colour "ROJO" and an empty measure mark row 2 when it is
                    ' validated. Row 0 is marked too when it is validated. A non-numeric Tag never
                    ' counts as a duplicate. VB's And evaluates every term.
                    If Fila <> row.Index And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") = ExtraeCampo(row.Cells(cOrigen.Name).Value, Me.cbOrigenDefecto.Text, "dd/MM/yy") And IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Tag, "", "dd/MM/yy")) And CStr(ExtraeCampo(dgConceptos.Rows(Fila).Tag, "", "dd/MM/yy")) = CStr(ExtraeCampo(row.Tag, "", "dd/MM/yy")) And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, "", "dd/MM/yy") = ExtraeCampo(row.Cells(cTalla.Name).Value, "", "dd/MM/yy") And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "", "dd/MM/yy") = ExtraeCampo(row.Cells(cColor.Name).Value, "", "dd/MM/yy") And ExtraeCampo(dgConceptos.Rows(Fila).Cells(CMedida.Name).Value, "", "dd/MM/yy") = ExtraeCampo(row.Cells(CMedida.Name).Value, "", "dd/MM/yy") Then
                        existelinea = True
                        Exit For
                    End If
                Next
                If existelinea = True Then
                    dgConceptos.Rows(Fila).ErrorText = "Ya se ha introducido esta materia prima en el pedido. Elimine este concepto y añada la cantidad indicada al concepto existente."
                Else
                    dgConceptos.Rows(Fila).ErrorText = ""
                End If

                ' The colour check runs after the duplicate check. A colour error replaces its
                ' message, and a valid colour leaves it on the row. A group of "00" means the raw material
                ' has no colour group.
                If ExtraeCampo(DT.Rows(0).Item("nGrupoColores"), "00", "dd/MM/yy") <> "00" Then
                    ' DT is filled again with the colours of the material's group that equal the
                    ' row's colour cell. The Rows.Count test below reads this second result.
                    ConsultaSQL("Select * from colores left outer join gruposcolores on gruposcolores.ngrupocolores=colores.ngrupocolores left outer join materiasprimas on  materiasprimas.ngrupocolores=gruposcolores.ngrupocolores where nmateriaprima='" & Replace(CStr(dgConceptos.Rows(Fila).Tag), "'", "''") & "' and Colores.Color='" & Replace(CStr(dgConceptos.Rows(Fila).Cells(cColor.Name).Value), "'", "''") & "'", DT, -1)
                    If DT.Rows.Count > 0 Then
                        ' The message is only cleared when no duplicate was found, so a duplicate
                        ' message survives a matching colour.
                        If existelinea = False Then dgConceptos.Rows(Fila).ErrorText = ""
                    Else
                        dgConceptos.Rows(Fila).ErrorText = "El color especificado no pertenece al grupo de colores de la materia prima"
                    End If
                Else
                    ' For a material without a colour group, only the colour "NINGUNO" is
                    ' accepted. Any other value replaces the earlier message.
                    If CStr(Me.dgConceptos.Rows(Fila).Cells(cColor.Name).Value) <> "NINGUNO" Then
                        dgConceptos.Rows(Fila).ErrorText = "No puede modificar el color manualmente en una materia prima sin grupo de colores asignado"
                    End If
                End If
            Else
                ' The raw material was not found. An empty reference means a manual concept, which
                ' is allowed, while a typed reference that matched nothing is flagged.
                If CStr(Me.dgConceptos.Item(cReferencia.Name, Fila).Value) <> "" Then
                    dgConceptos.Rows(Fila).ErrorText = "No se ha especificado una materia prima o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                Else
                    dgConceptos.Rows(Fila).ErrorText = ""
                End If
            End If
        Else
            ' Article path. ErrorText starts cleared, so a row that fails none of the checks below
            ' ends with no error.
            Dim Articulo As New clsDatosArticulo
            dgConceptos.Rows(Fila).ErrorText = ""
            ' First lookup: exact article number plus the row's size, colour and measure and the
            ' supplier number. NArticulo stays at zero or below when no match is found.
            Articulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Me.dgConceptos(cTalla.Name, Fila).Value, Me.dgConceptos(cColor.Name, Fila).Value, Me.dgConceptos(CMedida.Name, Fila).Value, "", "", Me.txtNProveedor.Text, "", False, "", "")
            If Articulo.NArticulo <= 0 Then
                ' Retry with the article number alone. A hit here means the article exists but the
                ' variant does not. ExisteCombinacion then tells whether size and colour are fine
                ' and only the measure is wrong, or whether the size/colour pair itself is
                ' missing.
                Articulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", Me.txtNProveedor.Text, "", False, "", "")
                If Articulo.NArticulo > 0 Then
                    If clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, Me.dgConceptos(cTalla.Name, Fila).Value, Me.dgConceptos(cColor.Name, Fila).Value) = True Then
                        dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                    Else
                        dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                    End If
                Else
                    ' Not found at all. As with raw materials, the error only appears when a
                    ' reference was typed. Otherwise the cleared ErrorText stands and the line is
                    ' a manual concept.
                    If Me.dgConceptos.Item(cReferencia.Name, Fila).Value <> "" Then
                        dgConceptos.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                    End If
                End If
            Else
                ' Even after the full lookup succeeds, the size/colour combination and the measure
                ' are checked explicitly, in that order, so a combination error takes precedence
                ' over a measure error.
                If clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, Me.dgConceptos(cTalla.Name, Fila).Value, Me.dgConceptos(cColor.Name, Fila).Value) = False Then
                    dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                ElseIf clsDatosArticulo.ExisteMedida(dgConceptos.Rows(Fila).Tag, Me.dgConceptos(cTalla.Name, Fila).Value, Me.dgConceptos(cColor.Name, Fila).Value, Me.dgConceptos(CMedida.Name, Fila).Value) = False Then
                    dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                Else
                    ' The tooltips are only refreshed when every check passes, so a row with an
                    ' error keeps whatever tooltips it had before.
                    dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = Articulo.InformacionArticulo
                    dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = Articulo.InformacionArticulo
                    dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = Articulo.InformacionTallas
                    dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = Articulo.InformacionColores
                    dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = Articulo.InformacionMedidas
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deleting lines changes the amounts, so the line amounts and the invoice total are
    ''' recalculated in that order.
    ''' </summary>
    Private Sub dgConceptos_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgConceptos.RowsRemoved
        CalcularImporte()
        CalcularTotal()
    End Sub

    Private Sub dgConceptos_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgConceptos.UserAddedRow
        If dgConceptos.Rows.Count < 2 Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' In per-line mode the form-level combo is hidden and the grid column is shown; otherwise the
    ''' opposite. In both cases every row, the new-entry row included, is reset to the first item of
    ''' the cTipoGasto column, so that column needs at least one item.
    ''' </summary>
    Private Sub chkGastoPorLinea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGastoPorLinea.CheckedChanged
        Me.cbTipoGasto.Visible = Not Me.chkGastoPorLinea.Checked
        Me.cTipoGasto.Visible = Me.chkGastoPorLinea.Checked
        For Each Linea As DataGridViewRow In Me.dgConceptos.Rows
            Linea.Cells(Me.cTipoGasto.Name).Value = CStr(Me.cTipoGasto.Items(0))
        Next
    End Sub

    ''' <summary>
    ''' The chosen expense type is kept in the column's Tag and copied into every row, overwriting
    ''' any per-line values already set.
    ''' </summary>
    Private Sub cbTipoGasto_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoGasto.SelectedIndexChanged
        Me.dgConceptos.Columns(cTipoGasto.Name).Tag = Me.cbTipoGasto.Text
        For Each Linea As DataGridViewRow In Me.dgConceptos.Rows
            Linea.Cells(Me.cTipoGasto.Name).Value = Me.cbTipoGasto.Text
        Next
    End Sub

#End Region
End Class
