' Builds and prints a sales listing of delivery-note articles, filtered by optional criteria whose
' panels appear when their checkboxes are ticked. GenerarNodoGrupo fills the tree grid with group
' nodes that carry quantity and amount totals. When a second grouping is asked for, it calls
' itself once per distinct subgroup and then adds article nodes through GenerarNodoArticulo. The
' search buttons open a lookup dialog and store the chosen code in a label's Tag and the reference
' or name in its Text. Printing reads either the tree's visible nodes (summary) or the rows of
' dtVentasPedidos.DefaultView (detail), and picks a report by the two grouping combos and
' moduloSinTallaColor.
Partial Public Class frmListadoVentasArtAlbaranes
    Inherits System.Windows.Forms.Form

    Private Sub GenerarNodoGrupo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As DataRow, ByVal dtGrupo As DataTable, ByVal SegundaAgrupacion As Boolean)

        ' A two-column row is a distinct (NGrupo2, NombreGrupo2) pair from the subgroup branch
        ' below, so the name goes in the article column. A one-column row shows its single value
        ' as the name and leaves the reference blank.
        If Row.Table.Columns.Count > 1 Then
            Nodo.Cells(cNombreArticulo2.Index).Value = ExtraeCampo(Row(1), "< No Especificado >", "dd/MM/yy")
            ' The code is shown only when its text differs from the name. For example, code "F01"
            ' with name "Camisas" shows "F01", while code and name both "Camisas" leave the
            ' reference blank so it is not printed twice.
            Nodo.Cells(cReferencia2.Index).Value = IIf(ExtraeCampo(Row(0),, "dd/MM/yy") = ExtraeCampo(Row(1),, "dd/MM/yy"), "", ExtraeCampo(Row(0),, "dd/MM/yy"))
        Else
            Nodo.Cells(cNombreArticulo2.Index).Value = ExtraeCampo(Row(0), "< No Especificado >", "dd/MM/yy")
            Nodo.Cells(cReferencia2.Index).Value = ""
        End If

        Nodo.Cells(cColor2.Index).Value = ""
        Nodo.Cells(cTalla.Index).Value = ""

        ' Compute with an empty filter sums CantidadVendida over every row of dtGrupo. On an empty
        ' table Compute returns DBNull, and ExtraeCampo is given 0 as its second argument for that
        ' case.
        Nodo.Cells(cVendido.Index).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(CantidadVendida)", ""), 0, "dd/MM/yy"))
        Nodo.Cells(cPrecio.Index).Value = ""
        Nodo.Cells(cImporte.Index).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(ImporteVendido)", ""), 0, "dd/MM/yy"))

        ' With a second grouping this node becomes a parent of subgroup nodes. Each subgroup's own
        ' totals come from the recursive call, which reads only that subgroup's rows.
        If SegundaAgrupacion Then
            ' Ordenamos los datos y cogemos por codigo de grupo2 ya que si son del mismo grupo pero
            ' estan separadas no me sale correctamente la info.
            Dim dt As New DataTable
            Dim dv As New DataView(dtGrupo)
            Dim dvv As New DataView(dtGrupo)
            ' The article column header is relabelled to show the first grouping's name on each
            ' call made with a second grouping.
            cNombreArticulo2.HeaderText = cbAgrupacion.Text & " / Artículo"
            ' Sorting before ToTable makes the distinct pairs come out in NGrupo2 order, so
            ' subgroup nodes are added in code order and not in first-seen order.
            dvv.Sort = "NGrupo2,Referencia,Color,Talla"
            ' ToTable with True keeps only distinct NGrupo2/NombreGrupo2 pairs. Rows of the same
            ' subgroup that are not next to each other still give a single node.
            dt = dvv.ToTable(True, {"NGrupo2", "NombreGrupo2"})

            ' Generamos el nodo Grupo
            Nodo.DefaultCellStyle.BackColor = Color.LightBlue
            For Each Rw As DataRow In dt.Rows
                ' Single quotes in the code are doubled so the filter expression stays valid, e.g.
                ' O'Neil becomes 'O''Neil'. The filter is reset on each pass, so dv holds only the
                ' current subgroup's rows.
                dv.RowFilter = "NGrupo2='" & Replace(CStr(ExtraeCampo(Rw(0),, "dd/MM/yy")), "'", "''") & "'"
                Dim Nodo2 As AdvancedDataGridView.TreeGridNode = Nodo.Nodes.Add(CStr(ExtraeCampo(Rw(1),, "dd/MM/yy")))
                ' Passing False stops the recursion after one level. The subgroup node gets its
                ' totals from dv.ToTable, a copy of the filtered rows, and then gets article
                ' children.
                GenerarNodoGrupo(Nodo2, Rw, dv.ToTable, False)
            Next
        Else
            ' Generamos los datos que contenga el dtGrupo en forma de articulos
            Nodo.DefaultCellStyle.BackColor = Color.LightSteelBlue
            ' Each row of dtGrupo becomes one article child. The rows need a Nombre column for the
            ' node caption.
            For Each Rw As DataRow In dtGrupo.Rows
                Dim Nodo2 As AdvancedDataGridView.TreeGridNode = Nodo.Nodes.Add(CStr(ExtraeCampo(Rw("Nombre"),, "dd/MM/yy")))
                GenerarNodoArticulo(Nodo2, Rw)
            Next
        End If

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListadoVentasArtAlbaranes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Ctrl+Alt+N cycles tipo through 0, 1 and 2. The title gains zero, one or two trailing
        ' apostrophes so the current mode can be seen.
        If e.Control And e.Alt And e.KeyCode = Keys.N Then
            Select Case tipo
                Case 0
                    Me.Text = "Listado de Venta de Artículos (Albaranes) '"
                    tipo = 1
                Case 1
                    Me.Text = "Listado de Venta de Artículos (Albaranes) ''"
                    tipo = 2
                Case 2
                    Me.Text = "Listado de Venta de Artículos (Albaranes)"
                    tipo = 0
            End Select
            ' The series combo is reloaded first because CargarSeriesAlbaranes picks its source by
            ' tipo. Filtrar then reruns the listing in the new mode.
            CargarSeriesAlbaranes()
            Filtrar()
        End If

    End Sub

    Private Sub frmListadoVentasArtAlbaranes_PaddingChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PaddingChanged

    End Sub

    Private Sub frmListadoVentasArtAlbaranes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' ControlBox is turned off on every resize, so the title-bar buttons stay hidden even if
        ' something turns them back on.
        ControlBox = False
    End Sub

    Private Sub ckCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged

        ' Each criterion panel's visibility simply follows its checkbox.
        If ckCategoria.Checked Then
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

        ' A non-numeric Codigo, as when nothing is chosen, leaves the previous selection in place.
        ' Tag keeps the code, while Text and the name label are for display.
        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefCategoria.Tag = dlgBuscador.Codigo
            lbRefCategoria.Text = dlgBuscador.Referencia
            lbCategoria.Text = dlgBuscador.Nombre
        End If
    End Sub

    Private Sub ckFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged

        If ckFamilia.Checked Then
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

        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefFamilia.Tag = dlgBuscador.Codigo
            lbRefFamilia.Text = dlgBuscador.Referencia
            lbFamilia.Text = dlgBuscador.Nombre
        End If
    End Sub

    Private Sub ckMarca_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        If ckMarca.Checked Then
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
        If ckCalidad.Checked Then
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
        If ckTemporada.Checked Then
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

    Private Sub frmListadoVentasArtAlbaranes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting index 0 raises cbAgrupacion_SelectedIndexChanged, which keeps PanelAgrupacion2
        ' hidden until a real grouping is chosen.
        cbAgrupacion.SelectedIndex = 0
        cbAgrupacion2.SelectedIndex = 0
        ' Binding the countries list can raise cbPais.SelectedIndexChanged, which loads the
        ' matching provinces through CargarComboProvincias.
        CargarComboPaises()

        CargarSeriesAlbaranes()
        ' The start date is set to the first day of the current month from text in day/month/year
        ' order.
        dtDesde.Value = "1/" & Now.Month & "/" & Now.Year
        cbEstado.SelectedIndex = 0

        ' When moduloSinTallaColor is set, the size and colour columns are hidden. The printing
        ' code also picks the STC report layouts in that case.
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor2.Visible = False
        End If
    End Sub

    Private Sub CargarComboProvincias()
        Dim tbProvincias As New DataTable
        ' Only provinces of the selected country are loaded, ordered by name. Quotes in the
        ' country code are doubled before it is placed in the SQL literal.
        ConsultaSQL("SELECT Nombre, Codigo FROM Provincias WHERE NPais='" & _
                    Replace(CStr(ExtraeCampo(cbPais.SelectedValue)), "'", "''") & "' ORDER BY Nombre", tbProvincias, -1)
        cbProvincia.ValueMember = "Codigo"
        cbProvincia.DisplayMember = "Nombre"
        cbProvincia.DataSource = tbProvincias
        ' The first province is selected only when the list is not empty, so an empty country
        ' never sets index 0 on an empty combo.
        If cbProvincia.Items.Count > 0 Then cbProvincia.SelectedIndex = 0
    End Sub

    Private Sub CargarComboPaises()
        Dim tbPaises As New DataTable
        ConsultaSQL("SELECT Nombre, Codigo FROM Paises ORDER BY Nombre", tbPaises, -1)
        cbPais.ValueMember = "Codigo"
        cbPais.DisplayMember = "Nombre"
        cbPais.DataSource = tbPaises
        If cbPais.SelectedIndex > 0 Then cbPais.SelectedIndex = 0
    End Sub

    Private Sub CargarSeriesAlbaranes()
        Dim tbSeries As DataTable
        ' tipo 0 loads the series list from CargarTablaSeries. Modes 1 and 2 both use
        ' CargarTodasTablaSeries.
        If tipo = 0 Then
            tbSeries = clsAlbaranSalida.CargarTablaSeries
        Else
            tbSeries = clsAlbaranSalida.CargarTodasTablaSeries()
        End If


        ' The Serie column is both the value and the text shown for each entry.
        cbSerie.ValueMember = "Serie"
        cbSerie.DisplayMember = "Serie"
        cbSerie.DataSource = tbSeries

        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub



    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim dlgImprimir As dlgImprimir
        Dim prptListado As Object
        Dim dsListados As New DataSetImp
        Dim SoloTitulos As Boolean = False

        ' Only a grouped listing asks whether to print just the group summaries. Cancelling that
        ' dialog stops printing altogether.
        If cbAgrupacion.SelectedIndex > 0 Then
            Dim dlgTipoImpresionAgrupacion As New dlgTipoImpresionAgrupacion
            If dlgTipoImpresionAgrupacion.ShowDialog = Windows.Forms.DialogResult.OK Then
                SoloTitulos = dlgTipoImpresionAgrupacion.rbResumenGrupos.Checked
            Else
                Exit Sub
            End If

        End If

        ' The summary copies what the tree currently shows: the text of its Referencia, Nombre,
        ' Vendido and Importe cells. It does not go back to the underlying data.
        If SoloTitulos Then
            dsListados.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Ventas (Albaranes) Resumido Por " & cbAgrupacion.Text & IIf(cbAgrupacion2.SelectedIndex > 0, " y Por " & cbAgrupacion2.Text, ""), cbAgrupacion.Text, "", "", "", "")
            For Each Nodo As AdvancedDataGridView.TreeGridNode In TreeGrid.Nodes
                ' With two groupings, one row is written per second-level node. The parent group's
                ' reference, or its name when the reference is blank, and its name go in the group
                ' columns. For example, group reference "" with name "Camisas" fills both group
                ' columns with "Camisas".
                If cbAgrupacion2.SelectedIndex > 0 Then
                    For Each Nodo2 As AdvancedDataGridView.TreeGridNode In Nodo.Nodes
                        dsListados.EstVentasPedidos.AddEstVentasPedidosRow(0, Nodo2.Cells(cReferencia2.Index).Value, Nodo2.Cells(cNombreArticulo2.Index).Value, "", "", IIf(Nodo.Cells(cReferencia2.Index).Value = "", Nodo.Cells(cNombreArticulo2.Index).Value, Nodo.Cells(cReferencia2.Index).Value), Nodo.Cells(cNombreArticulo2.Index).Value, "", "", "", "", "", "", 0, 0, Nodo2.Cells(cVendido.Index).Value, 0, 0, 0, Nodo2.Cells(cImporte.Index).Value, "", "")
                    Next
                Else
                    dsListados.EstVentasPedidos.AddEstVentasPedidosRow(0, Nodo.Cells(cReferencia2.Index).Value, Nodo.Cells(cNombreArticulo2.Index).Value, "", "", "", "", "", "", "", "", "", "", 0, 0, Nodo.Cells(cVendido.Index).Value, 0, 0, 0, Nodo.Cells(cImporte.Index).Value, "", "")
                End If
            Next

            ' Summary reports: the grouped layout with two groupings, and the STC plain layout
            ' with one. moduloSinTallaColor is not checked here.
            If cbAgrupacion2.SelectedIndex > 0 Then
                prptListado = New rptListadoVentasFacturasAgrupado
            Else
                prptListado = New rptListadoVentasFacturasSTC
            End If
        Else
            ' The second title argument is the first grouping's name, or "Artículo" when there is
            ' none. The third is the second grouping's name or blank.
            dsListados.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Ventas (Albaranes)", IIf(cbAgrupacion.SelectedIndex > 0, cbAgrupacion.Text, "Artículo"), IIf(cbAgrupacion2.SelectedIndex > 0, cbAgrupacion2.Text, ""), "", "", "")
            ' Going through DefaultView prints only the rows the view currently exposes, in its
            ' sort order. ImportRow copies each row into the report dataset's table.
            For Each dr As DataRowView In dtVentasPedidos.DefaultView
                dsListados.EstVentasPedidos.ImportRow(dr.Row)
            Next

            ' Escogemos el tipo de listado que tenemos que imprimir
            Select Case cbAgrupacion.SelectedIndex
                Case Is > 0

                    Select Case cbAgrupacion2.SelectedIndex
                        Case Is > 0
                            If moduloSinTallaColor Then
                                prptListado = New rptListadoVentasFacturasAgrupado2STC
                            Else
                                prptListado = New rptListadoVentasFacturasAgrupado2
                            End If

                        Case Else
                            If moduloSinTallaColor Then
                                prptListado = New rptListadoVentasFacturasAgrupadoSTC
                            Else
                                prptListado = New rptListadoVentasFacturasAgrupado
                            End If
                    End Select
                Case Else
                    If moduloSinTallaColor Then
                        prptListado = New rptListadoVentasFacturasSTC
                    Else
                        prptListado = New rptListadoVentasFacturas
                    End If
            End Select
        End If

        dlgImprimir = New dlgImprimir
        ' The report gets its data before it is handed to the viewer, so Refresh draws the filled
        ' report. Both objects are disposed once the preview dialog closes.
        prptListado.SetDataSource(dsListados)
        dlgImprimir.Impresora.ReportSource = prptListado
        dlgImprimir.Impresora.Refresh()
        dlgImprimir.ShowDialog()
        dlgImprimir.Dispose()
        prptListado.Dispose()
    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            pCliente.Visible = True
        Else
            pCliente.Visible = False
        End If
    End Sub

    Private Sub btnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaCliente.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Clientes
        dlgBuscador.ShowDialog()
        ' Unlike the other lookups, the client label shows the code itself in both Tag and Text.
        If IsNumeric(dlgBuscador.Codigo) Then
            lbNCliente.Tag = dlgBuscador.Codigo
            lbNCliente.Text = dlgBuscador.Codigo
            lbCliente.Text = dlgBuscador.Nombre
        End If
    End Sub

    Private Sub ckFechaLiquidación_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaLiquidación.CheckedChanged
        If ckFechaLiquidación.Checked Then
            PanelFecha.Visible = True
            ' Focus moves to the start date right after the panel becomes visible, so typing can
            ' begin at once.
            dtDesde.Focus()
        Else
            PanelFecha.Visible = False
        End If
    End Sub

    Private Sub btnBuscarArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos.Click
        Dim dlgBuscador As New dlgBuscadorArticulos

        dlgBuscador.Owner = Me
        dlgBuscador.ShowDialog()

        ' Only a confirmed choice is copied. CargarDatosArticulo then re-reads the article by its
        ' reference.
        If dlgBuscador.OK Then
            txtRefArticulo.Text = dlgBuscador.Referencia
            txtRefArticulo.Tag = dlgBuscador.Codigo
            CargarDatosArticulo()
        End If
    End Sub

    ''' <summary>
    ''' Resolves the typed reference against Articulos. On a match, Tag gets NArticulo and the text
    ''' takes the stored reference. When there is no match or the box is empty, Tag and the name are
    ''' cleared, so an empty Tag means no article was resolved.
    ''' </summary>
    Private Sub CargarDatosArticulo()
        Dim ds As New DataSet
        If txtRefArticulo.Text <> "" Then
            ' Quotes in the reference are doubled so the SQL literal stays well formed.
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", ds)


            If ds.Tables(0).Rows.Count > 0 Then
                txtRefArticulo.Tag = ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"),, "dd/MM/yy")
                txtRefArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"),, "dd/MM/yy")
                lbNomArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"),, "dd/MM/yy")
            Else
                lbNomArticulo.Text = ""
                txtRefArticulo.Tag = ""
            End If
        Else
            lbNomArticulo.Text = ""
            txtRefArticulo.Tag = ""
        End If
    End Sub

    Private Sub chRepresentante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
        If chRepresentante.Checked Then
            txtRepresentante.Visible = True
            btnBuscarRepresentante.Visible = True
            txtRepresentante.Focus()
        Else
            txtRepresentante.Visible = False
            btnBuscarRepresentante.Visible = False
        End If
    End Sub

    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Representantes
        dlgBuscador.ShowDialog()
        ' Only the representative's name is kept, in txtRepresentante. No code is stored.
        If dlgBuscador.Codigo <> "" Then
            txtRepresentante.Text = dlgBuscador.Nombre
        End If
    End Sub

    Private Sub ckSubfamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSubfamilia.CheckedChanged
        If ckSubfamilia.Checked Then
            PanelSubfamilia.Visible = True
        Else
            PanelSubfamilia.Visible = False
        End If
    End Sub

    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        Dim dlgBuscador As dlgBuscador

        ' CStr of an unset Tag gives "", so a subfamily search needs a family chosen first. Its
        ' code is passed as NFamilia to narrow the lookup.
        If CStr(lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
        Else
            dlgBuscador = New dlgBuscador

            dlgBuscador.Owner = Me
            dlgBuscador.NFamilia = lbRefFamilia.Tag
            dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
            dlgBuscador.ShowDialog()

            If IsNumeric(dlgBuscador.Codigo) Then
                lbRefSubfamilia.Tag = dlgBuscador.Codigo
                lbRefSubfamilia.Text = dlgBuscador.Referencia
                lbSubfamilia.Text = dlgBuscador.Nombre
            End If
        End If
    End Sub

    Private Sub cbPais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        ' Every change of country reloads the provinces, so the province list always matches the
        ' current country.
        CargarComboProvincias()
    End Sub

    Private Sub btnBuscarPais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPais.Click
        Dim dlgBuscador As New dlgBuscador

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Paises
        dlgBuscador.Cargar = True
        dlgBuscador.ShowDialog()

        If dlgBuscador.Codigo <> "" Then
            ' The explicit reload below also covers picking the country that is already selected,
            ' when no index change is raised.
            cbPais.SelectedValue = dlgBuscador.Codigo
            CargarComboProvincias()
        End If
    End Sub

    Private Sub btnBuscarProvincia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProvincia.Click
        Dim dlgBuscador As New dlgBuscador

        ' Only -1 (no country selected) is refused.
        If cbPais.SelectedIndex < 0 Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Provincias
        ' The lookup is limited to the current country's provinces. The chosen code then selects
        ' the matching entry in cbProvincia.
        dlgBuscador.NPais = cbPais.SelectedValue
        dlgBuscador.Cargar = True
        dlgBuscador.ShowDialog()

        If dlgBuscador.Codigo <> "" Then
            cbProvincia.SelectedValue = dlgBuscador.Codigo
        End If
    End Sub

    Private Sub ckPais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPais.CheckedChanged
        If ckPais.Checked Then
            PanelPais.Visible = True
        Else
            PanelPais.Visible = False
        End If
    End Sub

    Private Sub ckProvincia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckProvincia.CheckedChanged
        If ckProvincia.Checked Then
            PanelProvincia.Visible = True
        Else
            PanelProvincia.Visible = False
        End If
    End Sub

    Private Sub SeleccionarTodoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeleccionarTodoToolStripMenuItem.Click
        ' SelectAll is skipped on an empty tree.
        If TreeGrid.Nodes.Count > 0 Then TreeGrid.SelectAll()
    End Sub

    Private Sub CopiarSelecciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarSelecciónToolStripMenuItem.Click
        ' GetClipboardContent returns Nothing when no cells are selected, and the check keeps the
        ' clipboard unchanged in that case.
        Dim contenido As DataObject = TreeGrid.GetClipboardContent()
        If contenido IsNot Nothing Then Clipboard.SetDataObject(contenido)
    End Sub

    Private Sub chEstado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEstado.CheckedChanged
        If chEstado.Checked Then
            cbEstado.Visible = True
        Else
            cbEstado.Visible = False
        End If
    End Sub


    Private Sub cbAgrupacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAgrupacion.SelectedIndexChanged
        ' Index 0 means no grouping. The second-grouping panel is offered only once a first
        ' grouping is chosen.
        If cbAgrupacion.SelectedIndex > 0 Then
            PanelAgrupacion2.Visible = True
        Else
            PanelAgrupacion2.Visible = False
        End If
    End Sub

    Private Sub ckSerie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSerie.CheckedChanged
        ' The series combo is shown only while its checkbox is ticked.
        cbSerie.Visible = ckSerie.Checked
    End Sub
End Class
