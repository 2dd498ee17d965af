' Builds and prints a sales-from-orders listing shown in a tree grid, and handles the filter
' controls that feed it. GenerarNodoGrupo fills a group node with totals from its DataTable, then
' adds article leaves through GenerarNodoArticulo or calls itself once for a second grouping
' level, so the tree is at most group, subgroup, article. btnImprimir_Click either copies the rows
' of dtVentasPedidos.DefaultView into a DataSetImp or, for a grouped summary, reads the totals
' back out of the tree nodes. Each search button opens a modal dlgBuscador and keeps the chosen
' code in a label's Tag and the reference or name in its Text. The country combo drives the
' province combo.
Partial Public Class frmListadoVentasArtPedidos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills one leaf node from a detail row, one cell per column of the result; the row must have
    ''' every named column, such as CantidadPendienteServir and ImporteVendido, or the indexer
    ''' throws.
    ''' </summary>
    Private Sub GenerarNodoArticulo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As System.Data.DataRow)
        Nodo.Cells(cNombreArticulo2.Index).Value = ExtraeCampo(Row("Nombre"))
        Nodo.Cells(cReferencia2.Index).Value = ExtraeCampo(Row("Referencia"))
        Nodo.Cells(cColor2.Index).Value = ExtraeCampo(Row("Color"))
        Nodo.Cells(cTalla.Index).Value = ExtraeCampo(Row("Talla"))
        Nodo.Cells(cPendienteServir.Index).Value = ExtraeCampo(Row("CantidadPendienteServir"))
        Nodo.Cells(cServido.Index).Value = ExtraeCampo(Row("CantidadServida"))
        Nodo.Cells(cVendido.Index).Value = ExtraeCampo(Row("CantidadVendida"))
        Nodo.Cells(cPrecio.Index).Value = ExtraeCampo(Row("Precio"))
        Nodo.Cells(cImportePendiente.Index).Value = ExtraeCampo(Row("ImportePendienteServir"))
        Nodo.Cells(cImporteServido.Index).Value = ExtraeCampo(Row("ImporteServido"))
        Nodo.Cells(cImporte.Index).Value = ExtraeCampo(Row("ImporteVendido"))
    End Sub

    ''' <summary>
    ''' Row is one entry of a distinct grouping table, either (code, name) or just (name), and
    ''' dtGrupo holds every detail row of that group; the node's quantity and amount cells are
    ''' column sums over dtGrupo.
    ''' </summary>
    Private Sub GenerarNodoGrupo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As System.Data.DataRow, ByVal dtGrupo As System.Data.DataTable, ByVal SegundaAgrupacion As Boolean)

        ' With a code column the reference cell shows the code, left blank when the code equals
        ' the name so the same text is not shown twice. Example: ("F1", "Shoes") gives reference
        ' F1 and name Shoes, while ("X", "X") gives a blank reference and name X.
        If Row.Table.Columns.Count > 1 Then
            Nodo.Cells(cNombreArticulo2.Index).Value = ExtraeCampo(Row(1), "< No Especificado >")
            Nodo.Cells(cReferencia2.Index).Value = IIf(ExtraeCampo(Row(0)) = ExtraeCampo(Row(1)), "", ExtraeCampo(Row(0)))
        Else
            Nodo.Cells(cNombreArticulo2.Index).Value = ExtraeCampo(Row(0), "< No Especificado >")
            Nodo.Cells(cReferencia2.Index).Value = ""
        End If
        Nodo.Cells(cColor2.Index).Value = ""
        Nodo.Cells(cTalla.Index).Value = ""
        ' DataTable.Compute over an empty table returns DBNull; the 0 handed to ExtraeCampo is
        ' meant for that case.
        Nodo.Cells(cPendienteServir.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(CantidadPendienteServir)", ""), 0)
        Nodo.Cells(cServido.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(CantidadServida)", ""), 0)
        Nodo.Cells(cVendido.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(CantidadVendida)", ""), 0)
        ' Color, size and price are cleared because they do not add up across a group; only
        ' quantities and amounts are totalled.
        Nodo.Cells(cPrecio.Index).Value = ""
        Nodo.Cells(cImportePendiente.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(ImportePendienteServir)", ""), 0)
        Nodo.Cells(cImporteServido.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(ImporteServido)", ""), 0)
        Nodo.Cells(cImporte.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(ImporteVendido)", ""), 0)
        ' Second level: dtGrupo is split by NGrupo2 and each part becomes a child group node. The
        ' recursive call passes False, so the nesting can go no deeper than two levels.
        If SegundaAgrupacion Then
            Dim dtGrupo2 As New DataTable
            Dim dv2 As New DataView(dtGrupo)
            Dim dv As New DataView(dtGrupo)
            ' The first column header is relabelled to show that the top rows are groups and the
            ' leaves are articles.
            cNombreArticulo2.HeaderText = cbAgrupacion.Text & " / Artículo"
            dv2.Sort = "NGrupo2,Referencia,Color,Talla"
            ' ToTable with distinct=True keeps one row per (NGrupo2, NombreGrupo2) pair. Because
            ' dv2 is sorted first, the subgroups come out in NGrupo2 order. Example: NGrupo2
            ' values B, A, A give two subgroups, A then B.
            dtGrupo2 = dv2.ToTable(True, "NGrupo2", "NombreGrupo2")
            Nodo.DefaultCellStyle.BackColor = Color.LightBlue
            For Each r As DataRow In dtGrupo2.Rows
                ' Single quotes in the code are doubled so that the RowFilter literal stays valid.
                ' dv has no sort, so the filtered rows keep dtGrupo's order.
                dv.RowFilter = "NGrupo2='" & Replace(CStr(ExtraeCampo(r(0))), "'", "''") & "'"
                Dim NewNodo = Nodo.Nodes.Add(ExtraeCampo(r(1)))
                ' r has two columns, so the child takes the code/name branch above, and dv.ToTable
                ' passes only that subgroup's rows down for its sums and leaves.
                GenerarNodoGrupo(NewNodo, r, dv.ToTable, False)
            Next
        Else
            ' A group without a second level gets one leaf per detail row, in dtGrupo's order,
            ' with the article name as the node text.
            Nodo.DefaultCellStyle.BackColor = Color.LightSteelBlue
            For Each Row1 As DataRow In dtGrupo.Rows
                Dim NewNodo = Nodo.Nodes.Add(ExtraeCampo(Row1("Nombre")))
                GenerarNodoArticulo(NewNodo, Row1)
            Next
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListadoVentasArtPedidos_PaddingChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PaddingChanged

    End Sub


    ''' <summary>
    ''' The window's control box is hidden again on every resize.
    ''' </summary>
    Private Sub frmListadoVentasArtPedidos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' The category panel is shown only while the check is on. Hiding it leaves any category
    ''' already chosen in lbRefCategoria.Tag.
    ''' </summary>
    Private Sub ckCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        If ckCategoria.Checked Then
            PanelCategoria.Visible = True
        Else
            PanelCategoria.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' A category is accepted only when the search returns a numeric code. Cancelling or returning
    ''' a non-numeric code keeps the previous selection.
    ''' </summary>
    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        Dim NewBuscador As New dlgBuscador
        NewBuscador.Owner = Me
        NewBuscador.TipoBuscador = GestionComercial.dlgBuscador.Buscadores.Categorias
        NewBuscador.ShowDialog()
        If IsNumeric(NewBuscador.Codigo) Then
            Me.lbRefCategoria.Tag = NewBuscador.Codigo
            Me.lbRefCategoria.Text = NewBuscador.Referencia
            Me.lbCategoria.Text = NewBuscador.Nombre
        End If
    End Sub

    Private Sub ckFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The family code in lbRefFamilia.Tag is also what btnBuscarSubfamilia_Click needs before it
    ''' will search subfamilies.
    ''' </summary>
    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim NewBuscador As New dlgBuscador
        NewBuscador.Owner = Me
        NewBuscador.TipoBuscador = GestionComercial.dlgBuscador.Buscadores.Familias
        NewBuscador.ShowDialog()
        If IsNumeric(NewBuscador.Codigo) Then
            Me.lbRefFamilia.Tag = NewBuscador.Codigo
            Me.lbRefFamilia.Text = NewBuscador.Referencia
            Me.lbFamilia.Text = NewBuscador.Nombre
        End If
    End Sub

    Private Sub ckMarca_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        If ckMarca.Checked Then
            PanelMarca.Visible = True
        Else
            PanelMarca.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the category search: the Tag holds the code, the Text holds the reference
    ''' and the label beside it holds the name.
    ''' </summary>
    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim NewBuscador As New dlgBuscador
        NewBuscador.Owner = Me
        NewBuscador.TipoBuscador = GestionComercial.dlgBuscador.Buscadores.Marcas
        NewBuscador.ShowDialog()
        If IsNumeric(NewBuscador.Codigo) Then
            Me.lbRefMarca.Tag = NewBuscador.Codigo
            Me.lbRefMarca.Text = NewBuscador.Referencia
            Me.lbMarca.Text = NewBuscador.Nombre
        End If
    End Sub

    Private Sub ckCalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCalidad.CheckedChanged
        If ckCalidad.Checked Then
            PanelCalidad.Visible = True
        Else
            PanelCalidad.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The quality is updated only on a numeric code; otherwise the earlier choice stays.
    ''' </summary>
    Private Sub btnBuscarCalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
        Dim NewBuscador As New dlgBuscador
        NewBuscador.Owner = Me
        NewBuscador.TipoBuscador = GestionComercial.dlgBuscador.Buscadores.Calidades
        NewBuscador.ShowDialog()
        If IsNumeric(NewBuscador.Codigo) Then
            Me.lbRefCalidad.Tag = NewBuscador.Codigo
            Me.lbRefCalidad.Text = NewBuscador.Referencia
            Me.lbCalidad.Text = NewBuscador.Nombre
        End If
    End Sub

    Private Sub ckTemporada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTemporada.CheckedChanged
        If ckTemporada.Checked Then
            PanelTemporada.Visible = True
        Else
            PanelTemporada.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The season is updated only on a numeric code; otherwise the earlier choice stays.
    ''' </summary>
    Private Sub btnBuscarTemporada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
        Dim NewBuscador As New dlgBuscador
        NewBuscador.Owner = Me
        NewBuscador.TipoBuscador = GestionComercial.dlgBuscador.Buscadores.Temporadas
        NewBuscador.ShowDialog()
        If IsNumeric(NewBuscador.Codigo) Then
            Me.lbRefTemporada.Tag = NewBuscador.Codigo
            Me.lbRefTemporada.Text = NewBuscador.Referencia
            Me.lbTemporada.Text = NewBuscador.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Both grouping combos start at index 0, which the rest of the form treats as "no grouping".
    ''' Loading the countries also loads their provinces through cbPais_SelectedIndexChanged.
    ''' </summary>
    Private Sub frmListadoVentasArtPedidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbAgrupacion.SelectedIndex = 0
        cbAgrupacion2.SelectedIndex = 0
        CargarComboPaises()
        ' Sets the start date to day 1 of the current month by building a day/month/year string,
        ' which is then converted to a date using the current culture.
        dtDesde.Value = "1/" & Now.Month & "/" & Now.Year
        cbEstado.SelectedIndex = 0
        ' Without size and colour the two grid columns are hidden, and printing chooses the
        ' matching STC report.
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Lists the provinces of the selected country, with quotes in the code doubled for the SQL
    ''' literal. The first province is selected when there is any, so the combo is left empty only
    ''' for a country without provinces.
    ''' </summary>
    Private Sub CargarComboProvincias()
        Dim dtProvincias As New DataTable
        ConsultaSQL("SELECT Nombre, Codigo FROM Provincias WHERE NPais='" & Replace(CStr(ExtraeCampo(cbPais.SelectedValue)), "'", "''") & "' ORDER BY Nombre", dtProvincias, -1)
        cbProvincia.ValueMember = "Codigo"
        cbProvincia.DisplayMember = "Nombre"
        cbProvincia.DataSource = dtProvincias
        If cbProvincia.Items.Count > 0 Then cbProvincia.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Binding the DataSource can raise cbPais.SelectedIndexChanged, which reloads the provinces
    ''' for the first country in the list.
    ''' </summary>
    Private Sub CargarComboPaises()
        Dim dtPaises As New DataTable
        ConsultaSQL("SELECT Nombre, Codigo FROM Paises ORDER BY Nombre", dtPaises, -1)
        cbPais.ValueMember = "Codigo"
        cbPais.DisplayMember = "Nombre"
        cbPais.DataSource = dtPaises
        If cbPais.SelectedIndex > 0 Then cbPais.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Chooses a detail or summary printout, fills a DataSetImp with its rows and a Condiciones2
    ''' header row, picks the report class, and shows it in dlgImprimir.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        Dim Rowv As DataRowView
        Dim Nodo As AdvancedDataGridView.TreeGridNode
        Dim Nodo2 As AdvancedDataGridView.TreeGridNode
        Dim objrpt As Object
        Dim dsInf As New DataSetImp
        Dim bAgrupado As Boolean = False

        ' Only a grouped listing asks for the print type. Cancelling that dialog aborts printing,
        ' and confirming it with rbResumenGrupos checked selects the summary built from the tree.
        If cbAgrupacion.SelectedIndex > 0 Then
            Dim dlg As New dlgTipoImpresionAgrupacion
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                bAgrupado = dlg.rbResumenGrupos.Checked
            Else
                Exit Sub
            End If
        End If

        If bAgrupado Then
            dsInf.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Ventas (Pedidos) Resumido Por " & cbAgrupacion.Text & IIf(cbAgrupacion2.SelectedIndex > 0, " y por " & cbAgrupacion2.Text, ""), cbAgrupacion.Text, "", "", "", "")
            ' Summary rows are read from the tree, not the data table, so they match what is on
            ' screen. With two levels there is one row per subgroup, carrying its parent group;
            ' otherwise there is one row per top-level group.
            For Each Nodo In TreeGrid.Nodes
                If cbAgrupacion2.SelectedIndex > 0 Then
                    For Each Nodo2 In Nodo.Nodes
                        dsInf.EstVentasPedidos.AddEstVentasPedidosRow( _
                            0, _
                            Nodo2.Cells(cReferencia2.Index).Value, _
                            Nodo2.Cells(cNombreArticulo2.Index).Value, _
                            "", _
                            "", _
                            IIf(Nodo.Cells(cReferencia2.Index).Value = "", Nodo.Cells(cNombreArticulo2.Index).Value, Nodo.Cells(cReferencia2.Index).Value), _
                            Nodo.Cells(cNombreArticulo2.Index).Value, _
                            "", _
                            "", _
                            "", _
                            "", _
                            "", _
                            "", _
                            Nodo2.Cells(cPendienteServir.Index).Value, _
                            Nodo2.Cells(cServido.Index).Value, _
                            Nodo2.Cells(cVendido.Index).Value, _
                            0, _
                            Nodo2.Cells(cImportePendiente.Index).Value, _
                            Nodo2.Cells(cImporteServido.Index).Value, _
                            Nodo2.Cells(cImporte.Index).Value, _
                            "", "")
                    Next
                Else
                    dsInf.EstVentasPedidos.AddEstVentasPedidosRow( _
                        0, _
                        Nodo.Cells(cReferencia2.Index).Value, _
                        Nodo.Cells(cNombreArticulo2.Index).Value, _
                        "", "", "", "", "", "", "", "", "", "", _
                        Nodo.Cells(cPendienteServir.Index).Value, _
                        Nodo.Cells(cServido.Index).Value, _
                        Nodo.Cells(cVendido.Index).Value, _
                        0, _
                        Nodo.Cells(cImportePendiente.Index).Value, _
                        Nodo.Cells(cImporteServido.Index).Value, _
                        Nodo.Cells(cImporte.Index).Value, _
                        "", "")
                End If
            Next
            ' The summary's report depends only on the second grouping; moduloSinTallaColor is not
            ' checked on this path.
            If cbAgrupacion2.SelectedIndex > 0 Then
                objrpt = New rptListadoVentasPedidosAgrupado
            Else
                objrpt = New rptListadoVentasPedidosSTC
            End If
        Else
            dsInf.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Ventas (Pedidos)", IIf(cbAgrupacion.SelectedIndex > 0, cbAgrupacion.Text, "Artículo"), IIf(cbAgrupacion2.SelectedIndex > 0, cbAgrupacion2.Text, ""), "", "", "")
            ' Iterating DefaultView copies only the rows that pass the view's current filter, in
            ' its current sort order. ImportRow needs dtVentasPedidos to have columns that match
            ' EstVentasPedidos.
            For Each Rowv In dtVentasPedidos.DefaultView
                dsInf.EstVentasPedidos.ImportRow(Rowv.Row)
            Next

            ' Detail report by grouping depth (none, one or two levels), each in a variant with or
            ' without size and colour.
            Select Case cbAgrupacion.SelectedIndex
                Case Is > 0
                    Select Case cbAgrupacion2.SelectedIndex
                        Case Is > 0
                            If moduloSinTallaColor Then
                                objrpt = New rptListadoVentasPedidosAgrupado2STC
                            Else
                                objrpt = New rptListadoVentasPedidosAgrupado2
                            End If
                        Case Else
                            If moduloSinTallaColor Then
                                objrpt = New rptListadoVentasPedidosAgrupadoSTC
                            Else
                                objrpt = New rptListadoVentasPedidosAgrupado
                            End If
                    End Select
                Case Else
                    If moduloSinTallaColor Then
                        objrpt = New rptListadoVentasPedidosSTC
                    Else
                        objrpt = New rptListadoVentasPedidos
                    End If

            End Select
        End If
        Dim dlgImpr As New dlgImprimir
        ' objrpt is declared as Object, so SetDataSource and Dispose are late-bound calls on
        ' whichever report was created. The report is disposed only after the modal preview
        ' closes.
        objrpt.SetDataSource(dsInf)
        dlgImpr.Impresora.ReportSource = objrpt
        dlgImpr.Impresora.Refresh()
        dlgImpr.ShowDialog()
        dlgImpr.Dispose()
        objrpt.Dispose()

    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            pCliente.Visible = True
        Else
            pCliente.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' For clients the code itself is shown as the label text, instead of a reference.
    ''' </summary>
    Private Sub btnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaCliente.Click
        Dim NewBuscador As New dlgBuscador
        NewBuscador.Owner = Me
        NewBuscador.TipoBuscador = GestionComercial.dlgBuscador.Buscadores.Clientes
        NewBuscador.ShowDialog()
        If IsNumeric(NewBuscador.Codigo) Then
            Me.lbNCliente.Tag = NewBuscador.Codigo
            Me.lbNCliente.Text = NewBuscador.Codigo
            Me.lbCliente.Text = NewBuscador.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Showing the date panel moves the focus to the start date so it can be typed at once.
    ''' </summary>
    Private Sub ckFechaLiquidación_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaLiquidación.CheckedChanged
        If ckFechaLiquidación.Checked Then
            Me.PanelFecha.Visible = True
            Me.dtDesde.Focus()
        Else
            Me.PanelFecha.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' After a pick in the article search, CargarDatosArticulo reads the article again by its
    ''' reference to refresh the Tag, the Text and the name.
    ''' </summary>
    Private Sub btnBuscarArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos.Click

        Dim NewBuscadorArt As New dlgBuscadorArticulos
        NewBuscadorArt.Owner = Me
        NewBuscadorArt.ShowDialog()
        If NewBuscadorArt.OK Then
            Me.txtRefArticulo.Text = NewBuscadorArt.Referencia
            Me.txtRefArticulo.Tag = NewBuscadorArt.Codigo
            CargarDatosArticulo()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the article by exact reference. On a match the Tag gets NArticulo and the name is
    ''' filled. With no match, or an empty reference, the name and Tag are cleared, so an empty Tag
    ''' means no article is selected.
    ''' </summary>
    Private Sub CargarDatosArticulo()
        Dim dsArticulos As New DataSet
        If txtRefArticulo.Text <> "" Then
            ConsultaSQL("SELECT * " _
                        & "FROM Articulos " _
                        & "WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", dsArticulos)
            If dsArticulos.Tables(0).Rows.Count > 0 Then
                txtRefArticulo.Tag = ExtraeCampo(dsArticulos.Tables(0).Rows(0).Item("NArticulo"))
                txtRefArticulo.Text = ExtraeCampo(dsArticulos.Tables(0).Rows(0).Item("Referencia"))
                lbNomArticulo.Text = ExtraeCampo(dsArticulos.Tables(0).Rows(0).Item("Nombre"))
            Else
                lbNomArticulo.Text = ""
                txtRefArticulo.Tag = ""
            End If
        Else
            lbNomArticulo.Text = ""
            txtRefArticulo.Tag = ""
        End If
    End Sub

    ''' <summary>
    ''' The representative filter is a free-text box; the search only fills that text with a name
    ''' and keeps no code.
    ''' </summary>
    Private Sub chRepresentante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
        If chRepresentante.Checked Then
            Me.txtRepresentante.Visible = True
            Me.btnBuscarRepresentante.Visible = True
            Me.txtRepresentante.Focus()
        Else
            Me.txtRepresentante.Visible = False
            Me.btnBuscarRepresentante.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Unlike the other searches, any non-empty code is accepted here, not only a numeric one.
    ''' </summary>
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim NewBuscador As New dlgBuscador
        NewBuscador.Owner = Me
        NewBuscador.TipoBuscador = GestionComercial.dlgBuscador.Buscadores.Representantes
        NewBuscador.ShowDialog()
        If NewBuscador.Codigo <> "" Then
            Me.txtRepresentante.Text = NewBuscador.Nombre
        End If
    End Sub

    Private Sub ckSubfamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSubfamilia.CheckedChanged
        If ckSubfamilia.Checked Then
            PanelSubfamilia.Visible = True
        Else
            PanelSubfamilia.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Subfamilies are searched within the selected family, so an empty family Tag stops the search
    ''' with a message instead of opening the dialog.
    ''' </summary>
    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        If CStr(lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
        Else
            Dim NewBuscador As New dlgBuscador
            NewBuscador.Owner = Me
            NewBuscador.NFamilia = CStr(Me.lbRefFamilia.Tag)
            NewBuscador.TipoBuscador = GestionComercial.dlgBuscador.Buscadores.Subfamilias
            NewBuscador.ShowDialog()
            If IsNumeric(NewBuscador.Codigo) Then
                Me.lbRefSubfamilia.Tag = NewBuscador.Codigo
                Me.lbRefSubfamilia.Text = NewBuscador.Referencia
                Me.lbSubfamilia.Text = NewBuscador.Nombre
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each country change, including those caused by data binding, reloads the province list.
    ''' </summary>
    Private Sub cbPais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        CargarComboProvincias()
    End Sub

    ''' <summary>
    ''' A non-empty code from the search selects that country by value, and the provinces are then
    ''' loaded for it.
    ''' </summary>
    Private Sub btnBuscarPais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPais.Click
        Dim NewBuscador As New dlgBuscador
        NewBuscador.Owner = Me
        NewBuscador.TipoBuscador = GestionComercial.dlgBuscador.Buscadores.Paises
        NewBuscador.Cargar = True
        NewBuscador.ShowDialog()
        If NewBuscador.Codigo <> "" Then
            cbPais.SelectedValue = NewBuscador.Codigo
            CargarComboProvincias()
        End If
    End Sub


End Class
