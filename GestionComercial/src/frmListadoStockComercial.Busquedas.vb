' Fills a tree grid with stock figures and manages the form's filter controls. GenerarNodoGrupo
' writes a group header row from the first two columns of its DataRow and totals every quantity
' column over dtGrupo with DataTable.Compute. It then adds one child node per row of that table,
' which GenerarNodoArticulo fills column by column. Each filter checkbox shows or hides its panel,
' and each search button opens dlgBuscador, keeping a numeric result in the Tag of a reference
' label. On load, default combo selections are set and columns are hidden according to the
' moduloSinTallaColor and moduloProduccion flags.
Partial Public Class frmListadoStockComercial
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies one article DataRow into a node, addressing cells by each grid column's Index. Every
    ''' field named here must exist in Row's table, or the Row(...) lookup throws. The node is
    ''' changed through its Cells collection, so the caller sees the values whether or not it is
    ''' passed ByRef.
    ''' </summary>
    Private Sub GenerarNodoArticulo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As DataRow)

        Nodo.Cells(cNombreArticulo2.Index).Value = ExtraeCampo(Row("Nombre"))
        Nodo.Cells(cReferencia2.Index).Value = ExtraeCampo(Row("Referencia"))
        Nodo.Cells(cColor2.Index).Value = ExtraeCampo(Row("Color"))
        Nodo.Cells(cTalla.Index).Value = ExtraeCampo(Row("Talla"))

        Nodo.Cells(cPendienteProducir.Index).Value = ExtraeCampo(Row("CantidadPendienteProducir"))
        Nodo.Cells(cProducido.Index).Value = ExtraeCampo(Row("CantidadProducida"))
        Nodo.Cells(cProduccion.Index).Value = ExtraeCampo(Row("Produccion"))
        Nodo.Cells(cStockPendienteRecibir.Index).Value = ExtraeCampo(Row("CantidadPendienteRecibir"))
        Nodo.Cells(cStockRecibido.Index).Value = ExtraeCampo(Row("CantidadRecibida"))
        Nodo.Cells(cStockCompra.Index).Value = ExtraeCampo(Row("Compra"))
        Nodo.Cells(cStockAlbaranado.Index).Value = ExtraeCampo(Row("CantidadAlbaranes"))
        Nodo.Cells(cStockFacturado.Index).Value = ExtraeCampo(Row("CantidadFacturas"))
        Nodo.Cells(cStockPendienteServir.Index).Value = ExtraeCampo(Row("CantidadPendienteServir"))

        Nodo.Cells(cVenta.Index).Value = ExtraeCampo(Row("Venta"))
        Nodo.Cells(cStockActual.Index).Value = ExtraeCampo(Row("StockActual"))
        Nodo.Cells(cStockPreparacion.Index).Value = ExtraeCampo(Row("StockPreparacion"))
        Nodo.Cells(cStockDisponible.Index).Value = ExtraeCampo(Row("StockDisponible"))
        Nodo.Cells(cStockPotencial2.Index).Value = ExtraeCampo(Row("StockPotencial"))
        Nodo.Cells(cPrecio2.Index).Value = ExtraeCampo(Row("Precio"))
        Nodo.Cells(cImporte2.Index).Value = ExtraeCampo(Row("Importe"))

    End Sub

    ''' <summary>
    ''' Row supplies only the group's reference (column 0) and name (column 1), with "&lt; No
    ''' Especificado &gt;" given to ExtraeCampo as the name's fallback. Cells are addressed by
    ''' column Name here rather than by Index, but both reach the same column.
    ''' </summary>
    Private Sub GenerarNodoGrupo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As DataRow, ByVal dtGrupo As DataTable)

        Nodo.Cells(cNombreArticulo2.Name).Value = ExtraeCampo(Row(1), "< No Especificado >")
        Nodo.Cells(cReferencia2.Name).Value = ExtraeCampo(Row(0))
        Nodo.Cells(cColor2.Name).Value = ""
        Nodo.Cells(cTalla.Name).Value = ""
        Nodo.Cells(cStockPendienteRecibir.Name).Value = Nothing


        ' An empty filter string makes Compute aggregate over every row of dtGrupo. For example,
        ' rows holding 3 and 5 give 8, stored as "8". Compute returns DBNull when the table has no
        ' rows, and 0 is passed as ExtraeCampo's second argument for that case.
        Nodo.Cells(cPendienteProducir.Index).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(CantidadPendienteProducir)", ""), 0))
        Nodo.Cells(cProducido.Index).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(CantidadProducida)", ""), 0))
        Nodo.Cells(cProduccion.Index).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(Produccion)", ""), 0))

        Nodo.Cells(cStockRecibido.Name).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(CantidadRecibida)", ""), 0))
        Nodo.Cells(cStockPendienteRecibir.Name).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(CantidadPendienteRecibir)", ""), 0))
        Nodo.Cells(cStockCompra.Name).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(Compra)", ""), 0))
        Nodo.Cells(cStockAlbaranado.Name).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(CantidadAlbaranes)", ""), 0))
        Nodo.Cells(cStockFacturado.Name).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(CantidadFacturas)", ""), 0))
        Nodo.Cells(cStockPendienteServir.Name).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(CantidadPendienteServir)", ""), 0))

        Nodo.Cells(cVenta.Name).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(Venta)", ""), 0))
        Nodo.Cells(cStockActual.Name).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(StockActual)", ""), 0))
        Nodo.Cells(cStockPreparacion.Name).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(StockPreparacion)", ""), 0))
        Nodo.Cells(cStockDisponible.Name).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(StockDisponible)", ""), 0))
        Nodo.Cells(cStockPotencial2.Name).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(StockPotencial)", ""), 0))
        ' Price is the plain mean across rows, not weighted by quantity. For example, prices 10
        ' and 20 give 15 even if one row holds far more units. The result is formatted with the
        ' purchase decimals pattern instead of being converted with CStr.
        Nodo.Cells(cPrecio2.Name).Value = Format(ExtraeCampo(dtGrupo.Compute("AVG(Precio)", ""), 0), Aplicacion.Decimales.DecimCompra)
        Nodo.Cells(cImporte2.Name).Value = CStr(ExtraeCampo(dtGrupo.Compute("SUM(Importe)", ""), 0))

        ' Only the four descriptive cells are shaded, which marks this node as a group row; the
        ' figure cells keep the default style.
        Nodo.Cells(cNombreArticulo2.Name).Style.BackColor = Color.LightSteelBlue
        Nodo.Cells(cReferencia2.Name).Style.BackColor = Color.LightSteelBlue
        Nodo.Cells(cColor2.Name).Style.BackColor = Color.LightSteelBlue
        Nodo.Cells(cTalla.Name).Style.BackColor = Color.LightSteelBlue


        ' Each row of dtGrupo becomes a child node, so the caller must pass a table holding only
        ' this group's articles. Otherwise the children and the totals above include other
        ' articles.
        For Each r As DataRow In dtGrupo.Rows

            ' Nodes.Add receives the article name as the new node's initial value.
            ' GenerarNodoArticulo then writes every column of that node, including the name
            ' column.
            Dim NodoA As AdvancedDataGridView.TreeGridNode = Nodo.Nodes.Add(CStr(ExtraeCampo(r("Nombre"))))

            GenerarNodoArticulo(NodoA, r)

        Next


    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()

    End Sub

    Private Sub frmListadoStockComercial_PaddingChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.PaddingChanged

    End Sub

    ''' <summary>
    ''' Removes the title-bar control box each time the form is resized, which leaves btnCerrar as
    ''' the visible way to close it.
    ''' </summary>
    Private Sub frmListadoStockComercial_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False

    End Sub

    ''' <summary>
    ''' The panel's visibility simply follows the checkbox. The same pattern repeats for family,
    ''' brand, quality and season.
    ''' </summary>
    Private Sub ckCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        If Me.ckCategoria.Checked Then
            Me.PanelCategoria.Visible = True
        Else
            Me.PanelCategoria.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' dlgBuscador runs modally, so its properties are read only after it closes. When Codigo isn't
    ''' numeric, the labels keep whatever they held before. The chosen code is stored in the label's
    ''' Tag while its text shows the reference and name.
    ''' </summary>
    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Categorias
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefCategoria.Tag = f.Codigo
            lbRefCategoria.Text = f.Referencia
            lbCategoria.Text = f.Nombre
        End If
    End Sub

    Private Sub ckFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If Me.ckFamilia.Checked Then
            Me.PanelFamilia.Visible = True
        Else
            Me.PanelFamilia.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the category search, using the Familias lookup and the family labels.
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

    Private Sub ckMarca_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        If Me.ckMarca.Checked Then
            Me.PanelMarca.Visible = True
        Else
            Me.PanelMarca.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the category search, using the Marcas lookup and the brand labels.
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

    Private Sub ckCalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCalidad.CheckedChanged
        If Me.ckCalidad.Checked Then
            Me.PanelCalidad.Visible = True
        Else
            Me.PanelCalidad.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Same flow as the category search, using the Calidades lookup and the quality labels.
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

    Private Sub ckTemporada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTemporada.CheckedChanged
        If Me.ckTemporada.Checked Then
            Me.PanelTemporada.Visible = True
        Else
            Me.PanelTemporada.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the category search, using the Temporadas lookup and the season labels.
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

    Private Sub frmListadoStockComercial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Setting SelectedIndex to 0 requires each combo to hold at least one item; on an empty
        ' combo it throws ArgumentOutOfRangeException.
        Me.cbTipoCoste.SelectedIndex = 0
        Me.cbAgrupacion.SelectedIndex = 0

        ' With this flag set, the size and color columns are hidden. They are still filled by the
        ' node methods.
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor2.Visible = False
        End If

        ' Without the production module, the three production columns, the production panel and
        ' its checkbox are all hidden together.
        If Not moduloProduccion Then
            Me.cPendienteProducir.Visible = False
            Me.cProducido.Visible = False
            Me.cProduccion.Visible = False
            Me.PanelProduccion.Visible = False
            Me.chPendienteProducir.Visible = False
        End If

    End Sub


End Class
