' Fills the raw-materials stock grid from a SQL query limited to one storage location, prints
' either the articles grid or the materials grid as a report, and lets the user set new stock and
' minimum values on selected rows through a dialog. Each filter checkbox shows or hides its input
' controls, and each pair of numeric bound boxes keeps the lower bound from going above the upper
' one. The cargado flag is cleared while a grid is being filled, so CellValueChanged marks
' cambiado or cambiadoM only for edits made after loading. When editing starts in an editable
' column, the editing control gets a TextChanged handler that calls FormatoTextBox on every
' keystroke, and the handler is removed again when the cell edit ends.
Partial Public Class frmStock
    Inherits Form

    ''' <summary>
    ''' Rebuilds TablaMaterias for the location chosen in cbUbicacionM, then keeps only the rows
    ''' that pass the name, zero-stock and stock-range filters. Each row is coloured by comparing
    ''' its stock with its minimum.
    ''' </summary>
    Private Sub GeneraTablaMaterias()
        Dim Secc1, Secc, Secc2, Secc3 As String
        Dim Row As DataRow
        Dim strData() As String
        Dim Pos As Integer
        Dim TRow As DataGridViewRow
        Dim Valido As Boolean

        ' A SelectedIndex of 0 or -1 does not name a location, so nothing is reloaded and the
        ' current rows stay as they are.
        If cbUbicacionM.SelectedIndex <= 0 Then Exit Sub
        cargado = False
        Dim Tabla As New DataTable, IndiceRow As Integer = 0

        ' The grid is cleared before the location text is parsed, so a location that fails the
        ' checks below leaves the grid empty.
        TablaMaterias.Rows.Clear()

        If moduloAlmacen Then
            ' In warehouse mode the codes follow the "- Cod." marker. For example, with "Pasillo A
            ' - Cod.01-2-3-4" the marker starts at 11, Pos becomes 17, and Mid returns "01-2-3-4".
            Pos = InStr(cbUbicacionM.Text, "- Cod.")
            Pos = Pos + Len("- Cod.")
            ' InStr returns 0 when the marker is missing, which makes Pos 6, so this test rejects
            ' that case. It also rejects a marker that starts before the fourth character.
            If Pos < 10 Then Exit Sub
            Secc = Mid(cbUbicacionM.Text, Pos)
            strData = Secc.Split("-")

            ' Exactly four hyphen-separated parts are required: warehouse, aisle, row and height,
            ' in that order. A text such as "01-2-3" stops the load here.
            If strData.GetLength(0) <> 4 Then Exit Sub
            Secc1 = strData(0)
            Secc2 = strData(1)
            Secc3 = strData(2)
            Secc = strData(3)
        Else
            ' Without the warehouse module, the warehouse code is the last two characters of the
            ' text, and the other three coordinates are fixed at "1".
            Secc1 = Strings.Right(cbUbicacionM.Text, 2)
            Secc2 = "1"
            Secc3 = "1"
            Secc = "1"
        End If
        UbicacionMatPrimasTabla = cbUbicacionM.Text

        Dim CondNombre As String
        If chNombreM.Checked Then
            ' The CI_AI collation makes the match ignore case and accents. Single quotes are
            ' doubled so the typed text stays inside the SQL literal; for example, O'Neil becomes
            ' O''Neil.
            CondNombre = " AND MateriasPrimas.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtNombreM.Text, "'", "''") & "%'"
        Else
            CondNombre = ""
        End If

        Dim condSinStock As String
        If ckMateriasPrimasSinStock.Checked Then
            condSinStock = ""
        Else
            ' Unless zero-stock materials are wanted, this drops materials with no stock row at
            ' this location as well as those whose quantity is 0, because ISNULL turns a missing
            ' row into 0.
            condSinStock = " AND ISNULL(StUbic.Cantidad,0) <> 0"
        End If
        CondNombre = CondNombre + condSinStock

        ' Left joins keep every material that passes the filters, even one with no colour, no
        ' stock row or no pending orders. Pending quantity is ordered minus served, summed over
        ' entry-order lines with Origen '2' that are not fully served and whose order is neither
        ' SERVIDO nor ARCHIVADO. For example, ordered 10 and served 4 gives 6. "Where 1=1" lets
        ' CondNombre always start with AND.
        ConsultaSQL("SELECT  ColoresMP.Nombre AS Color, MateriasPrimas.Medida,(ISNULL(CantPedidos.Pedida, 0) - ISNULL(CantPedidos.Servida, 0)) as CantidadPedida,StUbic.Cantidad as Stock, MateriasPrimas.* FROM  MateriasPrimas LEFT OUTER JOIN ColoresMP ON MateriasPrimas.NColorMP = ColoresMP.NColorMP LEFT OUTER JOIN (Select * From StockUbicacionMP WHERE NAlmacen='" & Replace(Secc1, "'", "''") & "' and nPasillo='" & Replace(Secc2, "'", "''") & "' and hilera='" & Replace(Secc3, "'", "''") & "' and altura='" & Replace(Secc, "'", "''") & "') " & _
                    "AS StUbic ON MateriasPrimas.NMateriaPrima=StUbic.NMateriaPrima LEFT OUTER JOIN (SELECT DetallePedidoEntrada.NArticulo" & _
            ",SUM(Cantidad) AS Pedida, SUM(CantidadServida) AS Servida FROM  DetallePedidoEntrada INNER JOIN PedidosEntrada ON DetallePedidoEntrada.NPedido = PedidosEntrada.NPedido " & _
            " WHERE  DetallePedidoEntrada.Origen='2' and (PedidosEntrada.Estado <> 'SERVIDO') AND (PedidosEntrada.Estado <> 'ARCHIVADO') AND " & _
            " (isNull(DetallePedidoEntrada.Cantidad,0) > isNull(DetallePedidoEntrada.CantidadServida,0)) Group By DetallePedidoEntrada.NArticulo) AS CantPedidos " & _
            "ON CAST(MateriasPrimas.NMateriaPrima AS int)=CantPedidos.NArticulo Where 1=1 " & CondNombre & " order by NMateriaPrima", Tabla)
        For Each Row In Tabla.Rows
            TRow = New DataGridViewRow
            If chStockM.Checked Then
                ' The stock range is checked here, not in SQL, and both bounds are inclusive. With
                ' bounds 5 and 20, stock 5 and stock 20 are kept and stock 21 is skipped.
                ' ExtraeCampo is passed 0 as its fallback.
                If ((ExtraeCampo(Row("Stock"), 0) >= StockMinM.Value) And (ExtraeCampo(Row("Stock"), 0) <= StockMaxM.Value)) Then Valido = True Else Valido = False
            Else
                Valido = True
            End If
            If Valido Then
                ' Rows.Add returns the index of the new empty row, and its cells are then filled
                ' by column name.
                IndiceRow = TablaMaterias.Rows.Add()
                TRow = TablaMaterias.Rows(IndiceRow)
                TRow.Cells(cNMatPrima.Name).Value = ExtraeCampo(Row("NMateriaPrima"))
                TRow.Cells(cNombreMatPrima.Name).Value = ExtraeCampo(Row("Nombre"))
                TRow.Cells(cMedidaMatPrima.Name).Value = ExtraeCampo(Row("Medida"))
                TRow.Cells(cColorMatPrima.Name).Value = ExtraeCampo(Row("Color"), "Ninguno")
                TRow.Cells(cStockMatPrima.Name).Value = CStr(ExtraeCampo(Row("Stock"), 0))
                TRow.Cells(cStockMinMatPrima.Name).Value = ExtraeCampo(Row("StockMin"), 0)
                ' New stock and new minimum start blank. Incrementar or the user fills them in,
                ' and Imprimir copies them out as text.
                TRow.Cells(cNStockMatPrima.Name).Value = ""
                TRow.Cells(cNStockMinMatPrima.Name).Value = ""
                ' The average cost is shown using the application's purchase decimal format, and
                ' Imprimir later reads this text back with CDbl.
                TRow.Cells(cPrecioMatPrima.Name).Value = Format(ExtraeCampo(Row("CosteMedio"), 0), Aplicacion.Decimales.DecimCompra)
                TRow.Cells(cNPrecioMatPrima.Name).Value = ""
                TRow.Cells(cPendEntMatPrima.Name).Value = Format(ExtraeCampo(Row("CantidadPedida"), 0), "0.00")
                ' Green needs stock strictly above the minimum. Stock 5 with minimum 5 is shown in
                ' coral.
                If ExtraeCampo(Row("Stock"), 0) > ExtraeCampo(Row("StockMin"), 0) Then
                    TRow.DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    TRow.DefaultCellStyle.BackColor = Color.LightCoral
                End If
            End If
        Next
        ' From here on, cell changes in TablaMaterias set cambiadoM.
        cargado = True
    End Sub
    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Imprimir()
    End Sub

    ''' <summary>
    ''' Copies the grid on the active tab into a DataSetImp and shows it in dlgImprimir with the
    ''' report class that matches that tab. formato has no declared type, so SetDataSource and
    ''' Dispose are late-bound calls on whichever report class was created.
    ''' </summary>
    Private Sub Imprimir()
        Dim formato
        Dim importe As Double = 0
        Dim precioMostrar As Double = 0
        Dim stockMostrar As Double = 0
        Dim TRow As New DataGridViewRow
        Dim ds As New DataSetImp
        Dim dlgImprimir As New dlgImprimir()

        dlgImprimir.Owner = Me

        If TabControl1.SelectedIndex = 0 Then
            ' A single condition row holds the location text shown for the articles tab.
            ds.CondicionesListado.AddCondicionesListadoRow(Me.cbUbicacion.Text, "", "", "", "")

            For Each TRow In Me.TablaArticulos.Rows
                ' Article rows send 0 and empty strings in the price and value positions, which
                ' only the materials report fills.
                ds.Stock.AddStockRow(CStr(TRow.Cells(cNArticulo.Name).Value), CStr(TRow.Cells(cReferenciaArticulo.Name).Value), CStr(TRow.Cells(cNombreArticulo.Name).Value), CStr(TRow.Cells(cColorArticulo.Name).Value), CStr(TRow.Cells(cTallaArticulo.Name).Value), CStr(TRow.Cells(cTemporadaArticulo.Name).Value), CStr(TRow.Cells(cCompraVentaArticulo.Name).Value), CStr(TRow.Cells(cStockArticulo.Name).Value), CStr(TRow.Cells(cStockMinArticulo.Name).Value), CStr(TRow.Cells(cNStockActArticulo.Name).Value), CStr(TRow.Cells(cNStockMinArticulo.Name).Value), 0, 0, 0, "", CStr(TRow.Cells(cMedidaArticulo.Name).Value), "")
            Next
            ' The report layout depends on whether the size-and-colour module is off.
            If Not moduloSinTallaColor Then
                formato = New StockArticulos()
            Else
                formato = New StockArticulos2()
            End If

        ElseIf TabControl1.SelectedIndex = 1 Then
            ds.CondicionesListado.AddCondicionesListadoRow(Me.cbUbicacionM.Text, "", "", "", "")
            For Each TRow In Me.TablaMaterias.Rows
                ' An empty stock or price cell counts as 0, so importe is still computed. For
                ' example, a price of 2.50 and stock of 4 give 10.
                If CStr(TRow.Cells(cStockMatPrima.Name).Value) <> "" Then
                    stockMostrar = CDbl(TRow.Cells(cStockMatPrima.Name).Value)
                Else
                    stockMostrar = 0
                End If
                If CStr(TRow.Cells(cPrecioMatPrima.Name).Value) <> "" Then
                    precioMostrar = CDbl(TRow.Cells(cPrecioMatPrima.Name).Value)
                Else
                    precioMostrar = 0
                End If

                importe = precioMostrar * stockMostrar

                ' Materials use the same AddStockRow argument order as articles: Medida goes where
                ' the article reference goes, the three article-only text positions are left
                ' empty, and the name is sent again as the last text value.
                ds.Stock.AddStockRow(CStr(TRow.Cells(cNMatPrima.Name).Value), CStr(TRow.Cells(cMedidaMatPrima.Name).Value), CStr(TRow.Cells(cNombreMatPrima.Name).Value), CStr(TRow.Cells(cColorMatPrima.Name).Value), "", "", "", CStr(TRow.Cells(cStockMatPrima.Name).Value), CStr(TRow.Cells(cStockMinMatPrima.Name).Value), CStr(TRow.Cells(cNStockMatPrima.Name).Value), CStr(TRow.Cells(cNStockMinMatPrima.Name).Value), CStr(TRow.Cells(cPrecioMatPrima.Name).Value), CStr(TRow.Cells(cNPrecioMatPrima.Name).Value), CDbl(Format(importe, "#.##0,00")), CStr(TRow.Cells(cPendEntMatPrima.Name).Value), CStr(TRow.Cells(cNombreMatPrima.Name).Value), "")
            Next
            formato = New StockMateriasPrimasValorado()
        End If
        ' The data source is set before the viewer is refreshed. The dialog and the report object
        ' are disposed only after the modal dialog closes.
        formato.SetDataSource(ds)
        dlgImprimir.Impresora.ReportSource = formato
        dlgImprimir.Impresora.Refresh()
        dlgImprimir.ShowDialog()
        dlgImprimir.Dispose()
        formato.Dispose()

    End Sub

    Private Sub btnIncrementar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIncrementar.Click
        Incrementar()
    End Sub

    ''' <summary>
    ''' Applies the dlgIncrementarStock result to every selected row of the active tab. It writes
    ''' only the new-stock and new-minimum cells and leaves the current stock and minimum untouched.
    ''' Nothing changes unless the dialog reports ok.
    ''' </summary>
    Private Sub Incrementar()
        If TabControl1.SelectedIndex = 0 Then
            If Me.TablaArticulos.SelectedRows.Count > 0 Then
                Dim TRow As New DataGridViewRow
                Dim dlgIncrementarArticulos As dlgIncrementarStock

                dlgIncrementarArticulos = New dlgIncrementarStock
                dlgIncrementarArticulos.mostrarMinimos = True
                dlgIncrementarArticulos.Owner = Me
                dlgIncrementarArticulos.ShowDialog()
                If dlgIncrementarArticulos.ok Then
                    If dlgIncrementarArticulos.incremento Then
                        For Each TRow In Me.TablaArticulos.SelectedRows
                            ' In increment mode the amounts are added to each row's current
                            ' values. For example, stock 12 plus incStock 3 gives "15.00".
                            TRow.Cells(cNStockActArticulo.Name).Value = Format((CDbl(TRow.Cells(cStockArticulo.Name).Value) + dlgIncrementarArticulos.incStock), "0.00")
                            TRow.Cells(cNStockMinArticulo.Name).Value = Format((CDbl(TRow.Cells(cStockMinArticulo.Name).Value) + dlgIncrementarArticulos.incStockMin), "0.00")
                        Next
                    Else
                        For Each TRow In Me.TablaArticulos.SelectedRows
                            ' In absolute mode every selected row receives the same stock and
                            ' minimum.
                            TRow.Cells(cNStockActArticulo.Name).Value = Format((dlgIncrementarArticulos.Stock), "0.00")
                            TRow.Cells(cNStockMinArticulo.Name).Value = Format((dlgIncrementarArticulos.StockMin), "0.00")
                        Next
                    End If
                End If
            End If
        ElseIf TabControl1.SelectedIndex = 1 Then
            If Me.TablaMaterias.SelectedRows.Count > 0 Then
                Dim TRow As New DataGridViewRow
                Dim dlgIncrementarMaterias As dlgIncrementarStock

                dlgIncrementarMaterias = New dlgIncrementarStock
                dlgIncrementarMaterias.Owner = Me
                ' Both tabs ask the dialog to show the minimum fields.
                dlgIncrementarMaterias.mostrarMinimos = True
                dlgIncrementarMaterias.ShowDialog()
                If dlgIncrementarMaterias.ok Then
                    If dlgIncrementarMaterias.incremento Then
                        For Each TRow In Me.TablaMaterias.SelectedRows
                            TRow.Cells(cNStockMatPrima.Name).Value = Format((CDbl(TRow.Cells(cStockMatPrima.Name).Value) + dlgIncrementarMaterias.incStock), "0.00")
                            TRow.Cells(cNStockMinMatPrima.Name).Value = Format((CDbl(TRow.Cells(cStockMinMatPrima.Name).Value) + dlgIncrementarMaterias.incStockMin), "0.00")
                        Next
                    Else
                        For Each TRow In Me.TablaMaterias.SelectedRows
                            TRow.Cells(cNStockMatPrima.Name).Value = Format((dlgIncrementarMaterias.Stock), "0.00")
                            TRow.Cells(cNStockMinMatPrima.Name).Value = Format((dlgIncrementarMaterias.StockMin), "0.00")
                        Next
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlgBuscadorArticulos As New dlgBuscadorArticulos

        dlgBuscadorArticulos.Owner = Me
        dlgBuscadorArticulos.ShowDialog()
        ' An empty Codigo leaves txtArticulo unchanged. Only the chosen name is copied into the
        ' box.
        If dlgBuscadorArticulos.Codigo <> "" Then
            Me.txtArticulo.Text = dlgBuscadorArticulos.Nombre
        End If
    End Sub

    Private Sub chNombre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombre.CheckedChanged
        ' Shows the name box and its search button only while name filtering is on, and moves
        ' focus to the box when it is turned on.
        If chNombre.Checked Then
            txtArticulo.Visible = True
            btnBuscar.Visible = True
            txtArticulo.Focus()
        Else
            txtArticulo.Visible = False
            btnBuscar.Visible = False
        End If
    End Sub

    Private Sub chStock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chStock.CheckedChanged
        ' The stock range boxes and their labels are visible only while the range filter is
        ' checked.
        If chStock.Checked Then
            lbEntre.Visible = True
            lbY.Visible = True
            stockMin.Visible = True
            StockMax.Visible = True
        Else
            lbEntre.Visible = False
            lbY.Visible = False
            stockMin.Visible = False
            StockMax.Visible = False
        End If
    End Sub

    Private Sub txtArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArticulo.TextChanged

    End Sub

    Private Sub stockMin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stockMin.ValueChanged
        ' Each bound box limits the other's range, so the minimum cannot go above the maximum. For
        ' example, setting stockMin to 10 makes 10 the lowest value StockMax accepts.
        StockMax.Minimum = stockMin.Value
    End Sub

    Private Sub StockMax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockMax.ValueChanged
        stockMin.Maximum = StockMax.Value
    End Sub

    Private Sub TablaArticulos_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaArticulos.CellClick
        ' BeginEdit(True) starts editing with the cell text selected, so one click is enough to
        ' type over a value.
        If TablaArticulos.Rows.Count > 0 Then TablaArticulos.BeginEdit(True)
    End Sub

    Private Sub TablaArticulos_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaArticulos.CellValueChanged
        ' cargado keeps programmatic fills from counting as user changes.
        If Me.cargado Then cambiado = True
    End Sub

    Private Sub chNombreM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombreM.CheckedChanged
        If chNombreM.Checked Then
            txtNombreM.Visible = True
            btnBuscarM.Visible = True
            txtNombreM.Focus()
        Else
            txtNombreM.Visible = False
            btnBuscarM.Visible = False
        End If
    End Sub

    Private Sub txtNombreM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombreM.TextChanged

    End Sub

    Private Sub chStockM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chStockM.CheckedChanged
        ' Same show and hide rule as chStock, applied to the materials tab controls.
        If chStockM.Checked Then
            lbEntreM.Visible = True
            lbYM.Visible = True
            StockMinM.Visible = True
            StockMaxM.Visible = True
        Else
            lbEntreM.Visible = False
            lbYM.Visible = False
            StockMinM.Visible = False
            StockMaxM.Visible = False
        End If
    End Sub

    Private Sub StockMinM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockMinM.ValueChanged
        ' Materials counterpart of the stockMin and StockMax pairing.
        StockMaxM.Minimum = StockMinM.Value
    End Sub

    Private Sub StockMaxM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockMaxM.ValueChanged
        StockMinM.Maximum = StockMaxM.Value
    End Sub

    Private Sub btnBuscarM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarM.Click
        Dim dlgBuscador As New dlgBuscador()
        ' Searches raw materials with single selection, and copies only the chosen name into
        ' txtNombreM.
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.MateriasPrimas
        dlgBuscador.SeleccionMultiple = False
        dlgBuscador.ShowDialog()
        If dlgBuscador.Codigo <> "" Then
            Me.txtNombreM.Text = dlgBuscador.Nombre
        End If
    End Sub

    Private Sub TablaMaterias_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaMaterias.CellClick
        ' Same one-click editing as TablaArticulos.
        If TablaMaterias.Rows.Count > 0 Then TablaMaterias.BeginEdit(True)
    End Sub

    Private Sub TablaMaterias_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaMaterias.CellValueChanged
        ' cambiadoM is set only after GeneraTablaMaterias has finished, because it sets cargado
        ' back to true.
        If Me.cargado Then cambiadoM = True
    End Sub

    Private Sub TablaArticulos_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaArticulos.CellContentClick

    End Sub

    Private Sub btnFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btnFiltrar.Click
        GeneraTablaArticulos()
    End Sub

    Private Sub btnFiltrarM_Click(sender As System.Object, e As System.EventArgs) Handles btnFiltrarM.Click
        ' The filters are applied only when this button is pressed. Changing a checkbox or the
        ' name text does not reload the grid.
        GeneraTablaMaterias()
    End Sub

    Private Sub TablaMaterias_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaMaterias.CellContentClick

    End Sub

    Private Sub TablaArticulos_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaArticulos.CellEndEdit
        ' DataGridView can reuse its editing TextBox, so without these removals each edit would
        ' add another subscription and FormatoTextBox would run several times per keystroke.
        If Not EditingControlNum Is Nothing Then RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        If Not EditingControlNumEnt Is Nothing Then RemoveHandler EditingControlNumEnt.TextChanged, AddressOf editingControlNumEnt_TextChanged
        If Not EditingControlCar Is Nothing Then RemoveHandler EditingControlCar.TextChanged, AddressOf editingControlCar_TextChanged
    End Sub

    Private Sub TablaMaterias_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaMaterias.CellEndEdit
        ' In the materials grid only the Num handler is attached, so the NumEnt handler is not
        ' removed here.
        If Not EditingControlNum Is Nothing Then RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        If Not EditingControlCar Is Nothing Then RemoveHandler EditingControlCar.TextChanged, AddressOf editingControlCar_TextChanged
    End Sub

    Private Sub TablaArticulos_EditingControlShowing(sender As System.Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles TablaArticulos.EditingControlShowing
        ' The handler is chosen from the column of the first selected cell. The new-stock and
        ' new-minimum columns get the Num handler, cNumEtiqArticulo gets the NumEnt handler, and
        ' other columns get none.
        If TablaArticulos.SelectedCells.Count > 0 Then
            If TablaArticulos.SelectedCells(0).ColumnIndex = cNStockActArticulo.Index Or TablaArticulos.SelectedCells(0).ColumnIndex = cNStockMinArticulo.Index Then
                EditingControlNum = e.Control
                AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
            ElseIf TablaArticulos.SelectedCells(0).ColumnIndex = cNumEtiqArticulo.Index Then
                EditingControlNumEnt = e.Control
                AddHandler EditingControlNumEnt.TextChanged, AddressOf editingControlNumEnt_TextChanged
            End If
        End If
    End Sub

    Private Sub TablaMaterias_EditingControlShowing(sender As System.Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles TablaMaterias.EditingControlShowing
        If TablaMaterias.SelectedCells.Count > 0 Then
            ' In the materials grid the new-price column shares the Num handler with new stock and
            ' new minimum.
            If TablaMaterias.SelectedCells(0).ColumnIndex = cNStockMatPrima.Index Or TablaMaterias.SelectedCells(0).ColumnIndex = cNStockMinMatPrima.Index _
                Or TablaMaterias.SelectedCells(0).ColumnIndex = cNPrecioMatPrima.Index Then
                EditingControlNum = e.Control
                AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub

    Public Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The three TextChanged handlers differ only in the second argument they pass to
        ' FormatoTextBox along with the edited control.
        FormatoTextBox(sender, 6)
    End Sub

    Public Sub editingControlNumEnt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Public Sub editingControlCar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim dlgFamilias As New dlgBuscador

        dlgFamilias.Owner = Me
        ' The same search dialog is used in family mode, and a selection with an empty Codigo
        ' leaves txtFamilia unchanged.
        dlgFamilias.TipoBuscador = dlgBuscador.Buscadores.Familias
        dlgFamilias.ShowDialog()
        If dlgFamilias.Codigo <> "" Then
            Me.txtFamilia.Text = dlgFamilias.Nombre
        End If
    End Sub

    Private Sub chFamilia_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chFamilia.CheckedChanged
        ' The family box and its search button are visible only while family filtering is checked.
        If chFamilia.Checked Then
            txtFamilia.Visible = True
            Button1.Visible = True
            txtFamilia.Focus()
        Else
            txtFamilia.Visible = False
            Button1.Visible = False
        End If
    End Sub

    Private Sub txtFamilia_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtFamilia.TextChanged

    End Sub
End Class
