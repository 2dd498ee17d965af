' Builds and prints a per-article sales and profit listing shown in a tree grid. GenerarNodoGrupo
' fills a group node with totals computed from that group's detail rows, recurses once to add
' second-level groups when asked, and ends with one leaf per article, filled by
' GenerarNodoArticulo. Checkbox handlers show or hide filter panels, and lookup dialogs put the
' chosen code in a label's Tag and the readable values in label text. btnImprimir_Click copies
' either the tree's group nodes or the rows of dtVentasPedidos into a DataSetImp and picks a
' report class from the grouping combos and moduloSinTallaColor. Ctrl+Alt+N cycles the shared tipo
' value and calls Filtrar again.
Partial Public Class frmListadoBeneficiosArt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills a leaf node one to one from twelve named fields of Row, so the row must carry every
    ''' one of those columns or the DataRow indexer throws ArgumentException; no value is computed
    ''' here.
    ''' </summary>
    Private Sub GenerarNodoArticulo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As DataRow)
        Nodo.Cells(cNombreArticulo2.Index).Value = ExtraeCampo(Row("Nombre"), "", "dd/MM/yy")
        Nodo.Cells(cReferencia2.Index).Value = ExtraeCampo(Row("Referencia"), "", "dd/MM/yy")
        Nodo.Cells(cColor2.Index).Value = ExtraeCampo(Row("Color"), "", "dd/MM/yy")
        Nodo.Cells(cTalla.Index).Value = ExtraeCampo(Row("Talla"), "", "dd/MM/yy")
        Nodo.Cells(cVendido.Index).Value = ExtraeCampo(Row("CantidadVendida"), "", "dd/MM/yy")
        Nodo.Cells(cPrecio.Index).Value = ExtraeCampo(Row("Precio"), "", "dd/MM/yy")
        Nodo.Cells(cImporte.Index).Value = ExtraeCampo(Row("ImporteVendido"), "", "dd/MM/yy")
        Nodo.Cells(cComprado.Index).Value = ExtraeCampo(Row("CantidadComprada"), "", "dd/MM/yy")
        Nodo.Cells(cPrecioCompra.Index).Value = ExtraeCampo(Row("PrecioCompra"), "", "dd/MM/yy")
        Nodo.Cells(cImporteCompra.Index).Value = ExtraeCampo(Row("ImporteCompra"), "", "dd/MM/yy")
        Nodo.Cells(cBeneficioE.Index).Value = ExtraeCampo(Row("BeneficioE"), "", "dd/MM/yy")
        Nodo.Cells(cBeneficioPorc.Index).Value = ExtraeCampo(Row("BeneficioPorc"), "", "dd/MM/yy")
    End Sub

    ''' <summary>
    ''' Row names the group and dtGrupo holds only that group's detail rows; totals come from
    ''' Compute over dtGrupo. With SegundaAgrupacion the rows are split by NGrupo2 and the method
    ''' calls itself with False, so the tree is at most two group levels deep above the article
    ''' leaves.
    ''' </summary>
    Private Sub GenerarNodoGrupo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As DataRow, ByVal dtGrupo As DataTable, ByVal SegundaAgrupacion As Boolean)
        Dim Grupos As DataTable
        Dim dvGrupos As DataView
        Dim NodoNuevo As AdvancedDataGridView.TreeGridNode
        Dim dvDatosNivel As DataView

        ' A top-level row may carry only a name, while the subgroup rows built below from ToTable
        ' carry code and name, so those always take the two-column branch.
        Dim Permitir2Niveles As Boolean = Row.Table.Columns.Count > 1
        If Permitir2Niveles Then
            Nodo.Cells(cNombreArticulo2.Index).Value = ExtraeCampo(Row(1), "< No Especificado >", "dd/MM/yy")
            ' The reference cell is left blank when the code and name match: a row ("ROJO","ROJO")
            ' shows "" but ("12","Rojo") shows "12".
            Nodo.Cells(cReferencia2.Index).Value = IIf(ExtraeCampo(Row(0), "", "dd/MM/yy") = ExtraeCampo(Row(1), "", "dd/MM/yy"), "", ExtraeCampo(Row(0), "", "dd/MM/yy"))
        Else
            Nodo.Cells(cNombreArticulo2.Index).Value = ExtraeCampo(Row(0), "< No Especificado >", "dd/MM/yy")
            Nodo.Cells(cReferencia2.Index).Value = ""
        End If

        Nodo.Cells(cColor2.Index).Value = ""
        Nodo.Cells(cTalla.Index).Value = ""
        ' Compute with an empty filter sums every row of dtGrupo; on an empty table SUM yields
        ' DBNull, and here 0 is passed as the second argument where article cells pass "".
        Nodo.Cells(cVendido.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(CantidadVendida)", ""), 0, "dd/MM/yy")
        Nodo.Cells(cPrecio.Index).Value = ""
        Nodo.Cells(cImporte.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(ImporteVendido)", ""), 0, "dd/MM/yy")
        Nodo.Cells(cComprado.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(CantidadComprada)", ""), 0, "dd/MM/yy")
        Nodo.Cells(cPrecioCompra.Index).Value = ""
        Nodo.Cells(cImporteCompra.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(ImporteCompra)", ""), 0, "dd/MM/yy")
        Nodo.Cells(cBeneficioE.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(BeneficioE)", ""), 0, "dd/MM/yy")
        ' The percentage is recomputed from the summed amounts because row percentages cannot be
        ' added: sold 150 and bought 100 gives 100*(150-100)/100 = "50.00". When the purchase
        ' total is 0 the cell shows 100 instead of dividing.
        Nodo.Cells(cBeneficioPorc.Index).Value = IIf(ExtraeCampo(dtGrupo.Compute("SUM(ImporteCompra)", ""), 0, "dd/MM/yy") <> 0, Format(100 * (ExtraeCampo(dtGrupo.Compute("SUM(ImporteVendido)", ""), 0, "dd/MM/yy") - ExtraeCampo(dtGrupo.Compute("SUM(ImporteCompra)", ""), 0, "dd/MM/yy")) / ExtraeCampo(dtGrupo.Compute("SUM(ImporteCompra)", ""), 0, "dd/MM/yy"), "0.00"), 100)

        ' Second level: each distinct NGrupo2 in this group becomes a child group node holding
        ' only its own rows.
        If SegundaAgrupacion Then
            Grupos = New DataTable

            dvDatosNivel = New DataView(dtGrupo)
            ' The first column's header is renamed to reflect the chosen grouping, for example
            ' "Familia / Artículo".
            cNombreArticulo2.HeaderText = cbAgrupacion.Text & " / Artículo"

            ' Una vista con la tabla anterior
            dvDatosNivel.Sort = "NGrupo2,Referencia,Color,Talla"

            dvGrupos = New DataView(dtGrupo)

            ' ToTable with True keeps one row per distinct (NGrupo2, NombreGrupo2) pair, giving
            ' the two-column rows that the recursive call reads as code and name.
            Grupos = dvDatosNivel.ToTable(True, "NGrupo2", "NombreGrupo2")

            ' Two shades tell the levels apart: LightBlue for a group that holds subgroups,
            ' LightSteelBlue for a group whose children are articles.
            Nodo.DefaultCellStyle.BackColor = Color.LightBlue

            For Each Fila As DataRow In Grupos.Rows
                ' The code is compared as text and single quotes are doubled so the filter
                ' expression stays valid, for example O'Neil becomes 'O''Neil'.
                dvGrupos.RowFilter = "NGrupo2='" & Replace(CStr(ExtraeCampo(Fila(0), "", "dd/MM/yy")), "'", "''") & "'"
                NodoNuevo = Nodo.Nodes.Add(ExtraeCampo(Fila(1), "", "dd/MM/yy"))
                ' ToTable copies only the rows passing the current filter, so the filter can be
                ' changed on the next pass; False stops the recursion at this level.
                GenerarNodoGrupo(NodoNuevo, Fila, dvGrupos.ToTable, False)
            Next

        Else
            Nodo.DefaultCellStyle.BackColor = Color.LightSteelBlue
            ' Every detail row becomes its own leaf with no further merging, so repeated articles
            ' in dtGrupo show as separate lines.
            For Each Fila As DataRow In dtGrupo.Rows

                NodoNuevo = Nodo.Nodes.Add(ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy"))
                GenerarNodoArticulo(NodoNuevo, Fila)
            Next

        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub


    Private Sub frmListadoBeneficiosArt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Each press cycles tipo 0 to 1 to 2 and back to 0, marks the title with one quote, two
        ' quotes or none so the current mode is visible, and then reruns Filtrar so the grid
        ' reflects the new mode.
        If e.Control And e.Alt And e.KeyCode = Keys.N Then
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
            Filtrar()
        End If

    End Sub


    Private Sub frmListadoBeneficiosArt_PaddingChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.PaddingChanged

    End Sub


    Private Sub frmListadoBeneficiosArt_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, so the control box stays hidden whatever size the window is set
        ' to.
        Me.ControlBox = False
    End Sub

    Private Sub ckCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        If ckCategoria.Checked Then
            PanelCategoria.Visible = True
        Else
            PanelCategoria.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shared lookup pattern: a modal dialog of the given kind; only a numeric Codigo is accepted,
    ''' so a cancelled or empty pick leaves the previous selection in place. The code goes in the
    ''' Tag and the reference and name in the labels.
    ''' </summary>
    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        Dim formu As dlgBuscador
        formu = New dlgBuscador
        formu.Owner = Me
        formu.TipoBuscador = dlgBuscador.Buscadores.Categorias
        formu.ShowDialog()
        If IsNumeric(formu.Codigo) Then
            lbRefCategoria.Tag = formu.Codigo
            lbRefCategoria.Text = formu.Referencia
            lbCategoria.Text = formu.Nombre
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
    ''' Same lookup pattern as the category search, over families.
    ''' </summary>
    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim formu As dlgBuscador
        formu = New dlgBuscador
        formu.Owner = Me
        formu.TipoBuscador = dlgBuscador.Buscadores.Familias
        formu.ShowDialog()
        If IsNumeric(formu.Codigo) Then
            lbRefFamilia.Tag = formu.Codigo
            lbRefFamilia.Text = formu.Referencia
            lbFamilia.Text = formu.Nombre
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
    ''' Same lookup pattern, over brands.
    ''' </summary>
    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim formu As dlgBuscador
        formu = New dlgBuscador
        formu.Owner = Me
        formu.TipoBuscador = dlgBuscador.Buscadores.Marcas
        formu.ShowDialog()
        If IsNumeric(formu.Codigo) Then
            lbRefMarca.Tag = formu.Codigo
            lbRefMarca.Text = formu.Referencia
            lbMarca.Text = formu.Nombre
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
    ''' Same lookup pattern, over qualities.
    ''' </summary>
    Private Sub btnBuscarCalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
        Dim formu As dlgBuscador
        formu = New dlgBuscador
        formu.Owner = Me
        formu.TipoBuscador = dlgBuscador.Buscadores.Calidades
        formu.ShowDialog()
        If IsNumeric(formu.Codigo) Then
            lbRefCalidad.Tag = formu.Codigo
            lbRefCalidad.Text = formu.Referencia
            lbCalidad.Text = formu.Nombre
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
    ''' Same lookup pattern, over seasons.
    ''' </summary>
    Private Sub btnBuscarTemporada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
        Dim formu As dlgBuscador
        formu = New dlgBuscador
        formu.Owner = Me
        formu.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        formu.ShowDialog()
        If IsNumeric(formu.Codigo) Then
            lbRefTemporada.Tag = formu.Codigo
            lbRefTemporada.Text = formu.Referencia
            lbTemporada.Text = formu.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Sets both grouping combos to their first entry and loads countries before any filter is
    ''' applied.
    ''' </summary>
    Private Sub frmListadoBeneficiosArt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbAgrupacion.SelectedIndex = 0
        cbAgrupacion2.SelectedIndex = 0
        CargarComboPaises()

        ' Builds the first day of the current month as text, for month 3 "1/3/" plus the year,
        ' which is read as day 1 only under a day-first culture.
        dtDesde.Value = "1/" & Now.Month & "/" & Now.Year
        cbTipoCoste.SelectedIndex = 0
        ' When moduloSinTallaColor is set the size and colour columns are hidden, matching the STC
        ' reports chosen when printing.
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Loads only the provinces of the country selected in cbPais, escaping quotes in its code, and
    ''' selects the first one when the list is not empty.
    ''' </summary>
    Private Sub CargarComboProvincias()
        Dim dt As DataTable

        dt = New DataTable

        ' The -1 third argument is passed here and when loading countries, but not in
        ' CargarDatosArticulo.
        ConsultaSQL("SELECT Nombre, Codigo FROM Provincias WHERE NPais='" & Replace(CStr(ExtraeCampo(cbPais.SelectedValue, "", "dd/MM/yy")), "'", "''") & "' ORDER BY Nombre", dt, -1)
        cbProvincia.ValueMember = "Codigo"
        cbProvincia.DisplayMember = "Nombre"
        cbProvincia.DataSource = dt
        If cbProvincia.Items.Count > 0 Then cbProvincia.SelectedIndex = 0

    End Sub


    Private Sub CargarComboPaises()
        Dim dt As DataTable

        dt = New DataTable

        ConsultaSQL("SELECT Nombre, Codigo FROM Paises ORDER BY Nombre", dt, -1)
        cbPais.ValueMember = "Codigo"
        cbPais.DisplayMember = "Nombre"
        cbPais.DataSource = dt
        If cbPais.SelectedIndex > 0 Then cbPais.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Fills a DataSetImp from either the tree grid, for a summary, or dtVentasPedidos, for detail;
    ''' binds it to a report chosen from the grouping combos and moduloSinTallaColor; then shows it
    ''' in the print dialog.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim DatosImp As New DataSetImp

        Dim Impresora As dlgImprimir
        Dim rptImp As Object
        Dim ResumirGrupos As Boolean = False

        ' The summary or detail question is asked only when a grouping is chosen; cancelling that
        ' dialog aborts printing.
        If cbAgrupacion.SelectedIndex > 0 Then
            Dim dlgTipoAgrupacion As New dlgTipoImpresionAgrupacion
            If dlgTipoAgrupacion.ShowDialog = Windows.Forms.DialogResult.OK Then
                ResumirGrupos = dlgTipoAgrupacion.rbResumenGrupos.Checked
            Else
                Exit Sub
            End If
        End If

        If ResumirGrupos Then
            DatosImp.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Ventas (Facturas) Resumido Por " + cbAgrupacion.Text & IIf(cbAgrupacion2.SelectedIndex > 0, " y por " + cbAgrupacion2.Text, ""), cbAgrupacion.Text, "", "", "", "")
            ' Summary rows are read back from the tree grid. With a second grouping there is one
            ' row per subgroup, keyed by the parent's reference or its name when the reference is
            ' empty; otherwise one row per top-level group. Only units sold and sales amount are
            ' carried.
            For Each Nodo As AdvancedDataGridView.TreeGridNode In TreeGrid.Nodes
                If cbAgrupacion2.SelectedIndex > 0 Then
                    For Each NodoHijo As AdvancedDataGridView.TreeGridNode In Nodo.Nodes
                        DatosImp.EstVentasPedidos.AddEstVentasPedidosRow(0, NodoHijo.Cells(cReferencia2.Index).Value, NodoHijo.Cells(cNombreArticulo2.Index).Value, "", "", IIf(Nodo.Cells(cReferencia2.Index).Value = "", Nodo.Cells(cNombreArticulo2.Index).Value, Nodo.Cells(cReferencia2.Index).Value), Nodo.Cells(cNombreArticulo2.Index).Value, "", "", "", "", "", "", 0, 0, NodoHijo.Cells(cVendido.Index).Value, 0, 0, 0, NodoHijo.Cells(cImporte.Index).Value, "", "")
                    Next
                Else
                    DatosImp.EstVentasPedidos.AddEstVentasPedidosRow(0, Nodo.Cells(cReferencia2.Index).Value, Nodo.Cells(cNombreArticulo2.Index).Value, "", "", "", "", "", "", "", "", "", "", 0, 0, Nodo.Cells(cVendido.Index).Value, 0, 0, 0, Nodo.Cells(cImporte.Index).Value, "", "")
                End If
            Next

            If cbAgrupacion2.SelectedIndex > 0 Then
                rptImp = New rptListadoVentasFacturasAgrupado
            Else
                rptImp = New rptListadoVentasFacturasSTC
            End If
        Else
            ' Detail rows come from DefaultView, so whatever sort and filter that view has decide
            ' which rows are printed and in what order.
            DatosImp.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Ventas (Facturas)", IIf(cbAgrupacion.SelectedIndex > 0, cbAgrupacion.Text, "Artículo"), "", "", "", "")

            For Each Fila As DataRowView In dtVentasPedidos.DefaultView
                DatosImp.EstVentasPedidos.ImportRow(Fila.Row)
            Next

            ' Report choice: a second grouping gives the Agrupado2 reports, one grouping gives
            ' Agrupado, none gives the plain listing, each as its STC variant when
            ' moduloSinTallaColor is set.
            Select Case cbAgrupacion.SelectedIndex
                Case Is > 0
                    If moduloSinTallaColor Then
                        rptImp = New rptListadoVentasFacturasAgrupadoSTC
                    Else
                        rptImp = New rptListadoVentasFacturasAgrupado
                    End If

                    Select Case cbAgrupacion2.SelectedIndex
                        Case Is > 0
                            If moduloSinTallaColor Then
                                rptImp = New rptListadoVentasFacturasAgrupado2STC
                            Else
                                rptImp = New rptListadoVentasFacturasAgrupado2
                            End If

                        Case Else
                            If moduloSinTallaColor Then
                                rptImp = New rptListadoVentasFacturasAgrupadoSTC
                            Else
                                rptImp = New rptListadoVentasFacturasAgrupado
                            End If
                    End Select

                Case Else
                    If moduloSinTallaColor Then
                        rptImp = New rptListadoVentasFacturasSTC
                    Else
                        rptImp = New rptListadoVentasFacturas
                    End If
            End Select
        End If


        ' The data source is set before the report is handed to the viewer; both the dialog and
        ' the report are disposed once the modal dialog closes.
        Impresora = New dlgImprimir
        rptImp.SetDataSource(DatosImp)
        Impresora.Impresora.ReportSource = rptImp
        Impresora.Impresora.Refresh()
        Impresora.ShowDialog()
        Impresora.Dispose()
        rptImp.Dispose()
    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            pCliente.Visible = True
        Else
            pCliente.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same lookup pattern as the other searches, but the client's number is shown as its reference
    ''' text.
    ''' </summary>
    Private Sub btnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaCliente.Click
        Dim formu As dlgBuscador
        formu = New dlgBuscador
        formu.Owner = Me
        formu.TipoBuscador = dlgBuscador.Buscadores.Clientes
        formu.ShowDialog()
        If IsNumeric(formu.Codigo) Then
            lbNCliente.Tag = formu.Codigo
            lbNCliente.Text = formu.Codigo
            lbCliente.Text = formu.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Moves focus to the start date as the panel opens, so a date can be typed at once.
    ''' </summary>
    Private Sub ckFechaLiquidación_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaLiquidación.CheckedChanged
        If ckFechaLiquidación.Checked Then
            PanelFecha.Visible = True
            dtDesde.Focus()
        Else
            PanelFecha.Visible = False
        End If
    End Sub

    Private Sub btnBuscarArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos.Click
        Dim formu As dlgBuscadorArticulos
        formu = New dlgBuscadorArticulos

        formu.Owner = Me
        formu.ShowDialog()
        ' This dialog reports success through OK rather than a numeric code; the article is then
        ' read again by reference so the Tag and the name label match the stored record.
        If formu.OK Then
            txtRefArticulo.Text = formu.Referencia
            txtRefArticulo.Tag = formu.Codigo
            CargarDatosArticulo()
        End If
    End Sub

    ''' <summary>
    ''' Looks the article up by exact reference. When found, Tag gets NArticulo and the text and
    ''' name are rewritten from the record; when not found or the box is empty, the name and Tag are
    ''' cleared but the typed text is kept.
    ''' </summary>
    Private Sub CargarDatosArticulo()
        Dim ds As New DataSet

        If txtRefArticulo.Text <> "" Then
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                txtRefArticulo.Tag = ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"), "", "dd/MM/yy")
                txtRefArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
                lbNomArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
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

    ''' <summary>
    ''' Only the representative's name is placed in the text box; no code is kept from this dialog.
    ''' </summary>
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click

        Dim formu As dlgBuscador
        formu = New dlgBuscador
        formu.Owner = Me
        formu.TipoBuscador = dlgBuscador.Buscadores.Representantes
        formu.ShowDialog()
        If formu.Codigo <> "" Then
            txtRepresentante.Text = formu.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Only shows or hides the subfamily panel; it has no lookup button handler like the other
    ''' filters.
    ''' </summary>
    Private Sub ckSubfamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSubfamilia.CheckedChanged
        If ckSubfamilia.Checked Then
            PanelSubfamilia.Visible = True
        Else
            PanelSubfamilia.Visible = False
        End If
    End Sub

End Class
