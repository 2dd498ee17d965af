''' <summary>
''' Shows one article as a grid of sizes (rows) by colours (columns) so the user can type a quantity
''' for each combination, and returns the non-zero ones in CombinacionesSeleccionadas. The caller
''' sets NArticulo and NAlmacen before showing the form. Load calls CargarDatosArticulo, which
''' builds the grid through GeneraTablaTallasColores. That method then calls
''' GeneraTablaCombinacionesStock, which marks which cells can be edited. While editing, two side
''' grids stay aligned with the main grid by index: dgTotalesFilas holds one total per column and
''' dgTotalesColumnas one total per row. Entering a cell lists that combination's stock locations,
''' and OK copies every non-zero cell into the result table.
''' </summary>
Public Class dlgAgregarArticuloCombinaciones
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' NArticulo is the key for every query here and must be set before Load. NAlmacen only
    ''' restricts the stock-location list filled by CargaDatosStock.
    ''' </summary>
    Public NArticulo, NAlmacen As String
    ''' <summary>
    ''' Filled only by btnAceptar_Click, one row per size/colour cell with a non-zero quantity; it
    ''' stays empty when the dialog is cancelled.
    ''' </summary>
    Public CombinacionesSeleccionadas As New dsAplicacion.CombinacionesArticuloDataTable
    ''' <summary>
    ''' Set to True only at the end of GeneraTablaTallasColores, so it stays False when the article
    ''' is not found in Articulos.
    ''' </summary>
    Public TablaCargada As Boolean

    Private mostrado As Boolean
    ''' <summary>
    ''' Holds the grid's text editing control while a quantity cell is in edit, so CellEndEdit can
    ''' detach the handler that EditingControlShowing attached.
    ''' </summary>
    Private EditingControlNum As DataGridViewTextBoxEditingControl
    Private EditingControlCar As DataGridViewTextBoxEditingControl

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on each keystroke in a quantity cell while EditingControlNum is attached, passing the
    ''' edited text box and 6 to FormatoTextBox.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Public Sub editingControlCar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Builds both axes of the grid and the two totals grids, then marks the valid combinations.
    ''' The size rows come from TablaTallas only when the article's Tallas flag is set, and the
    ''' colour columns from TablaColores. Either axis falls back to a single entry with an empty
    ''' label, so an article without sizes or colours still gets one cell. For example, 3 sizes and
    ''' 2 colours give 3 rows by 3 columns (label plus 2), a 3-column totals row and 3 row totals.
    ''' </summary>
    Private Sub GeneraTablaTallasColores(ByVal pNArticulo As String, ByVal pTallas As Boolean, ByVal pGrupoTallas As String, ByVal pGrupoColores As String)
        Dim dS As New DataSet()
        Dim TablaTallas As DataTable = clsDatosArticulo.CargarTablaTallas(pNArticulo)
        Dim TablaColores As DataTable = clsDatosArticulo.CargarTablaColores(pNArticulo)
        Dim i As Integer
        Dim Tallas As Boolean = False
        Dim tComando As DataTable = New DataTable
        Dim Fila As DataRow

        ' The Tallas flag is read again from Articulos; a null field counts as False, which
        ' produces the single unlabelled row.
        ModuloComun.ConsultaSQL("Select Tallas from Articulos " & _
        "Where NArticulo='" & Replace(pNArticulo, "'", "''") & "'", tComando, -1)
        If tComando.Rows.Count > 0 Then
            Tallas = ExtraeCampo(tComando.Rows(0).Item("Tallas"), False, "dd/MM/yy")
        End If
        dgTallasColores.AllowUserToOrderColumns = False
        dgTallasColores.AllowUserToResizeColumns = False
        dgTallasColores.AllowUserToResizeRows = False
        ' dgTotalesColumnas has one unnamed column that holds the per-row totals; both totals
        ' grids are display-only.
        dgTotalesColumnas.Columns.Add("", "")
        dgTotalesFilas.Enabled = False
        dgTotalesColumnas.Enabled = False
        dgTotalesColumnas.Columns(0).Width = 60
        i = 1
        ' Column 0 holds the size label and is frozen and read-only. CellEndEdit, btnAceptar_Click
        ' and the stock filter all skip index 0 for that reason.
        dgTallasColores.Columns.Add("Colores", "")
        dgTallasColores.Columns(0).Frozen = True
        dgTallasColores.Columns(0).ReadOnly = True
        dgTotalesFilas.Columns.Add("Colores", "")
        dgTotalesFilas.Columns(0).Frozen = True
        dgTotalesFilas.Columns(0).ReadOnly = True
        If TablaColores.Rows.Count > 0 Then
            ' Each colour becomes a column whose name and header are both the colour text.
            ' CellEnter passes the column Name as the colour and btnAceptar_Click stores the
            ' HeaderText, so both must stay equal.
            For Each fila In TablaColores.Rows
                dgTallasColores.Columns.Add(ExtraeCampo(fila("Color"), "",
                  "dd/MM/yy"), ExtraeCampo(fila("Color"), "", "dd/MM/yy"))
                dgTallasColores.Columns(i).AutoSizeMode =
                  DataGridViewAutoSizeColumnMode.AllCells
                dgTallasColores.Columns(i).ReadOnly = False
                dgTallasColores.Columns(i).SortMode =
                  DataGridViewColumnSortMode.NotSortable
                dgTotalesFilas.Columns.Add(ExtraeCampo(fila("Color"), "",
                  "dd/MM/yy"), ExtraeCampo(fila("Color"), "", "dd/MM/yy"))
                ' The width is copied once at build time so each column total sits under its
                ' colour column.
                dgTotalesFilas.Columns(i).Width = dgTallasColores.Columns(i).Width
                dgTotalesFilas.Columns(i).ReadOnly = True
                dgTotalesFilas.Columns(i).SortMode =
                  DataGridViewColumnSortMode.NotSortable
                i = i + 1
            Next
        Else
            ' With no colours there is one editable column with an empty header. The stock filter
            ' treats that header as a null or empty Color.
            dgTallasColores.Columns.Add("", "")
            dgTallasColores.Columns(1).ReadOnly = False
            dgTallasColores.Columns(i).AutoSizeMode =
              DataGridViewAutoSizeColumnMode.AllCells
            dgTotalesFilas.Columns.Add("", "")
            dgTotalesFilas.Columns(1).ReadOnly = True
            dgTotalesFilas.Columns(i).AutoSizeMode =
              DataGridViewAutoSizeColumnMode.AllCells
        End If
        ' dgTotalesFilas gets exactly one row, labelled Totales in column 0. CellClick and
        ' CellEndEdit always address it as Rows(0).
        dgTotalesFilas.Rows.Add()
        dgTotalesFilas.Rows(0).Cells(0).Style.BackColor = Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        dgTotalesFilas.Rows(0).Cells(0).Value = "Totales"
        i = 0
        If Tallas Then
            For Each Fila In TablaTallas.Rows
                Dim MiFila As New System.Windows.Forms.DataGridViewRow
                MiFila.CreateCells(dgTallasColores)
                MiFila.Cells(0).Value = ExtraeCampo(Fila("Talla"), "",
                  "dd/MM/yy")
                MiFila.Cells(0).Style.BackColor =
                  Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
                ' Inserting at the running index i keeps sizes in TablaTallas order.
                dgTallasColores.Rows.Insert(i, MiFila)
                ' Each grid row gets a matching row total starting at "0", so row indexes in
                ' dgTallasColores and dgTotalesColumnas stay equal.
                dgTotalesColumnas.Rows.Insert(i, "0")
                i = i + 1
            Next
        Else
            Dim MiFila As New System.Windows.Forms.DataGridViewRow
            MiFila.CreateCells(dgTallasColores)
            MiFila.Cells(0).Value = ""
            dgTallasColores.Rows.Insert(i, MiFila)
            dgTotalesColumnas.Rows.Insert(i, "0")
            i = i + 1
        End If
        GeneraTablaCombinacionesStock(pNArticulo)
        ' Puts the caret in the first colour cell of the first row so the user can type at once.
        If dgTallasColores.Rows.Count > 0 Then
            If dgTallasColores.Rows(0).Cells.Count > 1 Then
                With dgTallasColores
                    .CurrentCell = .Rows(0).Cells(1)
                    .BeginEdit(True)
                End With
            End If
        End If
        Me.TablaCargada = True
    End Sub

    ''' <summary>
    ''' Writes "0" into every size/colour cell that has a StockArticulos record and "X" into the
    ''' rest. Only whether a record exists matters; the summed StockMin and Cantidad columns are not
    ''' read here.
    ''' </summary>
    Private Sub GeneraTablaCombinacionesStock(ByVal NArticulo As String)
        ' Non-numeric article codes skip the marking entirely, leaving all cells blank and
        ' editable.
        If Not IsNumeric(NArticulo) Then
            Exit Sub
        End If
        Dim Tabla As New DataTable
        ModuloComun.ConsultaSQL("Select DISTINCT StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color,MedidasArticulosPorDefecto.NMedidaArticulo," +
                                "SUM(StockArticulos.StockMin) as StockMin,SUM(ISNULL(StockUbicacion.Cantidad,0)) as Cantidad FROM StockArticulos " +
                                "LEFT OUTER JOIN StockUbicacion ON StockArticulos.NArticulo=StockUbicacion.NArticulo AND " +
                                "StockArticulos.Talla=StockUbicacion.Talla AND StockArticulos.Color=StockUbicacion.Color AND " +
                                "StockArticulos.NAlmacen=StockUbicacion.NAlmacen " +
                                "LEFT OUTER JOIN MedidasArticulosPorDefecto ON StockArticulos.NArticulo=MedidasArticulosPorDefecto.NArticulo AND " +
                                "StockArticulos.Talla=MedidasArticulosPorDefecto.Talla AND StockArticulos.Color=MedidasArticulosPorDefecto.Color " +
                                "where StockArticulos.NArticulo='" & NArticulo & "' " +
                                "GROUP BY StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color,MedidasArticulosPorDefecto.NMedidaArticulo", Tabla, -1)

        Dim vista As New DataView(Tabla)

        Dim defaultCellStyle As New System.Windows.Forms.DataGridViewCellStyle()
        defaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))

        Dim style As New System.Windows.Forms.DataGridViewCellStyle()
        style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        style.ForeColor = Color.Black

        Dim sty As New System.Windows.Forms.DataGridViewCellStyle()
        sty.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        sty.ForeColor = Color.Red

        ' For each data cell the view is filtered on the row's size and the column's colour.
        ' ISNULL(...,'') lets an empty label match a null value. For example, row "M" and column
        ' "Rojo" give Talla='M' AND Color='Rojo', and quotes are doubled so the filter still
        ' parses.
        For Each Fila As DataGridViewRow In dgTallasColores.Rows
            For Each Cel As DataGridViewCell In Fila.Cells
                If Cel.ColumnIndex > 0 Then
                    vista.RowFilter = "ISNULL(Talla,'')='" & Replace(CStr(Fila.Cells(0).Value), "'", "''") & "' AND ISNULL(Color,'')='" & _
                        Replace(dgTallasColores.Columns(Cel.ColumnIndex).HeaderText, "'", "''") & "'"

                    Dim nuevaTabla As DataTable = vista.ToTable()
                    ' A registered combination gets "0", right-aligned and editable. Any other
                    ' combination gets a red read-only "X", so quantities can only be entered for
                    ' combinations that exist in stock.
                    If nuevaTabla.Rows.Count > 0 Then
                        Cel.Value = "0"
                        Cel.Style = style
                    Else
                        Cel.Value = "X"
                        Cel.Style = sty
                        Cel.ReadOnly = True
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Builds the grid only when the article exists, then fills the descriptive labels from a
    ''' second query.
    ''' </summary>
    Private Sub CargarDatosArticulo(ByVal NArticulo As String)
        Dim Tabla As New DataTable

        ConsultaSQL("SELECT Tallas,NGrupoTallas,NGrupoColores FROM Articulos WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", Tabla, -1)
        If Tabla.Rows.Count > 0 Then
            GeneraTablaTallasColores(NArticulo, ExtraeCampo(Tabla.Rows(0).Item("Tallas"), False, "dd/MM/yy"), ExtraeCampo(Tabla.Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy"), ExtraeCampo(Tabla.Rows(0).Item("NGrupoColores"), "", "dd/MM/yy"))
            dgTallasColores.Focus()
        End If

        ' LEFT OUTER JOINs keep the article even when a family, brand, season, category or quality
        ' is missing. Those fields come back null and ExtraeCampo shows them as empty labels.
        ConsultaSQL("SELECT Articulos.*,ModelosEtiquetas.Nombre AS NombreEtiq,Categorias.Referencia AS RefCategoria,Categorias.Nombre AS Categoria," & _
        "Familias.Referencia AS RefFamilia,Familias.Nombre AS Familia,SubFamilias.Referencia AS RefSubFamilia,SubFamilias.Nombre AS SubFamilia," & _
        "Temporadas.Referencia as RefTemporada, Temporadas.Nombre as Temporada,Marcas.Referencia as RefMarca,Marcas.Marca," & _
        "Calidades.Referencia as RefCalidad,Calidades.CAlidad, GruposColores.Nombre As GrupoColor,GruposTallas.Nombre As GrupoTalla," & _
        " TiposIVA.Nombre AS IVAVenta  " & _
            "FROM  Articulos LEFT OUTER JOIN Temporadas ON Articulos.NTemporada = Temporadas.NTemporada " & _
            " LEFT OUTER JOIN GruposColores ON Articulos.NGrupoColores = GruposColores.NGrupoColores " & _
            " LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMArca " & _
            " LEFT OUTER JOIN Calidades ON Articulos.NCalidad = Calidades.NCalidad " & _
            " LEFT OUTER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia " & _
            " LEFT OUTER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND Articulos.NFamilia = Subfamilias.NFamilia " & _
            " LEFT OUTER JOIN Categorias ON Articulos.NCategoria = Categorias.NCategoria " & _
            " LEFT OUTER JOIN TiposIVA ON Articulos.NIva = TiposIVA.NIVA " & _
            " LEFT OUTER JOIN  ModelosEtiquetas ON Articulos.NModelo = ModelosEtiquetas.NModelo  " & _
            " LEFT OUTER JOIN GruposTallas ON Articulos.NGrupoTallas = GruposTallas.NGrupoTallas " & _
                " Where NArticulo='" & Replace(NArticulo, "'", "''") & "'", Tabla, -1)
        If Tabla.Rows.Count > 0 Then
            lbFamilia.Text = ExtraeCampo(Tabla.Rows(0).Item("Familia"), "", "dd/MM/yy")
            lbMarca.Text = ExtraeCampo(Tabla.Rows(0).Item("Marca"), "", "dd/MM/yy")
            lbTemporada.Text = ExtraeCampo(Tabla.Rows(0).Item("Temporada"), "", "dd/MM/yy")
            lbCategoria.Text = ExtraeCampo(Tabla.Rows(0).Item("Categoria"), "", "dd/MM/yy")
            lbArticulo.Text = ExtraeCampo(Tabla.Rows(0).Item("Nombre"), "", "dd/MM/yy")
            lbCalidad.Text = ExtraeCampo(Tabla.Rows(0).Item("Calidad"), "", "dd/MM/yy")
            lbReferencia.Text = ExtraeCampo(Tabla.Rows(0).Item("Referencia"), "", "dd/MM/yy")
        End If
    End Sub

    ''' <summary>
    ''' Walks every data cell and records size (column 0), colour (header) and the numeric value of
    ''' each non-zero cell. Text that TextoNumerico turns into 0 is left out.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        'Recorrer Grid de Tallas Colores y rellenar la Tabla de Combinaciones Seleccionadas
        For Each Fila As DataGridViewRow In dgTallasColores.Rows
            For Each Columna As DataGridViewColumn In dgTallasColores.Columns
                If Columna.Index > 0 Then
                    If CDec(TextoNumerico(Fila.Cells(Columna.Name).Value, "0", -1, False)) <> 0 Then
                        CombinacionesSeleccionadas.AddCombinacionesArticuloRow(Fila.Cells(0).Value, Columna.HeaderText, CDec(TextoNumerico(Fila.Cells(Columna.Name).Value, "0", -1, False)))
                    End If
                End If
            Next
        Next
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' When the warehouse module is off, the aisle, row and height columns of the stock list are
    ''' hidden by giving them zero width; otherwise each is 60 wide.
    ''' </summary>
    Private Sub dlgAgregarArticuloCombinaciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatosArticulo(NArticulo)
        If ModuloComun.moduloAlmacen Then
            cPasilloStock.Width = 60
            cHileraStock.Width = 60
            cAlturaStock.Width = 60
        Else
            cPasilloStock.Width = 0
            cHileraStock.Width = 0
            cAlturaStock.Width = 0
        End If
    End Sub

    ''' <summary>
    ''' Keys pressed with Shift held are ignored. Escape closes the dialog without filling the
    ''' result, and Enter is handed to SendEnter.
    ''' </summary>
    Private Sub dlgAgregarArticuloCombinaciones_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim Boton As ToolBarButton = Nothing

        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.Close()
                Case Keys.Return
                    SendEnter(Me)
            End Select
        Else
            Return
        End If
    End Sub

    ''' <summary>
    ''' This handler and the next have no Handles clause, so they run only if attached elsewhere
    ''' with AddHandler.
    ''' </summary>
    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtCantidadFabricada_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub

    ''' <summary>
    ''' Clicking a data cell starts editing and highlights the matching column total and row total,
    ''' after clearing any earlier highlight. The header row (RowIndex -1) is ignored, and the
    ''' row-header column (ColumnIndex -1) highlights only the row total.
    ''' </summary>
    Private Sub dgTallasColores_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTallasColores.CellClick


        If e.RowIndex < 0 Then
            Exit Sub
        End If
        dgTallasColores.BeginEdit(True)

        For Each Fila As DataGridViewRow In dgTotalesFilas.Rows
            For Each Celda As DataGridViewCell In Fila.Cells
                Celda.Selected = False
            Next
        Next

        For Each Fila As DataGridViewRow In dgTotalesColumnas.Rows
            For Each Celda As DataGridViewCell In Fila.Cells
                Celda.Selected = False
            Next
        Next
        If e.ColumnIndex >= 0 Then
            dgTotalesFilas.Rows(0).Cells(e.ColumnIndex).Selected = True
        End If
        dgTotalesColumnas.Rows(e.RowIndex).Selected = True

    End Sub

    ''' <summary>
    ''' Fills lstStockUbicaciones with the available stock locations for one size/colour in
    ''' NAlmacen, largest quantity first. Each item shows the warehouse number, then name, aisle,
    ''' row, height and quantity, and the list is cleared first so only the current cell's data
    ''' shows.
    ''' </summary>
    Private Sub CargaDatosStock(ByVal NArticulo As String, ByVal Color As String, ByVal Talla As String)
        Dim Tabla As New DataTable
        Dim dArticulo As New clsDatosArticulo
        Tabla = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulo, Talla, Color, Nothing, Me.NAlmacen, clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, False, Nothing, True)

        Me.lstStockUbicaciones.Items.Clear()
        For Each Fila As DataRow In Tabla.Rows
            Me.lstStockUbicaciones.Items.Add(Fila.Item("NAlmacen"))
            Me.lstStockUbicaciones.Items(Me.lstStockUbicaciones.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("NomAlmacen"), "", "dd/MM/yy"))
            Me.lstStockUbicaciones.Items(Me.lstStockUbicaciones.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("NPasillo"), "", "dd/MM/yy"))
            Me.lstStockUbicaciones.Items(Me.lstStockUbicaciones.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Hilera"), "", "dd/MM/yy"))
            Me.lstStockUbicaciones.Items(Me.lstStockUbicaciones.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Altura"), "", "dd/MM/yy"))
            Me.lstStockUbicaciones.Items(Me.lstStockUbicaciones.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Cantidad"), 0, "dd/MM/yy"))
        Next
    End Sub

    ''' <summary>
    ''' The grid reuses one editing control, so the TextChanged handler is detached here. Without
    ''' this, each new edit would attach another copy and FormatoTextBox would run once more per
    ''' keystroke.
    ''' </summary>
    Private Sub dgTallasColores_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTallasColores.CellEndEdit
        If Not EditingControlNum Is Nothing Then
            RemoveHandler EditingControlNum.TextChanged, AddressOf Me.editingControlNum_TextChanged
        End If

        If Not EditingControlCar Is Nothing Then
            RemoveHandler EditingControlCar.TextChanged, AddressOf Me.editingControlCar_TextChanged
        End If

        ' Only the edited column and row are summed again. For example, if row "M" holds 2 under
        ' Rojo and 3 under Azul, its row total becomes 5, and the Rojo total is the sum of Rojo
        ' across all sizes. A non-numeric "X" adds whatever TextoNumerico returns for it.
        Dim totalFila, totalColumna As Double
        For Each Fila As DataGridViewRow In dgTallasColores.Rows
            totalColumna = totalColumna + TextoNumerico(Fila.Cells(e.ColumnIndex).Value, "0", -1, False)
        Next

        For Each columna As DataGridViewColumn In dgTallasColores.Columns
            If Not columna.Index = 0 Then
                totalFila = totalFila + TextoNumerico(dgTallasColores.Rows(e.RowIndex).Cells(columna.Index).Value, "0", -1, False)
            End If
        Next
        ' This relies on the totals grids mirroring the grid's column and row indexes, as set up
        ' in GeneraTablaTallasColores.
        dgTotalesFilas.Rows(0).Cells(e.ColumnIndex).Value = totalColumna
        dgTotalesColumnas.Rows(e.RowIndex).Cells(0).Value = totalFila
    End Sub

    ''' <summary>
    ''' The formatting handler is attached only for data columns (index &gt; 0), based on the first
    ''' selected cell, and is removed again in CellEndEdit.
    ''' </summary>
    Private Sub dgTallasColores_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTallasColores.EditingControlShowing
        If dgTallasColores.SelectedCells.Count > 0 Then
            If dgTallasColores.SelectedCells(0).ColumnIndex > 0 Then
                EditingControlNum = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler EditingControlNum.TextChanged, AddressOf Me.editingControlNum_TextChanged
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each time a data cell becomes current, the location list is reloaded with the column Name as
    ''' colour and the row label as size. The first selected cell is used rather than the event's
    ''' indexes.
    ''' </summary>
    Private Sub dgTallasColores_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTallasColores.CellEnter
        If dgTallasColores.SelectedCells.Count > 0 Then
            If Not dgTallasColores.SelectedCells(0).ColumnIndex < 1 Then
                CargaDatosStock(NArticulo, dgTallasColores.Columns(dgTallasColores.SelectedCells(0).ColumnIndex).Name, dgTallasColores.Rows(dgTallasColores.SelectedCells(0).RowIndex).Cells(0).Value)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Takes no action on content clicks; editing and highlighting are done in CellClick and
    ''' CellEnter.
    ''' </summary>
    Private Sub dgTallasColores_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTallasColores.CellContentClick

    End Sub
End Class
