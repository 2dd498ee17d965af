' Moves production-order data between the form's grids and the DataTables held on Orden. The
' raw-material, balance-level and process grids show one article line at a time.
' CambioFilaArticulo writes those grids back into Orden's detail tables under
' FilaArticuloSeleccionado before loading the newly chosen line, with rows keyed by
' IDLineaArticulo. ActualizarDatosClase copies the header controls, documentation and articles
' into Orden, after flushing the selected line's detail grids. Each Guardar method deletes the
' current rows for a line, or for a line and process, and re-adds them from the grid, so while a
' line is shown its grid replaces whatever Orden held for it.
Partial Public Class frmDetalleOrdenProduccion
    Inherits System.Windows.Forms.Form

    Private Sub ActualizarDatosClase()
        Orden.SerieOrden = cbSerie.Text
        ' The order number joins series and code, e.g. series "A" and code "0012" give "A0012".
        Orden.NOrden = cbSerie.Text & lbCodigo.Text
        Orden.FechaOrden = dtFecha.Value
        Orden.FechaFinalizacion = Me.dtFechaFinalizacion.Value
        Orden.Descripcion = txtDescripcion.Text
        Orden.Observaciones = txtObservaciones.Text
        Orden.NCliente = txtNCliente.Text
        If Me.rbConsumoPorLinea.Checked = True Then
            Orden.ConsumoMateriaPrima = clsOrdenProduccion.ConsumosMateriaPrima.PorLinea
        Else
            Orden.ConsumoMateriaPrima = clsOrdenProduccion.ConsumosMateriaPrima.Agrupado
        End If
        ' The article and documentation tables are rebuilt from the grids on every call. The
        ' raw-material and balance-level tables are kept and only the selected line's rows are
        ' replaced.
        Orden.dtDetalleArticulos = New dsAplicacion.DetalleArticulosOrdenDataTable
        Orden.dtDetalleDocumentacion = New dsAplicacion.DetalleDocumentacionOrdenDataTable
        ' EndEdit commits any cell still being edited, so the Guardar calls below read its new
        ' value.
        dgArticulos.EndEdit()
        dgMateriasPrimasArticulos.EndEdit()
        dgNivelesSaldo.EndEdit()
        ' Only the selected line is saved here. Other lines were saved when the selection moved
        ' away from them.
        GuardarMateriasPrimasArticulos(FilaArticuloSeleccionado)
        GuardarNivelesSaldo(FilaArticuloSeleccionado)
        GuardarProcesos(FilaArticuloSeleccionado)
        Dim Row As DataGridViewRow
        For Each Row In dgDocumentacion.Rows
            If Row.IsNewRow = False Then
                ' The grid index becomes the documentation line id, and the row Tag and name-cell
                ' Tag are stored alongside the visible values.
                Orden.dtDetalleDocumentacion.AddDetalleDocumentacionOrdenRow(Row.Index, Row.Cells(cNombreDocumentacion.Index).Value, Row.Cells(cDescripcionDocumentacion.Index).Value, Row.Tag, Row.Cells(cNombreDocumentacion.Index).Tag)
            End If
        Next
        For Each Row In dgArticulos.Rows
            If Row.IsNewRow = False Then
                ' A row created by another table's NewRow cannot be added here directly, so its
                ' ItemArray values are copied into a new row.
                Orden.dtDetalleArticulos.Rows.Add(Me.AsignarDatosTablaFila(Row).ItemArray)
            End If
        Next
    End Sub

    ''' <summary>
    ''' IDLinea is the grid row index, the same value the detail tables use as IDLineaArticulo, so
    ''' detail rows are tied to an article's position in dgArticulos.
    ''' </summary>
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As DataGridViewRow) As dsAplicacion.DetalleArticulosOrdenRow
        Dim Tabla As New dsAplicacion.DetalleArticulosOrdenDataTable
        Dim Row As dsAplicacion.DetalleArticulosOrdenRow = Tabla.NewDetalleArticulosOrdenRow

        Row.IDLinea = FilaGrid.Index
        Row.NArticulo = TextoNumerico(FilaGrid.Tag)
        Row.Referencia = ExtraeCampo(FilaGrid.Cells(cReferencia.Name).Value)
        Row.Articulo = ExtraeCampo(FilaGrid.Cells(cArticulo.Name).Value)
        Row.Color = ExtraeCampo(FilaGrid.Cells(cColor.Name).Value)
        Row.Talla = ExtraeCampo(FilaGrid.Cells(cTalla.Name).Value)
        ' Empty numeric cells become "0" through TextoNumerico rather than failing.
        Row.Cantidad = TextoNumerico(FilaGrid.Cells(cCantidad.Name).Value, "0")
        Row.NMedida = ExtraeCampo(FilaGrid.Cells(CMedida.Name).Value)
        Row.CantidadMedida = TextoNumerico(FilaGrid.Cells(cCantidadMedida.Name).Value, "0")
        Row.NPlantilla = TextoNumerico(FilaGrid.Cells(cPlantilla.Name).Value, "0")
        Row.CantidadProducir = TextoNumerico(FilaGrid.Cells(cCantidadProducir.Name).Value, "0")
        Row.ControlLotes = ExtraeCampo(FilaGrid.Cells(cControlarLotes.Name).Value)
        Row.NLote = ExtraeCampo(FilaGrid.Cells(cNLote.Name).Value, "")
        Return Row
    End Function
    ''' <summary>
    ''' Reverse of AsignarDatosTablaFila. It fills a grid row from a stored row and attaches this
    ''' line's raw materials and balance levels as fresh tables in the cell Tags.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.DetalleArticulosOrdenRow, ByRef FilaGrid As DataGridViewRow)
        FilaGrid.Tag = CStr(Row.NArticulo)
        FilaGrid.Cells(cReferencia.Name).Value = Row.Referencia
        FilaGrid.Cells(cArticulo.Name).Value = Row.Articulo
        FilaGrid.Cells(cColor.Name).Value = Row.Color
        FilaGrid.Cells(cTalla.Name).Value = Row.Talla
        ' A zero quantity is shown as an empty cell.
        FilaGrid.Cells(cCantidad.Name).Value = CStr(IIf(Row.Cantidad = 0, "", Row.Cantidad))
        FilaGrid.Cells(CMedida.Name).Value = Row.NMedida
        FilaGrid.Cells(cCantidadMedida.Name).Value = CStr(Row.CantidadMedida)
        FilaGrid.Cells(cPlantilla.Name).Value = CInt(Row.NPlantilla)
        ' Quantity to produce is recalculated instead of read from the row, e.g. CantidadMedida
        ' 2.5 × Cantidad 4 = 10.
        FilaGrid.Cells(cCantidadProducir.Name).Value = TextoNumerico(Row.CantidadMedida, "0") * TextoNumerico(Row.Cantidad, "0")
        FilaGrid.Cells(cControlarLotes.Name).Value = Row.ControlLotes
        FilaGrid.Cells(cNLote.Name).Value = Row.NLote
        ' The lot-number cell is white when lot control is on and light yellow when it is off.
        If Row.ControlLotes = True Then
            FilaGrid.Cells(cNLote.Name).Style.BackColor = Color.White
        Else
            FilaGrid.Cells(cNLote.Name).Style.BackColor = Color.LightYellow
        End If
        ' The filter uses this grid row's index. Only current rows are taken, so rows deleted by
        ' earlier saves are left out.
        Dim dv As New DataView(Me.Orden.dtDetalleMPArticulo, "IDLineaArticulo='" & FilaGrid.Index & "'", "", DataViewRowState.CurrentRows)
        Dim DTDMp As New dsAplicacion.DetalleMPArticuloOrdenDataTable
        For Each r As DataRow In dv.ToTable.Rows
            ' ConsumoAutomaticoMP falls back to False when empty, and the eighth column is always
            ' written as 0.
            DTDMp.AddDetalleMPArticuloOrdenRow(r("NMateriaPrima"), r("Referencia"), r("MateriaPrima"), r("Medida"), r("Cantidad"), r("Color"), r("IDLineaArticulo"), 0, ExtraeCampo(r("ConsumoAutomaticoMP"), False), r("ControlLotes"))
        Next
        FilaGrid.Cells(cMateriasPrimas.Name).Tag = DTDMp

        Dim dvs As New DataView(Me.Orden.dtDetalleNivelesSaldo, "IDLineaArticulo='" & FilaGrid.Index & "'", "", DataViewRowState.CurrentRows)
        Dim dtSaldos As New dsAplicacion.DetalleNivelesSaldoOrdenDataTable
        For Each r As DataRow In dvs.ToTable.Rows
            dtSaldos.AddDetalleNivelesSaldoOrdenRow(r("IDLineaArticulo"), r("NivelSaldo"), r("NArticulo"), r("Referencia"), r("Articulo"), r("Talla"), r("Color"), r("NNivel"))
        Next
        FilaGrid.Cells(cNivelesSaldo.Name).Tag = dtSaldos
    End Sub

    ''' <summary>
    ''' Detaching the TextChanged handler when editing ends stops it firing outside the edit.
    ''' </summary>
    Private Sub dgArticulos_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulos.CellEndEdit
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf Me.editingControlCar_TextChanged
        End If
    End Sub

    ''' <summary>
    ''' A double-click does the same as pressing the modify-article button.
    ''' </summary>
    Private Sub dgArticulos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgArticulos.DoubleClick
        btnModificarArticulo.PerformClick()
    End Sub
    Private Sub dgArticulos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgArticulos.SelectionChanged
        If dgArticulos.SelectedCells.Count > 0 Then
            ' The row of the first selected cell is taken as the new article line.
            CambioFilaArticulo(dgArticulos.SelectedCells(0).RowIndex)
        End If
    End Sub

    ''' <summary>
    ''' Saving must come before FilaArticuloSeleccionado changes. Otherwise the old grid contents
    ''' would be stored under the new line. Nothing happens while Bloqueo is set, and BloqueoProceso
    ''' stays True during the swap.
    ''' </summary>
    Private Sub CambioFilaArticulo(ByVal IDLinea As Integer)
        If Bloqueo = True Then Exit Sub
        BloqueoProceso = True
        GuardarMateriasPrimasArticulos(FilaArticuloSeleccionado)
        GuardarNivelesSaldo(FilaArticuloSeleccionado)
        GuardarProcesos(FilaArticuloSeleccionado)
        FilaArticuloSeleccionado = IDLinea
        MostrarMateriasPrimas(IDLinea)
        MostrarProcesos(IDLinea)
        MostrarNivelesSaldo(IDLinea)
        BloqueoProceso = False
    End Sub

    Private Sub GuardarParametros(ByVal IDLinea As Integer, ByVal NProceso As Integer)
        ' No save is done while btnModificar is enabled.
        If btnModificar.Enabled = True Then
            Exit Sub
        End If
        dgParametros.EndEdit()
        ' Deleting from the last index keeps the remaining indexes valid. Each delete drops the
        ' row from this CurrentRows view, so Count shrinks until it reaches 0.
        Dim dv As New DataView(Orden.dtDetalleParametrosArticulo, "IdLineaArticulo=" & IDLinea & " AND NProceso='" & NProceso & "'", "", DataViewRowState.CurrentRows)
        While dv.Count > 0
            dv.Delete(dv.Count - 1)
        End While

        For Each Row As DataGridViewRow In dgParametros.Rows
            ' An empty parameter Tag is stored as 0. A missing value becomes "", and missing
            ' minimum or maximum values become 0.
            Orden.dtDetalleParametrosArticulo.AddDetalleParametrosArticuloOrdenRow(NProceso, Row.Cells(cParametro.Index).Value, IIf(CStr(Row.Cells(cParametro.Index).Tag) = "", 0, Row.Cells(cParametro.Index).Tag), Row.Cells(cParametro.Index).Value, ExtraeCampo(Row.Cells(cValor.Index).Tag, 0), IIf(IsNothing(Row.Cells(cValor.Index).Value), "", Row.Cells(cValor.Index).Value), Row.Cells(cUnidadMedida.Index).Value, IIf(IsNothing(Row.Cells(cValorMinimo.Index).Value), 0, Row.Cells(cValorMinimo.Index).Value), IIf(IsNothing(Row.Cells(cValorMaximo.Index).Value), 0, Row.Cells(cValorMaximo.Index).Value), Row.Cells(cRequerido.Index).Value, IDLinea)
        Next
    End Sub

    Private Sub GuardarMaquinas(ByVal IDLinea As Integer, ByVal NProceso As Integer)
        If btnModificar.Enabled = True Then
            Exit Sub
        End If
        dgMaquinas.EndEdit()
        Dim dv As New DataView(Orden.dtDetalleMaquinasArticulo, "IdLineaArticulo=" & IDLinea & " AND NProceso='" & NProceso & "'", "", DataViewRowState.CurrentRows)
        While dv.Count > 0
            dv.Delete(dv.Count - 1)
        End While

        For Each Row As DataGridViewRow In dgMaquinas.Rows
            ' An empty mould quantity defaults to "1".
            Orden.dtDetalleMaquinasArticulo.AddDetalleMaquinasArticuloOrdenRow(IDLinea, NProceso, Row.Cells(cNMaquina.Index).Value, Row.Cells(cMaquina.Index).Value, TextoNumerico(Row.Cells(cCantidadMolde.Index).Value, "1"))
        Next
    End Sub

    ''' <summary>
    ''' Replaces the line's raw-material rows with the grid contents, skipping the grid's new-row
    ''' placeholder.
    ''' </summary>
    Private Function GuardarMateriasPrimasArticulos(ByVal IDLinea As Integer)
        dgMateriasPrimasArticulos.EndEdit()
        Dim dv As New DataView(Orden.dtDetalleMPArticulo, "IdLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows)
        While dv.Count > 0
            dv.Delete(dv.Count - 1)
        End While

        For Each Row As DataGridViewRow In dgMateriasPrimasArticulos.Rows
            If Row.IsNewRow = False Then
                Orden.dtDetalleMPArticulo.AddDetalleMPArticuloOrdenRow(Row.Cells(cNMateriaPrimaMPA.Name).Value, Row.Cells(cReferenciaMPA.Name).Value, Row.Cells(cMateriaPrimaMPA.Name).Value, Row.Cells(cUnidadMPA.Name).Value, Row.Cells(cCantidadNecesarioaMPA.Name).Value, Row.Cells(cColorMPA.Name).Value, IDLinea, 0, Row.Cells(cConsumoAutomatico.Name).Value, Row.Cells(cControlarLotesMP.Name).Value)
            End If
        Next

    End Function

    ''' <summary>
    ''' Replaces the line's balance-level rows with the grid contents. The returned table holds
    ''' every line, not just IDLinea. Article data comes from the row Tag and the level number from
    ''' the level cell's Tag.
    ''' </summary>
    Private Function GuardarNivelesSaldo(ByVal IDLinea As Integer) As DataTable
        dgNivelesSaldo.EndEdit()
        Dim dv As New DataView(Orden.dtDetalleNivelesSaldo, "IdLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows)
        While dv.Count > 0
            dv.Delete(dv.Count - 1)
        End While

        For Each Row As DataGridViewRow In dgNivelesSaldo.Rows
            If Row.IsNewRow = False Then
                Orden.dtDetalleNivelesSaldo.AddDetalleNivelesSaldoOrdenRow(IDLinea, Row.Cells(cNivelSaldo.Name).Value, Row.Tag, Row.Cells(cReferenciaNivelesSaldo.Name).Value, Row.Cells(cArticuloNivelesSaldo.Name).Value, Row.Cells(cTallaNivelesSaldo.Name).Value, Row.Cells(cColorNivelesSaldo.Name).Value, Row.Cells(cNivelSaldo.Name).Tag)
            End If
        Next
        Return Orden.dtDetalleNivelesSaldo
    End Function

    ''' <summary>
    ''' Rebuilds the raw-material grid from the stored rows of one article line.
    ''' </summary>
    Private Sub MostrarMateriasPrimas(ByVal IDLinea As Integer)
        Dim dv As New DataView(Me.Orden.dtDetalleMPArticulo, "IDLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows)
        dgMateriasPrimasArticulos.Rows.Clear()
        For Each r As DataRow In dv.ToTable.Rows
            Dim cmbColor As New DataGridViewComboBoxCell

            Dim Ds As New DataSet
            ' For each raw material, a query collects the distinct colours in stock. Apostrophes
            ' are doubled so they do not break the quoted SQL literal.
            ConsultaSQL("SELECT DISTINCT Color FROM StockMateriasPrimas where NMateriaPrima='" & Replace(CStr(ExtraeCampo(r.Item("NMateriaPrima"), "", "dd/MM/yy")), "'", "''") & "'", Ds)
            For Each c As DataRow In Ds.Tables(0).Rows
                cmbColor.Items.Add(c("Color"))
            Next
            ' The first stock colour is preselected. The cell is then placed in the row, and its
            ' value is overwritten with the stored colour, or "NINGUNO" when that is empty.
            If cmbColor.Items.Count > 0 Then cmbColor.Value = cmbColor.Items(0)

            Dim IndiceFila As Integer = dgMateriasPrimasArticulos.Rows.Add
            dgMateriasPrimasArticulos.Rows(IndiceFila).Cells(Me.cColorMPA.Name) = cmbColor
            dgMateriasPrimasArticulos.Rows(IndiceFila).Cells(Me.cNMateriaPrimaMPA.Name).Value = ExtraeCampo(r.Item("NMateriaPrima"), "", "dd/MM/yy")
            dgMateriasPrimasArticulos.Rows(IndiceFila).Cells(Me.cReferenciaMPA.Name).Value = ExtraeCampo(r.Item("Referencia"), "", "dd/MM/yy")
            dgMateriasPrimasArticulos.Rows(IndiceFila).Cells(Me.cMateriaPrimaMPA.Name).Value = ExtraeCampo(r.Item("MateriaPrima"), "", "dd/MM/yy")
            dgMateriasPrimasArticulos.Rows(IndiceFila).Cells(Me.cColorMPA.Name).Value = ExtraeCampo(r.Item("Color"), "NINGUNO", "dd/MM/yy")
            dgMateriasPrimasArticulos.Rows(IndiceFila).Cells(Me.cCantidadNecesarioaMPA.Name).Value = ExtraeCampo(r.Item("Cantidad"), 0, "dd/MM/yy")
            dgMateriasPrimasArticulos.Rows(IndiceFila).Cells(Me.cUnidadMPA.Name).Value = ExtraeCampo(r.Item("Medida"), "", "dd/MM/yy")
            dgMateriasPrimasArticulos.Rows(IndiceFila).Cells(Me.cConsumoAutomatico.Name).Value = ExtraeCampo(r.Item("ConsumoAutomaticoMP"), False, "dd/MM/yy")
            dgMateriasPrimasArticulos.Rows(IndiceFila).Cells(Me.cControlarLotesMP.Name).Value = ExtraeCampo(r.Item("ControlLotes"), False, "dd/MM/yy")
            ' Each loaded row is validated right after its cells are filled.
            ValidarDatosFilaMateriasPrimas(IndiceFila)
        Next
    End Sub
End Class
