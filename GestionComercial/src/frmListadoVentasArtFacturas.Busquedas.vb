' Builds and prints a sales-by-article listing taken from invoices, and manages the filters that
' shape it. Checkbox handlers show or hide filter panels, and search dialogs store the chosen
' record's code in a label's Tag and its reference and name in label texts. GenerarNodoGrupo turns
' grouped DataTables into TreeGrid nodes that carry summed quantity and amount, and it goes down
' one more level when a second grouping is active. The field tipo is shared state: Ctrl+Alt+N
' cycles it through 0, 1 and 2, marks the window title, reloads the invoice series and calls
' Filtrar again. Printing reads either the nodes already in TreeGrid (summary mode) or the rows of
' dtVentasPedidos through its DefaultView, so it prints whatever the last listing left there.
Partial Public Class frmListadoVentasArtFacturas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills one group node. Its label comes from Row: a two-column row is read as code and name,
    ''' and a one-column row as just the group value. Its quantity and amount cells hold SUMs over
    ''' dtGrupo, which must therefore have CantidadVendida and ImporteVendido columns. Only the
    ''' node's cells, style and children are changed, even though Nodo is passed ByRef.
    ''' </summary>
    Private Sub GenerarNodoGrupo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As System.Data.DataRow, ByVal dtGrupo As DataTable, ByVal SegundaAgrupacion As Boolean)
        If Row.Table.Columns.Count > 1 Then
            Nodo.Cells(cNombreArticulo2.Index).Value = ExtraeCampo(Row(1), "< No Especificado >", "dd/MM/yy")
            ' The code appears as a reference only when it differs from the name. A row
            ' ('07','07') leaves cReferencia2 empty, while ('07','Rojo') shows 07 next to Rojo.
            Nodo.Cells(cReferencia2.Index).Value = IIf(ExtraeCampo(Row(0), "", "dd/MM/yy") = ExtraeCampo(Row(1), "", "dd/MM/yy"), "", ExtraeCampo(Row(0), "", "dd/MM/yy"))
        Else
            Nodo.Cells(cNombreArticulo2.Index).Value = ExtraeCampo(Row(0), "< No Especificado >", "dd/MM/yy")
            Nodo.Cells(cReferencia2.Index).Value = ""
        End If
        Nodo.Cells(cColor2.Index).Value = ""
        Nodo.Cells(cTalla.Index).Value = ""
        ' DataTable.Compute returns DBNull when dtGrupo has no rows, and 0 is the fallback passed
        ' for that case. The totals are stored as strings, and summary printing later reads these
        ' cells back.
        Nodo.Cells(cVendido.Index).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(CantidadVendida)", ""), 0, "dd/MM/yy"))
        Nodo.Cells(cPrecio.Index).Value = ""
        Nodo.Cells(cImporte.Index).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(ImporteVendido)", ""), 0, "dd/MM/yy"))

        If SegundaAgrupacion Then
            'Caso de que exista una segunda agrupacion
            Dim dtGruposPrimera As New DataTable
            ' Two views over the same table are needed. This one is sorted to derive the distinct
            ' second-level groups, and the one below is re-filtered once for each of those groups.
            Dim dtGruposIntermedios As DataView = New DataView(dtGrupo)

            ' The column header is rewritten every time a two-level group is built, so it always
            ' names the current first grouping.
            cNombreArticulo2.HeaderText = cbAgrupacion.Text & " / Artículo"

            Dim dtGruposSegunda As DataView = New DataView(dtGrupo)
            dtGruposIntermedios.Sort = "NGrupo2,Referencia,Color,Talla"
            ' ToTable(True, ...) keeps one row per distinct (NGrupo2, NombreGrupo2) pair, in
            ' NGrupo2 order. Because that table has two columns, the recursive call below takes
            ' the code/name branch for its label.
            dtGruposPrimera = dtGruposIntermedios.ToTable(True, New String() {"NGrupo2", "NombreGrupo2"})
            ' The background colour separates nodes that contain subgroups (LightBlue) from nodes
            ' whose children are articles (LightSteelBlue).
            Nodo.DefaultCellStyle.BackColor = Color.LightBlue

            For Each SubNodoGrupo As DataRow In dtGruposPrimera.Rows
                ' The filter compares NGrupo2 as text, and doubling quotes keeps a code such as
                ' O'Neil valid as 'O''Neil' inside the expression.
                dtGruposSegunda.RowFilter = "NGrupo2='" & Replace(CStr(ExtraeCampo(SubNodoGrupo(0), "", "dd/MM/yy")), "'", "''") & "'"
                Dim SubNodoGrupoAgrupacion As AdvancedDataGridView.TreeGridNode = Nodo.Nodes.Add(CStr(ExtraeCampo(SubNodoGrupo(1), "", "dd/MM/yy")))
                ' Passing False limits the tree to two group levels. Each subgroup receives a new
                ' table holding only the rows that match the current filter.
                GenerarNodoGrupo(SubNodoGrupoAgrupacion, SubNodoGrupo, dtGruposSegunda.ToTable, False)
            Next
        Else
            Nodo.DefaultCellStyle.BackColor = Color.LightSteelBlue
            ' Leaf level: one child per row of dtGrupo, in that table's order, labelled from its
            ' Nombre column and filled by GenerarNodoArticulo.
            For Each SubNodoArticulo As DataRow In dtGrupo.Rows
                Dim SubNodoListado As AdvancedDataGridView.TreeGridNode = Nodo.Nodes.Add(CStr(ExtraeCampo(SubNodoArticulo("Nombre"), "", "dd/MM/yy")))
                GenerarNodoArticulo(SubNodoListado, SubNodoArticulo)
            Next
        End If
    End Sub
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub frmListadoVentasArtFacturas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control And e.Alt And e.KeyCode = Keys.N Then
            ' Cycles tipo 0→1→2→0. The title gets one, two or no trailing apostrophes, which show
            ' the current mode.
            Select Case tipo
                Case 0
                    Me.Text = "Listado de Venta de Artículos (Facturas) '"
                    tipo = 1
                Case 1
                    Me.Text = "Listado de Venta de Artículos (Facturas) ''"
                    tipo = 2
                Case 2
                    Me.Text = "Listado de Venta de Artículos (Facturas)"
                    tipo = 0
            End Select
            ' The series combo depends on tipo, so it is reloaded before Filtrar is called again.
            CargarSeriesFacturacion()
            Filtrar()


        End If
    End Sub

    Private Sub frmListadoVentasArtFacturas_PaddingChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PaddingChanged

    End Sub

    Private Sub frmListadoVentasArtFacturas_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, so the control box stays hidden whatever the window state.
        Me.ControlBox = False
    End Sub
    Private Sub ckCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        ' Filter checkboxes only toggle their panel's visibility. Values already chosen in a
        ' hidden panel are not cleared here.
        If ckCategoria.Checked = True Then
            PanelCategoria.Visible = True
        Else
            PanelCategoria.Visible = False
        End If
    End Sub
    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Categorias
        dlgBuscador.ShowDialog()
        ' A non-numeric Codigo, for example an empty one, leaves the previous selection untouched.
        ' Tag keeps the code, while the two labels show the reference and the name.
        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefCategoria.Tag = dlgBuscador.Codigo
            lbRefCategoria.Text = dlgBuscador.Referencia
            lbCategoria.Text = dlgBuscador.Nombre
        End If
    End Sub
    Private Sub ckFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked = True Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
    End Sub
    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Familias
        dlgBuscador.ShowDialog()
        ' Same pattern as categories. lbRefFamilia.Tag is also the parent that the subfamily
        ' search requires.
        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefFamilia.Tag = dlgBuscador.Codigo
            lbRefFamilia.Text = dlgBuscador.Referencia
            lbFamilia.Text = dlgBuscador.Nombre
        End If
    End Sub
    Private Sub ckMarca_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        If ckMarca.Checked = True Then
            PanelMarca.Visible = True
        Else
            PanelMarca.Visible = False
        End If
    End Sub
    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Marcas
        dlgBuscador.ShowDialog()
        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefMarca.Tag = dlgBuscador.Codigo
            lbRefMarca.Text = dlgBuscador.Referencia
            lbMarca.Text = dlgBuscador.Nombre
        End If
    End Sub
    Private Sub ckCalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCalidad.CheckedChanged
        If ckCalidad.Checked = True Then
            PanelCalidad.Visible = True
        Else
            PanelCalidad.Visible = False
        End If
    End Sub
    Private Sub btnBuscarCalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Calidades
        dlgBuscador.ShowDialog()
        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefCalidad.Tag = dlgBuscador.Codigo
            lbRefCalidad.Text = dlgBuscador.Referencia
            lbCalidad.Text = dlgBuscador.Nombre
        End If
    End Sub
    Private Sub ckTemporada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTemporada.CheckedChanged
        If ckTemporada.Checked = True Then
            PanelTemporada.Visible = True
        Else
            PanelTemporada.Visible = False
        End If
    End Sub
    Private Sub btnBuscarTemporada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        dlgBuscador.ShowDialog()
        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefTemporada.Tag = dlgBuscador.Codigo
            lbRefTemporada.Text = dlgBuscador.Referencia
            lbTemporada.Text = dlgBuscador.Nombre
        End If
    End Sub
    Private Sub frmListadoVentasArtFacturas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 means no grouping, because every other handler treats only an index above 0 as
        ' grouping.
        Me.cbAgrupacion.SelectedIndex = 0
        Me.cbAgrupacion2.SelectedIndex = 0
        CargarComboPaises()
        CargarSeriesFacturacion()
        ' The default start date is day 1 of the current month. It is built as day/month/year text
        ' and converted implicitly to a Date using the current culture.
        Me.dtDesde.Value = "1/" & Now.Month & "/" & Now.Year
        ' When this module flag is set, the size and colour columns are hidden, and printing picks
        ' the STC report variants.
        If ModuloComun.moduloSinTallaColor Then
            Me.cTalla.Visible = False
            Me.cColor2.Visible = False
        End If
    End Sub
    Private Sub CargarComboProvincias()
        Dim dtProvincias As New DataTable

        ' Quotes in the selected country code are doubled before it is embedded in the SQL
        ' literal.
        ConsultaSQL("SELECT Nombre, Codigo FROM Provincias WHERE NPais='" & Replace(CStr(ExtraeCampo(cbPais.SelectedValue, "", "dd/MM/yy")), "'", "''") & "' ORDER BY Nombre", dtProvincias, -1)
        cbProvincia.ValueMember = "Codigo"
        cbProvincia.DisplayMember = "Nombre"
        cbProvincia.DataSource = dtProvincias
        ' Selects the first province whenever the chosen country has any.
        If cbProvincia.Items.Count > 0 Then cbProvincia.SelectedIndex = 0
    End Sub

    Private Sub CargarComboPaises()
        Dim dtPaises As New DataTable

        ConsultaSQL("SELECT Nombre, Codigo FROM Paises ORDER BY Nombre", dtPaises, -1)
        cbPais.ValueMember = "Codigo"
        cbPais.DisplayMember = "Nombre"
        cbPais.DataSource = dtPaises
        If cbPais.SelectedIndex > 0 Then cbPais.SelectedIndex = 0
    End Sub
    Private Sub CargarSeriesFacturacion()
        Dim dtSeries As DataTable

        ' Mode 0 loads the series through CargarTablaSeries(""), and modes 1 and 2 load
        ' CargarTodasTablaSeries. Both are bound with Serie as both value and display.
        If tipo = 0 Then
            dtSeries = clsFacturaSalida.CargarTablaSeries("")
        Else
            dtSeries = clsFacturaSalida.CargarTodasTablaSeries
        End If

        Me.cbSerie.ValueMember = "Serie"
        Me.cbSerie.DisplayMember = "Serie"
        Me.cbSerie.DataSource = dtSeries
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim DataSetImpresion As New DataSetImp
        Dim Resumido As Boolean = False
        Dim rpt As Object

        ' Only a grouped listing offers the choice between detailed and summary output, and
        ' cancelling that dialog cancels printing. An ungrouped listing always prints in detail.
        If Me.cbAgrupacion.SelectedIndex > 0 Then
            Dim dlgTipoImpresionAgrupacion As New dlgTipoImpresionAgrupacion
            If dlgTipoImpresionAgrupacion.ShowDialog = Windows.Forms.DialogResult.OK Then
                Resumido = dlgTipoImpresionAgrupacion.rbResumenGrupos.Checked
            Else
                Exit Sub
            End If
        End If


        If Resumido Then
            ' The title mentions the second grouping only when cbAgrupacion2 has an index above 0.
            ' The filter text in Condiciones goes in as the first field.
            DataSetImpresion.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Ventas (Facturas) Resumido Por " & Me.cbAgrupacion.Text & IIf(cbAgrupacion2.SelectedIndex > 0, " y por " & Me.cbAgrupacion2.Text, ""), Me.cbAgrupacion.Text, "", "", "", "")
            ' Summary rows are copied from the grid nodes, not from the data. The amounts are
            ' therefore the string totals that GenerarNodoGrupo wrote.
            For Each NodoGr As AdvancedDataGridView.TreeGridNode In TreeGrid.Nodes
                If Me.cbAgrupacion2.SelectedIndex > 0 Then
                    For Each NodoGr2 As AdvancedDataGridView.TreeGridNode In NodoGr.Nodes
                        ' One row is added per second-level node. The parent's reference fills the
                        ' group code, or its name when the reference is empty: a parent
                        ' ('07','07') has an empty reference, so 07 is taken from the name.
                        DataSetImpresion.EstVentasPedidos.AddEstVentasPedidosRow(0, NodoGr2.Cells(cReferencia2.Index).Value, NodoGr2.Cells(cNombreArticulo2.Index).Value, "", "", IIf(NodoGr.Cells(cReferencia2.Index).Value = "", NodoGr.Cells(cNombreArticulo2.Index).Value, NodoGr.Cells(cReferencia2.Index).Value), NodoGr.Cells(cNombreArticulo2.Index).Value, "", "", "", "", "", "", 0, 0, NodoGr2.Cells(cVendido.Index).Value, 0, 0, 0, NodoGr2.Cells(cImporte.Index).Value, "", "")
                    Next
                Else
                    ' Without a second grouping, one row is added per top-level node.
                    DataSetImpresion.EstVentasPedidos.AddEstVentasPedidosRow(0, NodoGr.Cells(cReferencia2.Index).Value, NodoGr.Cells(cNombreArticulo2.Index).Value, "", "", "", "", "", "", "", "", "", "", 0, 0, NodoGr.Cells(cVendido.Index).Value, 0, 0, 0, NodoGr.Cells(cImporte.Index).Value, "", "")
                End If

            Next
            If Me.cbAgrupacion2.SelectedIndex > 0 Then
                rpt = New rptListadoVentasFacturasAgrupado
            Else
                rpt = New rptListadoVentasFacturasSTC
            End If


        Else
            DataSetImpresion.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Ventas (Facturas)", IIf(Me.cbAgrupacion.SelectedIndex > 0, Me.cbAgrupacion.Text, "Artículo"), "", "", "", "")
            ' Rows come through DefaultView, so any sort or filter currently applied to
            ' dtVentasPedidos also applies to the printout.
            For Each file As DataRowView In dtVentasPedidos.DefaultView
                DataSetImpresion.EstVentasPedidos.ImportRow(file.Row)
            Next

            Dim igrup As Integer = Me.cbAgrupacion.SelectedIndex
            ' The report is chosen from the grouping depth (none, one or two) and from
            ' moduloSinTallaColor, which selects the STC variants.
            If igrup > 0 Then
                If ModuloComun.moduloSinTallaColor Then
                    rpt = New rptListadoVentasFacturasAgrupadoSTC
                Else
                    rpt = New rptListadoVentasFacturasAgrupado
                End If

                Dim igrup2 As Integer = Me.cbAgrupacion2.SelectedIndex
                If igrup2 > 0 Then
                    If ModuloComun.moduloSinTallaColor Then
                        rpt = New rptListadoVentasFacturasAgrupado2STC
                    Else
                        rpt = New rptListadoVentasFacturasAgrupado2
                    End If
                Else
                    If ModuloComun.moduloSinTallaColor Then
                        rpt = New rptListadoVentasFacturasAgrupadoSTC
                    Else
                        rpt = New rptListadoVentasFacturasAgrupado
                    End If
                End If

            Else
                If ModuloComun.moduloSinTallaColor Then
                    rpt = New rptListadoVentasFacturasSTC
                Else
                    rpt = New rptListadoVentasFacturas
                End If
            End If
        End If


        Dim dlgImprimir As New dlgImprimir

        ' rpt is declared as Object, so SetDataSource is resolved late-bound on whichever report
        ' class was chosen above.
        rpt.SetDataSource(DataSetImpresion)


        dlgImprimir.Impresora.ReportSource = rpt
        dlgImprimir.Impresora.Refresh()
        dlgImprimir.ShowDialog()
        ' The dialog and the report are both disposed once the modal print dialog closes.
        dlgImprimir.Dispose()
        rpt.Dispose()
    End Sub
    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked = True Then
            Me.pCliente.Visible = True
        Else
            Me.pCliente.Visible = False
        End If
    End Sub
    Private Sub btnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaCliente.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Clientes
        dlgBuscador.ShowDialog()
        ' For clients, both Tag and Text receive the code, and the name goes into lbCliente.
        If IsNumeric(dlgBuscador.Codigo) Then
            lbNCliente.Tag = dlgBuscador.Codigo
            lbNCliente.Text = dlgBuscador.Codigo
            lbCliente.Text = dlgBuscador.Nombre
        End If
    End Sub
    Private Sub ckFechaLiquidación_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaLiquidación.CheckedChanged
        If ckFechaLiquidación.Checked Then
            PanelFecha.Visible = True
            ' Focus moves to the start date as soon as the date panel becomes visible.
            Me.dtDesde.Focus()
        Else
            PanelFecha.Visible = False
        End If
    End Sub
    Private Sub btnBuscarArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos.Click
        Dim dlgBuscador As New dlgBuscadorArticulos

        dlgBuscador.Owner = Me
        dlgBuscador.ShowDialog()
        If dlgBuscador.OK Then
            Me.txtRefArticulo.Text = dlgBuscador.Referencia
            Me.txtRefArticulo.Tag = dlgBuscador.Codigo
            ' Re-reads the article by its reference, so the Tag and the name label come from the
            ' database.
            CargarDatosArticulo()
        End If
    End Sub
    ''' <summary>
    ''' Looks up the article by the reference typed in txtRefArticulo. On a match it rewrites the
    ''' reference and stores NArticulo in Tag. An empty reference or no match clears both Tag and
    ''' the name, so an empty Tag means no article is chosen.
    ''' </summary>
    Private Sub CargarDatosArticulo()
        Dim dtsArt As New DataSet
        If Me.txtRefArticulo.Text <> "" Then
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", dtsArt)
            If dtsArt.Tables(0).Rows.Count > 0 Then
                Me.txtRefArticulo.Tag = ExtraeCampo(dtsArt.Tables(0).Rows(0)("NArticulo"), "", "dd/MM/yy")
                Me.txtRefArticulo.Text = ExtraeCampo(dtsArt.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
                Me.lbNomArticulo.Text = ExtraeCampo(dtsArt.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
            Else
                Me.lbNomArticulo.Text = ""
                Me.txtRefArticulo.Tag = ""
            End If
        Else
            Me.lbNomArticulo.Text = ""
            Me.txtRefArticulo.Tag = ""
        End If
    End Sub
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
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Representantes
        dlgBuscador.ShowDialog()
        ' Only the representative's name is kept, in the text box. The returned code is not stored
        ' anywhere.
        If dlgBuscador.Codigo <> "" Then
            Me.txtRepresentante.Text = dlgBuscador.Nombre
        End If
    End Sub

    Private Sub ckSubfamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSubfamilia.CheckedChanged
        If ckSubfamilia.Checked = True Then
            PanelSubfamilia.Visible = True
        Else
            PanelSubfamilia.Visible = False
        End If
    End Sub
    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        Dim dlgBuscador As dlgBuscador
        ' CStr of an unset Tag gives "", so the subfamily search is also blocked when no family
        ' has ever been chosen.
        If CStr(lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information, Nothing)
            Exit Sub
        End If
        dlgBuscador = New dlgBuscador
        dlgBuscador.Owner = Me
        ' Limits the search to subfamilies of the selected family.
        dlgBuscador.NFamilia = lbRefFamilia.Tag
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        dlgBuscador.ShowDialog()
        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefSubfamilia.Tag = dlgBuscador.Codigo
            lbRefSubfamilia.Text = dlgBuscador.Referencia
            lbSubfamilia.Text = dlgBuscador.Nombre

        End If
    End Sub

    Private Sub cbPais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        ' Provinces are reloaded every time the selected country changes.
        CargarComboProvincias()
    End Sub

    Private Sub btnBuscarPais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPais.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Paises
        dlgBuscador.Cargar = True
        dlgBuscador.ShowDialog()
        If dlgBuscador.Codigo <> "" Then
            ' The chosen code is pushed into the combo, and the provinces are then reloaded
            ' explicitly for that country.
            cbPais.SelectedValue = dlgBuscador.Codigo
            CargarComboProvincias()
        End If
    End Sub
    Private Sub btnBuscarProvincia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProvincia.Click
        Dim dlgBuscador As New dlgBuscador
        ' Only no selection (-1) blocks the province search, so every country in the list,
        ' including the first, enables it.
        If cbPais.SelectedIndex < 0 Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            dlgBuscador.Owner = Me
            dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Provincias
            ' The current country is passed so the search lists only that country's provinces.
            dlgBuscador.NPais = cbPais.SelectedValue
            dlgBuscador.Cargar = True
            dlgBuscador.ShowDialog()
        End If
        ' The error branch above exits first, so this line only runs after the dialog has been
        ' shown.
        If dlgBuscador.Codigo <> "" Then cbProvincia.SelectedValue = dlgBuscador.Codigo
    End Sub

    Private Sub ckPais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPais.CheckedChanged
        If ckPais.Checked = True Then
            PanelPais.Visible = True
        Else
            PanelPais.Visible = False
        End If
    End Sub

    Private Sub ckProvincia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckProvincia.CheckedChanged
        If ckProvincia.Checked = True Then
            PanelProvincia.Visible = True
        Else
            PanelProvincia.Visible = False
        End If
    End Sub

    Private Sub SeleccionarTodoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeleccionarTodoToolStripMenuItem.Click
        ' SelectAll is skipped when the grid is empty.
        If TreeGrid.Nodes.Count > 0 Then TreeGrid.SelectAll()
    End Sub

    Private Sub CopiarSelecciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarSelecciónToolStripMenuItem.Click
        ' The Nothing check stops Clipboard.SetDataObject from being called when there is nothing
        ' to copy.
        Dim contenido As DataObject = TreeGrid.GetClipboardContent()
        If contenido IsNot Nothing Then
            Clipboard.SetDataObject(contenido)
        End If
    End Sub

    Private Sub cbAgrupacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAgrupacion.SelectedIndexChanged
        ' The second grouping is offered only while a first grouping is selected. Printing still
        ' checks the cbAgrupacion2 index on its own.
        If cbAgrupacion.SelectedIndex > 0 Then
            PanelAgrupacion2.Visible = True
        Else
            PanelAgrupacion2.Visible = False
        End If
    End Sub

    Private Sub ckSerieFacturacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSerieFacturacion.CheckedChanged
        ' The series combo is visible exactly while the series filter is checked.
        Me.cbSerie.Visible = Me.ckSerieFacturacion.Checked
    End Sub


End Class
