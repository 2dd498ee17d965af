' Manages the raw-material form's pickers for subfamily, quality and brand, and its two editable
' grids: supplier references and colors. Each grid's EditingControlShowing handler stores the
' cell's text box in the shared textoDgReferencias field, sets its autocomplete list and attaches
' a TextChanged formatter. The matching CellEndEdit handler detaches those formatters and then
' normalises the edited value against the database. RowValidating handlers check duplicates and
' existence, reporting problems only through the row's ErrorText without cancelling validation.
' The colors grid is rebuilt from the color group through a dialog, and deletion stops at the
' first color that ExisteColorEnMovimientos reports.
Imports GestionComercial.Aplicacion
Imports GestionComercial.Publicacion
Imports GestionComercial.ModuloComun
Imports System.Data.SqlClient
Imports System.Collections.Generic

Partial Public Class frmMateriasPrimas
    Inherits System.Windows.Forms.Form

    Friend WithEvents Codigo As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Editing text box of whichever cell is being edited in either grid. It is kept so CellEndEdit
    ''' can remove the handlers that EditingControlShowing added; the grid reuses its editing
    ''' control, so handlers left attached would pile up and fire in other columns.
    ''' </summary>
    Dim textoDgReferencias As DataGridViewTextBoxEditingControl

    Private Sub btnSubFamilias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSubFamilias.Click
        ' A subfamily belongs to a family, so the dialog is opened with NFamilia and is refused
        ' until a family is chosen.
        If MateriaPrima.NFamilia = "" Then
            MsgBox("Atención: Debe elegir una familia para el artículo", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim dlg As New dlgSubFamilias With {.NFamilia = MateriaPrima.NFamilia, .Origen = True}
        dlg.Owner = Me
        dlg.ShowDialog()
        ' Values are copied only when the dialog reports Ok; closing it any other way keeps the
        ' previous selection.
        If dlg.Ok Then
            ' The subfamily number is returned in the dialog's NFamilia property.
            MateriaPrima.NSubFamilia = dlg.NFamilia
            lbRefSubFamilia.Text = dlg.Referencia
            lbSubFamilia.Text = dlg.Nombre
        End If
    End Sub

    Private Sub btnCalidades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnCalidades.Click
        Dim dlg As New dlgCalidades With {.Origen = True}
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.Ok Then
            ' Only the code is stored on MateriaPrima; the reference and description go to the
            ' labels for display.
            MateriaPrima.NCalidad = dlg.Codigo

            lbRefCalidad.Text = dlg.Referencia
            lbCalidad.Text = dlg.Descripcion
        End If
    End Sub

    Private Sub btnMarcas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnMarcas.Click
        Dim dlg As New dlgMarcas With {.Origen = True}
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.Ok Then
            MateriaPrima.NMarca = dlg.Codigo
            lbRefMarca.Text = dlg.Referencia
            lbMarca.Text = dlg.Descripcion
        End If
    End Sub

    Private Sub dgReferenciasProveedores_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferenciasProveedores.CellClick
        ' Starts editing on a single click with the text selected, which raises
        ' EditingControlShowing at once.
        dgReferenciasProveedores.BeginEdit(True)
    End Sub

    Private Sub dgReferenciasProveedores_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferenciasProveedores.CellEndEdit
        ' Both formatters are removed because the one attached depends on the column last edited;
        ' removing a handler that is not attached does nothing.
        If Not textoDgReferencias Is Nothing Then
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgNumeroReferencias_TextChanged
        End If
        Dim Ds As New DataSet

        Select Case dgReferenciasProveedores.Columns(e.ColumnIndex).Name
            Case cNProveedorDatosProveedor.Name
                ' An empty or Nothing cell compares equal to "" here, so blank cells skip the
                ' lookup.
                If dgReferenciasProveedores.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Looks up the supplier by code, with single quotes doubled for the SQL
                    ' literal. On a match, both the code and name cells are rewritten from the
                    ' stored row, so typing a code fills in the name. With no match, the typed
                    ' text stays and RowValidating flags it later.
                    ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(Convert.ToString(dgReferenciasProveedores.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", Ds)
                    If Ds.Tables(0).Rows.Count > 0 Then
                        dgReferenciasProveedores.Item(cNProveedorDatosProveedor.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NProveedor"), "", "dd/MM/yy")
                        dgReferenciasProveedores.Item(cProveedorDatosProveedor.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                    End If
                End If
            Case cProveedorDatosProveedor.Name
                If dgReferenciasProveedores.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Reverse of the code lookup: an exact name match fills in the supplier code.
                    ConsultaSQL("SELECT * FROM Proveedores WHERE Nombre='" & Replace(Convert.ToString(dgReferenciasProveedores.Item(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", Ds)
                    If Ds.Tables(0).Rows.Count > 0 Then
                        dgReferenciasProveedores.Item(cNProveedorDatosProveedor.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NProveedor"), "", "dd/MM/yy")
                        dgReferenciasProveedores.Item(cProveedorDatosProveedor.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                    End If
                End If
            Case cPrecioCosteDatosProveedor.Name
                ' Numeric input is reformatted with the purchase-decimals format string; with a
                ' format of "0.000", typing 2.5 would give "2.500". Non-numeric text is left as
                ' typed.
                If IsNumeric(ExtraeCampo(dgReferenciasProveedores.Item(e.ColumnIndex, e.RowIndex).Value, "", "dd/MM/yy")) Then
                    dgReferenciasProveedores.Item(e.ColumnIndex, e.RowIndex).Value = CDec(ExtraeCampo(dgReferenciasProveedores.Item(e.ColumnIndex, e.RowIndex).Value, "", "dd/MM/yy")).ToString(Aplicacion.Decimales.DecimCompra)
                End If
            Case Else

        End Select
        ' When the material has exactly one color, that color is written into the row after every
        ' cell edit and replaces whatever the cell held.
        If MateriaPrima.dtColores.Count = 1 Then dgReferenciasProveedores.Item(cColorDatosProveedor.Name, e.RowIndex).Value = MateriaPrima.dtColores(0).Color
    End Sub

    Private Sub dgReferenciasProveedores_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgReferenciasProveedores.EditingControlShowing
        ' The column is taken from the first selected cell, since these event arguments carry only
        ' the control.
        If dgReferenciasProveedores.SelectedCells.Count > 0 Then
            Select Case dgReferenciasProveedores.Columns(dgReferenciasProveedores.SelectedCells(0).ColumnIndex).Name
                Case cNProveedorDatosProveedor.Name
                    ' The cast requires every column in this grid to use a text-box editor.
                    textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)
                    Dim Ds As New DataSet
                    textoDgReferencias.AutoCompleteSource = AutoCompleteSource.CustomSource
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                    Dim acsc As AutoCompleteStringCollection = New AutoCompleteStringCollection
                    ' The supplier-code list is queried again each time editing starts, so it
                    ' reflects the current Proveedores table.
                    ConsultaSQL("SELECT NProveedor FROM Proveedores", Ds)
                    For Each dr As DataRow In Ds.Tables(0).Rows
                        acsc.Add(dr.Item("NProveedor"))
                    Next
                    textoDgReferencias.AutoCompleteCustomSource = acsc

                Case cProveedorDatosProveedor.Name
                    textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)
                    Dim Ds2 As New DataSet
                    textoDgReferencias.AutoCompleteSource = AutoCompleteSource.CustomSource
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                    Dim acsc As AutoCompleteStringCollection = New AutoCompleteStringCollection
                    ConsultaSQL("SELECT Nombre FROM Proveedores", Ds2)
                    For Each dr As DataRow In Ds2.Tables(0).Rows
                        acsc.Add(dr.Item("Nombre"))
                    Next
                    textoDgReferencias.AutoCompleteCustomSource = acsc
                Case cColorDatosProveedor.Name
                    textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)
                    ' Suggestions come from the colors of this raw material. The supplier and
                    ' color columns get no TextChanged formatter.
                    Dim Dt As DataTable = clsMateriasPrimas.CargarTablaColores(MateriaPrima.NMateriaPrima)
                    GenerarAutoCompleteSourceTextBox(textoDgReferencias, Dt)
                Case cPrecioCosteDatosProveedor.Name
                    textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)
                    ' Autocomplete is switched off because the reused editing control could still
                    ' hold another column's suggestion list.
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler textoDgReferencias.TextChanged, AddressOf textoDgNumeroReferencias_TextChanged
                Case Else
                    textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            End Select
        End If
    End Sub

    Private Sub dgReferenciasProveedores_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgReferenciasProveedores.RowValidating
        ' The empty placeholder row at the bottom is not validated.
        If dgReferenciasProveedores.Rows(e.RowIndex).IsNewRow Then Exit Sub
        Dim ColorRepetido As Boolean
        ' Flags a row whose non-empty supplier code and color both equal those of another row. For
        ' example, if rows 0 and 2 both have supplier P01 and color ROJO, validating either row
        ' finds the other. Plain And evaluates every comparison on each pass.
        For i As Integer = 0 To dgReferenciasProveedores.Rows.Count - 1
            If CStr(dgReferenciasProveedores.Item(cNProveedorDatosProveedor.Index, e.RowIndex).Value) <> _
            "" And dgReferenciasProveedores.Item(cNProveedorDatosProveedor.Index, e.RowIndex).Value = _
            dgReferenciasProveedores.Item(cNProveedorDatosProveedor.Index, i).Value And _
            dgReferenciasProveedores.Item(cColorDatosProveedor.Index, e.RowIndex).Value = _
            dgReferenciasProveedores.Item(cColorDatosProveedor.Index, i).Value And i <> e.RowIndex Then
                ColorRepetido = True
            End If
        Next
        If ColorRepetido Then
            dgReferenciasProveedores.Rows(e.RowIndex).ErrorText = "Ya existe una entrada para este proveedor y color"
            ' Only ErrorText is set and e.Cancel is never touched, so the user can leave an
            ' invalid row; the error is only displayed.
            Exit Sub
        End If
        Dim DtProveedores As New DataTable
        ' Re-reads the supplier by code to confirm it exists and to restore the canonical code and
        ' name.
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(Convert.ToString(dgReferenciasProveedores.Item(cNProveedorDatosProveedor.Index, e.RowIndex).Value), "'", "''") & "'", DtProveedores, -1)
        If DtProveedores.Rows.Count > 0 Then
            dgReferenciasProveedores.Item(cNProveedorDatosProveedor.Name, e.RowIndex).Value = ExtraeCampo(DtProveedores.Rows(0).Item("NProveedor"), "", "dd/MM/yy")
            dgReferenciasProveedores.Item(cProveedorDatosProveedor.Name, e.RowIndex).Value = ExtraeCampo(DtProveedores.Rows(0).Item("Nombre"), "", "dd/MM/yy")
        Else
            dgReferenciasProveedores.Rows(e.RowIndex).ErrorText = "Debe indicar un proveedor valido."
            Exit Sub
        End If
        DtProveedores = New DataTable
        ' A color counts as valid only if StockMateriasPrimas has a row for this material and
        ' color.
        ConsultaSQL("SELECT * FROM StockMateriasPrimas WHERE NMateriaPrima='" & Replace(Convert.ToString(MateriaPrima.NMateriaPrima), "'", "''") & "' AND Color='" & Replace(Convert.ToString(dgReferenciasProveedores.Item(cColorDatosProveedor.Index, e.RowIndex).Value), "'", "''") & "'", DtProveedores, -1)
        If DtProveedores.Rows.Count <= 0 Then
            dgReferenciasProveedores.Rows(e.RowIndex).ErrorText = "Debe indicar un color valido."
            Exit Sub
        End If
        ' Reached only when every check passes. Each failing check exits early, so only the first
        ' problem's message is shown.
        dgReferenciasProveedores.Rows(e.RowIndex).ErrorText = ""
    End Sub

    Private Sub txtCantidadMedidaProduccion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidadMedidaProduccion.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub dgColores_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgColores.CellEndEdit
        ' Removes the two handlers that dgColores_EditingControlShowing can attach.
        If Not textoDgReferencias Is Nothing Then
            RemoveHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
        End If
        Select Case dgColores.Columns(e.ColumnIndex).Name
            Case cColorColores.Name
                If dgColores.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' The group code is parsed from the label with "0" as the default. The typed
                    ' color is looked up in that group, and on a match the stored spelling and
                    ' English name replace the cell values.
                    Dim Dt As DataTable = clsDatosArticulo.CargarTablaColoresGrupo(TextoNumerico(lbCodGrupoColores.Text, "0", -1, False), dgColores.Item(e.ColumnIndex, e.RowIndex).Value)
                    If Dt.Rows.Count > 0 Then
                        dgColores.Item(e.ColumnIndex, e.RowIndex).Value = ExtraeCampo(Dt.Rows(0).Item("Color"), "", "dd/MM/yy")
                        dgColores.Item(cColorInglesColores.Name, e.RowIndex).Value = ExtraeCampo(Dt.Rows(0).Item("ColorIngles"), "", "dd/MM/yy")
                    End If
                End If
        End Select
    End Sub

    Private Sub dgColores_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgColores.EditingControlShowing
        If dgColores.SelectedCells.Count > 0 Then
            Select Case dgColores.Columns(dgColores.SelectedCells(0).ColumnIndex).Name
                Case cColorColores.Name
                    textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)
                    ' An empty filter loads every color of the group for the suggestion list.
                    Dim Dt As DataTable = clsDatosArticulo.CargarTablaColoresGrupo(TextoNumerico(lbCodGrupoColores.Text, "0", -1, False), "")
                    GenerarAutoCompleteSourceTextBox(textoDgReferencias, Dt)
                    AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
                Case Else
                    textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged
            End Select
        End If
    End Sub

    Public Sub textoDgTextoReferencias_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub
    Public Sub textoDgNumeroReferencias_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub dgColores_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgColores.RowValidating
        ' The lookup runs before the new-row check, so it also runs for the placeholder row.
        Dim Dt As DataTable = clsDatosArticulo.CargarTablaColoresGrupo(TextoNumerico(lbCodGrupoColores.Text, "0", -1, False), dgColores.Item(cColorColores.Index, e.RowIndex).Value)
        If Not dgColores.Rows(e.RowIndex).IsNewRow Then
            ' Sets or clears the existence error first; a duplicate found below then replaces that
            ' message.
            If Dt.Rows.Count > 0 Then dgColores.Rows(e.RowIndex).ErrorText = "" Else dgColores.Rows(e.RowIndex).ErrorText = "No existe el color especificado en el grupo de colores."
            Dim ColorRepetido As Boolean = False
            For Each Fila As DataGridViewRow In dgColores.Rows
                ' CStr turns Nothing into "", so a cell with no value compares as an empty string.
                If CStr(dgColores.Item(cColorColores.Name, e.RowIndex).Value) = CStr(Fila.Cells(cColorColores.Name).Value) And Fila.Index <> e.RowIndex Then ColorRepetido = True
            Next
            If ColorRepetido Then
                dgColores.Rows(e.RowIndex).ErrorText = "Ya existe este color en la tabla."
            End If
        End If
    End Sub

    Private Sub btnAñadirColores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirColores.Click
        ' Group "0" is used when the label text is not numeric; the dialog list is filled only for
        ' another group.
        Dim NGrupoColores As String = TextoNumerico(lbCodGrupoColores.Text, "0", -1, False)
        Dim dlgAñadir As New dlgAñadirColoresMP With {.NMateriaPrima = txtCodigo.Text, .NGrupoColores = NGrupoColores}
        dlgAñadir.Owner = Me
        dlgAñadir.Cargando = True

        Dim DtBase As DataTable = clsDatosArticulo.CargarTablaColoresGrupo(NGrupoColores, "")

        ' Lists every color of the group and pre-checks those already in the grid, so the dialog
        ' opens showing the current selection.
        If DtBase.Rows.Count > 0 And NGrupoColores <> "0" Then
            For Each Row As DataRow In DtBase.Rows
                Dim item As ListViewItem = dlgAñadir.lstColores.Items.Add(ExtraeCampo(Row.Item("Color"), "", "dd/MM/yy"))
                item.SubItems.Add(ExtraeCampo(Row.Item("ColorIngles"), "", "dd/MM/yy"))
                For Each Fila As DataGridViewRow In dgColores.Rows
                    If ExtraeCampo(Row.Item("Color"), "", "dd/MM/yy") = Fila.Cells(cColorColores.Name).Value Then item.Checked = True
                Next
                item = Nothing
            Next
        End If

        If dlgAñadir.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' On OK, the grid is rebuilt from the checked items. Unchecked colors disappear, and
            ' row order follows the dialog's list. Any other result leaves the grid unchanged.
            dgColores.Rows.Clear()
            For Each Linea As ListViewItem In dlgAñadir.lstColores.CheckedItems
                Dim NuevaFila As Integer = dgColores.Rows.Add()
                ' Texts are read by the dialog's own column indexes, so they do not depend on the
                ' grid's column order.
                dgColores.Rows(NuevaFila).Cells(cColorColores.Name).Value = Linea.SubItems(dlgAñadir.cColor.Index).Text
                dgColores.Rows(NuevaFila).Cells(cColorInglesColores.Name).Value = Linea.SubItems(dlgAñadir.cColorIngles.Index).Text
            Next
        End If
    End Sub

    Private Sub btnEliminarColores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarColores.Click
        ' Works on whole selected rows; if only cells are selected, nothing is removed.
        If dgColores.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Always handles SelectedRows(0), because a removed or deselected row leaves the selection
        ' and the loop moves to the next one. The placeholder row is deselected rather than
        ' removed so the loop can end.
        Do While dgColores.SelectedRows.Count > 0
            If Not dgColores.SelectedRows(0).IsNewRow Then
                ' The color is read from the first cell. At the first color found in use, the loop
                ' stops: rows already removed stay removed, and the remaining rows stay selected.
                If clsMateriasPrimas.ExisteColorEnMovimientos(dgColores.SelectedRows(0).Cells(0).Value, lbNMateriaP.Text) Then
                    MsgBox("No se puede eliminar el color '" & dgColores.SelectedRows(0).Cells(0).Value & "'. se está utilizando en materias primas.", MsgBoxStyle.Information)
                    Exit Sub
                Else
                    dgColores.Rows.Remove(dgColores.SelectedRows(0))
                End If
            Else
                dgColores.SelectedRows(0).Selected = False
            End If
        Loop
    End Sub

End Class
