''' <summary>
''' Lists each article, size and colour combination that needs stock, and lets the user turn the
''' selected rows into supplier or production orders or print the list. Filter checkboxes show their
''' panels, and the lookup dialogs fill labels whose Tag holds the chosen code. btnFiltrar_Click
''' turns those controls into one SQL query, loads the result into dtNecesidades and binds it to
''' dgNecesidades. The Seleccionado column, ticked in the grid or through the context menu, drives
''' btnGenerarPedidosOrdenes_Click. btnImprimir_Click copies the same table into a report dataset.
''' The Load handler must fill the size and colour combos first, because btnFiltrar_Click reads them
''' by index and text.
''' </summary>
Public Class frmNecesidadesStockArticulos

    ''' <summary>
    ''' Set to True only between clearing the grid and rebinding it in btnFiltrar_Click.
    ''' </summary>
    Dim cargandoTabla As Boolean
    ''' <summary>
    ''' Declared WithEvents so that when btnFiltrar_Click assigns a new DataTable, VB moves the
    ''' ColumnChanging handler to the new instance.
    ''' </summary>
    Friend WithEvents dtNecesidades As New DataTable
    Private EditingControlTexto As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' btnFiltrar_Click reads the dates only while this box is checked, so hiding the panel is
    ''' enough to turn the filter off.
    ''' </summary>
    Private Sub ckFechaCreacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaCreacion.CheckedChanged
        If ckFechaCreacion.Checked Then
            PanelFecha.Visible = True
            dtDesde.Focus()
        Else
            PanelFecha.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Enter in an empty box opens the article search dialog; Enter with text looks up that exact
    ''' reference.
    ''' </summary>
    Private Sub txtRefArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtRefArticulo.Text = "" Then
                Dim dlg As New dlgBuscadorArticulos
                dlg.Owner = Me
                dlg.ShowDialog()
                If dlg.OK Then
                    txtRefArticulo.Text = dlg.Referencia
                    txtRefArticulo.Tag = dlg.Codigo
                    CargarDatosArticulo()
                End If
            Else
                CargarDatosArticulo()
            End If
        End If
    End Sub

    Private Sub txtRefArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged
        ModuloComun.FormatoTextBox(sender, 56)
        ' Clears the Tag when the text is emptied, so no article code is left behind without a
        ' reference.
        If txtRefArticulo.Text = "" Then
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Looks up an exact Referencia match, with single quotes doubled. On a hit it stores NArticulo
    ''' in the Tag, rewrites the text as stored and shows the name. On a miss it clears the name and
    ''' Tag but keeps the typed text. btnFiltrar_Click filters on that text, so the typed value
    ''' still applies.
    ''' </summary>
    Private Sub CargarDatosArticulo()
        Dim ds As New DataSet
        If txtRefArticulo.Text <> "" Then
            ModuloComun.ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & txtRefArticulo.Text.Replace("'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then

                txtRefArticulo.Tag = ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"))
                txtRefArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"))
                lbNomArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"))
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
    ''' Same dialog as the empty-Enter case in txtRefArticulo_KeyDown, but it opens whatever the box
    ''' holds.
    ''' </summary>
    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim dlg As New dlgBuscadorArticulos
        Dim ds As New DataSet
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.OK Then
            txtRefArticulo.Text = dlg.Referencia
            txtRefArticulo.Tag = dlg.Codigo
            CargarDatosArticulo()
        End If
    End Sub

    Private Sub ckArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckArticulo.CheckedChanged
        If ckArticulo.Checked Then
            PanelArticulo.Visible = True
            txtRefArticulo.Focus()
        Else
            PanelArticulo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Builds two filter strings, each fragment starting with " AND ". condiciones holds
    ''' article-level conditions and goes after the need test in the WHERE clause. condicionesEx2
    ''' holds size and colour conditions on T1 and goes before it. Qs is the expression that must be
    ''' above zero, and QsCantidad becomes the CantidadNecesaria column.
    ''' </summary>
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Dim Qs, QsCantidad, condPedidosEnt, condicionesEx2, condiciones, Qsexistencias As String
        condiciones = ""

        If ckArticulo.Checked Then

            ' LIKE lets the user type wildcards, for example "CAM%" matches every reference that
            ' starts with CAM.
            condiciones &= IIf(txtRefArticulo.Text <> "", " AND Articulos.Referencia like '" & txtRefArticulo.Text.Replace("'", "''") & "'", "")
            If cbColores.SelectedIndex > 0 Then
                ' Index 0 is the "< NINGUNO >" placeholder. Other items read "group - value", so
                ' splitting into at most two parts at the first hyphen and taking the second gives
                ' the colour, for example "Básicos - Rojo" gives "Rojo".
                condicionesEx2 &= " AND T1.Color='" & cbColores.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
            Else
                condicionesEx2 &= ""
            End If

            If cbTallas.SelectedIndex > 0 Then
                condicionesEx2 &= " AND T1.Talla='" & cbTallas.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
            Else
                condicionesEx2 &= ""
            End If

        End If
        If ckFechaCreacion.Checked Then
            ' The end date gets 23:59:59 appended, so articles created at any time on the last day
            ' are included.
            condiciones &= " AND Articulos.FechaCreacion BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If
        If ckCategoria.Checked Then
            ' The Tag set by the lookup dialog is the code used. The condition is added only when
            ' a reference label has been filled, so ticking the box without picking a value
            ' filters nothing.
            condiciones &= IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & CStr(lbRefCategoria.Tag) & "'", "")
        End If
        If ckFamilia.Checked Then
            condiciones &= IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & CStr(lbRefFamilia.Tag) & "'", "")
        End If
        If ckMarca.Checked Then
            condiciones &= IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & CStr(lbRefMarca.Tag) & "'", "")
        End If
        If ckCalidad.Checked Then
            condiciones &= IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & CStr(lbRefCalidad.Tag) & "'", "")
        End If
        If ckTemporada.Checked Then
            condiciones &= IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & CStr(lbRefTemporada.Tag) & "'", "")
        End If

        ' With negatives off, negative stock counts as 0, for example -3 gives 0. The need then
        ' never grows because of negative stock.
        If chStocksNegativos.Checked = False Then
            Qsexistencias = "CASE WHEN ISNULL(VistaStockArticulosSinBloqueo.CantidadStock,0) > 0 THEN ISNULL(VistaStockArticulosSinBloqueo.CantidadStock,0) ELSE 0 END"
        Else
            Qsexistencias = " ISNULL(VistaStockArticulosSinBloqueo.CantidadStock,0) "
        End If

        If rbVerArticulosPedidos.Checked Then
            ' Need per row is the optional minimum, plus pending to serve, minus pending to
            ' receive, minus pending to produce, minus stock. For example 10 + 5 - 3 - 0 - 4 = 8.
            ' Without the minimum the same row gives -2 and is dropped.
            QsCantidad = "(" & IIf(chTenerEnCuentaStockMinimo.Checked, "ISNULL(T1.StockMinimo,0)", "0") & " + ISNULL(DetPedArticulo.CantidadPendienteServir,0) - ISNULL(DetPedEntArticulo.CantidadPendienteRecibir, 0) - ISNULL(DetProdArticulo.CantidadPendienteProducir, 0) - " & Qsexistencias & ")"
            If chTodos.Checked Then
                ' With "1" the test becomes "1 > 0", so every row is listed whatever its need,
                ' including zero or negative values in CantidadNecesaria.
                Qs = " 1 "
            Else
                Qs = QsCantidad
            End If

            dgNecesidades.Columns(cCantidadPendienteServir.Name).Visible = True
            dgNecesidades.Columns(cCantidadPendienteRecibir.Name).Visible = True
            dgNecesidades.Columns(cCantidadPendienteProducir.Name).Visible = True

            ' The minimum column is shown only when the minimum is part of the formula.
            dgNecesidades.Columns(cStockMinimo.Name).Visible = chTenerEnCuentaStockMinimo.Checked

            If chFechaE.Checked Then
                ' This fragment is inserted only into the customer-orders subquery, so it narrows
                ' CantidadPendienteServir and not the list of articles. When the box is unchecked
                ' the variable stays Nothing and concatenates as an empty string.
                condPedidosEnt = " AND Pedidos.FechaEntrega BETWEEN '" & Format(dtDesdeE.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaE.Value, "dd/MM/yyyy") & " 23:59:59' "
            End If

        Else
            If chTenerEnCuentaPendienteRecibirProducir.Checked Then
                ' Below-minimum mode that subtracts incoming quantities: minimum, minus pending to
                ' receive, minus pending to produce, minus stock. For example 10 - 4 - 0 - 3 = 3.
                QsCantidad = "(ISNULL(T1.StockMinimo,0) - ISNULL(DetPedEntArticulo.CantidadPendienteRecibir, 0) - ISNULL(DetProdArticulo.CantidadPendienteProducir, 0) - " & Qsexistencias & ")"

                Qs = QsCantidad

                dgNecesidades.Columns(cCantidadPendienteServir.Name).Visible = False
                dgNecesidades.Columns(cCantidadPendienteRecibir.Name).Visible = True
                dgNecesidades.Columns(cCantidadPendienteProducir.Name).Visible = True

                dgNecesidades.Columns(cStockMinimo.Name).Visible = True

            Else
                ' Only minimum minus stock, for example 10 - 3 = 7. The pending subqueries are
                ' still joined, so their columns stay filled and visible.
                QsCantidad = "(ISNULL(T1.StockMinimo,0) - " & Qsexistencias & ")"
                Qs = QsCantidad
                dgNecesidades.Columns(cCantidadPendienteServir.Name).Visible = False
                dgNecesidades.Columns(cCantidadPendienteRecibir.Name).Visible = True
                dgNecesidades.Columns(cCantidadPendienteProducir.Name).Visible = True

                dgNecesidades.Columns(cStockMinimo.Name).Visible = True
            End If

        End If

        dgNecesidades.DataSource = Nothing
        ' The query creates a fresh schema on each run. Seleccionado is a bit column cast from
        ' '0', so every row starts unticked in the grid.
        dtNecesidades = New DataTable

        cargandoTabla = True

        ' T1 gives one row per article, size and colour from StockArticulos, sums StockMin and
        ' carries the size Orden used for sorting. A pending line counts Cantidad minus
        ' CantidadServida only while it is still open in the direction of its sign. For example,
        ' Cantidad 10 with 4 served and CantidadMedida 6 gives 36. Production remainders are
        ' divided by CantidadMedida, with null or 0 treated as 1. Archived documents, orders with
        ' Estado '2' and discontinued articles are skipped.
        ModuloComun.ConsultaSQL("SELECT CAST('0' AS bit) as Seleccionado, Articulos.NArticulo,Articulos.Referencia,Articulos.Nombre as NombreArticulo, " _
                          & "T1.Talla, T1.Color, T1.StockMinimo, DetPedArticulo.CantidadPendienteServir, DetPedEntArticulo.CantidadPendienteRecibir, DetProdArticulo.CantidadPendienteProducir, " & Qsexistencias & " as StockActual, " & QsCantidad & " AS CantidadNecesaria " _
                          & "FROM Articulos INNER JOIN (SELECT StockArticulos.NArticulo,StockArticulos.Talla,Color,SUM(ISNULL(StockMin,0)) as StockMinimo,Tallas.Orden  FROM StockArticulos INNER JOIN Tallas ON Tallas.Talla=StockArticulos.Talla RIGHT OUTER JOIN " _
                          & " Articulos ON StockArticulos.NArticulo = Articulos.NArticulo AND Tallas.NGrupoTallas = Articulos.NGrupoTallas GROUP BY StockArticulos.NArticulo,Color,StockArticulos.Talla,Orden) as T1 ON Articulos.NArticulo = T1.NArticulo " _
                          & "LEFT OUTER JOIN (SELECT DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color, SUM((CASE WHEN (DetallePedidoEntrada.Cantidad > ISNULL(DetallePedidoEntrada.CantidadServida,0) AND DetallePedidoEntrada.Cantidad > 0) OR (DetallePedidoEntrada.Cantidad < ISNULL(DetallePedidoEntrada.CantidadServida,0) AND DetallePedidoEntrada.Cantidad < 0) THEN DetallePedidoEntrada.Cantidad - ISNULL(DetallePedidoEntrada.CantidadServida,0) ELSE 0 END) * DetallePedidoEntrada.CantidadMedida) as CantidadPendienteRecibir " _
                          & " FROM DetallePedidoEntrada  INNER JOIN PedidosEntrada ON DetallePedidoEntrada.NPedido=PedidosEntrada.NPedido  WHERE ISNULL(PedidosEntrada.Archivado,'0')='0' " _
                          & " GROUP BY DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color) as DetPedEntArticulo ON T1.NArticulo = DetPedEntArticulo.NArticulo AND T1.Talla = DetPedEntArticulo.Talla AND T1.Color = DetPedEntArticulo.Color  " _
                          & "LEFT OUTER JOIN (SELECT ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color, SUM((CASE WHEN (ArticulosPedidos.Cantidad > ISNULL(ArticulosPedidos.CantidadServida,0) AND ArticulosPedidos.Cantidad > 0) OR (ArticulosPedidos.Cantidad < ISNULL(ArticulosPedidos.CantidadServida,0) AND ArticulosPedidos.Cantidad < 0) THEN ArticulosPedidos.Cantidad - ISNULL(ArticulosPedidos.CantidadServida,0) ELSE 0 END) * ArticulosPedidos.CantidadMedida) as CantidadPendienteServir " _
                          & " FROM ArticulosPedidos  INNER JOIN Pedidos ON ArticulosPedidos.NPedido=Pedidos.NPedido  WHERE ISNULL(Pedidos.Archivado,'0')='0' and (Pedidos.Estado='PENDIENTE' or Pedidos.Estado='SERVIDO PARC') " & condPedidosEnt _
                          & " GROUP BY ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color) as DetPedArticulo ON T1.NArticulo = DetPedArticulo.NArticulo AND T1.Talla = DetPedArticulo.Talla AND T1.Color = DetPedArticulo.Color  " _
                          & "LEFT OUTER JOIN (SELECT DetalleArticulosOrden.NArticulo,DetalleArticulosOrden.Talla,DetalleArticulosOrden.Color, SUM(CASE WHEN (DetalleArticulosOrden.CantidadProducir > ISNULL(DetalleArticulosOrden.CantidadProducida,0) AND DetalleArticulosOrden.CantidadProducir > 0) OR (DetalleArticulosOrden.CantidadProducir < ISNULL(DetalleArticulosOrden.CantidadProducida,0) AND DetalleArticulosOrden.CantidadProducir < 0) THEN DetalleArticulosOrden.CantidadProducir - ISNULL(DetalleArticulosOrden.CantidadProducida,0) ELSE 0 END/(Case isNull(DetalleArticulosOrden.CantidadMedida,'0') When '0' Then '1' Else DetalleArticulosOrden.CantidadMedida End)) as CantidadPendienteProducir " _
                          & " FROM DetalleArticulosOrden  INNER JOIN Ordenes ON DetalleArticulosOrden.NOrden=Ordenes.NOrden  WHERE ISNULL(Ordenes.Archivado,'0')='0' and not Ordenes.Estado='2' " _
                          & " GROUP BY DetalleArticulosOrden.NArticulo,DetalleArticulosOrden.Talla,DetalleArticulosOrden.Color) as DetProdArticulo ON T1.NArticulo = DetProdArticulo.NArticulo AND T1.Talla = DetProdArticulo.Talla AND T1.Color = DetProdArticulo.Color  " _
                          & "LEFT OUTER JOIN VistaStockArticulosSinBloqueo ON T1.NArticulo = VistaStockArticulosSinBloqueo.NArticulo AND T1.Talla = VistaStockArticulosSinBloqueo.Talla AND T1.Color = VistaStockArticulosSinBloqueo.Color " _
                          & "WHERE ISNULL(Articulos.Descatalogado,'0')='0' " & condicionesEx2 & " AND " & Qs & " > 0 " & condiciones _
                          & " ORDER BY Articulos.Referencia,T1.Color,T1.Orden ", dtNecesidades, -1)

        ' The grid is rebound only after the query has filled the table. Rows arrive ordered by
        ' reference, colour and size order.
        dgNecesidades.DataSource = dtNecesidades
        cargandoTabla = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmNecesidadesStockArticulos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Removes the title-bar buttons on every resize, which leaves btnCerrar as the visible way
        ' to close the form.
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
    ''' Only a numeric Codigo is accepted; otherwise the labels keep their previous selection. Tag
    ''' holds the code used by the filter, and the label text is the reference shown in the
    ''' printout.
    ''' </summary>
    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Categorias
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            lbRefCategoria.Tag = dlg.Codigo
            lbRefCategoria.Text = dlg.Referencia
            lbCategoria.Text = dlg.Nombre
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
    ''' Same pattern as the category lookup; the Tag feeds the NFamilia condition.
    ''' </summary>
    Private Sub btnBuscarFamila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamila.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Familias
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            lbRefFamilia.Tag = dlg.Codigo
            lbRefFamilia.Text = dlg.Referencia
            lbFamilia.Text = dlg.Nombre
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
    ''' Same pattern; the Tag feeds the NMarca condition.
    ''' </summary>
    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Marcas
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            lbRefMarca.Tag = dlg.Codigo
            lbRefMarca.Text = dlg.Referencia
            lbMarca.Text = dlg.Nombre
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
    ''' Same pattern; the Tag feeds the NCalidad condition.
    ''' </summary>
    Private Sub btnBuscarCalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Calidades
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            lbRefCalidad.Tag = dlg.Codigo
            lbRefCalidad.Text = dlg.Referencia
            lbCalidad.Text = dlg.Nombre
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
    ''' Same pattern; the Tag feeds the NTemporada condition.
    ''' </summary>
    Private Sub btnBuscarTemporada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            lbRefTemporada.Tag = dlg.Codigo
            lbRefTemporada.Text = dlg.Referencia
            lbTemporada.Text = dlg.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Fills the size and colour combos, then hides columns according to the module flags. Without
    ''' production, the pending-to-produce column is hidden and the checkbox label mentions only
    ''' receiving. AutoGenerateColumns is set to False so only the designer columns appear when the
    ''' query result is bound.
    ''' </summary>
    Private Sub frmNecesidadesStockArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaComboTallas()
        CargaComboColores()
        If moduloSinTallaColor Then
            dgNecesidades.Columns.Item(cTalla.Name).Visible = False
            dgNecesidades.Columns.Item(cColor.Name).Visible = False
        End If
        If Not moduloProduccion Then
            dgNecesidades.Columns.Item(cCantidadPendienteProducir.Name).Visible = False
            chTenerEnCuentaPendienteRecibirProducir.Text = "Tener en Cuenta Cantidades Pendientes de Recibir"
        End If

        dgNecesidades.AutoGenerateColumns = False
    End Sub
    ''' <summary>
    ''' Item 0 is a placeholder, and the other items join Nombre and Talla with " - ".
    ''' btnFiltrar_Click depends on that separator and on index 0 meaning no filter.
    ''' </summary>
    Private Sub CargaComboTallas()

        cbTallas.Items.Clear()
        Dim ds As New DataSet

        cbTallas.Items.Add("< NINGUNA >")

        ModuloComun.ConsultaSQL("Select *,Nombre from Tallas LEFT OUTER JOIN GruposTallas ON Tallas.NGrupoTallas=GruposTallas.NGrupoTallas Order by Tallas.NGrupoTallas,Orden", ds)


        For Each dr As DataRow In ds.Tables(0).Rows

            cbTallas.Items.Add(ExtraeCampo(dr("Nombre")) & " - " &
                               ExtraeCampo(dr("Talla")))

        Next

        ' Starting on the placeholder means no size filter until the user picks one.
        cbTallas.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Same layout as the size combo, ordered by colour group and then colour.
    ''' </summary>
    Private Sub CargaComboColores()

        cbColores.Items.Clear()

        Dim ds As New DataSet


        cbColores.Items.Add("< NINGUNO >")

        ModuloComun.ConsultaSQL("Select *,Nombre from Colores LEFT OUTER JOIN GruposColores ON Colores.NGrupoColores=GruposColores.NGrupoColores Order by Colores.NGrupoColores,Color", ds)


        For Each dr As DataRow In ds.Tables(0).Rows

            cbColores.Items.Add(ExtraeCampo(dr("Nombre")) & " - " &
                                ExtraeCampo(dr("Color")))

        Next

        cbColores.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Turns an empty string into DBNull before it is stored. So does any other value that VB's
    ''' loose Object comparison treats as equal to Nothing.
    ''' </summary>
    Private Sub dtNecesidades_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles dtNecesidades.ColumnChanging
        If Not IsDBNull(e.ProposedValue) Then
            If e.ProposedValue = Nothing Then
                e.ProposedValue = DBNull.Value
            End If
        End If

    End Sub

    ''' <summary>
    ''' ValidateChildren commits a pending grid edit, such as a checkbox just clicked, so it is in
    ''' the table before the Seleccionado='True' view is built.
    ''' </summary>
    Private Sub btnGenerarPedidosOrdenes_Click(sender As System.Object, e As System.EventArgs) Handles btnGenerarPedidosOrdenes.Click
        If dtNecesidades.Rows.Count > 0 Then
            'Cerramos el contenido del grid
            Me.ValidateChildren()
            Dim dv As New DataView(dtNecesidades, "Seleccionado='True'", "", DataViewRowState.CurrentRows)
            Dim CantidadNecesaria As Decimal
            Dim CantidadMedidaArticulo As Decimal
            Dim CantidadMedida As String
            If dv.Count > 0 Then
                Dim dtPedidosOrdenes As New dsAplicacion.ArticulosNecesidadesDataTable
                'Generar pedidos
                For Each drv As DataRowView In dv
                    Dim DE As New clsDatosArticulo
                    Dim dt As New DataTable
                    Dim NPedidoIncompleto As String = ""
                    ' Loads the article's defaults for the row's size and colour: pack sizes,
                    ' units, last supplier, prices and production template.
                    DE.CargarDatosDesdeColumna(ExtraeCampo(drv.Item("NArticulo"), 0), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, ExtraeCampo(drv.Item("Talla")), ExtraeCampo(drv.Item("Color")), "", "", "", "", "", False, "", "")

                    ' Purchase when the article is bought and sold or has no production template;
                    ' otherwise production. The same test picks "Pedido" or "Orden" for the row
                    ' below.
                    If DE.Compraventa Or DE.NPlantillaProduccion <= 0 Then
                        If DE.CantidadMedidaCompraDefecto > 0 Then
                            CantidadMedida = DE.NMedidaCompraDefecto
                            CantidadMedidaArticulo = DE.CantidadMedidaCompraDefecto
                            ' Converts units into purchase packs and rounds up. For example, 25
                            ' needed with packs of 12 gives 2.083, so Fix gives 2 plus 1, which is
                            ' 3. Exactly 24 gives 2.
                            CantidadNecesaria = ExtraeCampo(drv.Item("CantidadNecesaria"), 0) / CantidadMedidaArticulo
                            CantidadNecesaria = Fix(CantidadNecesaria) + IIf(CantidadNecesaria > Fix(CantidadNecesaria), 1, 0)

                        Else
                            ' With no default pack the quantity stays in units, and the article's
                            ' own measure factor is passed along.
                            CantidadMedida = DE.NMedidaCompraDefecto
                            CantidadMedidaArticulo = DE.CantidadMedidaArticuloDefecto
                            CantidadNecesaria = ExtraeCampo(drv.Item("CantidadNecesaria"), 0)
                        End If
                        ' Looks for a pending, unarchived supplier order for the last supplier. If
                        ' one exists, its number is passed on and the row is labelled "Ped. n".
                        ModuloComun.ConsultaSQL("Select NPedido from PedidosEntrada where nProveedor='" & DE.NProveedorUltimo & "'and Estado='PENDIENTE' and archivado=0", dt, -1)
                        If dt.Rows.Count > 0 Then
                            NPedidoIncompleto = dt.Rows(0)("NPedido")
                        End If

                    Else
                        If DE.CantidadMedidaProduccionDefecto > 0 Then
                            CantidadMedida = DE.NMedidaProduccionDefecto
                            CantidadMedidaArticulo = DE.CantidadMedidaProduccionDefecto
                            ' For production the need is rounded up to a whole number but not
                            ' divided by the pack, for example 7.2 gives 8.
                            CantidadNecesaria = ExtraeCampo(drv.Item("CantidadNecesaria"), 0)
                            CantidadNecesaria = Fix(CantidadNecesaria) + IIf(CantidadNecesaria > Fix(CantidadNecesaria), 1, 0)
                        Else
                            CantidadMedida = DE.NMedidaCompraDefecto
                            CantidadMedidaArticulo = DE.CantidadMedidaArticuloDefecto
                            CantidadNecesaria = ExtraeCampo(drv.Item("CantidadNecesaria"), 0)

                        End If
                    End If


                    ' Type and label columns follow the purchase or production test: "N. Pedido"
                    ' or "N. Orden" when no open order was found.
                    dtPedidosOrdenes.AddArticulosNecesidadesRow(ExtraeCampo(drv.Item("NArticulo"), 0), ExtraeCampo(drv.Item("Referencia")), ExtraeCampo(drv.Item("NombreArticulo")), ExtraeCampo(drv.Item("Talla")), ExtraeCampo(drv.Item("Color")), DE.NProveedorUltimo, DE.NombreProveedorUltimo, CantidadNecesaria, CantidadMedida, CantidadMedidaArticulo, IIf(DE.Compraventa Or DE.NPlantillaProduccion <= 0, "Pedido", "Orden"), NPedidoIncompleto, IIf(NPedidoIncompleto = "", IIf(DE.Compraventa Or DE.NPlantillaProduccion <= 0, "N. Pedido", "N. Orden"), "Ped. " & NPedidoIncompleto), 0, DE.CodBarrasProveedor, DE.ReferenciaProveedor, DE.CodBarrasCliente, DE.ReferenciaCliente, DE.CodBarras2, DE.CodBarras, DE.TipoIVA, DE.NIVA, DE.PrecioCoste, DE.NPlantillaProduccion, 0, "", DE.ControlLotes)


                Next
                Dim dlg As New dlgGenerarPedidosOrdenesArticulos
                dlg.Owner = Me
                dlg.dtArticulosNecesidades = dtPedidosOrdenes
                ' After the dialog confirms, rerunning the filter lets the list reflect the new
                ' pending quantities.
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If MsgBox("¿Quiere volver a generar el listado de necesidades de stock?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        btnFiltrar.PerformClick()
                    End If
                End If
            Else
                MsgBox("No hay níngún artículo marcado.", MsgBoxStyle.Information)
            End If
        Else
            MsgBox("No hay níngún artículo en la tabla.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnImprimir_Click(sender As System.Object, e As System.EventArgs) Handles btnImprimir.Click
        Dim dsListados As New DataSetImp
        Dim dtTable As New DataTable
        Dim rpt As Object
        Dim SubTitulo As String = ""
        ' The subtitle starts with the listing mode, then adds one line per active filter,
        ' matching the logic in btnFiltrar_Click.
        If rbVerArticulosPedidos.Checked Then
            SubTitulo += "Tipo de listado: Necesidades de stock de artículos en pedidos pendientes de servir "
        Else
            If chTenerEnCuentaPendienteRecibirProducir.Checked Then
                SubTitulo += "Tipo de listado: Necesidades de stock de artículos con stock bajo mínimo teniendo en cuenta cantidades pendientes de recibir/producir"
            Else
                SubTitulo += "Tipo de listado: Necesidades de stock de artículos con stock bajo mínimo sin tener en cuenta cantidades pendientes de recibir/producir"
            End If
        End If

        If ckArticulo.Checked Then
            SubTitulo &= IIf(txtRefArticulo.Text <> "", "Artículo: " & txtRefArticulo.Text & " - " & lbNomArticulo.Text, "") & vbNewLine
        End If
        If ckFechaCreacion.Checked Then SubTitulo += " Creados entre las fechas: '" & dtDesde.Value.ToString("dd/MM/yyyy") & "' y '" & dtHasta.Value.ToString("dd/MM/yyyy") & "'" & vbNewLine
        If ckCategoria.Checked Then
            SubTitulo &= IIf(lbRefCategoria.Text <> "", "Categoria: " & lbRefCategoria.Text & " - " & lbCategoria.Text, "") & vbNewLine
        End If
        If ckFamilia.Checked Then
            SubTitulo &= IIf(lbRefFamilia.Text <> "", "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, "") & vbNewLine
        End If
        If ckMarca.Checked Then
            SubTitulo &= IIf(lbRefMarca.Text <> "", "Marca: " & lbRefMarca.Text & " - " & lbMarca.Text, "") & vbNewLine
        End If
        If ckCalidad.Checked Then
            SubTitulo &= IIf(lbRefCalidad.Text <> "", "Calidad: " & lbRefCalidad.Text & " - " & lbCalidad.Text, "") & vbNewLine
        End If
        If ckTemporada.Checked Then
            SubTitulo &= IIf(lbRefTemporada.Text <> "", "Temporada: " & lbRefTemporada.Text & " - " & lbTemporada.Text, "") & vbNewLine
        End If
        ' DefaultView is what the grid shows, so the printed rows follow any sort applied in the
        ' grid.
        Dim dvTabla As DataView = dtNecesidades.DefaultView
        For Each drv As DataRowView In dvTabla
            dsListados.NecesidadesStockArticulos.AddNecesidadesStockArticulosRow(ExtraeCampo(drv.Item("NArticulo"), 0), ExtraeCampo(drv.Item("Referencia")), ExtraeCampo(drv.Item("NombreArticulo")), ExtraeCampo(drv.Item("Talla")), ExtraeCampo(drv.Item("Color")), ExtraeCampo(drv.Item("StockMinimo"), 0), ExtraeCampo(drv.Item("CantidadPendienteServir"), 0), ExtraeCampo(drv.Item("CantidadPendienteRecibir"), 0), ExtraeCampo(drv.Item("CantidadPendienteProducir"), 0), ExtraeCampo(drv.Item("StockActual"), 0), ExtraeCampo(drv.Item("CantidadNecesaria"), 0))
        Next

        dsListados.Condiciones2.AddCondiciones2Row(SubTitulo, "", "", "", "", "", "")


        ' The report without size and colour matches the columns hidden at load when
        ' moduloSinTallaColor is set.
        If moduloSinTallaColor Then
            rpt = New rptListadoNecesidadesStockArticulosSinTallaColor
        Else
            rpt = New rptListadoNecesidadesStockArticulos
        End If

        rpt.SetDataSource(dsListados)

        Dim dlg As New dlgImprimir
        dlg.Owner = Me
        dlg.Impresora.ReportSource = rpt
        dlg.Impresora.Refresh()
        dlg.ShowDialog()

    End Sub

    ''' <summary>
    ''' Any value the grid cannot convert shows one message instead of the default error dialog.
    ''' </summary>
    Private Sub dgNecesidades_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgNecesidades.DataError
        MsgBox("El valor introducido no es correcto")
        e.Cancel = True 'evita la propagacion del error
    End Sub

    Private Sub dgNecesidades_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgNecesidades.CellContentClick


    End Sub

    ''' <summary>
    ''' The option to include pending quantities applies only to the below-minimum mode, so it is
    ''' shown only then.
    ''' </summary>
    Private Sub rbVerArticulosStockBajoMinimo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbVerArticulosStockBajoMinimo.CheckedChanged
        chTenerEnCuentaPendienteRecibirProducir.Visible = rbVerArticulosStockBajoMinimo.Checked

    End Sub

    ''' <summary>
    ''' Acts on SelectedRows, which holds only fully selected rows, and writes through the bound
    ''' DataRowView to the underlying row.
    ''' </summary>
    Private Sub MarcarSeleccionadosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MarcarSeleccionadosToolStripMenuItem.Click
        If Not dtNecesidades Is Nothing Then
            For Each dg As DataGridViewRow In dgNecesidades.SelectedRows
                dg.DataBoundItem.Row("Seleccionado") = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same as marking, but clears the flag.
    ''' </summary>
    Private Sub DesmarcarSeleccionadosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DesmarcarSeleccionadosToolStripMenuItem.Click
        If Not dtNecesidades Is Nothing Then
            For Each dg As DataGridViewRow In dgNecesidades.SelectedRows
                dg.DataBoundItem.Row("Seleccionado") = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' This delivery-date filter is read by btnFiltrar_Click only in customer-orders mode.
    ''' </summary>
    Private Sub chFechaE_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chFechaE.CheckedChanged
        If chFechaE.Checked Then
            panelFechaE.Visible = True
            dtDesdeE.Focus()
        Else
            panelFechaE.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the order-only options in customer-orders mode; the date panel follows its checkbox.
    ''' Leaving that mode hides them all, and btnFiltrar_Click ignores them outside it.
    ''' </summary>
    Private Sub rbVerArticulosPedidos_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbVerArticulosPedidos.CheckedChanged
        If rbVerArticulosPedidos.Checked Then
            chFechaE.Visible = True
            chTodos.Visible = True
            chTenerEnCuentaStockMinimo.Visible = True
            If chFechaE.Checked Then
                panelFechaE.Visible = True
            Else
                panelFechaE.Visible = False
            End If
        Else
            chTodos.Visible = False
            chFechaE.Visible = False
            panelFechaE.Visible = False
            chTenerEnCuentaStockMinimo.Visible = False
        End If
    End Sub

End Class
