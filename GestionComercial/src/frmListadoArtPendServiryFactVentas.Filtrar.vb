' Builds a sales report for each article, size and colour by composing one SQL query from the
' form's filter controls. It runs the query into the form-level table dtStockComercial, then fills
' TreeGrid either flat or grouped, and sets the total labels. Each active filter adds a readable
' line to Condiciones and one or more SQL fragments. Those fragments go into three aggregated
' subqueries: invoices, unbilled delivery notes and pending orders. When cbFacturado has index 0,
' delivery notes are counted together with invoices; any other index leaves them out of both the
' query and the totals.
Imports GestionComercial.ModuloPDA
Imports GestionComercial.ModuloCalculosStocks
Imports GestionComercial.ModuloRegularizacionStocks
Imports GestionComercial.ModuloStocks
Imports GestionComercial.ModuloFamilias
Imports GestionComercial.ModuloCategorias
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.VisualBasic


Partial Public Class frmListadoArtPendServiryFactVentas
    Inherits System.Windows.Forms.Form

    Private Sub Filtrar()

        ' Article filters apply only to the outer query. They are held as Object, so += depends on
        ' late-bound string concatenation.
        Dim Where As Object = ""
        ' The customer, representative and series fragments go inside each subquery, not the outer
        ' WHERE, because they restrict which documents are summed, not which articles are listed.
        Dim WhereCliente As Object = ""
        Dim WhereRepre As Object = ""
        Dim WhereSeries As Object = ""
        Dim WhereSeriesAlbaranes As Object = ""
        Dim WhereSeriesFacturas As Object = ""

        'Fechas de venta
        Dim WhereFechaPedido As Object = ""
        ' Stays empty unless delivery notes are included, because only the delivery-note subquery
        ' uses it.
        Dim WhereFechaAlbaran As String = ""
        Dim WhereFechaFactura As Object = ""

        ' Condiciones is rebuilt on every call. A checked filter with an empty reference still
        ' adds an empty line, because vbCrLf is appended outside the IIf.
        Condiciones = ""

        'Tratamos los artículos
        If ckArticulo.Checked = True Then
            ' The reference is used with LIKE, so any % or _ the user types acts as a wildcard.
            ' Single quotes are doubled to keep the SQL literal intact.
            Condiciones += IIf(txtRefArticulo.Text <> "", "Artículo: " & txtRefArticulo.Text & " - " & lbNomArticulo.Text, "") + vbCrLf
            Where += IIf(txtRefArticulo.Text <> "", " AND Articulos.Referencia like '" & Replace(txtRefArticulo.Text, "'", "''") & "'", "")
        End If

        'Tratamos la categoria
        If ckCategoria.Checked = True Then
            ' The label text is only shown to the user; the SQL compares the id kept in the
            ' label's Tag.
            Condiciones += IIf(lbRefCategoria.Text <> "", "Categoria: " & lbRefCategoria.Text & " - " & lbCategoria.Text, "") + vbCrLf
            Where += IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & lbRefCategoria.Tag & "'", "")
        End If

        'Tratamos la familia y subfamilia
        If ckFamilia.Checked = True Then
            Condiciones += IIf(lbRefFamilia.Text <> "", "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, "") + vbCrLf
            Where += IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & lbRefFamilia.Tag & "'", "")

            ' The subfamily checkbox is only read when the family filter is also checked.
            If ckSubfamilia.Checked = True Then
                Condiciones += IIf(lbRefSubfamilia.Text <> "", "Subfamilia: " & lbRefSubfamilia.Text & " - " & lbSubfamilia.Text, "") + vbCrLf
                Where += IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubfamilia='" & lbRefSubfamilia.Tag & "'", "")
            End If
        End If

        'Tratamos la marca
        If ckMarca.Checked = True Then
            Condiciones += IIf(lbRefMarca.Text <> "", "Marca: " & lbRefMarca.Text & " - " & lbMarca.Text, "") + vbCrLf
            Where += IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & lbRefMarca.Tag & "'", "")
        End If

        'Tratamos la calidad
        If ckCalidad.Checked = True Then
            Condiciones += IIf(lbRefCalidad.Text <> "", "Calidad: " & lbRefCalidad.Text & " - " & lbCalidad.Text, "") + vbCrLf
            Where += IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & lbRefCalidad.Tag & "'", "")
        End If

        'Tratamos la temporada
        If ckTemporada.Checked = True Then
            Condiciones += IIf(lbRefTemporada.Text <> "", "Temporada: " & lbRefTemporada.Text & " - " & lbTemporada.Text, "") + vbCrLf
            Where += IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & lbRefTemporada.Tag & "'", "")
        End If

        'Tratamos el cliente
        If chCliente.Checked = True Then
            Condiciones += IIf(lbNCliente.Text <> "", "Cliente: " & lbNCliente.Text & " - " & lbCliente.Text, "") + vbCrLf
            ' Assigned rather than appended, since only one customer can be selected.
            WhereCliente = IIf(lbNCliente.Text <> "", " AND Clientes.NCliente='" & lbNCliente.Tag & "'", "")
        End If

        ' The sum must match the joins that exist: the DetAlbArticulo term is only added when
        ' cbFacturado is 0, because only then is that subquery joined. Referencing it otherwise
        ' would make the query fail.
        If chSoloVendidos.Checked = True Then
            Condiciones += "Solo artículos con alguna unidad vendida." & vbCrLf
            Where += " AND  (ISNULL(DetFacArticulo.CantidadFacturas,0) " & IIf(cbFacturado.SelectedIndex = 0, "+ ISNULL(DetAlbArticulo.CantidadAlbaranes,0)", "") & " + ISNULL(DetPedArticulo.CantidadPendienteServir,0))>0"
        End If

        'Tratamos las fecha de venta
        If ckFechaLiquidación.Checked = True Then
            ' Dates are sent as dd/MM/yyyy text, so SQL Server parses them according to its own
            ' date settings. The upper bound gets 23:59:59 so documents from any time on the last
            ' day are included.
            Condiciones += "Fecha de las ventas entre " & Format(dtDesde.Value, "dd/MM/yyyy") & "y" & Format(dtHasta.Value, "dd/MM/yyyy") & vbCrLf
            WhereFechaPedido = " AND Pedidos.FechaPedido BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
            WhereFechaFactura = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
            ' The delivery-note date filter is only needed when that subquery is part of the
            ' query.
            If cbFacturado.SelectedIndex = 0 Then
                WhereFechaAlbaran = " AND Albaranes.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
            End If
        End If


        'Filtramos por dtos del representante
        If chRepresentante.Checked = True Then
            Condiciones += "Representante: " & txtRepresentante.Text & vbCrLf
            ' The CP850 CI_AI collation makes the comparison ignore case and accents. The
            ' surrounding % turns it into a contains search on the representative's name.
            WhereRepre += " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtRepresentante.Text, "'", "''") & "%'"
        End If

        'Tratamos las series
        If ckSeries.Checked = True Then
            Condiciones += "Series: " & lbSeries.Text & vbCrLf
            ' CargarSeriesFiltro returns the list placed inside IN (...). A document's series is
            ' taken as the first character of its number, so the same list filters orders,
            ' delivery notes and invoices.
            Dim strCodSeries As String = CargarSeriesFiltro(dtFiltroSeries, True)

            WhereSeries = " AND LEFT(Pedidos.NPedido,1) IN (" & strCodSeries & ")"
            WhereSeriesAlbaranes = " AND LEFT(Albaranes.NAlbaran,1) IN (" & strCodSeries & ")"
            WhereSeriesFacturas = " AND LEFT(Facturas.NFactura,1) IN (" & strCodSeries & ")"
        End If


        ' These four fragments stay empty unless cbFacturado is 0. When filled, they splice the
        ' delivery-note quantity, amount, column and join into the main query, so the column named
        ' CantidadFacturas then holds invoiced plus unbilled delivered units.
        Dim CantidadAlbaranes As String = ""
        Dim ImporteAlbaranes As String = ""
        Dim CampoImpAlbaranes As String = ""
        Dim InnerAlbaranes As String = ""

        If cbFacturado.SelectedIndex = 0 Then
            CantidadAlbaranes = " + ISNULL(DetAlbArticulo.CantidadAlbaranes,0)"
            ImporteAlbaranes = " + ISNULL(DetAlbArticulo.ImporteAlbaranes,0)"
            CampoImpAlbaranes = ", DetAlbArticulo.ImporteAlbaranes"
            ' Only delivery notes with no invoice number are summed, so goods already invoiced are
            ' not counted twice. Each amount is reduced by the prompt-payment discount: an Importe
            ' of 200 with DtoPPago 5 gives 190.
            InnerAlbaranes = "LEFT OUTER JOIN (SELECT DetalleAlbaran.NArticulo,DetalleAlbaran.Talla,DetalleAlbaran.Color,SUM(DetalleAlbaran.Cantidad * DetalleAlbaran.CantidadMedida) as CantidadAlbaranes, " &
                                                      "SUM(DetalleAlbaran.Importe * (1 - (Albaranes.DtoPPago/100))) as ImporteAlbaranes " &
                                                      "FROM DetalleAlbaran " &
                                                      "INNER JOIN Albaranes ON ALbaranes.NAlbaran=DetalleAlbaran.NAlbaran " &
                                                      "INNER JOIN Clientes ON Albaranes.NCliente=Clientes.NCliente " &
                                                      "LEFT OUTER JOIN Representantes ON Albaranes.NRepresentante=Representantes.NRepresentante " &
                                                      "Where isNull(Albaranes.NFactura,'')='' " & WhereCliente + WhereFechaAlbaran & WhereRepre + WhereSeriesAlbaranes &
                                                      " GROUP BY DetalleAlbaran.NArticulo,DetalleAlbaran.Talla,DetalleAlbaran.Color) as DetAlbArticulo ON CombinacionesArticulo.NArticulo = DetAlbArticulo.NArticulo AND " &
                                                      "CombinacionesArticulo.Talla = DetAlbArticulo.Talla AND CombinacionesArticulo.Color = DetAlbArticulo.Color "
        End If


        ' Rows come from the distinct article/size/colour sets in StockArticulos, so a combination
        ' with no stock rows never appears. For each order line, the pending units are Cantidad
        ' minus CantidadServida when that is positive; for example 10 ordered and 4 served leaves
        ' 6, at 100/10 per unit, giving 60 before discount. Archived orders are skipped. Precio is
        ' total amount divided by total units, guarded against zero: 150 invoiced for 10 units
        ' plus 60 pending for 5 gives 210/15 = 14.00.
        Dim strSQL As String = "Select Articulos.Referencia,Articulos.NArticulo,Articulos.Nombre,CombinacionesArticulo.Color,CombinacionesArticulo.Talla," &
                                "ISNULL(Familias.Referencia,'') as RefFamilia,Familias.Nombre as NombreFamilia,ISNULL(Categorias.Referencia,'') as RefCategoria,Categorias.Nombre as NombreCategoria," &
                                "ISNULL(Temporadas.Referencia,'') as RefTemporada,Temporadas.Nombre as NombreTemporada," &
                                "ISNULL(DetFacArticulo.CantidadFacturas,0)" & CantidadAlbaranes &
                                " AS CantidadFacturas, " &
                                "ISNULL(DetPedArticulo.CantidadPendienteServir,0) as CantidadPendienteServir," &
                                "ISNULL(DetFacArticulo.CantidadFacturas,0)" & CantidadAlbaranes & " +  ISNULL(DetPedArticulo.CantidadPendienteServir,0) AS Venta,   " &
                                "cast(  CASE WHEN (ISNULL(DetFacArticulo.CantidadFacturas,0)" & CantidadAlbaranes & " +  ISNULL(DetPedArticulo.CantidadPendienteServir,0)) <> 0 THEN  ( ISNULL(DetPedArticulo.ImportePedidos,0)" & ImporteAlbaranes & " + ISNULL(DetFacArticulo.ImporteFacturas,0) ) / " &
                                " (ISNULL(DetFacArticulo.CantidadFacturas,0)" & CantidadAlbaranes & " +  ISNULL(DetPedArticulo.CantidadPendienteServir,0)) ELSE 0 END AS Decimal(10,2)) AS Precio, " &
                                "DetPedArticulo.ImportePedidos" & CampoImpAlbaranes & ", DetFacArticulo.ImporteFacturas, cast( ( ISNULL(DetPedArticulo.ImportePedidos,0)" & ImporteAlbaranes & " + ISNULL(DetFacArticulo.ImporteFacturas,0) ) AS Decimal(10,2)) As Importe " &
                                "" &
                                "FROM Articulos " &
                                "INNER JOIN (SELECT StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color FROM StockArticulos GROUP BY StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color) AS CombinacionesArticulo " &
                                "ON Articulos.NArticulo = CombinacionesArticulo.NArticulo " &
                                "LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia " &
                                "LEFT OUTER JOIN Categorias ON Articulos.NCategoria=Categorias.NCategoria " &
                                "LEFT OUTER JOIN Temporadas ON Articulos.NTemporada=Temporadas.NTemporada " &
                                InnerAlbaranes &
                                "LEFT OUTER JOIN (SELECT DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color,SUM(DetalleFactura.Cantidad * DetalleFactura.CantidadMedida) as CantidadFacturas, " &
                                                  "SUM(DetalleFactura.Importe * (1 - (Facturas.DtoPPago/100))) as ImporteFacturas " &
                                                  "FROM DetalleFactura  " &
                                                  "INNER JOIN Facturas ON Facturas.NFactura=DetalleFactura.NFactura " &
                                                  "INNER JOIN Clientes ON Facturas.NCliente=Clientes.NCliente  " &
                                                  "LEFT OUTER JOIN Representantes ON Facturas.NRepresentante=Representantes.NRepresentante   Where 1=1 " & WhereCliente + WhereFechaFactura & WhereRepre & WhereSeriesFacturas &
                                                  "  GROUP BY DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color) as DetFacArticulo ON CombinacionesArticulo.NArticulo = DetFacArticulo.NArticulo AND CombinacionesArticulo.Talla = DetFacArticulo.Talla AND CombinacionesArticulo.Color = DetFacArticulo.Color " &
                                "LEFT OUTER JOIN (SELECT ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color," &
                                                  "SUM((CASE WHEN ArticulosPedidos.Cantidad > ISNULL(ArticulosPedidos.CantidadServida, 0) AND ArticulosPedidos.Cantidad > 0 THEN ArticulosPedidos.Cantidad - ISNULL(ArticulosPedidos.CantidadServida, 0) ELSE 0 END) * ArticulosPedidos.CantidadMedida) as CantidadPendienteServir, " &
                                                  "SUM(CASE WHEN ArticulosPedidos.Cantidad > ISNULL(ArticulosPedidos.CantidadServida, 0) AND ArticulosPedidos.Cantidad > 0 THEN (ArticulosPedidos.Importe / ArticulosPedidos.Cantidad) * (ArticulosPedidos.Cantidad - ISNULL(ArticulosPedidos.CantidadServida, 0)) ELSE 0 END * (1 - (Pedidos.DtoPPago/100))) as ImportePedidos  " &
                                                  "FROM ArticulosPedidos " &
                                                  "INNER JOIN Pedidos ON ArticulosPedidos.NPedido=Pedidos.NPedido " &
                                                  "LEFT OUTER JOIN Representantes ON Pedidos.NRepresentante=Representantes.NRepresentante " &
                                                  "INNER JOIN Clientes ON Clientes.NCliente=Pedidos.NCliente " &
                                                  "WHERE ISNULL(Pedidos.Archivado,'0')='0' " & WhereCliente + WhereFechaPedido & WhereRepre + WhereSeries & "" &
                                                  "GROUP BY ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color) as DetPedArticulo " &
                               "ON CombinacionesArticulo.NArticulo = DetPedArticulo.NArticulo AND CombinacionesArticulo.Talla = DetPedArticulo.Talla AND CombinacionesArticulo.Color = DetPedArticulo.Color " &
                               "WHERE 1=1 " & Where & " order by Articulos.Referencia,CombinacionesArticulo.Color,CombinacionesArticulo.Talla "

        ' A new typed table replaces the previous result on every call, so the grid and totals
        ' always reflect the latest query only.
        dtStockComercial = New DataSetImp.EstStockComercialDataTable
        ConsultaSQL(strSQL, dtStockComercial, -1)


        Dim dtGroup As New DataTable
        Dim dvGroup As New DataView(dtStockComercial)

        ' Clears the tree so nodes from the previous run are not duplicated.
        TreeGrid.Nodes.Clear()

        ' Index 0 means no grouping; the grouping options start at index 1, which is why one is
        ' subtracted before the Select Case.
        If cbAgrupacion.SelectedIndex > 0 Then

            Select Case cbAgrupacion.SelectedIndex - 1

                ' ToTable with distinct=True returns one row per reference/name pair, in the
                ' sorted order. Articles without a family share the empty reference that ISNULL
                ' produced, so they fall into a single group.
                Case 0 : dvGroup.Sort = "RefFamilia,Referencia,Color,Talla"
                    dtGroup = dvGroup.ToTable(True, "RefFamilia", "NombreFamilia")
                    cNombreArticulo2.HeaderText = "Familia / Artículo"
                    Dim dvNodo As New DataView(dtStockComercial)

                    For Each Row As DataRow In dtGroup.Rows

                        ' The group's reference is placed in a DataView filter expression, so
                        ' single quotes are doubled exactly as in SQL.
                        dvNodo.RowFilter = "RefFamilia='" & Replace(CStr(ExtraeCampo(Row(0), "", "dd/MM/yy")), "'", "''") & "'"

                        Dim Nodo As AdvancedDataGridView.TreeGridNode = TreeGrid.Nodes.Add(CStr(ExtraeCampo(Row(1), "", "dd/MM/yy")))
                        ' GenerarNodoGrupo receives the group node, the group row and a copy of
                        ' only that group's rows.
                        GenerarNodoGrupo(Nodo, Row, dvNodo.ToTable)

                    Next

                ' Same pattern as the family case, keyed on the category reference.
                Case 1 : dvGroup.Sort = "RefCategoria,Referencia,Color,Talla"
                    dtGroup = dvGroup.ToTable(True, "RefCategoria", "NombreCategoria")
                    cNombreArticulo2.HeaderText = "Categoría / Artículo"
                    Dim dvNodo As New DataView(dtStockComercial)

                    For Each Row As DataRow In dtGroup.Rows

                        dvNodo.RowFilter = "RefCategoria='" & Replace(CStr(ExtraeCampo(Row(0), "", "dd/MM/yy")), "'", "''") & "'"

                        Dim Nodo As AdvancedDataGridView.TreeGridNode = TreeGrid.Nodes.Add(CStr(ExtraeCampo(Row(1), "", "dd/MM/yy")))
                        GenerarNodoGrupo(Nodo, Row, dvNodo.ToTable)

                    Next

                ' Same pattern again, keyed on the season reference.
                Case 2 : dvGroup.Sort = "RefTemporada,Referencia,Color,Talla"
                    dtGroup = dvGroup.ToTable(True, "RefTemporada", "NombreTemporada")
                    cNombreArticulo2.HeaderText = "Temporada / Artículo"
                    Dim dvNodo As New DataView(dtStockComercial)

                    For Each Row As DataRow In dtGroup.Rows

                        dvNodo.RowFilter = "RefTemporada='" & Replace(CStr(ExtraeCampo(Row(0), "", "dd/MM/yy")), "'", "''") & "'"

                        Dim Nodo As AdvancedDataGridView.TreeGridNode = TreeGrid.Nodes.Add(CStr(ExtraeCampo(Row(1), "", "dd/MM/yy")))
                        GenerarNodoGrupo(Nodo, Row, dvNodo.ToTable)

                    Next

            End Select
        Else

            cNombreArticulo2.HeaderText = "Artículo"
            ' Without grouping, each result row (one article/size/colour) becomes a top-level
            ' node, in the order the SQL returned.
            For Each Row As DataRow In dtStockComercial.Rows

                Dim Nodo As AdvancedDataGridView.TreeGridNode = TreeGrid.Nodes.Add(ExtraeCampo(Row("Nombre"), "", "dd/MM/yy"))
                GenerarNodoArticulo(Nodo, Row)

            Next
        End If

        ' Totals are computed on the client from the loaded table. SUM over an empty table yields
        ' no value, so 0 is used as the default. The format "#,###" shows zero as an empty label.
        lbTotalPend.Text = Format(ExtraeCampo(dtStockComercial.Compute("SUM(CantidadPendienteServir)", ""), 0, "dd/MM/yy"), "#,###")
        ' When delivery notes are included, this column already contains their units.
        lbTotalFac.Text = Format(ExtraeCampo(dtStockComercial.Compute("SUM(CantidadFacturas)", ""), 0, "dd/MM/yy"), "#,###")
        lbTotalVenta.Text = Format(ExtraeCampo(dtStockComercial.Compute("SUM(Venta)", ""), 0, "dd/MM/yy"), "#,###")


        ' ImportePedidos is already net of the prompt-payment discount and counts only the pending
        ' portion of each order line.
        lbImportePendienteServir.Text = Format(ExtraeCampo(dtStockComercial.Compute("SUM(ImportePedidos)", ""), 0, "dd/MM/yy"), "#,##0.00")

        Dim ImpAlbaranes As Decimal = 0
        ' The ImporteAlbaranes column is only filled by the query when delivery notes are
        ' included, so it is summed only in that mode.
        If cbFacturado.SelectedIndex = 0 Then ImpAlbaranes = ExtraeCampo(dtStockComercial.Compute("SUM(ImporteAlbaranes)", ""), 0, "dd/MM/yy")

        lbImporteFacturado.Text = Format(ImpAlbaranes + ExtraeCampo(dtStockComercial.Compute("SUM(ImporteFacturas)", ""), 0, "dd/MM/yy"), "#,##0.00")
        ' Importe is rounded to two decimals per row before summing, so this total can differ by
        ' cents from the pending amount plus the invoiced amount.
        lbImporteVenta.Text = Format(ExtraeCampo(dtStockComercial.Compute("SUM(Importe)", ""), 0, "dd/MM/yy"), "#,##0.00")
    End Sub

End Class
