' Drives the technical-sheet and purchasing parts of the raw-material form. It lists the
' purchase-invoice lines for the article in txtCodigo, edits the item's characteristic grid, and
' sets family, subfamily, brand, quality and colour group through lookup dialogs. Choosing a
' template in cbPlantillas loads it into MateriaPrima, and ActualizarDatosControlesFT then
' rebuilds dgListaColumnas from MateriaPrima.dtFichaTecnica, with a header row before each group's
' characteristics. While a value cell is edited, EditingControlShowing hooks a TextChanged handler
' onto the editing text box, and CellEndEdit unhooks it and maps list choices back to their
' numeric index. Rows can be reordered by dragging from the grid's left edge.
Partial Public Class frmMateriasPrimas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Extra WHERE clause for the date range, rebuilt on every FiltrarTablaCompras call and left
    ''' empty when the date check box is off.
    ''' </summary>
    Private Filtro As String
    ''' <summary>
    ''' Column sorter for TablaProveedores, shared by the column-click handler and detached while
    ''' rows are loaded.
    ''' </summary>
    Private OrdenarFilas As New ListViewColumnSorter()
    ''' <summary>
    ''' While True, the date pickers' ValueChanged handlers skip reloading the purchase list.
    ''' </summary>
    Private cargando As Boolean
    ''' <summary>
    ''' Editing text box that currently has a TextChanged handler attached, kept so CellEndEdit can
    ''' unhook that same instance.
    ''' </summary>
    Private textoDgFichaTecnica As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Reloads TablaProveedores with the purchase-invoice lines for the article code in txtCodigo
    ''' whose invoice has Origen 2, optionally limited to dtDesde..dtHasta, ordered by invoice
    ''' number.
    ''' </summary>
    Private Sub FiltrarTablaCompras()
        Dim ds As New DataSet
        TablaProveedores.BeginUpdate()
        If chFechaInicio.Checked = True Then
            ' Both dates are sent as dd/MM/yyyy text, and BETWEEN includes both end dates.
            Filtro = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            Filtro = ""
        End If
        ' Detaching the sorter stops the ListView from re-sorting after each Add. It is reattached
        ' at the end so later column clicks still sort.
        TablaProveedores.ListViewItemSorter = Nothing
        ' Apostrophes in the code are doubled so the text stays a single SQL literal. A null
        ' Archivado counts as False and comes back as NO.
        ConsultaSQL("SELECT Case isNull(Archivado,'False') When 'True' then 'SI' When 'False' then 'NO' End As Arc ,FacturasEntrada.NProveedor,DetalleFacturaEntrada.Precio, FacturasEntrada.NFactura,FacturasEntrada.FacturaProveedor, FacturasEntrada.Fecha, Proveedores.Nombre as Proveedor FROM FacturasEntrada " &
                " INNER JOIN DetalleFacturaEntrada ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura " &
                " LEFT OUTER JOIN Proveedores ON FacturasEntrada.NProveedor=Proveedores.NProveedor " &
                " LEFT OUTER JOIN Operarios ON FacturasEntrada.NOperario=Operarios.NOperario WHERE Origen=2 and DetalleFacturaEntrada.NArticulo<>'' and DetalleFacturaEntrada.NArticulo='" & txtCodigo.Text.Replace("'", "''") & "' " & Filtro & " ORDER BY FacturasEntrada.NFactura", ds)
        TablaProveedores.Items.Clear()
        Dim i As Integer = 0
        For Each dr As DataRow In ds.Tables(0).Rows
            ' The order of these adds fixes the subitem indices that btnVerAlbaran reads: 0
            ' supplier number, 1 name, 2 price, 3 date, 4 invoice number, 5 supplier's invoice
            ' number, 6 invoice number again, 7 archived flag.
            TablaProveedores.Items.Add(ExtraeCampo(dr.Item("NProveedor"), "", "dd/MM/yy"))
            TablaProveedores.Items(TablaProveedores.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Proveedor"), "", "dd/MM/yy"))
            TablaProveedores.Items(TablaProveedores.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Precio"), "", "dd/MM/yy"))
            TablaProveedores.Items(TablaProveedores.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Fecha"), "", "dd/MM/yy"))
            TablaProveedores.Items(TablaProveedores.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("NFactura"), "", "dd/MM/yy"))
            TablaProveedores.Items(TablaProveedores.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("FacturaProveedor"), "", "dd/MM/yy"))
            TablaProveedores.Items(TablaProveedores.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("NFactura"), "", "dd/MM/yy"))
            TablaProveedores.Items(TablaProveedores.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Arc"), "NO", "dd/MM/yy"))
            ' Items was cleared before the loop, so Items(i) is the item just added, the same as
            ' Items(Count - 1).
            TablaProveedores.Items(i).BackColor = Color.PaleGreen
            i = i + 1
        Next
        TablaProveedores.ListViewItemSorter = OrdenarFilas
        TablaProveedores.EndUpdate()
    End Sub

    Private Sub TablaProveedores_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaProveedores.ColumnClick
        ' Sorts through the shared helper with OrdenarFilas, the same sorter that
        ' FiltrarTablaCompras reattaches after each reload.
        OrdenarListView(e.Column, TablaProveedores, OrdenarFilas)
    End Sub

    Private Sub TablaProveedores_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaProveedores.SelectedIndexChanged

    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        ' Reloads only while cargando is False, so setting the pickers from code does not run one
        ' query per change.
        If cargando = False Then FiltrarTablaCompras()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If cargando = False Then FiltrarTablaCompras()
    End Sub

    Private Sub btnVerAlbaran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerAlbaran.Click
        ' Opens the selected line's invoice maximised as an MDI child of this form's parent. With
        ' nothing selected it does nothing.
        If TablaProveedores.SelectedItems.Count = 0 Then Exit Sub
        Dim f As New frmDetalleFacturaEntrada
        ' Subitem 4 holds NFactura, as set in FiltrarTablaCompras.
        f.Text = "Fact. Ent. " & TablaProveedores.SelectedItems(0).SubItems.Item(4).Text
        f.NFactura = TablaProveedores.SelectedItems(0).SubItems.Item(4).Text
        f.WindowState = FormWindowState.Maximized
        ' Subitem 7 holds SI or NO from the Arc column, and only SI opens the invoice as archived.
        f.archivado = IIf(TablaProveedores.SelectedItems(0).SubItems.Item(7).Text = "SI", True, False)
        f.MdiParent = Me.ParentForm
        Principal.AbrirForm(f, "Fact. Ent. " & TablaProveedores.SelectedItems(0).SubItems.Item(4).Text)
    End Sub

    Private Sub btnModificarColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarColor.Click
        ' Opens the colour-group dialog. On confirmation it shows the chosen code and description
        ' and reloads dgColores for that group.
        Dim dlg As New dlgColores
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.Ok = True Then
            lbCodGrupoColores.Text = dlg.Codigo
            lbGrupoColor.Text = dlg.Descripcion
            Dim dt As DataTable
            dt = clsDatosArticulo.CargarTablaColoresGrupo(dlg.Codigo, "")
            dgColores.Rows.Clear()
            ' The grid is cleared first, and a row is added only when the group returns exactly
            ' one row. Zero rows or several rows leave it empty.
            If dt.Rows.Count = 1 Then
                dgColores.Rows.Add(CStr(ExtraeCampo(dt.Rows(0).Item("Color"), "", "dd/MM/yy")), CStr(ExtraeCampo(dt.Rows(0).Item("ColorIngles"), "", "dd/MM/yy")))
            End If
        End If
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        ' Uses the same FormatoTextBox argument, 55, as editingControlCar_TextChanged uses for
        ' alphanumeric values.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnEliminarColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarColor.Click
        ' Code "0" with SIN COLOR is the no-colour-group state. Only the two labels change here.
        lbCodGrupoColores.Text = "0"
        lbGrupoColor.Text = "SIN COLOR"
    End Sub

    Private Sub ckModificarPlantilla_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckModificarPlantilla.CheckedChanged
        pModificarPlantilla.Visible = ckModificarPlantilla.Checked
    End Sub

    Private Sub cbPlantillas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPlantillas.SelectedIndexChanged
        ' Me.Created keeps the handler idle while the form is still being built. A non-numeric or
        ' negative SelectedValue is ignored.
        If Me.Created And IsNumeric(cbPlantillas.SelectedValue) Then
            If cbPlantillas.SelectedValue >= 0 Then
                MateriaPrima.NPlantilla = cbPlantillas.SelectedValue
                MateriaPrima.CargarDatosPlantilla()
                ActualizarDatosControlesFT()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds dgListaColumnas in table order. A read-only, bold, light-blue header row is
    ''' inserted whenever the group changes, so rows of one group must be adjacent to share a
    ''' header.
    ''' </summary>
    Private Sub ActualizarDatosControlesFT()
        dgListaColumnas.Rows.Clear()
        Dim NombreTipoDato As String
        Dim neoFont As Font
        Dim cbNewCell As DataGridViewCheckBoxCell
        Dim valorComboCell As DataGridViewComboBoxCell
        Dim valor As String
        Dim dsValores As DataSet
        Dim grupo, ultimoGrupo As String
        For Each drNew As dsAplicacion.FichaTecnicaMateriaPrimaRow In MateriaPrima.dtFichaTecnica

            ' A row whose Nombre equals the previous row's Nombre is skipped, so consecutive
            ' duplicates produce a single grid row.
            If ultimoGrupo <> drNew.Nombre Then
                ultimoGrupo = drNew.Nombre
                ' An empty Grupo is shown as SIN GRUPO. Because grupo starts as Nothing, the first
                ' row always gets a header.
                If IIf(drNew.Grupo = "", "SIN GRUPO", drNew.Grupo) <> grupo Then
                    grupo = IIf(drNew.Grupo = "", "SIN GRUPO", drNew.Grupo)

                    'Ponemos el nombre del grupo al que pertenece la caracteristica
                    dgListaColumnas.Rows.Add("", "", "", grupo)
                    dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightBlue
                    neoFont = New Font(dgListaColumnas.DefaultCellStyle.Font.FontFamily, 15, FontStyle.Bold)
                    dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).DefaultCellStyle.Font = neoFont
                    dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).ReadOnly = True
                End If

                ' TipoDato chooses the editor: 0 and 1 keep plain text cells, 2 puts a check box
                ' in the value cell and 3 puts a drop-down there. Any other value adds no row.
                Select Case drNew.TipoDato
                    Case 0
                        NombreTipoDato = "Alfanumérico"
                        dgListaColumnas.Rows.Add(drNew.NCaracteristica, NombreTipoDato, drNew.Nombre, drNew.Valor)
                        ' A NumImpresion equal to Nothing (its type's default) shows <NINGUNO>.
                        ' Any other value shows CAMPO and the number, so 3 gives CAMPO 3.
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cCampoImpresion.Name).Value = IIf(drNew.NumImpresion = Nothing, "<NINGUNO>", "CAMPO " & drNew.NumImpresion)
                    Case 1
                        NombreTipoDato = "Numérico"
                        dgListaColumnas.Rows.Add(drNew.NCaracteristica, NombreTipoDato, drNew.Nombre, drNew.Valor)
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cCampoImpresion.Name).Value = IIf(drNew.NumImpresion = Nothing, "<NINGUNO>", "CAMPO " & drNew.NumImpresion)
                    Case 2
                        NombreTipoDato = "Booleano(Sí / No)"
                        cbNewCell = New DataGridViewCheckBoxCell
                        ' Valor is text, and anything Boolean.TryParse rejects, such as "1",
                        ' becomes False.
                        dgListaColumnas.Rows.Add(drNew.NCaracteristica, NombreTipoDato, drNew.Nombre, CBool(IIf(Boolean.TryParse(drNew.Valor, Nothing), drNew.Valor, False)))
                        ' The check-box cell replaces the text cell after the row exists, so the
                        ' value is assigned again below to the new cell.
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cValor.Name) = cbNewCell
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cValor.Name).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cValor.Name).Value = CBool(IIf(Boolean.TryParse(drNew.Valor, Nothing), drNew.Valor, False))
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cCampoImpresion.Name).Value = IIf(drNew.NumImpresion = Nothing, "<NINGUNO>", "CAMPO " & drNew.NumImpresion)
                    Case 3
                        NombreTipoDato = "Lista Valores"
                        valorComboCell = New DataGridViewComboBoxCell
                        valor = Nothing
                        dsValores = New DataSet
                        ' An empty row is added first so the combo cell can be filled with its
                        ' Items before it is placed in the row and given a value.
                        dgListaColumnas.Rows.Add()
                        ' The options come from ValoresCaracteristicasEspeciales in indice order.
                        ' The stored Valor is an index, not the option text.
                        ConsultaSQL("Select valor,indice from ValoresCaracteristicasEspeciales where nCaracteristica='" & drNew.NCaracteristica & "' order by indice", dsValores)
                        For Each drValoresCombos As DataRow In dsValores.Tables(0).Rows
                            valorComboCell.Items.Add(drValoresCombos.Item("valor"))
                            ' For example, Valor "2" with options (1, A) and (2, B) selects B. A
                            ' non-numeric Valor counts as 0, and if no option matches, valor stays
                            ' Nothing and the cell shows blank.
                            If CInt(drValoresCombos.Item("indice")) = CInt(IIf(Integer.TryParse(drNew.Valor, Nothing), drNew.Valor, 0)) Then valor = CStr(drValoresCombos.Item("valor"))
                        Next
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cValor.Name) = valorComboCell
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cCodigo.Name).Value = drNew.NCaracteristica
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cTipo.Name).Value = NombreTipoDato
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cValor.Name).Value = valor
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cNombre.Name).Value = drNew.Nombre
                        ' cValorCombo keeps the numeric index beside the displayed text, and
                        ' CellEndEdit updates it when another option is picked.
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cValorCombo.Name).Value = CInt(IIf(Integer.TryParse(drNew.Valor, Nothing), drNew.Valor, 0))
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cCampoImpresion.Name).Value = IIf(drNew.NumImpresion = Nothing, "<NINGUNO>", "CAMPO " & drNew.NumImpresion)
                End Select
                ' Tints the name cell of the last row added.
                dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cNombre.Name).Style.BackColor = Color.LightGoldenrodYellow

            End If
        Next

    End Sub

    Private Sub dgListaColumnas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgListaColumnas.CellContentClick

    End Sub

    Private Sub dgListaColumnas_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgListaColumnas.CellEndEdit
        ' Unhooks both formatting handlers so the editing text box does not carry one cell's
        ' handler into the next edit. Removing a handler that was never added does nothing.
        If Not textoDgFichaTecnica Is Nothing Then
            RemoveHandler textoDgFichaTecnica.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler textoDgFichaTecnica.TextChanged, AddressOf editingControlCar_TextChanged
        End If
        ' For drop-down value cells, looks up the index of the chosen text for this characteristic
        ' and stores it in cValorCombo. If no row matches, the old index stays.
        If dgListaColumnas.Columns(e.ColumnIndex).Name = cValor.Name And TypeOf (dgListaColumnas.Rows(e.RowIndex).Cells(e.ColumnIndex)) Is DataGridViewComboBoxCell Then
            Dim ds As New DataSet
            ConsultaSQL("Select indice from ValoresCaracteristicasEspeciales where valor='" & Replace(dgListaColumnas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value & "", "'", "''") & "' and ncaracteristica='" & Replace(dgListaColumnas.Rows(e.RowIndex).Cells(cCodigo.Name).Value & "", "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                dgListaColumnas.Rows(e.RowIndex).Cells(cValorCombo.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("indice"), 0, "dd/MM/yy")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Formatting handler for numeric values, attached in EditingControlShowing and removed in
    ''' CellEndEdit.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub dgListaColumnas_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgListaColumnas.DataError
        ' Handling this event suppresses the grid's default error dialog, such as when a drop-down
        ' cell holds a value that is not among its Items.
        e.Cancel = True
    End Sub

    Private Sub dgListaColumnas_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgListaColumnas.DragDrop
        ' Drop coordinates arrive in screen space and must be converted before HitTest. A drop
        ' outside any row gives -1 and is ignored.
        Dim clientPoint As Point = dgListaColumnas.PointToClient(New Point(e.X, e.Y))
        Dim filaDestino As Integer = dgListaColumnas.HitTest(clientPoint.X, clientPoint.Y).RowIndex
        If filaDestino < 0 Then Exit Sub
        Dim filaEnDestino As DataGridViewRow = dgListaColumnas.Rows(filaDestino)

        If (filaEnDestino.Index >= 0 And filaEnDestino.Index < dgListaColumnas.Rows.Count) Then
            ' The data is the DataGridViewRow object that dgListaColumnas_MouseDown passed to
            ' DoDragDrop.
            Dim filaArrastrada As DataGridViewRow = CType(e.Data.GetData(GetType(DataGridViewRow)), DataGridViewRow)
            ' filaEnDestino.Index is read after RemoveAt, so it already reflects the shift. The
            ' dragged row always lands just above the row it was dropped on. Dropping a row on
            ' itself does nothing.
            If (filaEnDestino.Index <> filaArrastrada.Index) Then
                dgListaColumnas.Rows.RemoveAt(filaArrastrada.Index)
                dgListaColumnas.Rows.Insert(filaEnDestino.Index, filaArrastrada)
            End If
        End If
    End Sub

    Private Sub dgListaColumnas_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgListaColumnas.DragEnter
        ' Copy must match the effect passed to DoDragDrop in dgListaColumnas_MouseDown. Otherwise the
        ' grid refuses the drop.
        e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub dgListaColumnas_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgListaColumnas.MouseDown
        ' Starts a row drag only for a left-button press in the leftmost 38 pixels, so clicks
        ' further right still reach the cells for editing.
        If e.Button = Windows.Forms.MouseButtons.Left And e.X < 38 Then
            Dim hittestInfo As DataGridView.HitTestInfo = dgListaColumnas.HitTest(e.X, e.Y)
            If hittestInfo.RowIndex >= 0 Then
                Dim rowToDrag As DataGridViewRow = dgListaColumnas.Rows.Item(hittestInfo.RowIndex)
                ' DoDragDrop blocks until the drop completes or is cancelled, and
                ' dgListaColumnas_DragDrop performs the move.
                If rowToDrag IsNot Nothing Then dgListaColumnas.DoDragDrop(rowToDrag, DragDropEffects.Copy)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Formatting handler for alphanumeric values, using the same 55 argument as txtReferencia.
    ''' </summary>
    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dgListaColumnas_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgListaColumnas.EditingControlShowing
        ' Only value cells of Numérico and Alfanumérico rows get a handler, and boolean and list
        ' rows keep their default editor. The type comes from the cTipo text written by
        ' ActualizarDatosControlesFT, so these labels must match it exactly.
        If dgListaColumnas.SelectedCells.Count > 0 Then
            Select Case dgListaColumnas.Columns(dgListaColumnas.CurrentCell.ColumnIndex).Name
                Case cValor.Name
                    Select Case dgListaColumnas.Rows(dgListaColumnas.SelectedCells(0).RowIndex).Cells(cTipo.Name).Value
                        Case "Numérico"
                            ' For these text cells e.Control is the text-box editing control.
                            ' Autocomplete is turned off before the handler is attached.
                            textoDgFichaTecnica = e.Control
                            textoDgFichaTecnica.AutoCompleteMode = AutoCompleteMode.None
                            AddHandler textoDgFichaTecnica.TextChanged, AddressOf editingControlNum_TextChanged
                        Case "Alfanumérico"
                            textoDgFichaTecnica = e.Control
                            textoDgFichaTecnica.AutoCompleteMode = AutoCompleteMode.None
                            AddHandler textoDgFichaTecnica.TextChanged, AddressOf editingControlCar_TextChanged
                    End Select
            End Select
        End If
    End Sub

    Private Sub btnBuscarFamila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamila.Click
        ' Family lookup. A non-numeric Codigo from the dialog leaves everything unchanged.
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Familias
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            MateriaPrima.NFamilia = dlg.Codigo
            lbRefFamilia.Text = dlg.Referencia
            lbFamilia.Text = dlg.Nombre
            ' The subfamily search is filtered by NFamilia, so a new family resets the subfamily
            ' to 0 and clears its labels.
            MateriaPrima.NSubFamilia = 0
            lbRefSubFamilia.Text = ""
            lbSubFamilia.Text = ""
        End If
    End Sub

    Private Sub btnBuscarSubFamila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubFamila.Click
        ' The subfamily search needs a family, because dlgBuscador receives NFamilia to filter by.
        If MateriaPrima.NFamilia <= 0 Then
            MsgBox("Atención: Debe elegir una familia para el artículo", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.NFamilia = MateriaPrima.NFamilia
        dlg.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            MateriaPrima.NSubFamilia = dlg.Codigo
            lbRefSubFamilia.Text = dlg.Referencia
            lbSubFamilia.Text = dlg.Nombre
        End If
    End Sub

    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        ' Brand lookup. Only a numeric Codigo updates NMarca and its labels.
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Marcas
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            MateriaPrima.NMarca = dlg.Codigo
            lbRefMarca.Text = dlg.Referencia
            lbMarca.Text = dlg.Nombre
        End If
    End Sub

    Private Sub btnBuscarCalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
        ' Quality lookup. Only a numeric Codigo updates NCalidad and its labels.
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Calidades
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            MateriaPrima.NCalidad = dlg.Codigo
            lbRefCalidad.Text = dlg.Referencia
            lbCalidad.Text = dlg.Nombre
        End If
    End Sub

    Private Sub btnFamilias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFamilias.Click
        ' Has the same outcome as btnBuscarFamila_Click, but goes through dlgFamilias with Origen
        ' set to True and is confirmed by dlg.Ok rather than a numeric code. The subfamily is
        ' reset the same way.
        Dim dlg As New dlgFamilias
        dlg.Origen = True
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.Ok Then
            MateriaPrima.NFamilia = dlg.NFamilia
            lbRefFamilia.Text = dlg.Referencia
            lbFamilia.Text = dlg.Nombre
            MateriaPrima.NSubFamilia = 0
            lbRefSubFamilia.Text = ""
            lbSubFamilia.Text = ""
        End If
    End Sub

End Class
