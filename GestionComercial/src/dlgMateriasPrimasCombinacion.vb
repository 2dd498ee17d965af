''' <summary>
''' Edits the list of raw materials in a combination, one grid row per material with number,
''' reference, name, colour, unit, quantity, percentage and costs. When a number, reference or name
''' cell is left after editing, the material is looked up and the rest of the row is filled in, with
''' a colour combo for that material. The search and add/remove buttons also change rows. For rows
''' whose unit matches cbMedida, quantity and percentage are kept in step against the base amount in
''' txtBaseMedida, and each change ends in SumarCostesMatPrimas, which rewrites line costs, running
''' subtotals and the total. textoDgReferencias carries the current editing control from
''' EditingControlShowing, which attaches autocomplete or a numeric-format handler, to CellEndEdit,
''' which detaches it; Accept returns OK only when ValidarFilas passes.
''' </summary>
Public Class dlgMateriasPrimasCombinacion

    ''' <summary>
    ''' Editing control of the cell being edited, kept so CellEndEdit can remove the TextChanged
    ''' handler that EditingControlShowing may have added to it.
    ''' </summary>
    Private textoDgReferencias As DataGridViewTextBoxEditingControl
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' The dialog closes with OK only after every row passes validation; failing rows stay open
    ''' with their ErrorText set, so the user can see which ones to correct.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If ValidarFilas() = False Then
            MsgBox("Revise las filas marcadas para poder aceptar.", MsgBoxStyle.Information)
            Return
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    ''' <summary>
    ''' Checks each row that is not the grid's new-row placeholder and writes the reason for failure
    ''' into that row's ErrorText. Missing materials and non-positive quantities are collected
    ''' before the result is returned, but a duplicate row makes the method return False at once.
    ''' </summary>
    Private Function ValidarFilas() As Boolean
        Dim Resultado As Boolean = True


        For Each row As DataGridViewRow In dgMateriasPrimas.Rows
            ''''''''''''''''''''
            ' CELDA REFERENCIA '
            ''''''''''''''''''''
            If row.IsNewRow = False Then
                ' Clearing the error first means marks from an earlier failed attempt vanish from
                ' rows that are now correct.
                row.ErrorText = ""
                If clsMateriasPrimas.ExisteMateriaPrima(row.Cells(cNMateriaPrima.Name).Value) = False Then
                    row.ErrorText = "No existe la materia prima especificada."

                    Resultado = False
                End If
                ' A row counts as a duplicate when some other row has the same colour and the same
                ' material number; comparing with itself is excluded by nRow <> row.Index.
                Dim ExisteEnLaTabla As Boolean
                For nRow As Integer = 0 To dgMateriasPrimas.Rows.Count - 1
                    If dgMateriasPrimas.Rows(nRow).IsNewRow = False Then
                        If (row.Cells(cColorMateriaPrima.Name).Value = dgMateriasPrimas.Item(cColorMateriaPrima.Name, nRow).Value) _
                           And (row.Cells(cNMateriaPrima.Name).Value = dgMateriasPrimas.Item(cNMateriaPrima.Name, nRow).Value) _
                           And (nRow <> row.Index) Then
                            ExisteEnLaTabla = True
                        End If
                    End If
                Next
                If ExisteEnLaTabla = True Then
                    row.ErrorText = "Ya existe esta materia prima en la tabla"
                    ' This returns straight away, so the quantity check for this row and every
                    ' later row is skipped until the duplicate is resolved.
                    Return False

                End If
                ' The quantity is read through TextoNumerico with "0" as its second argument
                ' before conversion; any value of 0 or less fails, for example 0 or -2.
                If CDbl(TextoNumerico(row.Cells(cCantidadMatPrima.Name).Value, "0", -1, False)) <= 0 Then
                    row.ErrorText = "La cantidad debe ser mayor de 0."

                    Resultado = False
                End If

            End If

        Next

        Return Resultado
    End Function


    Private Sub dgMateriasPrimas_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub dgMateriasPrimas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriasPrimas.CellEndEdit
        ' The grid reuses its text editing control between cells, so the numeric-format handler
        ' must be removed here; otherwise it would stay attached and keep reformatting text typed
        ' into name or reference cells.
        If textoDgReferencias IsNot Nothing Then RemoveHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged

        Select Case dgMateriasPrimas.Columns(e.ColumnIndex).Name
            Case cNMateriaPrima.Name
                ' Lookup by number uses an exact match, while the reference and name cases below
                ' use a starts-with search, so a typed prefix can resolve to a full material whose
                ' values then overwrite the typed text.
                If dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Dim Mateprima As New clsDatosMateriaPrima
                    Mateprima.CargarDatosDesdeColumna(dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, "", "", "", False, "")
                    ' A material number above 0 is taken as a successful lookup; otherwise the row
                    ' keeps what was typed and the other cells stay unchanged.
                    If Mateprima.NMateriaPrima > 0 Then
                        dgMateriasPrimas.Item(cNMateriaPrima.Name, e.RowIndex).Value = Mateprima.NMateriaPrima
                        dgMateriasPrimas.Item(cNomMateriaPrima.Name, e.RowIndex).Value = Mateprima.Nombre
                        dgMateriasPrimas.Item(cCosteMatPrima.Name, e.RowIndex).Value = Mateprima.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)
                        dgMateriasPrimas.Item(cUdMateriaPrima.Name, e.RowIndex).Value = Mateprima.NMedidaProduccionDefecto
                        dgMateriasPrimas.Item(cReferenciaMP.Name, e.RowIndex).Value = Mateprima.Referencia
                        ' Each row gets its own new combo cell, so its list holds only the colours
                        ' of this material; the first colour is preselected when the list has any,
                        ' and that value is what ValidarFilas compares for duplicates.
                        Dim cbccolores As New DataGridViewComboBoxCell
                        Dim TablaColores As DataTable = clsMateriasPrimas.CargarTablaColores(Mateprima.NMateriaPrima)
                        For Each rowColor As DataRow In TablaColores.Rows
                            cbccolores.Items.Add(rowColor("Color"))
                        Next
                        If cbccolores.Items.Count > 0 Then
                            cbccolores.Value = cbccolores.Items(0)
                        End If
                        dgMateriasPrimas.Item(cColorMateriaPrima.Name, e.RowIndex) = cbccolores

                    End If
                End If

            ' Same filling as the number case, but searching by reference.
            Case cReferenciaMP.Name
                If dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Dim Mateprima As New clsDatosMateriaPrima
                    Mateprima.CargarDatosDesdeColumna(dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.Referencia, clsDatosMateriaPrima.TiposBusquedas.EmpiezaPor, "", "", "", False, "")
                    If Mateprima.NMateriaPrima > 0 Then
                        dgMateriasPrimas.Item(cNMateriaPrima.Name, e.RowIndex).Value = Mateprima.NMateriaPrima
                        dgMateriasPrimas.Item(cNomMateriaPrima.Name, e.RowIndex).Value = Mateprima.Nombre
                        dgMateriasPrimas.Item(cCosteMatPrima.Name, e.RowIndex).Value = Mateprima.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)
                        dgMateriasPrimas.Item(cUdMateriaPrima.Name, e.RowIndex).Value = Mateprima.NMedidaProduccionDefecto
                        dgMateriasPrimas.Item(cReferenciaMP.Name, e.RowIndex).Value = Mateprima.Referencia
                        Dim cbccolores As New DataGridViewComboBoxCell
                        Dim TablaColores As DataTable = clsMateriasPrimas.CargarTablaColores(Mateprima.NMateriaPrima)
                        For Each rowColor As DataRow In TablaColores.Rows
                            cbccolores.Items.Add(rowColor("Color"))
                        Next
                        If cbccolores.Items.Count > 0 Then
                            cbccolores.Value = cbccolores.Items(0)
                        End If
                        dgMateriasPrimas.Item(cColorMateriaPrima.Name, e.RowIndex) = cbccolores

                    End If
                End If

            ' Same filling as the number case, but searching by name.
            Case cNomMateriaPrima.Name
                If dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Dim Mateprima As New clsDatosMateriaPrima
                    Mateprima.CargarDatosDesdeColumna(dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.Nombre, clsDatosMateriaPrima.TiposBusquedas.EmpiezaPor, "", "", "", False, "")
                    If Mateprima.NMateriaPrima > 0 Then
                        dgMateriasPrimas.Item(cNMateriaPrima.Name, e.RowIndex).Value = Mateprima.NMateriaPrima
                        dgMateriasPrimas.Item(cNomMateriaPrima.Name, e.RowIndex).Value = Mateprima.Nombre
                        dgMateriasPrimas.Item(cCosteMatPrima.Name, e.RowIndex).Value = Mateprima.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)
                        dgMateriasPrimas.Item(cUdMateriaPrima.Name, e.RowIndex).Value = Mateprima.NMedidaProduccionDefecto
                        dgMateriasPrimas.Item(cReferenciaMP.Name, e.RowIndex).Value = Mateprima.Referencia
                        Dim cbccolores As New DataGridViewComboBoxCell
                        Dim TablaColores As DataTable = clsMateriasPrimas.CargarTablaColores(Mateprima.NMateriaPrima)
                        For Each rowColor As DataRow In TablaColores.Rows
                            cbccolores.Items.Add(rowColor("Color"))
                        Next
                        If cbccolores.Items.Count > 0 Then
                            cbccolores.Value = cbccolores.Items(0)
                        End If
                        dgMateriasPrimas.Item(cColorMateriaPrima.Name, e.RowIndex) = cbccolores

                    End If
                End If

            Case cPorcentajeMatPrima.Name
                ' Quantity follows the percentage only when the row's unit equals cbMedida and the
                ' base is above 0, e.g. base 200 and 15 percent give 200 * 15 / 100 = 30, written
                ' as 30.000000.
                If (dgMateriasPrimas.Item(cUdMateriaPrima.Index, e.RowIndex).Value = cbMedida.Text) And (CDbl(TextoNumerico(txtBaseMedida.Text, "0", -1, False)) > 0) Then
                    dgMateriasPrimas.Item(cCantidadMatPrima.Index, e.RowIndex).Value = Format((((CDbl(TextoNumerico(txtBaseMedida.Text, "0", -1, False))) * CDbl(TextoNumerico(dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value, "0", -1, False)) / 100)), "0.000000")
                End If

            Case cCantidadMatPrima.Name
                ' The inverse of the percentage case, with the same guard, which also keeps the
                ' division away from a zero base: quantity 50 on base 200 gives 50 / 200 * 100 =
                ' 25, formatted with DecimCompra.
                If (dgMateriasPrimas.Item(cUdMateriaPrima.Index, e.RowIndex).Value = cbMedida.Text) And (CDbl(TextoNumerico(txtBaseMedida.Text, "0", -1, False)) > 0) Then
                    dgMateriasPrimas.Item(cPorcentajeMatPrima.Index, e.RowIndex).Value = Format(((CDbl(TextoNumerico(dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value, "0", -1, False))) / (CDbl(TextoNumerico(txtBaseMedida.Text, "0", -1, False))) * 100), Aplicacion.Decimales.DecimCompra)

                End If
            Case Else

        End Select

        ' Totals are recomputed after every edit, including columns that have no effect on cost.
        SumarCostesMatPrimas()

    End Sub
   
    Private Sub dgMateriasPrimas_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMateriasPrimas.EditingControlShowing
        ' The column of the cell being edited decides which autocomplete list the editor gets.
        If dgMateriasPrimas.SelectedCells.Count > 0 Then

            ' The column of the cell being edited decides which autocomplete list the editor
            ' gets.
            Select Case (dgMateriasPrimas.Columns(dgMateriasPrimas.CurrentCell.ColumnIndex).Name)
                Case cNMateriaPrima.Name
                    ' The number, reference and name columns only get an autocomplete list, with
                    ' no numeric-format handler, so typed text is left as written.
                    textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)
                    ' Guardo una tabla, preferiblemente en un DataType (CoincidenciasOCX)' 
                    Dim tablaCoincidencias As DataTable = clsMateriasPrimas.CargarTablaNArticulosMateriaPrima(False)
                    '        ' Y se la paso a la función para autocompletado'     
                    Call ModuloComun.GenerarAutoCompleteSourceTextBox(textoDgReferencias, tablaCoincidencias)

                Case cReferenciaMP.Name
                    textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)
                    ' Guardo una tabla, preferiblemente en un DataType (CoincidenciasOCX)' 
                    Dim tablaCoincidencias As DataTable = clsMateriasPrimas.CargarTablaReferenciasMateriaPrima(False)
                    '        ' Y se la paso a la función para autocompletado'     
                    Call ModuloComun.GenerarAutoCompleteSourceTextBox(textoDgReferencias, tablaCoincidencias)
                Case cNomMateriaPrima.Name
                    textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)
                    ' Guardo una tabla, preferiblemente en un DataType (CoincidenciasOCX)' 
                    Dim tablaCoincidencias As DataTable = clsMateriasPrimas.CargarTablaNombresMateriaPrima(False)
                    '        ' Y se la paso a la función para autocompletado'     
                    Call ModuloComun.GenerarAutoCompleteSourceTextBox(textoDgReferencias, tablaCoincidencias)
                ' The colour column edits through a combo editing control, which cannot be cast to
                ' a text editing control, so this case is left empty to skip the cast in Case
                ' Else.
                Case cColorMateriaPrima.Name
                Case Else
                    textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)
                    ' The editing control is shared across columns, so autocomplete left over from
                    ' a number, reference or name cell is turned off before numeric formatting is
                    ' attached.
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged


            End Select

        End If
    End Sub
    ''' <summary>
    ''' Attached only while a non-lookup, non-colour cell is edited; it reformats the typed text as
    ''' a six-decimal number.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, ModuloComun.TipoDecimalesTextBox.Decimal6)

    End Sub
    Public Sub editingControlTexto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, ModuloComun.TipoDecimalesTextBox.Texto)

    End Sub

    Private Sub txtPrecioCoste_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, ModuloComun.TipoDecimalesTextBox.Decimal6)
    End Sub


    Private Sub btnBuscarMatPrima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMatPrima.Click
        ' Commits any pending cell edit first, so its CellEndEdit lookup and totals run before
        ' rows are added or moved.
        dgMateriasPrimas.EndEdit()
        Dim dlgBuscar As New dlgBuscador
        dlgBuscar.Owner = Me
        dlgBuscar.TipoBuscador = dlgBuscador.Buscadores.MateriasPrimas
        dlgBuscar.ShowDialog()
        ' A material is added only when the search dialog leaves a non-empty Codigo that resolves
        ' to a material number above 0.
        If dlgBuscar.Codigo <> "" Then
            Dim matprima As New clsDatosMateriaPrima
            matprima.CargarDatosDesdeColumna(dlgBuscar.Codigo, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, "", "", "", False, "")
            If matprima.NMateriaPrima > 0 Then
                Dim IndexFilaNueva As Integer
                ' Rows.Add returns the index of the blank row added just above the new-row
                ' placeholder.
                IndexFilaNueva = dgMateriasPrimas.Rows.Add()
                If dgMateriasPrimas.SelectedRows.Count = 1 Then
                    ' With exactly one row selected, a row modelled on the selected one is
                    ' inserted at the new index, pushing the blank row down one place; removing
                    ' index + 1 drops that blank row, so the grid gains one row in net.
                    dgMateriasPrimas.Rows.InsertCopy(IndexFilaNueva, dgMateriasPrimas.SelectedRows(0).Index)
                    dgMateriasPrimas.Rows.RemoveAt(IndexFilaNueva + 1)

                    IndexFilaNueva = dgMateriasPrimas.SelectedRows(0).Index - 1

                End If
                dgMateriasPrimas.Rows(IndexFilaNueva).Cells(cNMateriaPrima.Name).Value = dlgBuscar.Codigo
                dgMateriasPrimas.Rows(IndexFilaNueva).Cells(cNomMateriaPrima.Name).Value = matprima.Nombre
                dgMateriasPrimas.Rows(IndexFilaNueva).Cells(cUdMateriaPrima.Name).Value = matprima.NMedida
                dgMateriasPrimas.Rows(IndexFilaNueva).Cells(cReferenciaMP.Name).Value = matprima.Referencia
                dgMateriasPrimas.Rows(IndexFilaNueva).Cells(cColorMateriaPrima.Name).Value = matprima.Color
                dgMateriasPrimas.Rows(IndexFilaNueva).Cells(cCosteMatPrima.Name).Value = matprima.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)

                Dim cbccolores As New DataGridViewComboBoxCell
                ' As in CellEndEdit, the row's colour cell is replaced by a combo listing only
                ' this material's colours, with the first one preselected when there are any.
                Dim TablaColores As DataTable = clsMateriasPrimas.CargarTablaColores(dlgBuscar.Codigo)
                For Each rowColor As DataRow In TablaColores.Rows
                    cbccolores.Items.Add(rowColor("Color"))
                Next
                If cbccolores.Items.Count > 0 Then
                    cbccolores.Value = cbccolores.Items(0)
                End If
                dgMateriasPrimas.Rows(IndexFilaNueva).Cells(cColorMateriaPrima.Name) = cbccolores

                Call SumarCostesMatPrimas()

            End If
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after Codigo has been read.
        dlgBuscar.Dispose()


    End Sub

    Private Sub dgMateriasPrimas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub txtCosteTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCosteTotal.TextChanged
        Call FormatoTextBox(sender, ModuloComun.TipoDecimalesTextBox.Decimal6)
    End Sub

