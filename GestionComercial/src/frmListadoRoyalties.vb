' Lists per-article royalties, with a row for each size and colour where the article is priced
' that way, and can print them. The filter checkboxes show their panels, and the search dialogs
' fill the selection labels; those labels' Text and Tag values feed btnFiltrar_Click. It builds
' one SQL query joining stock variants, royalty settings and aggregated sales and purchase
' invoices, then binds the result to the grid through the shared dtRoyalties table.
' btnImprimir_Click reads that same table, so a filter must be run before printing, and it copies
' the rows into a report dataset for the Crystal Reports viewer.
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmListadoRoyalties

    
    Private Sub ckFechaLiquidación_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFechaLiquidación.CheckedChanged

        ' Focusing dtDesde only when the panel opens lets the user type the start date at once;
        ' unchecking just hides the panel, and the dates are then ignored by btnFiltrar_Click and
        ' the printed filter text.
        If ckFechaLiquidación.Checked Then
            PanelFecha.Visible = True
            dtDesde.Focus()
        Else
            PanelFecha.Visible = False
        End If
    End Sub

    Private Sub txtRefArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown
        ' Enter with an empty box opens the article search, and Enter with text looks up that
        ' exact reference. Either way, Tag ends up holding the article number, or empty when
        ' nothing matches.
        If e.KeyCode = Keys.Enter Then
            If ((txtRefArticulo.Text = "")) Then
                Dim dlgArticulo As New dlgBuscadorArticulos
                dlgArticulo.Owner = Me
                dlgArticulo.ShowDialog()
                If dlgArticulo.OK Then
                    txtRefArticulo.Text = dlgArticulo.Referencia
                    txtRefArticulo.Tag = dlgArticulo.Codigo
                    CargarDatosArticulo()
                End If
                ' The dialog is disposed here because it is created on every Enter press.
                dlgArticulo.Dispose()
            Else
                CargarDatosArticulo()
            End If
        End If
    End Sub

    Private Sub txtRefArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged
        FormatoTextBox(sender, 56)
        ' An empty box also clears Tag, so a stale article number never survives after the
        ' reference is erased.
        If (txtRefArticulo.Text = "") Then
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Resolves the typed reference by exact match against Articulos. On a hit it stores NArticulo
    ''' in Tag, rewrites Text with the stored reference and shows the name; on a miss or empty text
    ''' it clears the name and Tag but leaves the typed text in place.
    ''' </summary>
    Private Sub CargarDatosArticulo()

        Dim dtsArticulo As New DataSet
        If Not (txtRefArticulo.Text = "") Then
            ' Doubling single quotes keeps a reference such as O'NEIL inside the SQL literal.
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", dtsArticulo)
            If (dtsArticulo.Tables(0).Rows.Count > 0) Then
                txtRefArticulo.Tag = ExtraeCampo(dtsArticulo.Tables(0).Rows(0)("NArticulo"), "", "dd/MM/yy")
                txtRefArticulo.Text = ExtraeCampo(dtsArticulo.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
                lbNomArticulo.Text = ExtraeCampo(dtsArticulo.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
            Else
                lbNomArticulo.Text = ""
                txtRefArticulo.Tag = ""
            End If
        Else
            lbNomArticulo.Text = ""
            txtRefArticulo.Tag = ""
        End If

    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim dlgArticulo As New dlgBuscadorArticulos
        Dim dtsArticulo As New DataSet

        dlgArticulo.Owner = Me
        dlgArticulo.ShowDialog()
        If dlgArticulo.OK Then
            txtRefArticulo.Text = dlgArticulo.Referencia
            txtRefArticulo.Tag = dlgArticulo.Codigo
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
    ''' Builds three kinds of SQL fragment: DatosFiltro for the outer WHERE, DatosCondiciones for
    ''' the sales subquery and DatosCondicionesCompras for the purchases subquery. These fragments
    ''' are spliced into one query whose result replaces dtRoyalties.
    ''' </summary>
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Dim DatosFiltro As String = ""
        Dim DatosFiltroCompras As String = ""
        Dim DatosCondiciones As String = ""
        Dim DatosCondicionesCompras As String = ""

        If ckArticulo.Checked Then
            ' The typed text, not the Tag code, is matched with LIKE, so % and _ in the box act as
            ' wildcards and a partial reference can match several articles.
            DatosFiltro = DatosFiltro & IIf(Not (txtRefArticulo.Text = ""), " AND Articulos.Referencia like '" & Replace(txtRefArticulo.Text, "'", "''") & "'", "")
        End If

        If ckFechaLiquidación.Checked Then
            ' The sales fragment begins with WHERE because that subquery has no other condition,
            ' while the purchases fragment begins with AND because its subquery already filters on
            ' Origen. Appending 23:59:59 to the upper bound includes every invoice of the last
            ' day. Both literals are written as day/month/year text, so the server must read them
            ' that way.
            DatosCondiciones = "WHERE Facturas.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
            DatosCondicionesCompras = " AND FacturasEntrada.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If
        ' Each of these filters applies only when its box is checked and a reference was chosen,
        ' and it compares against the code kept in the label's Tag.
        If ckCategoria.Checked Then DatosFiltro = DatosFiltro & IIf(Not (lbRefCategoria.Text = ""), " AND Articulos.NCategoria='" & lbRefCategoria.Tag & "'", "")
        If ckFamilia.Checked Then DatosFiltro = DatosFiltro & IIf(Not (lbRefFamilia.Text = ""), " AND Articulos.NFamilia='" & lbRefFamilia.Tag & "'", "")
        If ckMarca.Checked Then DatosFiltro = DatosFiltro & IIf(Not (lbRefMarca.Text = ""), " AND Articulos.NMarca='" & lbRefMarca.Tag & "'", "")
        If ckCalidad.Checked Then DatosFiltro = DatosFiltro & IIf(Not (lbRefCalidad.Text = ""), " AND Articulos.NCalidad='" & lbRefCalidad.Tag & "'", "")
        If ckTemporada.Checked Then DatosFiltro = DatosFiltro & IIf(Not (lbRefTemporada.Text = ""), " AND Articulos.NTemporada='" & lbRefTemporada.Tag & "'", "")

        ' The Cantidad expression is repeated here because SQL cannot refer to a select-list alias
        ' in WHERE. It drops rows whose relevant quantity is zero, including variants with no
        ' invoices at all.
        If Not ckVerCantidad0.Checked Then DatosFiltro = DatosFiltro & " AND CASE WHEN ISNULL(RoyaltiesArticulos.Tipo,0)=0 OR ISNULL(RoyaltiesArticulos.Tipo,0)=2 THEN ISNULL(TVentas.CantidadVentas,0) WHEN ISNULL(RoyaltiesArticulos.Tipo,0)=1 OR ISNULL(RoyaltiesArticulos.Tipo,0)=3 THEN ISNULL(TCompras.CantidadCompras,0) END <> 0 "

        ' The grid is unbound before dtRoyalties is replaced, so it never shows the old table
        ' while the query runs.
        TablaRoyalties.DataSource = Nothing
        dtRoyalties = New DataSetImp.ListadoRoyaltiesDataTable
        ' Tipo chooses the basis: 0 is Valor per unit sold, 1 is Valor per unit bought, 2 is Valor
        ' percent of the sales amount and 3 is Valor percent of the purchase amount. A null Tipo
        ' counts as 0, and a null Valor gives an Importe of 0. For example, Tipo 2 with Valor 5
        ' and ImporteVentas 200 gives (5/100)*200 = 10, and Tipo 0 with Valor 1.5 and 40 units
        ' sold gives 60.
        ConsultaSQL("SELECT Articulos.NArticulo,Articulos.Referencia,Articulos.Nombre,T1.Talla,T1.Color,RoyaltiesArticulos.Tipo as Tipo,RoyaltiesArticulos.Valor as Valor," & _
                    "CASE WHEN ISNULL(RoyaltiesArticulos.Tipo,0)=0 OR ISNULL(RoyaltiesArticulos.Tipo,0)=2 THEN ISNULL(TVentas.CantidadVentas,0) WHEN ISNULL(RoyaltiesArticulos.Tipo,0)=1 OR ISNULL(RoyaltiesArticulos.Tipo,0)=3 THEN ISNULL(TCompras.CantidadCompras,0) END AS Cantidad," & _
                    "CASE WHEN ISNULL(RoyaltiesArticulos.Tipo,0)=0 THEN ISNULL(RoyaltiesArticulos.Valor,0) * ISNULL(TVentas.CantidadVentas,0) WHEN ISNULL(RoyaltiesArticulos.Tipo,0)=1 THEN ISNULL(RoyaltiesArticulos.Valor,0) * ISNULL(TCompras.CantidadCompras,0) " & _
                    "WHEN ISNULL(RoyaltiesArticulos.Tipo,0)=2 THEN (ISNULL(RoyaltiesArticulos.Valor,0) / 100) * ISNULL(TVentas.ImporteVentas,0) WHEN ISNULL(RoyaltiesArticulos.Tipo,0)=3 THEN (ISNULL(RoyaltiesArticulos.Valor,0) / 100) * ISNULL(TCompras.ImporteCompras,0) END AS Importe " & _
                    "FROM Articulos INNER JOIN " & _
                    "   (SELECT StockArticulos.NArticulo,CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN StockArticulos.Talla ELSE '' END AS Talla,CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN StockArticulos.Color ELSE '' END AS Color FROM StockArticulos INNER JOIN Articulos ON StockArticulos.NArticulo=Articulos.NArticulo GROUP BY StockArticulos.NArticulo,CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN StockArticulos.Talla ELSE '' END,CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN StockArticulos.Color ELSE '' END) as T1 ON Articulos.NArticulo = T1.NArticulo " & _
                    "LEFT OUTER JOIN RoyaltiesArticulos ON T1.NArticulo=RoyaltiesArticulos.NArticulo AND T1.Talla=RoyaltiesArticulos.Talla AND T1.Color=RoyaltiesArticulos.Color " & _
                    "LEFT OUTER JOIN (SELECT DetalleFactura.NArticulo,CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN DetalleFactura.Talla ELSE '' END as Talla,CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN DetalleFactura.Color ELSE '' END as Color, " & _
                    "SUM(DetalleFactura.Cantidad * ISNULL(DetalleFactura.CantidadMedida,1)) as CantidadVentas, SUM(DetalleFactura.Cantidad * ((DetalleFactura.Precio * (1 - (CASE WHEN ISNULL(Facturas.Descuento,'0')='0' THEN 0 ELSE ISNULL(DetalleFactura.Dto,0) END + CASE WHEN ISNULL(Facturas.Descuento2,'0')='0' THEN 0 ELSE ISNULL(DetalleFactura.Dto2,0) END) / 100 ) ) * (1- ISNULL(Facturas.DtoPPago,0) / 100))  ) as ImporteVentas FROM Facturas INNER JOIN DetalleFactura ON Facturas.NFactura=DetalleFactura.NFactura " & _
                    "INNER JOIN Articulos ON DetalleFactura.NArticulo=Articulos.NArticulo " & DatosCondiciones & _
                    " GROUP BY DetalleFactura.NArticulo,CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN DetalleFactura.Talla ELSE '' END,CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN DetalleFactura.Color ELSE '' END) as TVentas ON T1.NArticulo=TVentas.NArticulo AND T1.Talla=TVentas.Talla AND T1.Color=TVentas.Color " & _
                    "LEFT OUTER JOIN (SELECT DetalleFacturaEntrada.NArticulo, CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN DetalleFacturaEntrada.Talla ELSE '' END as Talla, CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN DetalleFacturaEntrada.Color ELSE '' END as Color, " & _
                    "SUM(DetalleFacturaEntrada.Cantidad * ISNULL(DetalleFacturaEntrada.CantidadMedida,1)) as CantidadCompras, SUM(DetalleFacturaEntrada.Cantidad * ((DetalleFacturaEntrada.Precio * (1 - (CASE WHEN ISNULL(FacturasEntrada.Descuento,'0')='0' THEN 0 ELSE ISNULL(DetalleFacturaEntrada.Dto,0) END) / 100 ) ) * (1- ISNULL(FacturasEntrada.Descuento2,0) / 100))  ) as ImporteCompras " & _
                    "FROM FacturasEntrada INNER JOIN DetalleFacturaEntrada ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura INNER JOIN Articulos ON DetalleFacturaEntrada.NArticulo=Articulos.NArticulo " & _
                    "WHERE ISNULL(DetalleFacturaEntrada.Origen,1)='1' " & DatosCondicionesCompras & _
                    " GROUP BY DetalleFacturaEntrada.NArticulo,CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN DetalleFacturaEntrada.Talla ELSE '' END,CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN DetalleFacturaEntrada.Color ELSE '' END) as TCompras ON T1.NArticulo=TCompras.NArticulo AND T1.Talla=TCompras.Talla AND T1.Color=TCompras.Color " & _
                    "WHERE ISNULL(Articulos.Descatalogado,'0')='0' " & DatosFiltro & " " & _
                    "ORDER BY Articulos.Referencia", dtRoyalties, -1)
        ' The grid columns were bound to the query aliases in Load, so only those columns appear.
        TablaRoyalties.DataSource = dtRoyalties

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListadoRoyalties_PaddingChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PaddingChanged

    End Sub

    Private Sub frmListadoRoyalties_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' ControlBox is cleared on every resize, including maximising, so the title-bar buttons
        ' stay hidden.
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
    ''' The selection is accepted only when the dialog returns a numeric code. If the user cancels,
    ''' the previous category stays as it was, and the same holds for the family, brand, quality and
    ''' season buttons below.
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

    Private Sub ckFamilia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
    End Sub

    Private Sub btnBuscarFamila_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarFamila.Click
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

    Private Sub ckMarca_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        If ckMarca.Checked Then
            PanelMarca.Visible = True
        Else
            PanelMarca.Visible = False
        End If
    End Sub

    Private Sub btnBuscarMarca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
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

    Private Sub ckCalidad_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCalidad.CheckedChanged
        If ckCalidad.Checked Then
            PanelCalidad.Visible = True
        Else
            PanelCalidad.Visible = False
        End If
    End Sub

    Private Sub btnBuscarCalidad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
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

    Private Sub ckTemporada_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckTemporada.CheckedChanged
        If ckTemporada.Checked Then
            PanelTemporada.Visible = True
        Else
            PanelTemporada.Visible = False
        End If
    End Sub

    Private Sub btnBuscarTemporada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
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
    ''' With AutoGenerateColumns off, only the designer columns are shown, each tied by
    ''' DataPropertyName to an alias returned by btnFiltrar_Click. Size and colour are hidden when
    ''' the size/colour module flag is set, which matches the report variant chosen at print time.
    ''' </summary>
    Private Sub frmListadoRoyalties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor.Visible = False
        End If
        TablaRoyalties.AutoGenerateColumns = False
        cNArticulo.DataPropertyName = "NArticulo"
        cReferencia.DataPropertyName = "Referencia"
        cArticulo.DataPropertyName = "Nombre"
        cColor.DataPropertyName = "Color"
        cTalla.DataPropertyName = "Talla"
        cCantidad.DataPropertyName = "Cantidad"
        cImporte.DataPropertyName = "Importe"
    End Sub

    ''' <summary>
    ''' Copies the last filtered result into a report dataset, together with a readable summary of
    ''' the active filters, and shows it in the print dialog.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        Dim DtSet As New DataSetImp
        Dim DtTable As New DataTable
        Dim oDlgImprimir As dlgImprimir
        Dim oFrmImprimir As Object
        Dim dtTemp As DataTable
        Dim dvTipos As DataView
        Dim dvView As DataView
        Dim crDRV As DataRowView
        Dim DatosTipo As String
        Dim TextoFiltro As String = ""

        ' TextoFiltro repeats the checks made by btnFiltrar_Click, using the visible reference and
        ' name instead of the codes, so the report header describes the filter in words.
        If ckArticulo.Checked Then
            TextoFiltro = TextoFiltro & IIf(Not (txtRefArticulo.Text = ""), "Artículo: " & txtRefArticulo.Text & " - " & lbNomArticulo.Text, "") & vbCrLf
        End If

        If ckFechaLiquidación.Checked Then
            TextoFiltro = TextoFiltro & " Royalties Entre las Fechas: '" & dtDesde.Value.ToString("dd/MM/yyyy") & "' y '" & dtHasta.Value.ToString("dd/MM/yyyy") & "'" & vbCrLf
        End If

        If ckCategoria.Checked Then TextoFiltro = TextoFiltro & IIf(Not (lbRefCategoria.Text = ""), "Categoria: " & lbRefCategoria.Text & " - " & lbCategoria.Text, "") & vbCrLf
        If ckFamilia.Checked Then TextoFiltro = TextoFiltro & IIf(Not (lbRefFamilia.Text = ""), "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, "") & vbCrLf
        If ckMarca.Checked Then TextoFiltro = TextoFiltro & IIf(Not (lbRefMarca.Text = ""), "Marca: " & lbRefMarca.Text & " - " & lbMarca.Text, "") & vbCrLf
        If ckCalidad.Checked Then TextoFiltro = TextoFiltro & IIf(Not (lbRefCalidad.Text = ""), "Calidad: " & lbRefCalidad.Text & " - " & lbCalidad.Text, "") & vbCrLf
        If ckTemporada.Checked Then TextoFiltro = TextoFiltro & IIf(Not (lbRefTemporada.Text = ""), "Temporada: " & lbRefTemporada.Text & " - " & lbTemporada.Text, "") & vbCrLf

        ' Iterating DefaultView rather than the table keeps any sort the user applied in the grid,
        ' because a grid bound to a DataTable sorts through that view.
        dvView = dtRoyalties.DefaultView

        ' The royalty type code stored in each row is turned into a display name by filtering the
        ' type table on NTipo. Codes that are missing from the table print an empty name.
        dtTemp = clsDatosArticulo.CargarTablaTiposRoyaltiesArticulos
        dvTipos = New DataView(dtTemp)
        For Each crDRV In dvView
            dvTipos.RowFilter = "NTipo='" & ExtraeCampo(crDRV("Tipo"), 0, "dd/MM/yy") & "'"
            If dvTipos.Count > 0 Then
                DatosTipo = ExtraeCampo(dvTipos(0)("Tipo"), "", "dd/MM/yy")
            Else
                DatosTipo = ""
            End If
            ' Each grid row becomes one ListadoRoyalties row, with Valor, Cantidad and Importe
            ' converted to Decimal for the report fields.
            DtSet.ListadoRoyalties.AddListadoRoyaltiesRow(CInt(ExtraeCampo(crDRV("NArticulo"), 0, "dd/MM/yy")), ExtraeCampo(crDRV("Referencia"), "", "dd/MM/yy"), ExtraeCampo(crDRV("Nombre"), "", "dd/MM/yy"), ExtraeCampo(crDRV("Talla"), "", "dd/MM/yy"), ExtraeCampo(crDRV("Color"), "", "dd/MM/yy"), DatosTipo, CDec(ExtraeCampo(crDRV("Valor"), 0, "dd/MM/yy")), CDec(ExtraeCampo(crDRV("Cantidad"), 0, "dd/MM/yy")), CDec(ExtraeCampo(crDRV("Importe"), 0, "dd/MM/yy")))
        Next

        ' Only the first field of Condiciones2 is filled, and it carries the filter summary for
        ' the report header.
        DtSet.Condiciones2.AddCondiciones2Row(TextoFiltro, "", "", "", "", "", "")


        ' The report variant follows the same module flag that hid the size and colour columns in
        ' Load.
        If moduloSinTallaColor Then
            oFrmImprimir = New rptListadoImportesRoyaltiesSinTallaColor
        Else
            oFrmImprimir = New rptListadoImportesRoyalties
        End If

        ' oFrmImprimir is declared as Object, so SetDataSource is bound late and works with either
        ' report class.
        oFrmImprimir.SetDataSource(DtSet)

        oDlgImprimir = New dlgImprimir
        oDlgImprimir.Owner = Me
        oDlgImprimir.Impresora.ReportSource = oFrmImprimir
        oDlgImprimir.Impresora.Refresh()
        oDlgImprimir.ShowDialog()


    End Sub

End Class
