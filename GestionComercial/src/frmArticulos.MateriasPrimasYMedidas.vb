' Keeps the article form's raw-material and measurement grids consistent while the user edits
' them. Typing a raw material's number, reference or name looks the material up and fills the row
' with its data and a per-material colour list. The percentage and quantity columns are kept in
' step against the base quantity in txtBaseMedida, and cost totals are re-summed after every edit.
' Measurement rows are checked as they are left, copied into dtMedidasArticulo, and the four
' default-unit combos are rebuilt from that table. The editing-control fields textoDgReferencias
' and EditingControlNum carry a TextChanged handler from EditingControlShowing to CellEndEdit,
' which detaches it.
Imports GestionComercial.ModuloComun
Imports GestionComercial.ModuloComun.Aplicacion

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

#Region "Atributos"


#End Region

#Region "Métodos"

#Region "Materias Primas"

    ''' <summary>
    ''' Fills or recalculates the edited raw-material row according to which column was edited, then
    ''' re-sums the costs, so every committed edit ends with fresh totals.
    ''' </summary>
    Private Sub dgMateriasPrimas_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriasPrimas.CellEndEdit


        ' EditingControlShowing attaches the numeric handler each time a plain column starts
        ' editing, and the grid reuses its editing text box, so detaching here keeps the handler
        ' from piling up across edits.
        If textoDgReferencias IsNot Nothing Then
            RemoveHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged
        End If

        Select Case dgMateriasPrimas.Columns(e.ColumnIndex).Name
            Case cNMateriaPrima.Name
                ' An empty cell skips the lookup entirely, so clearing the number leaves the rest
                ' of the row as it was.
                If dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Dim datosMat As New clsDatosMateriaPrima
                    ' The number column uses an identical match, unlike the reference and name
                    ' columns below, which match by prefix.
                    datosMat.CargarDatosDesdeColumna(dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, "", "", "", False, "")
                    ' A material number above zero is taken as a successful lookup; when nothing
                    ' is found the typed text stays and no other cell changes.
                    If datosMat.NMateriaPrima > 0 Then
                        dgMateriasPrimas.Item(cNMateriaPrima.Name, e.RowIndex).Value = datosMat.NMateriaPrima
                        dgMateriasPrimas.Item(cNomMateriaPrima.Name, e.RowIndex).Value = datosMat.Nombre
                        ' The cost is stored as text formatted with the purchase decimals format,
                        ' not as a number.
                        dgMateriasPrimas.Item(cCosteMatPrima.Name, e.RowIndex).Value = datosMat.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)
                        dgMateriasPrimas.Item(cUdMateriaPrima.Name, e.RowIndex).Value = datosMat.NMedidaProduccionDefecto
                        dgMateriasPrimas.Item(cReferenciaMP.Name, e.RowIndex).Value = datosMat.Referencia

                        ' A new combo cell is built for each row because each material has its own
                        ' colour list. It replaces whatever cell the colour column held, and the
                        ' first colour is preselected; a material with no colours leaves an empty
                        ' combo with no value.
                        Dim combo As New DataGridViewComboBoxCell
                        Dim tablaColoresMP As DataTable = clsMateriasPrimas.CargarTablaColores(datosMat.NMateriaPrima)
                        For Each rowColor As DataRow In tablaColoresMP.Rows
                            combo.Items.Add(rowColor("Color"))
                        Next

                        If combo.Items.Count > 0 Then
                            combo.Value = combo.Items(0)
                        End If
                        dgMateriasPrimas.Item(cColorMateriaPrima.Name, e.RowIndex) = combo

                    End If
                End If

            Case cReferenciaMP.Name
                If dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Dim datosMat As New clsDatosMateriaPrima
                    ' A prefix match on the reference, so a partial reference typed by the user is
                    ' overwritten below with the full reference of the material found.
                    datosMat.CargarDatosDesdeColumna(dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.Referencia, clsDatosMateriaPrima.TiposBusquedas.EmpiezaPor, "", "", "", False, "")
                    If datosMat.NMateriaPrima > 0 Then
                        dgMateriasPrimas.Item(cNMateriaPrima.Name, e.RowIndex).Value = datosMat.NMateriaPrima
                        dgMateriasPrimas.Item(cNomMateriaPrima.Name, e.RowIndex).Value = datosMat.Nombre
                        dgMateriasPrimas.Item(cCosteMatPrima.Name, e.RowIndex).Value = datosMat.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)
                        dgMateriasPrimas.Item(cUdMateriaPrima.Name, e.RowIndex).Value = datosMat.NMedidaProduccionDefecto
                        dgMateriasPrimas.Item(cReferenciaMP.Name, e.RowIndex).Value = datosMat.Referencia

                        Dim combo As New DataGridViewComboBoxCell
                        Dim tablaColoresMP As DataTable = clsMateriasPrimas.CargarTablaColores(datosMat.NMateriaPrima)
                        For Each rowColor As DataRow In tablaColoresMP.Rows
                            combo.Items.Add(rowColor("Color"))
                        Next

                        If combo.Items.Count > 0 Then
                            combo.Value = combo.Items(0)
                        End If
                        dgMateriasPrimas.Item(cColorMateriaPrima.Name, e.RowIndex) = combo

                    End If
                End If


            Case cNomMateriaPrima.Name
                If dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Dim datosMat As New clsDatosMateriaPrima
                    ' Same fill as above but with a prefix match on the name. The name cell is
                    ' rewritten with the full stored name.
                    datosMat.CargarDatosDesdeColumna(dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosMateriaPrima.ColumnasDatos.Nombre, clsDatosMateriaPrima.TiposBusquedas.EmpiezaPor, "", "", "", False, "")
                    If datosMat.NMateriaPrima > 0 Then
                        dgMateriasPrimas.Item(cNMateriaPrima.Name, e.RowIndex).Value = datosMat.NMateriaPrima
                        dgMateriasPrimas.Item(cNomMateriaPrima.Name, e.RowIndex).Value = datosMat.Nombre
                        dgMateriasPrimas.Item(cCosteMatPrima.Name, e.RowIndex).Value = datosMat.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)
                        dgMateriasPrimas.Item(cUdMateriaPrima.Name, e.RowIndex).Value = datosMat.NMedidaProduccionDefecto
                        dgMateriasPrimas.Item(cReferenciaMP.Name, e.RowIndex).Value = datosMat.Referencia


                        Dim combo As New DataGridViewComboBoxCell
                        Dim tablaColoresMP As DataTable = clsMateriasPrimas.CargarTablaColores(datosMat.NMateriaPrima)
                        For Each rowColor As DataRow In tablaColoresMP.Rows
                            combo.Items.Add(rowColor("Color"))
                        Next

                        If combo.Items.Count > 0 Then
                            combo.Value = combo.Items(0)
                        End If
                        dgMateriasPrimas.Item(cColorMateriaPrima.Name, e.RowIndex) = combo

                    End If
                End If

            ' Percentage to quantity, only when the row's unit equals the article unit in cbMedida
            ' and the base is positive. Example: base 200 and 15 percent give 200 × 15 / 100 = 30,
            ' stored as "30.000000".
            Case cPorcentajeMatPrima.Name
                If dgMateriasPrimas.Item(cUdMateriaPrima.Index, e.RowIndex).Value = cbMedida.Text And TextoNumerico(txtBaseMedida.Text, "0", -1, False) > 0 Then
                    dgMateriasPrimas.Item(cCantidadMatPrima.Index, e.RowIndex).Value = Format(TextoNumerico(txtBaseMedida.Text, "0", -1, False) * TextoNumerico(CStr(dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value), "0", -1, False) / 100, "0.000000")
                End If

            ' Quantity to percentage under the same unit and positive-base condition, which also
            ' prevents division by zero. Example: quantity 30 on base 200 gives 30 / 200 × 100 =
            ' 15, formatted with the purchase decimals format.
            Case cCantidadMatPrima.Name
                If dgMateriasPrimas.Item(cUdMateriaPrima.Index, e.RowIndex).Value = cbMedida.Text And TextoNumerico(txtBaseMedida.Text, "0", -1, False) > 0 Then
                    dgMateriasPrimas.Item(cPorcentajeMatPrima.Index, e.RowIndex).Value = Format(TextoNumerico(CStr(dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value), "0", -1, False) / TextoNumerico(txtBaseMedida.Text, "0", -1, False) * 100, Aplicacion.Decimales.DecimCompra)
                End If

        End Select

        ' Runs for every column, including the colour and cost columns that have no case above.
        SumarCostesMatPrimas()
    End Sub

    ''' <summary>
    ''' Brings every row in line with the current base quantity. With ckFijarCantidad checked,
    ''' quantities stay and percentages are recomputed; otherwise percentages stay and quantities
    ''' are recomputed. Example: base changed to 400 with a fixed quantity of 30 gives "7.50"; with
    ''' a kept percentage of 15 it gives 60.
    ''' </summary>
    Private Sub RecalcularPorcentajesMateriasPrimas()
        For Each dr As DataGridViewRow In dgMateriasPrimas.Rows
            If Not dr.IsNewRow Then
                If dr.Cells(cUdMateriaPrima.Name).Value = cbMedida.Text Then
                    ' Only the fixed-quantity branch checks that the base is positive, because
                    ' only that branch divides by it; the other branch multiplies, so a base of 0
                    ' gives a quantity of 0.
                    If ckFijarCantidad.Checked Then
                        If TextoNumerico(txtBaseMedida.Text, "0", -1, False) > 0 Then
                            dr.Cells(cPorcentajeMatPrima.Index).Value = Format(TextoNumerico(CStr(dr.Cells(cCantidadMatPrima.Name).Value), "0", -1, False) * 100 / TextoNumerico(txtBaseMedida.Text, "0", -1, False), "0.00")
                        End If
                    Else
                        dr.Cells(cCantidadMatPrima.Index).Value = Format(TextoNumerico(txtBaseMedida.Text, "0", -1, False) * TextoNumerico(CStr(dr.Cells(cPorcentajeMatPrima.Name).Value), "0", -1, False) / 100, "0.000000")
                    End If
                Else
                    ' Rows measured in a unit other than the article unit cannot be related to the
                    ' base, so their quantity is blanked.
                    dr.Cells(cCantidadMatPrima.Index).Value = ""
                End If
            End If


        Next
    End Sub

    ''' <summary>
    ''' Prepares the editing control for the column being edited. The three lookup columns get an
    ''' autocomplete list of existing numbers, references or names, the colour column is left alone,
    ''' and every other column gets the numeric text filter.
    ''' </summary>
    Private Sub dgMateriasPrimas_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMateriasPrimas.EditingControlShowing
        If dgMateriasPrimas.SelectedCells.Count > 0 Then


            ' The column is taken from the first selected cell rather than from the event
            ' arguments.
            Select Case dgMateriasPrimas.Columns(dgMateriasPrimas.SelectedCells.Item(0).ColumnIndex).Name
                Case cNMateriaPrima.Name
                    textoDgReferencias = e.Control
                    Dim tablaRef As DataTable = clsMateriasPrimas.CargarTablaNArticulosMateriaPrima(False)
                    GenerarAutoCompleteSourceTextBox(textoDgReferencias, tablaRef)

                Case cReferenciaMP.Name
                    textoDgReferencias = e.Control
                    Dim tablaRef As DataTable = clsMateriasPrimas.CargarTablaReferenciasMateriaPrima(False)
                    GenerarAutoCompleteSourceTextBox(textoDgReferencias, tablaRef)

                Case cNomMateriaPrima.Name
                    textoDgReferencias = e.Control
                    Dim tablaRef As DataTable = clsMateriasPrimas.CargarTablaNombresMateriaPrima(False)
                    GenerarAutoCompleteSourceTextBox(textoDgReferencias, tablaRef)

                ' The colour column edits through a combo cell built in CellEndEdit, so there is
                ' no text box to configure.
                Case cColorMateriaPrima.Name


                Case Else
                    textoDgReferencias = e.Control
                    ' Autocomplete is switched off because the shared editing text box may still
                    ' carry a list set up for a lookup column.
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged
            End Select

        End If
    End Sub


    ''' <summary>
    ''' Unique mode shows the single-material panel and the measure panel, and it is the only mode
    ''' where the price radio buttons can be used; combination mode hides both and disables the
    ''' price choices.
    ''' </summary>
    Private Sub rbMateriasPrimasUnicas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMateriasPrimasUnicas.CheckedChanged
        If rbMateriasPrimasUnicas.Checked Then
            gbMateriasPrimasUnicas.Visible = True
            gbMateriasPrimasCombinaciones.Visible = False
            pMedidaMP.Visible = True

            rbPrecioUnico.Enabled = True
            rbPrecioTallaColor.Enabled = True
        Else
            gbMateriasPrimasUnicas.Visible = False
            gbMateriasPrimasCombinaciones.Visible = True
            pMedidaMP.Visible = False
            rbPrecioUnico.Enabled = False
            rbPrecioTallaColor.Enabled = False
        End If
    End Sub

    Private Sub dgCombinacionesMatPrimas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCombinacionesMatPrimas.CellContentClick

    End Sub

    ''' <summary>
    ''' Column 0 and the header column (index -1) are excluded. Editing a combination also needs a
    ''' numeric code in txtCodigo.Tag and btnGuardar enabled; any other double-click only shows the
    ''' notice.
    ''' </summary>
    Private Sub dgCombinacionesMatPrimas_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCombinacionesMatPrimas.CellDoubleClick
        If e.ColumnIndex > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
            CargarDatosCombinacionMateriasPrimas(e.ColumnIndex, e.RowIndex)
        Else
            MsgBox("Solo se pueden editar las combinaciones si el articulo está guardado y se está modificando.", MsgBoxStyle.Information)

        End If
    End Sub

#End Region

#Region "Materias Primas Stock"


    Private Sub dgCombinacionesStock_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCombinacionesStock.CellContentClick

    End Sub
#End Region

#Region "Medidas"


    ''' <summary>
    ''' Toggles between the single-measure panel and the combinations panel; exactly one of them is
    ''' visible at a time.
    ''' </summary>
    Private Sub rbMedidasUnicas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMedidasUnicas.CheckedChanged
        If rbMedidasUnicas.Checked Then
            gbMedidasUnicas.Visible = True
            gbMedidasCombinaciones.Visible = False
        Else
            gbMedidasUnicas.Visible = False
            gbMedidasCombinaciones.Visible = True
        End If
    End Sub

    Private Sub dgMedidas_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMedidas.CellDoubleClick

    End Sub

    ''' <summary>
    ''' Detaches the decimal filter attached in dgMedidas_EditingControlShowing, for the same reuse
    ''' reason as in the raw-material grid. Then it passes the sender, grid, event args and this
    ''' handler itself to RepetirFinEdicionFilaNueva.
    ''' </summary>
    Private Sub dgMedidas_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMedidas.CellEndEdit
        If Not EditingControlNum Is Nothing Then
            RemoveHandler EditingControlNum.TextChanged, AddressOf textoDgDecimal_TextChanged
        End If
        RepetirFinEdicionFilaNueva(sender, dgMedidas, e, AddressOf dgMedidas_CellEndEdit)
    End Sub

    Private Sub dgMedidas_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMedidas.EditingControlShowing
        If dgMedidas.SelectedCells.Count > 0 Then

            ' Only the unit-name column edits without the decimal filter; every other measurement
            ' column gets it.
            Select Case dgMedidas.Columns(dgMedidas.SelectedCells.Item(0).ColumnIndex).Name
                Case cNMedida.Name
                Case Else
                    EditingControlNum = e.Control
                    AddHandler EditingControlNum.TextChanged, AddressOf textoDgDecimal_TextChanged
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Shared TextChanged handler for the measurement grid's numeric cells, passing 6 to
    ''' FormatoTextBox. It is public, unlike the other handlers here.
    ''' </summary>
    Public Sub textoDgDecimal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub


    ''' <summary>
    ''' Never cancels the row change; problems are only shown through the row's ErrorText. Rows
    ''' carrying an error are then left out when dtMedidasArticulo is rebuilt. The placeholder new
    ''' row is ignored.
    ''' </summary>
    Private Sub dgMedidas_RowValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgMedidas.RowValidating
        If dgMedidas.Rows(e.RowIndex).IsNewRow Then

        Else
            ' Clears any earlier message first, so a row that has been corrected loses its error
            ' mark.
            dgMedidas.Rows(e.RowIndex).ErrorText = ""

            If dgMedidas.Item(cNMedida.Name, e.RowIndex).Value = "" Then
                dgMedidas.Rows(e.RowIndex).ErrorText = "Indique una unidad de medida válida"
            Else
                Dim medidaRepetida As Boolean
                ' Compares this row's unit with every other committed row. Any single match marks
                ' it as repeated, so two rows with the same unit both end up flagged once each is
                ' validated.
                For index As Integer = 0 To dgMedidas.Rows.Count - 1
                    If Not dgMedidas.Rows(index).IsNewRow Then
                        If dgMedidas.Item(cNMedida.Name, e.RowIndex).Value = dgMedidas.Item(cNMedida.Name, index).Value And index <> e.RowIndex Then
                            medidaRepetida = True
                        End If
                    End If

                Next

                If medidaRepetida Then
                    dgMedidas.Rows(e.RowIndex).ErrorText = "Ya existe esta medidad en la tabla"
                Else

                    ' Blank quantity and reader-unit cells default to 1 before the numeric checks,
                    ' so leaving them empty is accepted.
                    If dgMedidas.Item(cCantidadUnidadMedida.Name, e.RowIndex).Value Is Nothing Then
                        dgMedidas.Item(cCantidadUnidadMedida.Name, e.RowIndex).Value = 1
                    End If

                    If dgMedidas.Item(cUnidadesLector.Name, e.RowIndex).Value Is Nothing Then
                        dgMedidas.Item(cUnidadesLector.Name, e.RowIndex).Value = 1
                    End If

                    If Not IsNumeric(dgMedidas.Item(cCantidadUnidadMedida.Name, e.RowIndex).Value) Then
                        dgMedidas.Rows(e.RowIndex).ErrorText = "Indique una cantidad válida"
                    End If

                    ' Runs after the quantity check, so when both values are non-numeric the
                    ' barcode-reader message replaces the quantity one.
                    If Not IsNumeric(dgMedidas.Item(cUnidadesLector.Name, e.RowIndex).Value) Then
                        dgMedidas.Rows(e.RowIndex).ErrorText = "Indique una cantidad válida para el lector de códigos de barras"
                    End If

                End If

            End If

            ' Runs for valid and invalid rows alike; the rebuild itself leaves out rows with
            ' errors, and the combos are then refreshed from the result.
            ActualizarDatasetMedidas()

            ActualizarCombosMedidasDefecto()

        End If
    End Sub



    ''' <summary>
    ''' Rebuilds dtMedidasArticulo from scratch out of the grid's error-free committed rows, so
    ''' deleted or invalid rows disappear. Missing values default to 1 for quantity and reader units
    ''' and to 0 for the three dimensions and weight.
    ''' </summary>
    Private Sub ActualizarDatasetMedidas()
        dtMedidasArticulo.Rows.Clear()

        For Each dr As DataGridViewRow In dgMedidas.Rows
            If dr.ErrorText = "" And Not dr.IsNewRow Then
                dtMedidasArticulo.AddMedidasArticuloRow(ExtraeCampo(dr.Cells(cNMedida.Name).Value, "", "dd/MM/yy"), _
                                                        TextoNumerico(ExtraeCampo(dr.Cells(cCantidadUnidadMedida.Name).Value, "1", "dd/MM/yy"), "1", -1, False), _
                                                        CDbl(TextoNumerico(ExtraeCampo(dr.Cells(cAltoCubicaje.Name).Value, "0", "dd/MM/yy"), "0", -1, False)), _
                                                        CDbl(TextoNumerico(ExtraeCampo(dr.Cells(cAnchoCubicaje.Name).Value, "0", "dd/MM/yy"), "0", -1, False)), _
                                                        CDbl(TextoNumerico(ExtraeCampo(dr.Cells(cProfundoCUbicaje.Name).Value, "0", "dd/MM/yy"), "0", -1, False)), _
                                                        TextoNumerico(ExtraeCampo(dr.Cells(cUnidadesLector.Name).Value, "1", "dd/MM/yy"), "1", -1, False), _
                                                        TextoNumerico(ExtraeCampo(dr.Cells(cPeso.Name).Value, "0", "dd/MM/yy"), "0", -1, False))

            End If
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the article, purchase, sales and production unit combos from dtMedidasArticulo
    ''' while keeping each combo's current choice where that unit still exists.
    ''' </summary>
    Private Sub ActualizarCombosMedidasDefecto()
        Dim MedidaArticulo, MedidaCompras, MedidaVentas, MedidaProduccion As String

        MedidaArticulo = cbMedidaArticulo.Text
        MedidaCompras = cbMedidaCompras.Text
        MedidaVentas = cbMedidaVentas.Text
        MedidaProduccion = cbMedidaProduccion.Text

        cbMedidaArticulo.Items.Clear()
        cbMedidaCompras.Items.Clear()
        cbMedidaVentas.Items.Clear()
        cbMedidaProduccion.Items.Clear()

        For Each dr As DataRow In dtMedidasArticulo
            cbMedidaArticulo.Items.Add(ExtraeCampo(dr("NMedida"), "", "dd/MM/yy"))
            cbMedidaCompras.Items.Add(ExtraeCampo(dr("NMedida"), "", "dd/MM/yy"))
            cbMedidaVentas.Items.Add(ExtraeCampo(dr("NMedida"), "", "dd/MM/yy"))
            cbMedidaProduccion.Items.Add(ExtraeCampo(dr("NMedida"), "", "dd/MM/yy"))
        Next
        ' FindStringExact returns -1 when the previous unit is gone, for example after it was
        ' renamed or deleted in the grid.
        cbMedidaArticulo.SelectedIndex = cbMedidaArticulo.FindStringExact(MedidaArticulo)
        cbMedidaCompras.SelectedIndex = cbMedidaCompras.FindStringExact(MedidaCompras)
        cbMedidaVentas.SelectedIndex = cbMedidaVentas.FindStringExact(MedidaVentas)
        cbMedidaProduccion.SelectedIndex = cbMedidaProduccion.FindStringExact(MedidaProduccion)


        ' Falls back to the first unit when the old one vanished; with an empty table the combo
        ' stays at -1 with no selection.
        If cbMedidaArticulo.SelectedIndex < 0 And cbMedidaArticulo.Items.Count > 0 Then
            cbMedidaArticulo.SelectedIndex = 0
        End If

        If cbMedidaCompras.SelectedIndex < 0 And cbMedidaCompras.Items.Count > 0 Then
            cbMedidaCompras.SelectedIndex = 0
        End If

        If cbMedidaVentas.SelectedIndex < 0 And cbMedidaVentas.Items.Count > 0 Then
            cbMedidaVentas.SelectedIndex = 0
        End If

        If cbMedidaProduccion.SelectedIndex < 0 And cbMedidaProduccion.Items.Count > 0 Then
            cbMedidaProduccion.SelectedIndex = 0
        End If

    End Sub


