' Fills a tree grid of sales rows and drives the filter controls and printing of the sales listing
' form. GenerarNodoGrupo writes one group's totals into a parent node, computed over that group's
' DataTable, and adds a child per row that GenerarNodoArticulo fills. Filter checkboxes only show
' or hide their panels. Lookup buttons open a modal search dialog and copy the chosen code into a
' label's Tag and the reference and name into label text, for other code to read.
' btnImprimir_Click prints either the parent-node totals read back from TreeGrid or the rows of
' dtStockComercial's default view, with the report chosen by cbAgrupacion and moduloSinTallaColor.
Partial Public Class frmListadoArtPendServiryFactVentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one article row into an existing node, addressing cells by column Index. Each value
    ''' passes through ModuloComun.ExtraeCampo with "" as its second argument. Row must contain
    ''' every named column, or the DataRow indexer throws ArgumentException.
    ''' </summary>
    Private Sub GenerarNodoArticulo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As DataRow)
        Nodo.Cells(cNombreArticulo2.Index).Value = ModuloComun.ExtraeCampo(Row("Nombre"), "", "dd/MM/yy")
        Nodo.Cells(cReferencia2.Index).Value = ModuloComun.ExtraeCampo(Row("Referencia"), "", "dd/MM/yy")
        Nodo.Cells(cColor2.Index).Value = ModuloComun.ExtraeCampo(Row("Color"), "", "dd/MM/yy")
        Nodo.Cells(cTalla.Index).Value = ModuloComun.ExtraeCampo(Row("Talla"), "", "dd/MM/yy")
        Nodo.Cells(cVenta.Index).Value = ModuloComun.ExtraeCampo(Row("Venta"), "", "dd/MM/yy")
        Nodo.Cells(cPendServ.Index).Value = ModuloComun.ExtraeCampo(Row("CantidadPendienteServir"), "", "dd/MM/yy")
        Nodo.Cells(cFacturado.Index).Value = ModuloComun.ExtraeCampo(Row("CantidadFacturas"), "", "dd/MM/yy")
        Nodo.Cells(cPrecio2.Index).Value = ModuloComun.ExtraeCampo(Row("Precio"), "", "dd/MM/yy")
        Nodo.Cells(cImporte2.Index).Value = ModuloComun.ExtraeCampo(Row("Importe"), "", "dd/MM/yy")
    End Sub

    ''' <summary>
    ''' Item 0 of Row goes to the reference cell and item 1 to the name cell, with "&lt; No
    ''' Especificado &gt;" passed for the name. Colour, size and price stay blank on a group row.
    ''' Quantities and amount are sums over every row of dtGrupo, because the Compute filter is
    ''' empty. For example, two rows with Venta 3 and 5 give a parent Venta of 8.
    ''' </summary>
    Private Sub GenerarNodoGrupo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As DataRow, ByVal dtGrupo As DataTable)
        Nodo.Cells(cNombreArticulo2.Name).Value = ModuloComun.ExtraeCampo(Row.Item(1), "< No Especificado >", "dd/MM/yy")
        Nodo.Cells(cReferencia2.Name).Value = ModuloComun.ExtraeCampo(Row.Item(0), "", "dd/MM/yy")
        Nodo.Cells(cColor2.Name).Value = ""
        Nodo.Cells(cTalla.Name).Value = ""
        ' SUM over a table with no rows returns DBNull, so each total goes through ExtraeCampo
        ' with 0 as its second argument.
        Nodo.Cells(cPendServ.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(CantidadPendienteServir)", ""), 0, "dd/MM/yy")
        Nodo.Cells(cFacturado.Index).Value = ExtraeCampo(dtGrupo.Compute("SUM(CantidadFacturas)", ""), 0, "dd/MM/yy")
        Nodo.Cells(cVenta.Name).Value = ExtraeCampo(dtGrupo.Compute("SUM(Venta)", ""), 0, "dd/MM/yy")
        Nodo.Cells(cPrecio2.Name).Value = ""
        Nodo.Cells(cImporte2.Name).Value = ExtraeCampo(dtGrupo.Compute("SUM(Importe)", ""), 0, "dd/MM/yy")

        ' The background colour sets parent rows apart from the article rows beneath them.
        Nodo.DefaultCellStyle.BackColor = Color.LightSteelBlue

        ' Adds one child per row of dtGrupo. Nodes.Add returns the new node, and
        ' GenerarNodoArticulo then overwrites all of its cells, including the name passed to Add.
        For Each RowGrupo As DataRow In dtGrupo.Rows
            Dim Node As AdvancedDataGridView.TreeGridNode
            Node = Nodo.Nodes.Add(ModuloComun.ExtraeCampo(RowGrupo("Nombre"), "", "dd/MM/yy"))
            GenerarNodoArticulo(Node, RowGrupo)
        Next
    End Sub


    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()

    End Sub

    Private Sub frmListadoArtPendServiryFactVentas_PaddingChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.PaddingChanged

    End Sub


    ''' <summary>
    ''' Every resize sets ControlBox to False, which removes the title-bar buttons; btnCerrar is
    ''' left as the way to close the form.
    ''' </summary>
    Private Sub frmListadoArtPendServiryFactVentas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub


    ''' <summary>
    ''' Unchecking only hides the panel; the code already stored in lbRefCategoria.Tag is not
    ''' cleared.
    ''' </summary>
    Private Sub ckCategoria_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        If ckCategoria.Checked = True Then
            PanelCategoria.Visible = True
        Else
            PanelCategoria.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The labels change only when the dialog returns a numeric Codigo; otherwise the previous
    ''' selection stays.
    ''' </summary>
    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Categorias
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            ' Tag keeps the code, while Text shows the reference to the user.
            lbRefCategoria.Tag = f.Codigo
            lbRefCategoria.Text = f.Referencia
            lbCategoria.Text = f.Nombre
        End If
    End Sub

    Private Sub ckFamilia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked = True Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as for categories. The Tag set here is also what btnBuscarSubfamilia_Click
    ''' requires before it will search.
    ''' </summary>
    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Familias
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefFamilia.Tag = f.Codigo
            lbRefFamilia.Text = f.Referencia
            lbFamilia.Text = f.Nombre
        End If
    End Sub

    Private Sub ckMarca_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        If ckMarca.Checked = True Then
            PanelMarca.Visible = True
        Else
            PanelMarca.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same lookup pattern, for brands.
    ''' </summary>
    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Marcas
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefMarca.Tag = f.Codigo
            lbRefMarca.Text = f.Referencia
            lbMarca.Text = f.Nombre
        End If
    End Sub

    Private Sub ckCalidad_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCalidad.CheckedChanged
        If ckCalidad.Checked = True Then
            PanelCalidad.Visible = True
        Else
            PanelCalidad.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same lookup pattern, for qualities.
    ''' </summary>
    Private Sub btnBuscarCalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Calidades
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefCalidad.Tag = f.Codigo
            lbRefCalidad.Text = f.Referencia
            lbCalidad.Text = f.Nombre
        End If
    End Sub

    Private Sub ckTemporada_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckTemporada.CheckedChanged
        If ckTemporada.Checked = True Then
            PanelTemporada.Visible = True
        Else
            PanelTemporada.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same lookup pattern, for seasons.
    ''' </summary>
    Private Sub btnBuscarTemporada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefTemporada.Tag = f.Codigo
            lbRefTemporada.Text = f.Referencia
            lbTemporada.Text = f.Nombre
        End If
    End Sub

    Private Sub frmListadoArtPendServiryFactVentas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 of cbAgrupacion reaches the Case Else branch when printing, so the form starts
        ' with the ungrouped report.
        cbAgrupacion.SelectedIndex = 0
        cbFacturado.SelectedIndex = 0
        ' Builds a day/month/year string for day 1 of the current month and assigns it to the
        ' picker, which converts it to a Date.
        dtDesde.Value = "1/" & Now.Month & "/" & Now.Year

        ' Without size and colour, those grid columns are hidden, and printing picks the STC
        ' report variants.
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor2.Visible = False
        End If
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim Imprimir As dlgImprimir, objClase As Object, dsImp As New DataSetImp, CopiaRows As Boolean = False

        ' A grouped listing first asks for the print type. Cancelling that dialog aborts printing.
        ' CopiaRows becomes True only when the group-summary option is checked.
        If cbAgrupacion.SelectedIndex > 0 Then
            Dim Tipo As New dlgTipoImpresionAgrupacion

            If Tipo.ShowDialog = Windows.Forms.DialogResult.OK Then
                CopiaRows = Tipo.rbResumenGrupos.Checked
            Else
                Exit Sub
            End If
        End If

        ' Summary mode adds one EstStockComercial row per top-level node, reading totals back from
        ' the grid cells, so it prints exactly what TreeGrid currently shows. Only reference,
        ' name, invoiced, pending, sales and amount get values; every other position gets "" or 0.
        ' This branch always uses rptListadoVentas, whatever moduloSinTallaColor says.
        If CopiaRows Then
            dsImp.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Ventas Resumido Por " & cbAgrupacion.Text, "Facturado", "Pend. Serv.", "Venta", "", "")

            For Each NodoPadre As AdvancedDataGridView.TreeGridNode In TreeGrid.Nodes
                dsImp.EstStockComercial.AddEstStockComercialRow(0, NodoPadre.Cells(cReferencia2.Index).Value, NodoPadre.Cells(cNombreArticulo2.Index).Value, "", "", "", "", "", "", "", "", 0, 0, 0, 0, 0, 0, 0, NodoPadre.Cells(cFacturado.Index).Value, NodoPadre.Cells(cPendServ.Index).Value, NodoPadre.Cells(cVenta.Index).Value, 0, 0, 0, 0, 0, NodoPadre.Cells(cImporte2.Index).Value)
            Next

            objClase = New rptListadoVentas
        Else
            dsImp.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Ventas", "Facturado", "Pend. Serv.", "Venta", "", "")

            ' Detail mode imports from DefaultView, so the view's current filter and sort decide
            ' which rows print and in what order.
            For Each Rw As DataRowView In dtStockComercial.DefaultView
                dsImp.EstStockComercial.ImportRow(Rw.Row)
            Next

            ' Indexes 1, 2 and 3 select the family, category and season reports; any other index
            ' selects the plain listing. Each choice has an STC variant.
            Select Case cbAgrupacion.SelectedIndex
                Case 1
                    If moduloSinTallaColor Then
                        objClase = New rptListadoVentasPorFamiliasSTC

                    Else
                        objClase = New rptListadoVentasPorFamilia
                    End If
                Case 2
                    If moduloSinTallaColor Then
                        objClase = New rptListadoVentasPorCategoriasSTC

                    Else
                        objClase = New rptListadoVentasPorCategorias
                    End If
                Case 3
                    If moduloSinTallaColor Then
                        objClase = New rptListadoVentasPorTemporadaSTC
                    Else
                        objClase = New rptListadoVentasPorTemporada
                    End If

                Case Else
                    If moduloSinTallaColor Then
                        objClase = New rptListadoVentasSTC
                    Else
                        objClase = New rptListadoVentas
                    End If

            End Select
        End If

        ' objClase is declared as Object, so SetDataSource and Dispose are resolved at run time.
        ' The report is disposed only after the preview dialog closes.
        Imprimir = New dlgImprimir
        objClase.SetDataSource(dsImp)
        Imprimir.Impresora.ReportSource = objClase
        Imprimir.Impresora.Refresh()
        Imprimir.ShowDialog()
        Imprimir.Dispose()
        objClase.Dispose()

    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked = True Then
            pCliente.Visible = True
        Else
            pCliente.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other lookups, the label shows the client code itself rather than a reference.
    ''' </summary>
    Private Sub btnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaCliente.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Clientes
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbNCliente.Tag = f.Codigo
            lbNCliente.Text = f.Codigo
            lbCliente.Text = f.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Showing the date panel moves focus to the start date so it can be typed straight away.
    ''' </summary>
    Private Sub ckFechaLiquidación_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFechaLiquidación.CheckedChanged
        If ckFechaLiquidación.Checked = True Then
            PanelFecha.Visible = True
            dtDesde.Focus()
        Else
            PanelFecha.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' After a confirmed search, CargarDatosArticulo reloads the article by reference and replaces
    ''' the Tag just set with the NArticulo from the database.
    ''' </summary>
    Private Sub btnBuscarArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulos.Click
        Dim dBuscador As New dlgBuscadorArticulos, dt As New DataSet

        dBuscador.Owner = Me
        dBuscador.ShowDialog()
        If dBuscador.OK Then
            Me.txtRefArticulo.Text = dBuscador.Referencia
            txtRefArticulo.Tag = dBuscador.Codigo
            CargarDatosArticulo()
        End If
    End Sub

    ''' <summary>
    ''' Resolves txtRefArticulo.Text to an article. Single quotes are doubled so the SQL literal
    ''' stays intact; for example, the reference AB'1 is sent as 'AB''1'. If several rows match, the
    ''' first is used. An empty text or no match clears the name and sets the Tag to "".
    ''' </summary>
    Private Sub CargarDatosArticulo()
        Dim dt As New DataSet

        If txtRefArticulo.Text <> "" Then
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", dt)
            If dt.Tables(0).Rows.Count > 0 Then
                txtRefArticulo.Tag = ExtraeCampo(dt.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")
                txtRefArticulo.Text = ExtraeCampo(dt.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                lbNomArticulo.Text = ExtraeCampo(dt.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Else
                lbNomArticulo.Text = ""
                txtRefArticulo.Tag = ""
            End If
        Else
            lbNomArticulo.Text = ""
            txtRefArticulo.Tag = ""
        End If
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    ''' <summary>
    ''' This filter shows a text box and button instead of a panel, and focuses the text box so a
    ''' name can be typed.
    ''' </summary>
    Private Sub chRepresentante_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
        If chRepresentante.Checked = True Then
            txtRepresentante.Visible = True
            btnBuscarRepresentante.Visible = True
            txtRepresentante.Focus()
        Else
            txtRepresentante.Visible = False
            btnBuscarRepresentante.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' This lookup accepts any non-empty Codigo and stores only the name in the text box; the code
    ''' itself is not kept.
    ''' </summary>
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Representantes
        f.ShowDialog()
        If f.Codigo <> "" Then
            txtRepresentante.Text = f.Nombre
        End If
    End Sub

    Private Sub ckSubfamilia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSubfamilia.CheckedChanged
        If ckSubfamilia.Checked = True Then
            PanelSubfamilia.Visible = True
        Else
            PanelSubfamilia.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A subfamily search needs a family first. CStr turns an unset Tag (Nothing) into "", so a
    ''' family that was never chosen also triggers the message. The family code is passed to the
    ''' dialog as NFamilia.
    ''' </summary>
    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        If CStr(lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
        Else
            Dim f As New dlgBuscador

            f.Owner = Me
            f.NFamilia = lbRefFamilia.Tag
            f.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
            f.ShowDialog()
            If IsNumeric(f.Codigo) Then
                lbRefSubfamilia.Tag = f.Codigo
                lbRefSubfamilia.Text = f.Referencia
                lbSubfamilia.Text = f.Nombre
            End If
        End If

    End Sub

    Private Sub ckSeries_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSeries.CheckedChanged
        If ckSeries.Checked = True Then
            PanelSeries.Visible = True
        Else
            PanelSeries.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The dialog edits dtFiltroSeries directly. OK commits the edits with AcceptChanges and
    ''' refreshes the label. Any other result calls RejectChanges, which restores the table as of
    ''' its last AcceptChanges.
    ''' </summary>
    Private Sub btnBuscarSeries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSeries.Click
        Dim f As New dlgFiltroSeries

        f.SeriesPedidosSalida = True
        f.SeriesAlbaranesSalida = True
        f.SeriesFacturasSalida = True

        f.dtSeries = dtFiltroSeries
        f.Owner = Me
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            dtFiltroSeries.AcceptChanges()
            Me.lbSeries.Text = CargarSeriesFiltro(dtFiltroSeries, False)
        Else
            dtFiltroSeries.RejectChanges()
        End If
    End Sub

    ''' <summary>
    ''' Joins the Serie values of dt in row order. With CadenaSQL True it returns a quoted,
    ''' comma-separated list suited to an SQL IN clause; with False it returns a semicolon-separated
    ''' list for display. For example, series A and B give "'A', 'B'" or "A; B". An empty table
    ''' gives "" or "&lt;NINGUNO&gt;", respectively.
    ''' </summary>
    Private Function CargarSeriesFiltro(ByVal dt As dsAplicacion.SeriesDataTable, ByVal CadenaSQL As Boolean) As String
        If dt.Count > 0 Then
            Dim Cadena As String = ""
            For Each r As dsAplicacion.SeriesRow In dt
                ' The first value starts the string without a separator, so no leading comma or
                ' semicolon appears.
                If Cadena = "" Then
                    If CadenaSQL Then
                        Cadena = "'" & r.Serie & "'"

                    Else
                        Cadena = r.Serie

                    End If

                Else
                    If CadenaSQL Then
                        Cadena &= ", '" & r.Serie & "'"

                    Else
                        Cadena &= "; " & r.Serie

                    End If
                End If

            Next

            Return Cadena

        Else
            If CadenaSQL Then
                Return ""
            Else
                Return "<NINGUNO>"

            End If
        End If
    End Function


End Class
