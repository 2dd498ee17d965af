' Context-menu and grid-event handlers of the article form for its colour/size combination grids.
' In these grids column 0 holds the size, every other column's Name is a colour code, and a cell
' valued "X" marks an excluded combination. Copy stores the source article, size and colour in the
' public *Copia fields and enables the paste item. Paste reads the source rows from the database
' once, then deletes and reinserts the rows of each selected target combination and redraws the
' grid. Edit, copy and delete require a saved article (numeric txtCodigo.Tag) whose edit is in
' progress (btnGuardar enabled).
Partial Public Class frmArticulos
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Set by mnuCopiarMedidasCombinacion_Click and read by mnuPegarMedidasCombinacion_Click; paste
	''' only proceeds when this article number still equals txtCodigo.Text, so measures are copied
	''' between combinations of one article only.
	''' </summary>
	Public CombinacionMedidasNArticuloCopia As String
	Public CombinacionMedidasColorCopia As String
	Public CombinacionMedidasTallaCopia As String
	''' <summary>
	''' Raw-material counterparts of the measure copy fields, set by
	''' mnuCopiarMateriasPrimasCombinacion_Click and checked the same way on paste.
	''' </summary>
	Public CombinacionMateriasPrimasNArticuloCopia As String
	Public CombinacionMateriasPrimasColorCopia As String
	Public CombinacionMateriasPrimasTallaCopia As String
	''' <summary>
	''' Holds the dgStockAlmacenes editing textbox from EditingControlShowing until CellEndEdit, so
	''' the TextChanged handler attached there is removed from that same control.
	''' </summary>
	Private EditingControlNum As System.Windows.Forms.DataGridViewTextBoxEditingControl

	''' <summary>
	''' Doubles single quotes so the value can sit inside a '...' SQL literal, e.g. 7' becomes 7'';
	''' Convert.ToString turns Nothing or DBNull into an empty string, which the ISNULL(...,'')
	''' comparisons then match against NULL columns.
	''' </summary>
	Private Function EscaparTextoSQL(ByVal valor As Object) As String
		Return Convert.ToString(valor).Replace("'", "''")
	End Function

	''' <summary>
	''' Exits unless txtCodigo.Text is numeric; otherwise marks every cell from column 1 onward that
	''' is not "X" with "DATOS", leaving the size column and excluded combinations untouched.
	''' </summary>
	Private Sub GeneraTablaCombinacionesNivelesSaldo()
		If Not IsNumeric(txtCodigo.Text) Then Exit Sub
		For Each fila As DataGridViewRow In dgCombinacionesNivelesSaldo.Rows
			For Each celda As DataGridViewCell In fila.Cells
				If celda.ColumnIndex > 0 Then
					If celda.Value <> "X" Then
						celda.Value = "DATOS"
					End If
				End If
			Next
		Next
	End Sub

	Private Sub mnuEliminarCombinacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEliminarCombinacion.Click
		If IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
			If MsgBox("Se van a eliminar los datos de las combinaciones seleccionadas de este articulo. ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
				If dgCombinacionesStock.SelectedCells.Count > 0 Then
					For Each cell As DataGridViewCell In dgCombinacionesStock.SelectedCells
						' Column 0 is the size label, so only colour cells are passed on, each as
						' its (column, row) pair.
						If cell.ColumnIndex > 0 Then
							EliminarDatosCombinacion(cell.ColumnIndex, cell.RowIndex)
						End If
					Next
				End If
			End If
		Else
			MsgBox("Solo se pueden eliminar las combinaciones si el articulo está guardado y se está modificando.", MsgBoxStyle.Information)
		End If
	End Sub

	Private Sub mnuModificarMedidasCombinacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuModificarMedidasCombinacion.Click
		If dgCombinacionesMedidas.SelectedCells.Count > 0 Then
			' Only the first selected cell is used; the message also appears when that cell is in
			' the size column.
			If dgCombinacionesMedidas.SelectedCells(0).ColumnIndex > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
				CargarDatosCombinacionMedidas(dgCombinacionesMedidas.SelectedCells(0).ColumnIndex, dgCombinacionesMedidas.SelectedCells(0).RowIndex)
			Else
				MsgBox("Solo se pueden editar las combinaciones si el articulo está guardado y se está modificando.", MsgBoxStyle.Information)
			End If
		End If

	End Sub

	Private Sub mnuCopiarMedidasCombinacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopiarMedidasCombinacion.Click
		' Only the combination's keys are stored; the data itself is read at paste time, so
		' changes saved between copy and paste are what gets pasted.
		If dgCombinacionesMedidas.SelectedCells.Count > 0 AndAlso dgCombinacionesMedidas.SelectedCells(0).ColumnIndex > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
			CombinacionMedidasNArticuloCopia = txtCodigo.Text
			' Size comes from column 0 of the selected row and colour from the selected column's
			' Name, the same keys the paste queries filter on.
			CombinacionMedidasTallaCopia = CStr(dgCombinacionesMedidas.Rows(dgCombinacionesMedidas.SelectedCells(0).RowIndex).Cells(0).Value)
			CombinacionMedidasColorCopia = dgCombinacionesMedidas.Columns(dgCombinacionesMedidas.SelectedCells(0).ColumnIndex).Name
			mnuPegarMedidasCombinacion.Enabled = True
		End If
	End Sub

	Private Sub mnuPegarMedidasCombinacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPegarMedidasCombinacion.Click
		If dgCombinacionesMedidas.SelectedCells.Count > 0 Then
			' Paste needs a copied article number that converts to a positive integer, a saved
			' article, and a copy taken from this same article.
			If CInt(TextoNumerico(CombinacionMedidasNArticuloCopia, "0", -1, False)) > 0 And IsNumeric(txtCodigo.Tag) And CombinacionMedidasNArticuloCopia = txtCodigo.Text Then
				If MsgBox("Se va a copiar las medidas del articulo  " & CombinacionMedidasNArticuloCopia & ", color " & CombinacionMedidasColorCopia & ", talla " & CombinacionMedidasTallaCopia & " a las combinaciones seleccionadas,¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
					Dim MedidasCopia As New DataTable
					Dim DataDefectoCopia As New DataTable

					' Source measures and defaults are read once before the loop, so if the source
					' cell is itself selected its rows are deleted and reinserted from memory
					' unchanged. ISNULL(Color,'') and ISNULL(Talla,'') let an empty colour or size
					' match rows stored with NULL.
					ConsultaSQL("Select MedidasArticulos.NMedida, MedidasArticulos.Cantidad, MedidasArticulos.UnidadesLector, MedidasArticulos.Alto,MedidasArticulos.Ancho,MedidasArticulos.Profundo,MedidasArticulos.Peso from MedidasArticulos Where NArticulo='" & EscaparTextoSQL(CombinacionMedidasNArticuloCopia) & "' and ISNULL(Color,'')='" & EscaparTextoSQL(CombinacionMedidasColorCopia) & "' and ISNULL(Talla,'')='" & EscaparTextoSQL(CombinacionMedidasTallaCopia) & "'", MedidasCopia, -1)
					ConsultaSQL("Select NMedidaArticulo, NMedidaCompras, NMedidaVentas, NMedidaProduccion from MedidasArticulosPorDefecto Where NArticulo='" & EscaparTextoSQL(CombinacionMedidasNArticuloCopia) & "' and isnull(Color,'')='" & EscaparTextoSQL(CombinacionMedidasColorCopia) & "' and ISNULL(Talla,'')='" & EscaparTextoSQL(CombinacionMedidasTallaCopia) & "'", DataDefectoCopia, -1)

					For Each cell As DataGridViewCell In dgCombinacionesMedidas.SelectedCells
						' Skips the size column and excluded "X" combinations.
						If cell.ColumnIndex >= 1 And cell.Value <> "X" Then
							' Delete-then-insert replaces the target's whole measure set; if the
							' source had no measures the target ends with none.
							EjecutaSQL("Delete MedidasArticulos Where NArticulo='" & EscaparTextoSQL(txtCodigo.Text) & "' and ISNULL(Talla,'')='" & EscaparTextoSQL(dgCombinacionesMedidas.Rows(cell.RowIndex).Cells(0).Value) & "' and ISNULL(Color,'')='" & EscaparTextoSQL(dgCombinacionesMedidas.Columns(cell.ColumnIndex).Name) & "'", True, Nothing, Nothing)
							For Each x As DataRow In MedidasCopia.Rows
								' An empty colour name or size is written as SQL null, matching
								' how the ISNULL filters find it again. Numbers go through Str,
								' which always uses a period as decimal separator; 1 is passed as
								' ExtraeCampo's default for Cantidad and UnidadesLector and 0 for
								' the dimensions and weight.
								EjecutaSQL("Insert into MedidasArticulos (NArticulo,Color,Talla,NMedida,Cantidad,UnidadesLector,Alto,Ancho,Profundo,Peso) values ('" & EscaparTextoSQL(txtCodigo.Text) & "'," & IIf(dgCombinacionesMedidas.Columns(cell.ColumnIndex).Name = "", "null", "'" & EscaparTextoSQL(dgCombinacionesMedidas.Columns(cell.ColumnIndex).Name) & "'") & "," & IIf(dgCombinacionesMedidas.Rows(cell.RowIndex).Cells(0).Value = "", "null", "'" & EscaparTextoSQL(dgCombinacionesMedidas.Rows(cell.RowIndex).Cells(0).Value) & "'") & ",'" & EscaparTextoSQL(ExtraeCampo(x("NMedida"), "", "dd/MM/yy")) & "','" & Str(ExtraeCampo(x("Cantidad"), 1, "dd/MM/yy")) & "','" & Str(ExtraeCampo(x("UnidadesLector"), 1, "dd/MM/yy")) & "','" & Str(ExtraeCampo(x("Alto"), 0, "dd/MM/yy")) & "','" & Str(ExtraeCampo(x("Ancho"), 0, "dd/MM/yy")) & "','" & Str(ExtraeCampo(x("Profundo"), 0, "dd/MM/yy")) & "','" & Str(ExtraeCampo(x("Peso"), 0, "dd/MM/yy")) & "')", True, Nothing, Nothing)
							Next
							' Default measures are replaced only when the source has a defaults
							' row, and only its first row is used; otherwise the target keeps its
							' existing defaults.
							If DataDefectoCopia.Rows.Count > 0 Then
								EjecutaSQL("Delete MedidasArticulosPorDefecto Where NArticulo='" & EscaparTextoSQL(txtCodigo.Text) & "' and ISNULL(Talla,'')='" & EscaparTextoSQL(dgCombinacionesMedidas.Rows(cell.RowIndex).Cells(0).Value) & "' and ISNULL(Color,'')='" & EscaparTextoSQL(dgCombinacionesMedidas.Columns(cell.ColumnIndex).Name) & "'", True, Nothing, Nothing)
								EjecutaSQL("Insert into MedidasArticulosPorDefecto (NArticulo,Color,Talla,NMedidaArticulo,NMedidaCompras,NMedidaVentas,NMedidaProduccion) values ('" & EscaparTextoSQL(txtCodigo.Text) & "'," & IIf(dgCombinacionesMedidas.Columns(cell.ColumnIndex).Name = "", "null", "'" & EscaparTextoSQL(dgCombinacionesMedidas.Columns(cell.ColumnIndex).Name) & "'") & "," & IIf(dgCombinacionesMedidas.Rows(cell.RowIndex).Cells(0).Value = "", "null", "'" & EscaparTextoSQL(dgCombinacionesMedidas.Rows(cell.RowIndex).Cells(0).Value) & "'") & ",'" & EscaparTextoSQL(ExtraeCampo(DataDefectoCopia.Rows(0)("NMedidaArticulo"), "", "dd/MM/yy")) & "','" & EscaparTextoSQL(ExtraeCampo(DataDefectoCopia.Rows(0)("NMedidaCompras"), "", "dd/MM/yy")) & "','" & EscaparTextoSQL(ExtraeCampo(DataDefectoCopia.Rows(0)("NMedidaVentas"), "", "dd/MM/yy")) & "','" & EscaparTextoSQL(ExtraeCampo(DataDefectoCopia.Rows(0)("NMedidaProduccion"), "", "dd/MM/yy")) & "')", True, Nothing, Nothing)
							End If
						End If
					Next
					' Redraws the grid so it reflects the rows just written.
					GeneraTablaCombinacionesMedidas()
				End If
			End If
		End If
	End Sub

	Private Sub mnuModificarMateriasPrimasCombinacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuModificarMateriasPrimasCombinacion.Click
		If dgCombinacionesMatPrimas.SelectedCells.Count > 0 Then
			' Same rule as for measures: only the first selected cell, and only on a saved article
			' being modified.
			If dgCombinacionesMatPrimas.SelectedCells(0).ColumnIndex > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
				CargarDatosCombinacionMateriasPrimas(dgCombinacionesMatPrimas.SelectedCells(0).ColumnIndex, dgCombinacionesMatPrimas.SelectedCells(0).RowIndex)
			Else
				MsgBox("Solo se pueden editar las combinaciones si el articulo está guardado y se está modificando.", MsgBoxStyle.Information)
			End If
		End If

	End Sub

	Private Sub mnuCopiarMateriasPrimasCombinacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopiarMateriasPrimasCombinacion.Click
		' Stores only the keys of the source combination; the raw materials are read when pasting.
		If dgCombinacionesMatPrimas.SelectedCells.Count > 0 AndAlso dgCombinacionesMatPrimas.SelectedCells(0).ColumnIndex > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
			CombinacionMateriasPrimasNArticuloCopia = txtCodigo.Text
			CombinacionMateriasPrimasTallaCopia = CStr(dgCombinacionesMatPrimas.Rows(dgCombinacionesMatPrimas.SelectedCells(0).RowIndex).Cells(0).Value)
			CombinacionMateriasPrimasColorCopia = dgCombinacionesMatPrimas.Columns(dgCombinacionesMatPrimas.SelectedCells(0).ColumnIndex).Name
			mnuPegarMateriasPrimasCombinacion.Enabled = True
		End If
	End Sub

	Private Sub mnuPegarMateriasPrimasCombinacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPegarMateriasPrimasCombinacion.Click
		If dgCombinacionesMatPrimas.SelectedCells.Count > 0 Then
			If CInt(TextoNumerico(CombinacionMateriasPrimasNArticuloCopia, "0", -1, False)) > 0 And IsNumeric(txtCodigo.Tag) And CombinacionMateriasPrimasNArticuloCopia = txtCodigo.Text Then
				If MsgBox("Se va a copiar las materias primas del articulo  " & CombinacionMateriasPrimasNArticuloCopia & ", color " & CombinacionMateriasPrimasColorCopia & ", talla " & CombinacionMateriasPrimasTallaCopia & " a las combinaciones seleccionadas,¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
					Dim MateriasCopia As New DataTable

					' The join adds the material name and average cost, but only the
					' ComposicionArticulos columns listed in the insert below are copied to the
					' targets.
					ConsultaSQL("Select MateriasPrimas.Nombre as Materia,MateriasPrimas.CosteMedio, ComposicionArticulos.* from ComposicionArticulos LEFT OUTER JOIN MateriasPrimas ON MateriasPrimas.NMateriaPrima=ComposicionArticulos.NMateriaPrima Where ComposicionArticulos.NArticulo='" & EscaparTextoSQL(CombinacionMateriasPrimasNArticuloCopia) & "'  and isnull(ComposicionArticulos.Color,'')='" & EscaparTextoSQL(CombinacionMateriasPrimasColorCopia) & "' and ISNULL(ComposicionArticulos.Talla,'')='" & EscaparTextoSQL(CombinacionMateriasPrimasTallaCopia) & "'", MateriasCopia, -1)

					For Each cell As DataGridViewCell In dgCombinacionesMatPrimas.SelectedCells
						If cell.ColumnIndex >= 1 And cell.Value <> "X" Then
							' Replaces the target's composition entirely; an empty source leaves
							' the target with no raw materials.
							EjecutaSQL("Delete ComposicionArticulos Where NArticulo='" & EscaparTextoSQL(txtCodigo.Text) & "' and ISNULL(Talla,'')='" & EscaparTextoSQL(dgCombinacionesMatPrimas.Rows(cell.RowIndex).Cells(0).Value) & "' and ISNULL(Color,'')='" & EscaparTextoSQL(dgCombinacionesMatPrimas.Columns(cell.ColumnIndex).Name) & "'", True, Nothing, Nothing)
							For Each x As DataRow In MateriasCopia.Rows
								' Empty colour or size becomes SQL null; 0 is passed as
								' ExtraeCampo's default for Cantidad and ValorBase, and the text
								' columns are quote-escaped.
								EjecutaSQL("Insert into ComposicionArticulos (NArticulo,Color,Talla,NMateriaPrima,Cantidad,ValorBase,Medida,ColorMP) values ('" & EscaparTextoSQL(txtCodigo.Text) & "'," & IIf(dgCombinacionesMatPrimas.Columns(cell.ColumnIndex).Name = "", "null", "'" & EscaparTextoSQL(dgCombinacionesMatPrimas.Columns(cell.ColumnIndex).Name) & "'") & "," & IIf(dgCombinacionesMatPrimas.Rows(cell.RowIndex).Cells(0).Value = "", "null", "'" & EscaparTextoSQL(dgCombinacionesMatPrimas.Rows(cell.RowIndex).Cells(0).Value) & "'") & ",'" & EscaparTextoSQL(ExtraeCampo(x("NMateriaPrima"), "", "dd/MM/yy")) & "','" & Str(ExtraeCampo(x("Cantidad"), 0, "dd/MM/yy")) & "', '" & Str(ExtraeCampo(x("ValorBase"), 0, "dd/MM/yy")) & "', '" & EscaparTextoSQL(ExtraeCampo(x("Medida"), "", "dd/MM/yy")) & "', '" & EscaparTextoSQL(ExtraeCampo(x("ColorMP"), "", "dd/MM/yy")) & "')", True, Nothing, Nothing)
							Next
						End If
					Next
					' Redraws the raw-material grid after the writes.
					GeneraTablaCombinacionesMateriasPrimas()
				End If
			End If
		End If
	End Sub


	Private Sub dgStockAlmacenes_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStockAlmacenes.CellClick
		' Enters edit mode on a single click, with the cell's text selected.
		dgStockAlmacenes.BeginEdit(True)
	End Sub

	Private Sub dgStockAlmacenes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStockAlmacenes.CellContentClick

	End Sub

	Private Sub dgStockAlmacenes_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStockAlmacenes.CellEndEdit
		' The DataGridView reuses its editing textbox across cells, so detaching here keeps the
		' handler from firing in other columns and stops a further subscription being added on
		' each edit.
		If Not Me.EditingControlNum Is Nothing Then
			RemoveHandler Me.EditingControlNum.TextChanged, AddressOf textoDgDecimal_TextChanged
		End If

	End Sub

	Private Sub dgStockAlmacenes_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgStockAlmacenes.EditingControlShowing
		If dgStockAlmacenes.SelectedCells.Count > 0 Then
			' The column is taken from the first selected cell; only the minimum-stock and
			' current-stock columns get the TextChanged handler.
			Select Case dgStockAlmacenes.Columns(dgStockAlmacenes.SelectedCells(0).ColumnIndex).Name
				Case cStockMinimo.Name, cStockActual.Name
					Me.EditingControlNum = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
					AddHandler Me.EditingControlNum.TextChanged, AddressOf textoDgDecimal_TextChanged
			End Select
		End If
	End Sub


	Private Sub dgMedidas_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgMedidas.RowsRemoved
		' Keeps the measures dataset in step whenever rows are removed from dgMedidas.
		ActualizarDatasetMedidas()
	End Sub
End Class