#End Region

#Region "Combinación de Medidas"

    Private Sub dgMedidas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMedidas.CellContentClick

    End Sub

    ''' <summary>
    ''' Handling this event stops the grid from showing its default data-error dialog, and setting
    ''' Cancel cancels the failing operation.
    ''' </summary>
    Private Sub dgMedidas_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgMedidas.DataError
        e.Cancel = True
    End Sub
    Private Sub dgCombinacionesMedidas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCombinacionesMedidas.CellContentClick

    End Sub

    ''' <summary>
    ''' Same rule as the raw-material combinations grid: column 0 and the header column are
    ''' excluded, the code tag must be numeric and btnGuardar enabled, and any other double-click
    ''' only shows the notice.
    ''' </summary>
    Private Sub dgCombinacionesMedidas_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCombinacionesMedidas.CellDoubleClick
        If e.ColumnIndex > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
            CargarDatosCombinacionMedidas(e.ColumnIndex, e.RowIndex)
        Else
            MsgBox("Solo se pueden editar las combinaciones si el articulo está guardado y se está modificando.", MsgBoxStyle.Information)

        End If

    End Sub

    Private Sub cbTarifasPrecios_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTarifasPrecios.SelectedIndexChanged

        ' tarifasCargadas stays false while the rate list is being filled, so selection changes
        ' made during loading do not rebuild the price grid.
        If Not tarifasCargadas Then
            Exit Sub
        End If

        ' The price combination table is regenerated only when the article has a numeric code in
        ' txtCodigo.Tag.
        If IsNumeric(txtCodigo.Tag) Then
            GeneraTablaCombinacionesPrecios()
        End If
    End Sub


#End Region

#End Region


End Class