#Region "Funciones Privadas"
    ''' <summary>
    ''' For each real row the line cost is cost times quantity, formatted with DecimCompra; the
    ''' subtotal column holds the running sum of those rounded line costs. Total adds the unrounded
    ''' products and is shown with two decimals, e.g. 2.5 x 4 and 1.2 x 3 give line costs 10 and
    ''' 3.6, subtotals 10 and 13.6, and a total of 13.60.
    ''' </summary>
    Private Sub SumarCostesMatPrimas()
        Dim Total As Double
        Dim CosteMatPrima As Double
        For Each row As DataGridViewRow In dgMateriasPrimas.Rows
            If row.IsNewRow = False Then
                row.Cells(cCosteTMateriaPrima.Name).Value = Format((CDbl(TextoNumerico(row.Cells(cCosteMatPrima.Name).Value, "0", -1, False)) * (CDbl(TextoNumerico(row.Cells(cCantidadMatPrima.Name).Value, "0", -1, False)))), Aplicacion.Decimales.DecimCompra)
                CosteMatPrima += CDbl(Format(CDbl(TextoNumerico(row.Cells(cCosteMatPrima.Name).Value, "0", -1, False)) * CDbl(TextoNumerico(row.Cells(cCantidadMatPrima.Name).Value, "0", -1, False)), Aplicacion.Decimales.DecimCompra))
                row.Cells(cSubTotalMateriaPrima.Name).Value = CosteMatPrima
                Total = Total + (CDbl(TextoNumerico(row.Cells(cCosteMatPrima.Name).Value, "0", -1, False)) * CDbl(TextoNumerico(row.Cells(cCantidadMatPrima.Name).Value, "0", -1, False)))
            End If
        Next
        ' Setting the text fires txtCosteTotal_TextChanged, which applies six-decimal formatting
        ' to the value.
        txtCosteTotal.Text = Format(Total, "0.00")

    End Sub
