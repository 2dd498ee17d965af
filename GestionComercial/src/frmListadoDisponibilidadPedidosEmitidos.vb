''' <summary>
''' Lists issued sales orders with their total, served, pending and available amounts, and shows
''' them in a tree grid either flat or grouped by client or by representative. The rows can be
''' filtered by article, article classifications, client, order and delivery dates, representative
''' and order number. Each check box reveals its filter panel, and the lookup dialogs fill the
''' controls and the five classification tables that Filtrar later reads. Filtrar rebuilds the SQL
''' fragments and the printable Condiciones text, loads dtPedidos through clsPedidoSalida, then
''' builds the tree with GenerarNodoGrupo and GenerarNodoElemento and fills the grand totals.
''' btnImprimir reuses dtPedidos, Condiciones and the grid nodes from the last Filtrar run, so a
''' printout reflects that run rather than the current state of the filter controls.
''' </summary>
Public Class frmListadoDisponibilidadPedidosEmitidos

    ''' <summary>
    ''' Enter on an empty reference box opens the article finder. Enter with text looks that
    ''' reference up directly through CargarDatosArticulo. Other keys are ignored here.
    ''' </summary>
    Private Sub txtRefArticulo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If txtRefArticulo.Text = "" Then
                Dim dlgBuscador As New dlgBuscadorArticulos
                dlgBuscador.Owner = Me
                dlgBuscador.ShowDialog()
                ' Reference and code are copied only when the selection was accepted. The dialog
                ' is disposed in both cases.
                If dlgBuscador.OK Then
                    txtRefArticulo.Text = dlgBuscador.Referencia
                    txtRefArticulo.Tag = dlgBuscador.Codigo
                    CargarDatosArticulo()
                End If
                dlgBuscador.Dispose()
            Else
                CargarDatosArticulo()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Holds the result of the last Filtrar run. btnImprimir reads it, so it stays empty until the
    ''' first filter is applied.
    ''' </summary>
    Private dtPedidos As New DataTable
    ''' <summary>
    ''' Readable summary of the active filters, one per line. Each Filtrar run rebuilds it, and it
    ''' is passed to the report header when printing.
    ''' </summary>
    Private Condiciones As String = ""
    Private Sub txtRefArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged
        FormatoTextBox(sender, CampoExt.Referencia)
        ' An emptied box also clears Tag, so no article code from an earlier lookup is left
        ' behind.
        If txtRefArticulo.Text = "" Then
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Hiding the panel does not clear the reference. Filtrar ignores the reference while this box
    ''' is unchecked because it tests ckArticulo itself.
    ''' </summary>
    Private Sub ckArticulo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckArticulo.CheckedChanged
        If ckArticulo.Checked Then
            PanelArticulo.Visible = True
            txtRefArticulo.Focus()
        Else
            PanelArticulo.Visible = False
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub
    ''' <summary>
    ''' Builds two kinds of SQL fragments and, in parallel, the Condiciones text. Article conditions
    ''' collect in FiltroArticulo and order conditions are joined into Criterio. Every fragment
    ''' starts with " AND ", so the fragments can be concatenated in any order, and an unused filter
    ''' contributes an empty string.
    ''' </summary>
    Private Sub Filtrar()
        Dim FiltroArticulo As Object = ""
        Dim FiltroCliente As Object = ""
        Dim FiltroRepresentante As Object = ""
        Dim FiltroNPedido As Object = ""
        Dim FiltroImporteDisponible As String = ""
        Dim FiltroFechaPedido As Object = ""
        Dim FiltroFechaEntrega As Object = ""

        Condiciones = ""
        ' The wait label is shown and DoEvents lets it paint before the query blocks the UI
        ' thread. It is hidden again at the end of the method.
        lbEspera.Visible = True
        Application.DoEvents()

        If ckArticulo.Checked Then
            ' With a blank reference this adds only a line break to Condiciones and no SQL
            ' condition.
            Condiciones = Condiciones & IIf(txtRefArticulo.Text <> "", "Artículo: " & txtRefArticulo.Text & " - " & lbNomArticulo.Text, "") & vbCrLf
            ' LIKE without wildcards behaves as an exact match unless the user types % or _ in the
            ' box. Single quotes are doubled so the text stays inside the SQL literal.
            FiltroArticulo = FiltroArticulo & IIf(txtRefArticulo.Text <> "", " AND Articulos.Referencia like '" & Replace(txtRefArticulo.Text, "'", "''") & "'", "")
        End If

        ' Each classification filter applies only when its box is checked and at least one element
        ' was chosen. Because of that check, CargarCodigoElementosFiltro never puts its <NINGUNO>
        ' text into the IN list here. Two chosen codes 3 and 7 produce IN ('3', '7').
        If ckCategoria.Checked And dtFiltroCategorias.Count > 0 Then
            Condiciones += "Categorias: " & CargarReferenciaElementosFiltro(dtFiltroCategorias) & vbCrLf
            FiltroArticulo = FiltroArticulo & " AND Articulos.NCategoria IN (" & CargarCodigoElementosFiltro(dtFiltroCategorias) & ")"
        End If
        If ckFamilia.Checked And dtFiltroFamilias.Count > 0 Then
            Condiciones += "Familias: " & CargarReferenciaElementosFiltro(dtFiltroFamilias) & vbCrLf
            FiltroArticulo = FiltroArticulo & " AND Articulos.NFamilia IN (" & CargarCodigoElementosFiltro(dtFiltroFamilias) & ")"
        End If
        If ckMarca.Checked And dtFiltroMarcas.Count > 0 Then
            Condiciones += "Marca: " & CargarReferenciaElementosFiltro(dtFiltroMarcas) & vbCrLf
            FiltroArticulo = FiltroArticulo & " AND Articulos.NMarca IN (" & CargarCodigoElementosFiltro(dtFiltroMarcas) & ")"
        End If
        If ckCalidad.Checked And dtFiltroCalidades.Count > 0 Then
            Condiciones += "Calidad: " & CargarReferenciaElementosFiltro(dtFiltroCalidades) & vbCrLf
            FiltroArticulo = FiltroArticulo & " AND Articulos.NCalidad IN (" & CargarCodigoElementosFiltro(dtFiltroCalidades) & ")"
        End If
        If ckTemporada.Checked And dtFiltroTemporadas.Count > 0 Then
            Condiciones += "Temporada: " & CargarReferenciaElementosFiltro(dtFiltroTemporadas) & vbCrLf
            FiltroArticulo = FiltroArticulo & " AND Articulos.NTemporada IN (" & CargarCodigoElementosFiltro(dtFiltroTemporadas) & ")"
        End If
        If chCliente.Checked Then
            Condiciones = Condiciones & IIf(lbNCliente.Text <> "", "Cliente: " & lbNCliente.Text & " - " & lbCliente.Text, "") & vbCrLf
            ' The SQL uses the client code kept in lbNCliente.Tag, while the label texts only feed
            ' the printed conditions.
            FiltroCliente = IIf(lbNCliente.Text <> "", " AND Pedidos.NCliente='" & CStr(lbNCliente.Tag) & "'", "")
        End If
        If ckFechaPedido.Checked Then
            Condiciones += "Fecha del pedido entre " & Format(dtDesdePedido.Value, "dd/MM/yyyy") & " y " & Format(dtHastaPedido.Value, "dd/MM/yyyy") & vbCrLf
            ' The upper bound gets 23:59:59 appended so that orders placed during the last
            ' selected day are included. The lower bound carries no time, which means the start of
            ' that day.
            FiltroFechaPedido = " AND Pedidos.FechaPedido BETWEEN '" & Format(dtDesdePedido.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaPedido.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If
        If ckFechaEntrega.Checked Then
            Condiciones += "Fecha de entrega entre " & Format(dtDesdeEntrega.Value, "dd/MM/yyyy") & " y " & Format(dtHastaEntrega.Value, "dd/MM/yyyy") & vbCrLf
            FiltroFechaEntrega = " AND Pedidos.FechaEntrega BETWEEN '" & Format(dtDesdeEntrega.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaEntrega.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If
        If chRepresentante.Checked Then
            Condiciones += "Representante: " & txtRepresentante.Text & vbCrLf
            ' The CI_AI collation makes the comparison case- and accent-insensitive. The
            ' surrounding % signs turn it into a substring search, so part of a name is enough to
            ' match.
            FiltroRepresentante = FiltroRepresentante & String.Concat(" AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtRepresentante.Text, "'", "''"), "%'")
        End If

        ' The order-number and available-amount filters add nothing to Condiciones, so the printed
        ' header does not list them.
        If ckNPedido.Checked Then
            FiltroNPedido = " AND Pedidos.NPedido LIKE '%" & Replace(txtNPedido.Text, "'", "''") & "%'"
        End If


        If ckPedidosImpDisponible.Checked Then
            ' Keeps only orders whose available amount is not zero.
            FiltroImporteDisponible = " AND TCantPedidos.ImporteDisponible <> '0'"
        End If

        ' These two base conditions are always applied. Archived orders are excluded, with a null
        ' Archivado counted as not archived, and orders whose total quantity is null or zero are
        ' dropped.
        Dim Criterio As String = "AND ISNULL(Pedidos.Archivado,'0')='0'AND ISNULL(TCantPedidos.CantidadTotal,0) <> 0" & FiltroCliente & FiltroNPedido _
                        & FiltroFechaPedido & FiltroFechaEntrega & FiltroRepresentante & FiltroImporteDisponible

        ' Article conditions travel in their own argument, separate from the order criteria in
        ' Criterio.
        dtPedidos = clsPedidoSalida.CargarTablaPedidos(Criterio, False, FiltroArticulo, 400, True)

        Dim dt As New DataTable
        Dim dv As New DataView(dtPedidos)

        ' The tree is rebuilt from scratch on every run, so nodes from a previous filter never
        ' remain.
        TreeGrid.Nodes.Clear()
        ' Index 0 is the ungrouped view that Load selects. Subtracting one maps entry 1 to
        ' grouping by client and entry 2 to grouping by representative.
        If cbAgrupacion.SelectedIndex > 0 Then
            Select Case cbAgrupacion.SelectedIndex - 1
                Case 0
                    dv.Sort = "Cliente, NPedido"
                    ' ToTable with distinct set to True keeps one row per code-and-name pair, in
                    ' the view's sort order, so groups appear sorted by client name.
                    dt = dv.ToTable(True, "NCliente", "Cliente")
                    cNPedido.HeaderText = "Cliente / Nº Pedido"
                    ' This is a separate, unsorted view over the same rows, re-filtered for each
                    ' group, so the child orders keep the order they have in dtPedidos.
                    Dim dvClientes As New DataView(dtPedidos)
                    For Each drc As DataRow In dt.Rows
                        ' Matching on both code and name keeps apart two clients that share a
                        ' name. Quotes are doubled so the RowFilter expression stays valid.
                        dvClientes.RowFilter = "NCliente='" & Replace(CStr(ExtraeCampo(drc("NCliente"))), "'", "''") & "' AND Cliente='" & Replace(CStr(ExtraeCampo(drc("Cliente"))), "'", "''") & "'"
                        Dim RowNodeCliente As AdvancedDataGridView.TreeGridNode = Me.TreeGrid.Nodes.Add(CStr(ExtraeCampo(drc("Cliente"))))
                        GenerarNodoGrupo(RowNodeCliente, drc, dvClientes.ToTable, "Cliente")
                    Next

                Case 1
                    dv.Sort = "Representante, NPedido"
                    dt = dv.ToTable(True, "NRepresentante", "Representante")
                    cNPedido.HeaderText = "Representante / Nº Pedido"
                    Dim dvRepresentantes As New DataView(dtPedidos)
                    For Each drc As DataRow In dt.Rows
                        dvRepresentantes.RowFilter = "NRepresentante='" & Replace(CStr(ExtraeCampo(drc("NRepresentante"))), "'", "''") & "' AND Representante='" & Replace(CStr(ExtraeCampo(drc("Representante"))), "'", "''") & "'"
                        Dim RowNodeRepresentante As AdvancedDataGridView.TreeGridNode = Me.TreeGrid.Nodes.Add(CStr(ExtraeCampo(drc("Representante"))))
                        GenerarNodoGrupo(RowNodeRepresentante, drc, dvRepresentantes.ToTable, "Representante")
                    Next
            End Select
        Else
            cNPedido.HeaderText = "Nº Pedido"
            ' Without grouping, every loaded order becomes a top-level node.
            For Each drc As DataRow In dtPedidos.Rows
                Dim RowNodeElemento As AdvancedDataGridView.TreeGridNode = Me.TreeGrid.Nodes.Add(ExtraeCampo(drc("NPedido")))
                GenerarNodoElemento(RowNodeElemento, drc)
            Next
        End If
        ' The grand totals cover all loaded rows regardless of grouping. Compute returns DBNull
        ' when dtPedidos has no rows, which is why a 0 is passed alongside. The pattern shows
        ' 1234.5 as 1,234.50 under a culture that uses comma grouping and a dot for decimals.
        lbTotalImporte.Text = CDec(ExtraeCampo(dtPedidos.Compute("SUM(ImporteTotalArticulos)", ""), 0, "dd/MM/yy")).ToString("#,###,##0.00")
        lbTotalImportePendiente.Text = CDec(ExtraeCampo(dtPedidos.Compute("SUM(ImportePendiente)", ""), 0, "dd/MM/yy")).ToString("#,###,##0.00")
        lbTotalImporteDisponible.Text = CDec(ExtraeCampo(dtPedidos.Compute("SUM(ImporteDisponible)", ""), 0, "dd/MM/yy")).ToString("#,###,##0.00")


        lbEspera.Visible = False
    End Sub
    ''' <summary>
    ''' Fills one order row's cells from a dtPedidos row. The amounts are stored as formatted
    ''' strings rather than numbers, so anything that reads the cells back, such as the summary
    ''' print, receives text.
    ''' </summary>
    Private Sub GenerarNodoElemento(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As DataRow)
        Nodo.Cells(cNPedido.Index).Value = ExtraeCampo(Row("NPedido"))
        Nodo.Cells(cNCliente.Index).Value = ExtraeCampo(Row("NCliente"))
        Nodo.Cells(cNombreCliente.Index).Value = ExtraeCampo(Row("Cliente"))
        Nodo.Cells(cNRepresentante.Index).Value = ExtraeCampo(Row("NRepresentante"))
        Nodo.Cells(cNombreRepresentante.Index).Value = ExtraeCampo(Row("Representante"))
        Nodo.Cells(cFechaPedido.Index).Value = ExtraeCampo(Row("FechaPedido"))
        Nodo.Cells(cFechaEntrega.Index).Value = ExtraeCampo(Row("FechaEntrega"))
        Nodo.Cells(cEstado.Index).Value = ExtraeCampo(Row("Estado"))
        Nodo.Cells(cImporteTotal.Index).Value = ExtraeCampo(Row("ImporteTotalArticulos"), 0, "dd/MM/yy").ToString("#,###,##0.00")
        Nodo.Cells(cImporteServido.Index).Value = ExtraeCampo(Row("ImporteServido"), 0, "dd/MM/yy").ToString("#,###,##0.00")
        Nodo.Cells(cImportePendiente.Index).Value = ExtraeCampo(Row("ImportePendiente"), 0, "dd/MM/yy").ToString("#,###,##0.00")
        Nodo.Cells(cImporteDisponible.Index).Value = ExtraeCampo(Row("ImporteDisponible"), 0, "dd/MM/yy").ToString("#,###,##0.00")
        ' The row colour and the available-amount cell colour come from ARGB integers in the data,
        ' with white's ARGB value passed as the default.
        Nodo.DefaultCellStyle.BackColor = Color.FromArgb(ExtraeCampo(Row("ColorFila"), Color.White.ToArgb, "dd/MM/yy"))
        Nodo.Cells(cImporteDisponible.Index).Style.BackColor = Color.FromArgb(ExtraeCampo(Row("ColorEstadoDisponibilidad"), Color.White.ToArgb, "dd/MM/yy"))

    End Sub
    ''' <summary>
    ''' Turns a group node into a subtotal row. The descriptive cells are blanked, and the four
    ''' amounts are summed over dtGrupo only. Each order of the group is then added beneath it as a
    ''' child node labelled with the CampoTextoNodo column.
    ''' </summary>
    Private Sub GenerarNodoGrupo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As DataRow, dtGrupo As DataTable, CampoTextoNodo As String)
        Nodo.Cells(cNCliente.Index).Value = ""
        Nodo.Cells(cNombreCliente.Index).Value = ""
        Nodo.Cells(cNRepresentante.Index).Value = ""
        Nodo.Cells(cNombreRepresentante.Index).Value = ""
        Nodo.Cells(cFechaPedido.Index).Value = ""
        Nodo.Cells(cFechaEntrega.Index).Value = ""
        Nodo.Cells(cEstado.Index).Value = ""
        Nodo.Cells(cImporteTotal.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(ImporteTotalArticulos)", ""), 0, "dd/MM/yy").ToString("#,###,##0.00")
        Nodo.Cells(cImporteServido.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(ImporteServido)", ""), 0, "dd/MM/yy").ToString("#,###,##0.00")
        Nodo.Cells(cImportePendiente.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(ImportePendiente)", ""), 0, "dd/MM/yy").ToString("#,###,##0.00")
        Nodo.Cells(cImporteDisponible.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(ImporteDisponible)", ""), 0, "dd/MM/yy").ToString("#,###,##0.00")

        ' The fixed background tells subtotal rows apart from order rows, which take their colour
        ' from ColorFila.
        Nodo.DefaultCellStyle.BackColor = Color.LightSteelBlue
        For Each drc As DataRow In dtGrupo.Rows
            Dim RowNodeElemento As AdvancedDataGridView.TreeGridNode = Nodo.Nodes.Add(ExtraeCampo(drc(CampoTextoNodo)))
            GenerarNodoElemento(RowNodeElemento, drc)
        Next
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListadoDisponibilidadPedidosEmitidos_PaddingChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PaddingChanged

    End Sub

    Private Sub frmListadoDisponibilidadPedidosEmitidos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ControlBox = False
    End Sub

    Private Sub ckCategoria_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        If ckCategoria.Checked Then
            PanelCategoria.Visible = True
        Else
            PanelCategoria.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Holds the chosen categories. The selection persists across Filtrar runs and dialog openings
    ''' until the user changes it. Families, brands, qualities and seasons below each keep their own
    ''' table in the same way.
    ''' </summary>
    Private dtFiltroCategorias As New dsAplicacion.ElementosDataTable
    ''' <summary>
    ''' The dialog is given this form's table. OK commits the edits with AcceptChanges. Any other
    ''' result calls RejectChanges, which restores the table to its last accepted state, so a
    ''' cancelled dialog keeps the previous selection.
    ''' </summary>
    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        Dim dlg As New dlgFiltroMultiple
        dlg.dtElementos = dtFiltroCategorias
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Categorias

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            dtFiltroCategorias.AcceptChanges()
            ' The label shows the chosen references joined by semicolons, or <NINGUNO> when
            ' nothing is selected.
            lbCategoria.Text = CargarReferenciaElementosFiltro(dtFiltroCategorias)
        Else
            dtFiltroCategorias.RejectChanges()
        End If
    End Sub

    Private dtFiltroFamilias As New dsAplicacion.ElementosDataTable
    Private Sub ckFamilia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
    End Sub

    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim dlg As New dlgFiltroMultiple
        dlg.dtElementos = dtFiltroFamilias
        dlg.Owner = Me
        ' The window title is built from the name of the enum member.
        dlg.Text = dlgBuscador.Buscadores.Familias.ToString & " a Filtrar"

        dlg.TipoBuscador = dlgBuscador.Buscadores.Familias

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            dtFiltroFamilias.AcceptChanges()
            ' Same commit-or-rollback handling as the category dialog, applied to the family
            ' table.
            lbFamilia.Text = CargarReferenciaElementosFiltro(dtFiltroFamilias)
        Else
            dtFiltroFamilias.RejectChanges()
        End If
    End Sub

    Private dtFiltroMarcas As New dsAplicacion.ElementosDataTable
    Private Sub ckMarca_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        If ckMarca.Checked Then
            PanelMarca.Visible = True
        Else
            PanelMarca.Visible = False
        End If
    End Sub

    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim dlg As New dlgFiltroMultiple
        dlg.dtElementos = dtFiltroMarcas
        dlg.Owner = Me
        dlg.Text = dlgBuscador.Buscadores.Marcas.ToString & " a Filtrar"
        dlg.TipoBuscador = dlgBuscador.Buscadores.Marcas

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            dtFiltroMarcas.AcceptChanges()
            lbMarca.Text = CargarReferenciaElementosFiltro(dtFiltroMarcas)
        Else
            dtFiltroMarcas.RejectChanges()
        End If
    End Sub
    Private dtFiltroCalidades As New dsAplicacion.ElementosDataTable
    Private Sub ckCalidad_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCalidad.CheckedChanged
        If ckCalidad.Checked Then
            PanelCalidad.Visible = True
        Else
            PanelCalidad.Visible = False
        End If
    End Sub

    Private Sub btnBuscarCalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
        Dim dlg As New dlgFiltroMultiple
        dlg.dtElementos = dtFiltroCalidades
        dlg.Owner = Me
        dlg.Text = dlgBuscador.Buscadores.Calidades.ToString & " a Filtrar"
        dlg.TipoBuscador = dlgBuscador.Buscadores.Calidades

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            dtFiltroCalidades.AcceptChanges()
            lbCalidad.Text = CargarReferenciaElementosFiltro(dtFiltroCalidades)
        Else
            dtFiltroCalidades.RejectChanges()
        End If
    End Sub
    Private dtFiltroTemporadas As New dsAplicacion.ElementosDataTable
    Private Sub ckTemporada_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckTemporada.CheckedChanged
        If ckTemporada.Checked Then
            PanelTemporada.Visible = True
        Else
            PanelTemporada.Visible = False
        End If
    End Sub

    Private Sub btnBuscarTemporada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
        Dim dlg As New dlgFiltroMultiple
        dlg.dtElementos = dtFiltroTemporadas
        dlg.Owner = Me
        dlg.Text = dlgBuscador.Buscadores.Temporadas.ToString & " a Filtrar"
        dlg.TipoBuscador = dlgBuscador.Buscadores.Temporadas

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            dtFiltroTemporadas.AcceptChanges()
            lbTemporada.Text = CargarReferenciaElementosFiltro(dtFiltroTemporadas)
        Else
            dtFiltroTemporadas.RejectChanges()
        End If
    End Sub

    ''' <summary>
    ''' Starting at index 0 makes Filtrar build the flat, ungrouped tree. The available-amount panel
    ''' is shown only when Aplicacion.ControlarPrioridadPedidos is set.
    ''' </summary>
    Private Sub frmListadoDisponibilidadPedidosEmitidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbAgrupacion.SelectedIndex = 0
        If Aplicacion.ControlarPrioridadPedidos Then
            PanelImporteDisponible.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Prints the data from the last Filtrar run, not the current control state. Before any filter
    ''' has run, the report receives no rows and an empty conditions text.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim dsListado As New DataSetImp
        Dim rpt As Object
        Dim dlgImprimir As dlgImprimir
        Dim dlgResumen As Boolean = False
        ' In a grouped view the user chooses between group summaries and full detail. Cancelling
        ' that choice aborts printing.
        If cbAgrupacion.SelectedIndex > 0 Then
            Dim dlgTipoImpresionAgrupacion As New dlgTipoImpresionAgrupacion
            If dlgTipoImpresionAgrupacion.ShowDialog = Windows.Forms.DialogResult.OK Then
                dlgResumen = dlgTipoImpresionAgrupacion.rbResumenGrupos.Checked
            Else
                Return
            End If
        End If
        If dlgResumen Then
            dsListado.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Disponibilidad de Pedidos Resumido Por " & cbAgrupacion.Text, cbAgrupacion.Text, "", "", "", "")
            ' Summary mode copies only the top-level grid nodes, which gives one row per group
            ' with its subtotal strings as shown on screen. The remaining columns are left blank
            ' or Nothing.
            For Each Nodo As AdvancedDataGridView.TreeGridNode In Me.TreeGrid.Nodes
                dsListado.EstPedidosEmitidos.AddEstPedidosEmitidosRow(Nodo.Cells(cNPedido.Index).Value, _
                                       "", "", "", "", Nothing, Nothing, "", Nodo.Cells(cImporteTotal.Index).Value, Nodo.Cells(cImporteServido.Index).Value, Nodo.Cells(cImportePendiente.Index).Value, Nodo.Cells(cImporteDisponible.Index).Value)
            Next
            rpt = New rptListadoDispPedidosEmitidos
        Else
            dsListado.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Disponibilidad de Pedidos", "Nº Pedido", "Cliente", "Representante", "", "")
            ' Detail mode imports every row of dtPedidos through its default view, which has no
            ' filter set here. Grouping is left to the report chosen below.
            For Each fila As DataRowView In dtPedidos.DefaultView
                dsListado.EstPedidosEmitidos.ImportRow(fila.Row)
            Next

            ' Uses the same index mapping as Filtrar: 0 selects the client report, 1 the
            ' representative report, and the ungrouped -1 falls to the plain report.
            Select Case cbAgrupacion.SelectedIndex - 1
                Case 0
                    rpt = New rptListadoDispPedidosEmitidosPorCliente
                Case 1
                    rpt = New rptListadoDispPedidosEmitidosPorRepresentante
                Case Else
                    rpt = New rptListadoDispPedidosEmitidos
            End Select
        End If

        dlgImprimir = New dlgImprimir
        ' The report is bound to the filled DataSet before it is handed to the viewer and
        ' refreshed.
        rpt.SetDataSource(dsListado)

        dlgImprimir.Impresora.ReportSource = rpt
        dlgImprimir.Impresora.Refresh()
        dlgImprimir.ShowDialog()
    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            pCliente.Visible = True
        Else
            pCliente.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only a numeric code is taken, so a non-numeric result leaves the previous client in place.
    ''' The code goes to Tag for the SQL and to the label for display.
    ''' </summary>
    Private Sub btnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaCliente.Click
        Dim dlgBusc As New dlgBuscador
        dlgBusc.Owner = Me
        dlgBusc.TipoBuscador = dlgBuscador.Buscadores.Clientes
        dlgBusc.ShowDialog()

        If IsNumeric(dlgBusc.Codigo) Then
            lbNCliente.Tag = dlgBusc.Codigo
            lbNCliente.Text = dlgBusc.Codigo
            lbCliente.Text = dlgBusc.Nombre
        End If
    End Sub

    Private Sub ckFechaPedido_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFechaPedido.CheckedChanged
        If ckFechaPedido.Checked Then
            PanelFechaPedido.Visible = True
            dtDesdePedido.Focus()
        Else
            PanelFechaPedido.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Performs the same lookup as pressing Enter on an empty reference box.
    ''' </summary>
    Private Sub btnBuscarArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos.Click
        Dim dlg As New dlgBuscadorArticulos
        Dim dsDatos As New DataSet
        dlg.Owner = Me
        dlg.ShowDialog()

        If dlg.OK Then
            txtRefArticulo.Text = dlg.Referencia
            txtRefArticulo.Tag = dlg.Codigo
            CargarDatosArticulo()
        End If
    End Sub
    ''' <summary>
    ''' Resolves the typed reference with an exact match. On a hit, Tag receives NArticulo and Text
    ''' is rewritten with the stored reference, which raises TextChanged and its formatting. On a
    ''' miss or an empty box, the name label and Tag are cleared but the typed text stays, so
    ''' Filtrar still filters by it.
    ''' </summary>
    Private Sub CargarDatosArticulo()
        Dim dsDatos As New DataSet
        If txtRefArticulo.Text <> "" Then
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", dsDatos)
            If dsDatos.Tables(0).Rows.Count > 0 Then
                txtRefArticulo.Tag = ExtraeCampo(dsDatos.Tables(0).Rows(0)("NArticulo"))
                txtRefArticulo.Text = ExtraeCampo(dsDatos.Tables(0).Rows(0)("Referencia"))
                lbNomArticulo.Text = ExtraeCampo(dsDatos.Tables(0).Rows(0)("Nombre"))
            Else
                lbNomArticulo.Text = ""
                txtRefArticulo.Tag = ""
            End If
        Else
            lbNomArticulo.Text = ""
            txtRefArticulo.Tag = ""
        End If
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    ''' <summary>
    ''' Hiding the controls keeps their text. Filtrar reads the representative only while this box
    ''' is checked.
    ''' </summary>
    Private Sub chRepresentante_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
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
    ''' Only the name is copied. Filtrar matches representatives by a name substring rather than by
    ''' code, so a hand-typed partial name works as well.
    ''' </summary>
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Representantes
        dlg.ShowDialog()

        If dlg.Codigo <> "" Then
            txtRepresentante.Text = dlg.Nombre
        End If
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Joins the chosen references with "; ", so rows A and B give "A; B". An empty table gives
    ''' &lt;NINGUNO&gt;, which appears on the labels.
    ''' </summary>
    Private Function CargarReferenciaElementosFiltro(ByVal dt As dsAplicacion.ElementosDataTable) As String
        If dt.Count > 0 Then
            Dim Elementos As String = ""
            For Each Elemento As dsAplicacion.ElementosRow In dt
                If Elementos = "" Then
                    Elementos = Elemento.Referencia
                Else
                    Elementos += "; " & Elemento.Referencia
                End If
            Next
            Return Elementos
        Else
            Return "<NINGUNO>"
        End If
    End Function
    ''' <summary>
    ''' Builds the quoted, comma-separated list for an SQL IN clause, so codes 3 and 7 give '3',
    ''' '7'. The empty case returns &lt;NINGUNO&gt;, which Filtrar never reaches because it checks
    ''' Count first.
    ''' </summary>
    Private Function CargarCodigoElementosFiltro(ByVal dt As dsAplicacion.ElementosDataTable) As String
        If dt.Count > 0 Then
            Dim Elementos As String = ""
            For Each Elemento As dsAplicacion.ElementosRow In dt
                If Elementos = "" Then
                    Elementos = "'" & Elemento.Codigo & "'"
                Else
                    Elementos += ", '" & Elemento.Codigo & "'"
                End If
            Next
            Return Elementos
        Else
            Return "<NINGUNO>"
        End If
    End Function

    ''' <summary>
    ''' Focusing the start date lets the user type the range right after checking the box.
    ''' </summary>
    Private Sub ckFechaEntrega_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFechaEntrega.CheckedChanged
        If ckFechaEntrega.Checked Then
            PanelFechaEntrega.Visible = True
            dtDesdeEntrega.Focus()
        Else
            PanelFechaEntrega.Visible = False
        End If
    End Sub

    Private Sub ckNPedido_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckNPedido.CheckedChanged
        If ckNPedido.Checked Then
            txtNPedido.Visible = True
        Else
            txtNPedido.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' The name formatting of FormatoTextBox runs on every change, while the reference box uses
    ''' CampoExt.Referencia instead.
    ''' </summary>
    Private Sub txtRepresentante_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRepresentante.TextChanged
        FormatoTextBox(sender, CampoExt.Nombre)
    End Sub

    Private Sub txtNPedido_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNPedido.TextChanged
        FormatoTextBox(sender, CampoExt.Nombre)
    End Sub
End Class