#End Region

    ''' <summary>
    ''' Adds a blank row, or, with exactly one row selected, a row modelled on the selected one,
    ''' using the same insert-then-remove steps as the search button.
    ''' </summary>
    Private Sub btnAñadirMatPrima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirMatPrima.Click
        Dim IndexFilaNueva As Integer
        IndexFilaNueva = dgMateriasPrimas.Rows.Add()
        If dgMateriasPrimas.SelectedRows.Count = 1 Then
            dgMateriasPrimas.Rows.InsertCopy(IndexFilaNueva, dgMateriasPrimas.SelectedRows(0).Index)
            dgMateriasPrimas.Rows.RemoveAt(IndexFilaNueva + 1)

        End If
    End Sub

    Private Sub btnEliminarMatPrima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarMatPrima.Click
        If dgMateriasPrimas.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Return
        End If
        ' Rows are always taken from SelectedRows(0) because each removal changes the selection.
        ' The new-row placeholder cannot be removed, so it is deselected instead to let the loop
        ' end.
        Do While dgMateriasPrimas.SelectedRows.Count > 0
            If dgMateriasPrimas.SelectedRows(0).IsNewRow = False Then
                dgMateriasPrimas.Rows.Remove(dgMateriasPrimas.SelectedRows(0))
            Else
                dgMateriasPrimas.SelectedRows(0).Selected = False
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Each removed row triggers a recount, so totals stay correct after deletions made by the
    ''' button or from the keyboard.
    ''' </summary>
    Private Sub dgMateriasPrimas_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgMateriasPrimas.RowsRemoved
        Call SumarCostesMatPrimas()
    End Sub

    Private Sub dlgMateriasPrimasCombinacion_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Control state is saved under the form's name, and Load restores it with the same key.
        GuardarEstadoControlesForm(Me, "dlgMateriasPrimasCombinacion")
    End Sub

    Private Sub dlgMateriasPrimasCombinacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ModuloComun.CargarEstadoControlesForm(Me, "dlgMateriasPrimasCombinacion")
        ' Totals are computed after the saved state is restored, so the total box matches whatever
        ' rows the grid holds once loading ends.
        SumarCostesMatPrimas()
    End Sub

    Private Sub dgMateriasPrimas_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
        e.Cancel = True
    End Sub

    Private Sub txtBaseMedida_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBaseMedida.TextChanged
        Call FormatoTextBox(sender, ModuloComun.TipoDecimalesTextBox.Decimal6)
        ' Every change to the base amount is passed on at once to each row's quantity or
        ' percentage.
        Call recarlcularPorcentajesMateriasPrimas()
    End Sub
    ''' <summary>
    ''' For rows in the unit chosen in cbMedida with ckFijarCantidad ticked, quantity stays fixed
    ''' and the percentage is derived: quantity 30 on base 200 gives 15.00, and this is skipped
    ''' while the base is 0 or less. Unticked, quantity is derived instead: base 200 at 15 percent
    ''' gives 30.000000. Rows in any other unit have their quantity cleared, and the totals are
    ''' recomputed at the end.
    ''' </summary>
    Private Sub recarlcularPorcentajesMateriasPrimas()
        For Each row As DataGridViewRow In dgMateriasPrimas.Rows

            If (row.IsNewRow = False) Then
                If (row.Cells(cUdMateriaPrima.Name).Value = cbMedida.Text) Then
                    If ckFijarCantidad.Checked Then
                        If CDbl(TextoNumerico(txtBaseMedida.Text, "0", -1, False)) > 0 Then
                            Dim Totalcantidad As Double = CDbl(TextoNumerico(row.Cells(cCantidadMatPrima.Name).Value, "0", -1, False)) * 100 / CDbl(TextoNumerico(txtBaseMedida.Text, "0", -1, False))
                            row.Cells(cPorcentajeMatPrima.Index).Value = Format(Totalcantidad, "0.00")
                        End If

                    Else
                        Dim Totalcantidad As Double = (CDbl(TextoNumerico(txtBaseMedida.Text, "0", -1, False))) * (CDbl(TextoNumerico(row.Cells(cPorcentajeMatPrima.Name).Value, "0", -1, False))) / 100
                        row.Cells(cCantidadMatPrima.Index).Value = Format(Totalcantidad, "0.000000")
                    End If

                Else
                    row.Cells(cCantidadMatPrima.Index).Value = ""
                End If
            End If
        Next
        Call SumarCostesMatPrimas()
    End Sub

    Private Sub dgMateriasPrimas_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriasPrimas.CellContentClick

    End Sub

    ''' <summary>
    ''' Cancelling grid data errors here stops the grid from showing its own error dialog.
    ''' </summary>
    Private Sub dgMateriasPrimas_DataError1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgMateriasPrimas.DataError
        e.Cancel = True
    End Sub
End Class
