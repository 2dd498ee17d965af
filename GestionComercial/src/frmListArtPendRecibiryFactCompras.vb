' Builds an on-screen and printable list of purchase quantities per article, colour and size:
' amounts still pending receipt on orders, amounts already received on delivery notes, their sum,
' and a cost value. Filtrar turns the checked filter panels into SQL, loads the result into
' dtStockComercial, prices each row with one of three cost methods chosen in cbTipoCoste, and
' fills TreeGrid either flat or under family, category or season parent nodes. The lookup dialogs
' only store the chosen code in each label's Tag and its reference in Text, and nothing is queried
' until Filtrar runs. Printing reads the dtStockComercial, Condiciones and TreeGrid contents left
' by the last Filtrar, so it shows data only after a filter run.
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Public Class frmListArtPendRecibiryFactCompras
    ''' <summary>
    ''' Result rows of the last Filtrar, one per article/size/colour combination. The print routine
    ''' imports these rows, so they must stay as Filtrar left them.
    ''' </summary>
    Dim dtStockComercial As New DataSetImp.EstStockComercialDataTable
    ''' <summary>
    ''' Readable summary of the active filters, one line per checked filter. Each Filtrar rebuilds
    ''' it, and btnImprimir_Click passes it to the report header.
    ''' </summary>
    Dim Condiciones As String = ""

    ''' <summary>
    ''' Enter on an empty reference opens the article searcher. Enter on a typed reference resolves
    ''' it directly by exact reference through CargarDatosArticulo.
    ''' </summary>
    Private Sub txtRefArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtRefArticulo.Text = "" Then
                Dim dlgBusArticulos As New dlgBuscadorArticulos
                dlgBusArticulos.Owner = Me
                dlgBusArticulos.ShowDialog()
                If dlgBusArticulos.OK Then
                    txtRefArticulo.Text = dlgBusArticulos.Referencia
                    txtRefArticulo.Tag = dlgBusArticulos.Codigo
                    ' Reloads from the database so the name label is filled and Tag holds the
                    ' stored NArticulo.
                    Call CargarDatosArticulo()
                End If
                dlgBusArticulos.Dispose()
            Else
                Call CargarDatosArticulo()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing the reference also clears the article number kept in Tag, so a stale code does not
    ''' outlive an emptied box.
    ''' </summary>
    Private Sub txtRefArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged
        FormatoTextBox(sender, 56)
        If txtRefArticulo.Text = "" Then
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Looks up the typed reference by exact match, with single quotes doubled for the SQL literal.
    ''' On a hit, Tag receives NArticulo and Text is rewritten with the stored reference. On a miss
    ''' or an empty box, the name and Tag are cleared but the typed text is kept, and Filtrar still
    ''' filters on that text.
    ''' </summary>
    Private Sub CargarDatosArticulo()
        Dim ds As New DataSet

        If txtRefArticulo.Text <> "" Then
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                txtRefArticulo.Tag = ExtraeCampo(ds.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")
                txtRefArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                lbNomArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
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
    ''' Same flow as Enter on an empty box, but it opens the searcher whatever is typed.
    ''' </summary>
    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim dlgBusArticulos As New dlgBuscadorArticulos
        Dim ds As New DataSet

        dlgBusArticulos.Owner = Me
        dlgBusArticulos.ShowDialog()
        If dlgBusArticulos.OK Then
            txtRefArticulo.Text = dlgBusArticulos.Referencia
            txtRefArticulo.Tag = dlgBusArticulos.Codigo
            Call CargarDatosArticulo()
        End If
    End Sub

    ''' <summary>
    ''' Shows the article panel and puts the caret in the reference box. Hiding the panel leaves the
    ''' typed reference in place, but Filtrar ignores it while the box is unchecked.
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
        Call Filtrar()
    End Sub

    ''' <summary>
    ''' Turns a row value into text for a quoted SQL or DataView filter literal by doubling each
    ''' single quote; for example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function TextoLiteral(ByVal Valor As Object) As String
        Return Replace(CStr(ExtraeCampo(Valor, "", "dd/MM/yy")), "'", "''")
    End Function

    ''' <summary>
    ''' Rebuilds the whole listing: it collects filter clauses, runs one grouped query, prices every
    ''' row with a per-row query, then redraws TreeGrid and the four totals. Each call starts from
    ''' an empty Condiciones and a new result table.
    ''' </summary>
    Private Sub Filtrar()
        Dim SqlMain As String
        Dim dtAgrupación As DataTable
        Dim dvStockComercial As DataView
        Dim Condiciones2, CondProveedor, CondFecha1, CondFecha2 As Object
        Dim Nfamilia As String = ""
        CondProveedor = ""
        Condiciones2 = ""
        CondFecha1 = ""
        CondFecha2 = ""
        Condiciones = ""

        ' Condiciones collects the readable text and Condiciones2 the SQL added to the outer
        ' WHERE. A checked filter with no selection adds only a blank line to Condiciones and no
        ' SQL, so it does not restrict the query.
        If ckArticulo.Checked Then
            Condiciones = Condiciones & IIf(txtRefArticulo.Text <> "", "Artículo: " & txtRefArticulo.Text & " - " & lbNomArticulo.Text, "") & vbCrLf
            ' LIKE is used with the typed text as it stands, so a % or _ typed by the user acts as
            ' a wildcard; without one it matches exactly.
            Condiciones2 = Condiciones2 & IIf(txtRefArticulo.Text <> "", " AND Articulos.Referencia like '" & Replace(txtRefArticulo.Text, "'", "''") & "'", "")
        End If

        If ckCategoria.Checked Then
            Condiciones = Condiciones & IIf(lbRefCategoria.Text <> "", "Categoria: " & lbRefCategoria.Text & " - " & lbCategoria.Text, "") & vbCrLf
            ' The Text of the reference label decides whether the filter applies, while the code
            ' in Tag goes into the SQL. The category searcher sets both together.
            Condiciones2 = Condiciones2 & IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & lbRefCategoria.Tag & "'", "")
        End If

        If ckFamilia.Checked Then
            Condiciones = Condiciones & IIf(lbRefFamilia.Text <> "", "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, "") & vbCrLf
            Condiciones2 = Condiciones2 & IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & lbRefFamilia.Tag & "'", "")

            ' Subfamily is applied only inside a checked family filter, in line with the searcher,
            ' which needs a family before it lists subfamilies.
            If ckSubfamilia.Checked Then
                Condiciones = Condiciones & IIf(lbRefSubfamilia.Text <> "", "Subfamilia: " & lbRefSubfamilia.Text & " - " & lbSubfamilia.Text, "") & vbCrLf
                Condiciones2 = Condiciones2 & IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubfamilia='" & lbRefSubfamilia.Tag & "'", "")
            End If
        End If

        If ckMarca.Checked Then
            Condiciones = Condiciones & IIf(lbRefMarca.Text <> "", "Marca: " & lbRefMarca.Text & " - " & lbMarca.Text, "") & vbCrLf
            Condiciones2 = Condiciones2 & IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & lbRefMarca.Tag & "'", "")
        End If

        If ckCalidad.Checked Then
            Condiciones = Condiciones & IIf(lbRefCalidad.Text <> "", "Calidad: " & lbRefCalidad.Text & " - " & lbCalidad.Text, "") & vbCrLf
            Condiciones2 = Condiciones2 & IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & lbRefCalidad.Tag & "'", "")
        End If

        If ckTemporada.Checked Then
            Condiciones = Condiciones & IIf(lbRefTemporada.Text <> "", "Temporada: " & lbRefTemporada.Text & " - " & lbTemporada.Text, "") & vbCrLf
            Condiciones2 = Condiciones2 & IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & lbRefTemporada.Tag & "'", "")
        End If

        If chCliente.Checked Then
            ' The supplier condition goes only into the pending-order subquery, so received
            ' quantities are not limited to the chosen supplier.
            CondProveedor = IIf(lbNCliente.Text <> "", " AND Proveedores.NProveedor='" & lbNCliente.Tag & "'", "")
        End If

        If chSoloVendidos.Checked Then
            ' Keeps only combinations whose pending plus received quantity (the Venta column) is
            ' above zero, with a NULL side counted as 0.
            Condiciones2 = Condiciones2 & " AND (ISNULL(DetPedEntArticulo.CantidadPendienteRecibir,0) + ISNULL(DetAlbEntArticulo.CantidadRecibida,0))>0"
        End If

        If ckFechaLiquidación.Checked Then
            ' Hasta is extended to 23:59:59 so the last day is included. Order lines are filtered
            ' on the order delivery date and delivery-note lines on the note date, each in its own
            ' subquery.
            CondFecha1 = " AND PedidosEntrada.FechaEntrega BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
            CondFecha2 = " AND AlbaranesEntrada.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If

        ' Each row is one article/size/colour combination from the distinct StockArticulos
        ' triples. Pending per unarchived order line is Cantidad minus CantidadServida when
        ' Cantidad exceeds both that and zero, else 0, times CantidadMedida: 10 ordered with 4
        ' served and measure 1 gives 6, and 12 served gives 0. Received is the sum of
        ' delivery-note Cantidad times CantidadMedida. Orders are an INNER JOIN, so combinations
        ' with no matching order line are dropped; delivery notes are a LEFT JOIN and can be NULL.
        SqlMain = "Select Articulos.Referencia,Articulos.NArticulo,Articulos.Nombre,CombinacionesArticulo.Color,CombinacionesArticulo.Talla," & _
                  "ISNULL(Familias.Referencia,'') as RefFamilia,Familias.Nombre as NombreFamilia,ISNULL(Categorias.Referencia,'') as RefCategoria,Categorias.Nombre as NombreCategoria,ISNULL(Temporadas.Referencia,'') as RefTemporada,Temporadas.Nombre as NombreTemporada," & _
                    "DetPedEntArticulo.CantidadPendienteRecibir AS CantidadPendienteServir,DetAlbEntArticulo.CantidadRecibida AS CantidadFacturas, " & _
                    "(ISNULL(DetPedEntArticulo.CantidadPendienteRecibir,0) + ISNULL(DetAlbEntArticulo.CantidadRecibida,0)) as Venta, cast(0 AS Decimal(10,2)) AS Precio,  cast(0 AS Decimal(10,2)) As Importe " & _
                    "FROM Articulos INNER JOIN " & _
                    "(SELECT StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color FROM StockArticulos GROUP BY StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color) AS CombinacionesArticulo " & _
                    "ON Articulos.NArticulo = CombinacionesArticulo.NArticulo " & _
                    "LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia " & _
                    "LEFT OUTER JOIN Categorias ON Articulos.NCategoria=Categorias.NCategoria " & _
                    "LEFT OUTER JOIN Temporadas ON Articulos.NTemporada=Temporadas.NTemporada " & _
                    "LEFT OUTER JOIN (SELECT DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.Color,SUM(DetalleAlbaranEntrada.Cantidad * DetalleAlbaranEntrada.CantidadMedida) as CantidadRecibida FROM DetalleAlbaranEntrada INNER JOIN AlbaranesEntrada ON AlbaranesEntrada.NAlbaran=DetalleAlbaranEntrada.Nalbaran INNER JOIN Proveedores ON AlbaranesEntrada.NProveedor=Proveedores.NProveedor WHERE 1=1 " & CondFecha2 & _
                    " GROUP BY DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.Color) as DetAlbEntArticulo ON CombinacionesArticulo.NArticulo = DetAlbEntArticulo.NArticulo AND CombinacionesArticulo.Talla = DetAlbEntArticulo.Talla AND CombinacionesArticulo.Color = DetAlbEntArticulo.Color " & _
                    "INNER JOIN (SELECT DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color,SUM((CASE WHEN DetallePedidoEntrada.Cantidad > ISNULL(DetallePedidoEntrada.CantidadServida, 0) AND DetallePedidoEntrada.Cantidad > 0 THEN DetallePedidoEntrada.Cantidad - ISNULL(DetallePedidoEntrada.CantidadServida, 0) ELSE 0 END) * DetallePedidoEntrada.CantidadMedida) as CantidadPendienteRecibir FROM DetallePedidoEntrada INNER JOIN PedidosEntrada ON DetallePedidoEntrada.NPedido=PedidosEntrada.NPedido INNER JOIN Proveedores ON PedidosEntrada.NProveedor=Proveedores.NProveedor WHERE ISNULL(PedidosEntrada.Archivado,'0')='0' " & CondProveedor + CondFecha1 & _
                    "GROUP BY DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color) as DetPedEntArticulo ON CombinacionesArticulo.NArticulo = DetPedEntArticulo.NArticulo AND CombinacionesArticulo.Talla = DetPedEntArticulo.Talla AND CombinacionesArticulo.Color = DetPedEntArticulo.Color " & _
                    "WHERE 1=1 " & Condiciones2 & _
                    " order by Articulos.Referencia,CombinacionesArticulo.Color,CombinacionesArticulo.Talla "

        ' A new typed table each run discards the previous rows. Precio and Importe come back from
        ' the SQL as 0 and are filled by the loop below.
        dtStockComercial = New DataSetImp.EstStockComercialDataTable
        ConsultaSQL(SqlMain, dtStockComercial, -1)

        Dim PrecioMedio As Double = 0
        ' One extra query per row prices the combination from purchase-invoice lines matched on
        ' NArticulo, Color and Talla. The supplier and date filters are not applied to these price
        ' queries.
        For Each linea As DataRow In dtStockComercial.Rows
            Select Case cbTipoCoste.SelectedIndex
                Case 1
                    '// Calculo del Ultimo Precio de Compa
                    Dim UltimoPrecio As DataSet
                    ' Last purchase price: invoice lines are sorted newest invoice date first and
                    ' the first row's Precio is taken. With no invoice lines the price is 0.
                    ConsultaSQL("Select Precio,fecha from DetalleFacturaEntrada LEFT OUTER JOIN FacturasEntrada ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura " & _
                                "Where NArticulo='" & TextoLiteral(linea.Item("NArticulo")) & "' and Color='" & TextoLiteral(linea.Item("Color")) & "' and Talla='" & TextoLiteral(linea.Item("Talla")) & "' Order By Fecha desc", UltimoPrecio)
                    If UltimoPrecio.Tables(0).Rows.Count > 0 Then
                        PrecioMedio = ExtraeCampo(UltimoPrecio.Tables(0).Rows(0).Item("Precio"), 0, "dd/MM/yy")
                    Else
                        PrecioMedio = 0
                    End If
                Case 0
                    '// Calculo del Precio Bueno
                    Dim PrecioBueno As DataSet
                    ' Weighted average cost: each invoice line adds Precio times its quantity
                    ' divided by the total quantity for the combination, and the parts are summed.
                    ' Lines at 10 for 2 units and at 16 for 1 unit give (20 + 16) / 3 = 12. As an
                    ' aggregate, the query returns one row even when nothing matches, with a NULL
                    ' Precio.
                    ConsultaSQL("Select Sum(Precio) As Precio From " & _
                                        " (Select (Precio*Cantidad*CantidadMedida)/(Select sum(Cantidad*CantidadMedida) from DetalleFacturaEntrada " & _
                                        "Where NArticulo='" & TextoLiteral(linea.Item("NArticulo")) & "'  and Color='" & TextoLiteral(linea.Item("Color")) & "' and Talla='" & TextoLiteral(linea.Item("Talla")) & "') AS Precio  " & _
                                        "from DetalleFacturaEntrada " & _
                                        "Where NArticulo='" & TextoLiteral(linea.Item("NArticulo")) & "'  and Color='" & TextoLiteral(linea.Item("Color")) & "' and Talla='" & TextoLiteral(linea.Item("Talla")) & "') AS T1", PrecioBueno)

                    If PrecioBueno.Tables(0).Rows.Count > 0 Then
                        PrecioMedio = ExtraeCampo(PrecioBueno.Tables(0).Rows(0).Item("Precio"), 0, "dd/MM/yy")
                    Else
                        PrecioMedio = 0
                    End If
                Case 2
                    Dim PrecioMedioUltimasCompras As DataSet
                    ' Plain average of Precio over the newest N invoice lines, where N is the
                    ' number typed in txtNumFacturas (shown only for this option). Val reads the
                    ' leading number, so "3 facturas" gives TOP 3 and non-numeric text gives TOP
                    ' 0. Lines are not weighted by quantity: prices 10, 12 and 20 give 14.
                    ConsultaSQL("Select Avg(Precio) AS Precio From (Select TOP " & CInt(Val(txtNumFacturas.Text)) & " Precio from DetalleFacturaEntrada LEFT OUTER JOIN FacturasEntrada ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura " & _
                                "Where NArticulo='" & TextoLiteral(linea.Item("NArticulo")) & "'  and Color='" & TextoLiteral(linea.Item("Color")) & "' and Talla='" & TextoLiteral(linea.Item("Talla")) & "'  Order By Fecha desc) As T1", PrecioMedioUltimasCompras)
                    If PrecioMedioUltimasCompras.Tables(0).Rows.Count > 0 Then
                        PrecioMedio = ExtraeCampo(PrecioMedioUltimasCompras.Tables(0).Rows(0).Item("Precio"), 0, "dd/MM/yy")
                    Else
                        PrecioMedio = 0
                    End If

            End Select

            ' Both values are formatted with the purchase decimal setting before they are stored.
            ' Importe is Venta times price: 5 pending plus 3 received at 12 gives 8 × 12 = 96.
            linea.Item("Precio") = Format(PrecioMedio, Aplicacion.Decimales.DecimCompra)
            linea.Item("Importe") = Format(ExtraeCampo(linea.Item("Venta"), 0, "dd/MM/yy") * PrecioMedio, Aplicacion.Decimales.DecimCompra)
        Next

        '// Ordeno los datos para sacar la agrupacion correcta.
        dtAgrupación = New DataTable
        ' The sorted view only produces the distinct group keys in key order. Rows inside each
        ' group keep the SQL order by reference, colour and size.
        dvStockComercial = New DataView(dtStockComercial)

        ' Previous nodes are removed so each run shows only its own rows.
        TreeGrid.Nodes.Clear()

        ' Index 0 of cbAgrupacion means no grouping. Indexes 1 to 3 map to cases 0 to 2 below:
        ' family, category and season.
        If cbAgrupacion.SelectedIndex > 0 Then
            Select Case cbAgrupacion.SelectedIndex - 1
                Case 0 'Familias
                    dvStockComercial.Sort = "RefFamilia,Referencia,Color,Talla"
                    ' Each distinct reference/name pair gives one parent node. Articles with no
                    ' family share the empty reference produced by ISNULL in the query.
                    dtAgrupación = dvStockComercial.ToTable(True, "RefFamilia", "NombreFamilia")
                    cNombreArticulo2.HeaderText = "Familia / Artículo"

                    Dim dvStockComercialAux As New DataView(dtStockComercial)
                    Dim Nodo1 As AdvancedDataGridView.TreeGridNode
                    For Each linea As DataRow In dtAgrupación.Rows
                        ' Escaping through TextoLiteral keeps a quote inside a reference from
                        ' breaking the DataView filter expression.
                        dvStockComercialAux.RowFilter = "RefFamilia='" & TextoLiteral(linea.Item(0)) & "'"
                        Nodo1 = TreeGrid.Nodes.Add(CStr(ExtraeCampo(linea.Item(1), "", "dd/MM/yy")))
                        ' The group's filtered rows are copied to a table so GenerarNodoGrupo can
                        ' total them with Compute and add them as child nodes.
                        GenerarNodoGrupo(Nodo1, linea, dvStockComercialAux.ToTable)
                    Next
                Case 1 'Categorias
                    dvStockComercial.Sort = "RefCategoria,Referencia,Color,Talla"
                    ' Same pattern as the family case, keyed on the category reference and name.
                    dtAgrupación = dvStockComercial.ToTable(True, "RefCategoria", "NombreCategoria")
                    cNombreArticulo2.HeaderText = "Categoría / Artículo"

                    Dim dvStockComercialAux As New DataView(dtStockComercial)
                    Dim Nodo1 As AdvancedDataGridView.TreeGridNode
                    For Each linea As DataRow In dtAgrupación.Rows
                        dvStockComercialAux.RowFilter = "RefCategoria='" & TextoLiteral(linea.Item(0)) & "'"
                        Nodo1 = TreeGrid.Nodes.Add(CStr(ExtraeCampo(linea.Item(1), "", "dd/MM/yy")))
                        GenerarNodoGrupo(Nodo1, linea, dvStockComercialAux.ToTable)
                    Next
                Case 2 'Temporada
                    dvStockComercial.Sort = "RefTemporada,Referencia,Color,Talla"
                    ' Same pattern again, keyed on the season reference and name.
                    dtAgrupación = dvStockComercial.ToTable(True, "RefTemporada", "NombreTemporada")
                    cNombreArticulo2.HeaderText = "Temporada / Artículo"

                    Dim dvStockComercialAux As New DataView(dtStockComercial)
                    Dim Nodo1 As AdvancedDataGridView.TreeGridNode
                    For Each linea As DataRow In dtAgrupación.Rows
                        dvStockComercialAux.RowFilter = "RefTemporada='" & TextoLiteral(linea.Item(0)) & "'"
                        Nodo1 = TreeGrid.Nodes.Add(CStr(ExtraeCampo(linea.Item(1), "", "dd/MM/yy")))
                        GenerarNodoGrupo(Nodo1, linea, dvStockComercialAux.ToTable)
                    Next
            End Select
        Else
            ' Without grouping, each result row becomes one top-level node, in query order.
            cNombreArticulo2.HeaderText = "Artículo"
            Dim Nodo1 As AdvancedDataGridView.TreeGridNode
            For Each linea As DataRow In dtStockComercial.Rows
                Nodo1 = TreeGrid.Nodes.Add(ExtraeCampo(linea.Item("Nombre"), "", "dd/MM/yy"))
                GenerarNodoArticulo(Nodo1, linea)
            Next
        End If


        ' Totals cover every result row, whatever the grouping. CantidadFacturas is the received
        ' amount and Venta is pending plus received.
        lbTotalRecibida.Text = Format(ExtraeCampo(dtStockComercial.Compute("SUM(CantidadFacturas)", ""), 0, "dd/MM/yy"), "#,##0.00")
        lbTotalPendienteRecibir.Text = Format(ExtraeCampo(dtStockComercial.Compute("SUM(CantidadPendienteServir)", ""), 0, "dd/MM/yy"), "#,##0.00")
        lbTotalCompra.Text = Format(ExtraeCampo(dtStockComercial.Compute("SUM(Venta)", ""), 0, "dd/MM/yy"), "#,##0.00")
        lbTotalImp.Text = Format(ExtraeCampo(dtStockComercial.Compute("SUM(Importe)", ""), 0, "dd/MM/yy"), "#,##0.00")
    End Sub

    ''' <summary>
    ''' Fills one article row. Cells are addressed through the designer columns' Index, so
    ''' reordering grid columns needs no change here.
    ''' </summary>
    Private Sub GenerarNodoArticulo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As System.Data.DataRow)

        Nodo.Cells(cNombreArticulo2.Index).Value = ExtraeCampo(Row.Item("Nombre"), "", "dd/MM/yy")
        Nodo.Cells(cReferencia2.Index).Value = ExtraeCampo(Row.Item("Referencia"), "", "dd/MM/yy")
        Nodo.Cells(cColor2.Index).Value = ExtraeCampo(Row.Item("Color"), "", "dd/MM/yy")
        Nodo.Cells(cTalla.Index).Value = ExtraeCampo(Row.Item("Talla"), "", "dd/MM/yy")

        Nodo.Cells(cStockPendienteRecibir.Index).Value = ExtraeCampo(Row.Item("CantidadPendienteServir"), "", "dd/MM/yy")
        Nodo.Cells(cStockRecibido.Index).Value = ExtraeCampo(Row.Item("CantidadFacturas"), "", "dd/MM/yy")
        Nodo.Cells(cStockCompra.Index).Value = ExtraeCampo(Row.Item("Venta"), "", "dd/MM/yy")
        Nodo.Cells(cPrecio2.Index).Value = ExtraeCampo(Row.Item("Precio"), "", "dd/MM/yy")
        Nodo.Cells(cImporte2.Index).Value = ExtraeCampo(Row.Item("Importe"), "", "dd/MM/yy")
    End Sub

    ''' <summary>
    ''' Fills a group header from the distinct key row, where item 0 is the reference and item 1 the
    ''' name, then totals dtGrupo and adds each of its rows as a child. A missing name shows "&lt;
    ''' No Especificado &gt;".
    ''' </summary>
    Private Sub GenerarNodoGrupo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As System.Data.DataRow, ByVal dtGrupo As DataTable)

        Nodo.Cells(cNombreArticulo2.Name).Value = ExtraeCampo(Row.Item(1), "< No Especificado >", "dd/MM/yy")
        Nodo.Cells(cReferencia2.Name).Value = ExtraeCampo(Row.Item(0), "", "dd/MM/yy")
        Nodo.Cells(cColor2.Name).Value = ""
        Nodo.Cells(cTalla.Name).Value = ""

        Nodo.Cells(cStockPendienteRecibir.Name).Value = Nothing
        Nodo.Cells(cStockRecibido.Name).Value = ExtraeCampo(dtGrupo.Compute("SUM(CantidadFacturas)", ""), 0, "dd/MM/yy")
        Nodo.Cells(cStockPendienteRecibir.Name).Value = ExtraeCampo(dtGrupo.Compute("SUM(CantidadPendienteServir)", ""), 0, "dd/MM/yy")
        Nodo.Cells(cStockCompra.Name).Value = ExtraeCampo(dtGrupo.Compute("SUM(Venta)", ""), 0, "dd/MM/yy")
        ' The group price is the unweighted average of the row prices, while Importe is a true
        ' sum. Rows priced 10 and 20 show 15 even if their quantities differ.
        Nodo.Cells(cPrecio2.Name).Value = Format(ExtraeCampo(dtGrupo.Compute("AVG(Precio)", ""), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)
        Nodo.Cells(cImporte2.Name).Value = ExtraeCampo(dtGrupo.Compute("SUM(Importe)", ""), 0, "dd/MM/yy")

        ' Only the group header is coloured, so it stands apart from its child article rows.
        Nodo.DefaultCellStyle.BackColor = Color.LightSteelBlue

        For Each linea As DataRow In dtGrupo.Rows
            Dim Nodo1 As AdvancedDataGridView.TreeGridNode
            Nodo1 = Nodo.Nodes.Add(ExtraeCampo(linea.Item("Nombre"), "", "dd/MM/yy"))
            GenerarNodoArticulo(Nodo1, linea)
        Next
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListArtPendRecibiryFactCompras_PaddingChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PaddingChanged

    End Sub

    Private Sub frmListArtPendRecibiryFactCompras_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Each resize hides the window's control box, so the form is closed through btnCerrar.
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Only shows or hides the panel. The selected category stays stored, and Filtrar ignores it
    ''' while the box is unchecked.
    ''' </summary>
    Private Sub ckCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        If ckCategoria.Checked Then
            PanelCategoria.Visible = True
        Else
            PanelCategoria.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A numeric Codigo marks a real selection. Otherwise, as when the dialog closes without a
    ''' choice, the previous category is kept. Tag gets the code used in SQL and Text the reference
    ''' tested by Filtrar.
    ''' </summary>
    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        Dim dlgBuscador As New dlgBuscador()

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Categorias
        dlgBuscador.ShowDialog()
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
        Dim dlgBuscador As New dlgBuscador()

        dlgBuscador.Owner = Me
        ' Changing the family does not clear a subfamily chosen earlier, so both codes go into the
        ' SQL when both filters are checked.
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
        Dim dlgBuscador As New dlgBuscador()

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
        Dim dlgBuscador As New dlgBuscador()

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
        Dim dlgBuscador As New dlgBuscador()

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        dlgBuscador.ShowDialog()
        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefTemporada.Tag = dlgBuscador.Codigo
            lbRefTemporada.Text = dlgBuscador.Referencia
            lbTemporada.Text = dlgBuscador.Nombre

        End If
    End Sub

    ''' <summary>
    ''' Sets the defaults: cost method 0 (weighted average) and no grouping. The start date is built
    ''' as the string day 1/current month/current year and converted to a date by Visual Basic under
    ''' the current culture.
    ''' </summary>
    Private Sub frmListArtPendRecibiryFactCompras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbTipoCoste.SelectedIndex = 0
        cbAgrupacion.SelectedIndex = 0
        dtDesde.Value = "1/" & Now.Month & "/" & Now.Year

        '// Modulo sin tallas ni colores.
        If moduloSinTallaColor Then
            ' When moduloSinTallaColor is set, the size and colour columns are hidden; the
            ' matching print layouts are chosen in btnImprimir_Click.
            cTalla.Visible = False
            cColor2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Prints the results of the last Filtrar. With grouping active, a dialog asks for a group
    ''' summary or the full list, and cancelling it prints nothing.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        Dim dtsImpresion As New DataSetImp()
        Dim Resumido As Boolean = False
        Dim RPT As Object

        If cbAgrupacion.SelectedIndex > 0 Then
            Dim TipoImpresion As New dlgTipoImpresionAgrupacion()
            If TipoImpresion.ShowDialog = Windows.Forms.DialogResult.OK Then
                Resumido = TipoImpresion.rbResumenGrupos.Checked
            Else
                Exit Sub
            End If
        End If

        If Resumido Then

            ' Summary: one report row per top-level TreeGrid node, using the group totals already
            ' shown there, printed on the layout without size and colour.
            dtsImpresion.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Compras Resumido Por " + cbAgrupacion.Text, "Recibido", "Pend. Recib.", "Compra", "", "")

            For Each Nodo As AdvancedDataGridView.TreeGridNode In TreeGrid.Nodes
                dtsImpresion.EstStockComercial.AddEstStockComercialRow(0, Nodo.Cells(cReferencia2.Index).Value, Nodo.Cells(cNombreArticulo2.Index).Value, "", "", "", "", "", "", "", "", 0, 0, 0, Nodo.Cells(cStockRecibido.Index).Value, Nodo.Cells(cStockPendienteRecibir.Index).Value, Nodo.Cells(cStockCompra.Index).Value, 0, 0, 0, 0, 0, 0, 0, 0, Nodo.Cells(cPrecio2.Index).Value, Nodo.Cells(cImporte2.Index).Value)
            Next
            RPT = New rptEstStockComercialSinTallaColor()
        Else

            dtsImpresion.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Compras", "Recibido", "Pend. Recib.", "Compra", "", "")
            ' Detail: the result rows are copied unchanged. The report is chosen from the grouping
            ' and from moduloSinTallaColor, and Case Else covers no grouping, because index 0
            ' gives -1.
            For Each Row As DataRowView In dtStockComercial.DefaultView
                dtsImpresion.EstStockComercial.ImportRow(Row.Row)
            Next

            Select Case cbAgrupacion.SelectedIndex - 1
                Case 0
                    If moduloSinTallaColor Then
                        RPT = New rptListadoVentasPorFamiliasSTC()
                    Else
                        RPT = New rptListadoVentasPorFamilia()
                    End If

                Case 1
                    If moduloSinTallaColor Then
                        RPT = New rptListadoVentasPorCategoriasSTC()
                    Else
                        RPT = New rptListadoVentasPorCategorias()
                    End If

                Case 2
                    If moduloSinTallaColor Then
                        RPT = New rptListadoVentasPorTemporadaSTC()
                    Else
                        RPT = New rptListadoVentasPorTemporada()
                    End If

                Case Else
                    If moduloSinTallaColor Then
                        RPT = New rptListadoVentasSTC()
                    Else
                        RPT = New rptListadoVentas()
                    End If
            End Select
        End If


        Dim FormImp As New dlgImprimir
        ' The report is bound to the dataset before it is shown. The dialog and the report are
        ' both disposed once the preview closes.
        RPT.SetDataSource(dtsImpresion)
        FormImp.Impresora.ReportSource = RPT
        FormImp.Impresora.Refresh()
        FormImp.ShowDialog()
        FormImp.Dispose()
        RPT.Dispose()
    End Sub

    ''' <summary>
    ''' Only the last-N-invoices option needs the invoice count box in pCompras.
    ''' </summary>
    Private Sub cbTipoCoste_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoCoste.SelectedIndexChanged
        Select Case cbTipoCoste.SelectedIndex
            Case 0, 1
                pCompras.Visible = False
            Case 2
                pCompras.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' The panel holds the supplier used by the supplier filter, which applies to orders only.
    ''' </summary>
    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            pCliente.Visible = True
        Else
            pCliente.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the supplier searcher. Here the label Text shows the code itself, and that code in Tag
    ''' filters Proveedores.NProveedor.
    ''' </summary>
    Private Sub btnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaCliente.Click
        Dim dlgBuscador As New dlgBuscador()

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        dlgBuscador.ShowDialog()
        If IsNumeric(dlgBuscador.Codigo) Then
            lbNCliente.Tag = dlgBuscador.Codigo
            lbNCliente.Text = dlgBuscador.Codigo
            lbCliente.Text = dlgBuscador.Nombre
        End If
    End Sub

    Private Sub chSoloVendidos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chSoloVendidos.CheckedChanged

    End Sub

    ''' <summary>
    ''' Showing the date panel moves focus to the start date.
    ''' </summary>
    Private Sub ckFechaLiquidación_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaLiquidación.CheckedChanged
        If ckFechaLiquidación.Checked Then
            PanelFecha.Visible = True
            dtDesde.Focus()
        Else
            PanelFecha.Visible = False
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
    ''' The subfamily searcher is limited to the family in lbRefFamilia.Tag, so a family must be
    ''' chosen first.
    ''' </summary>
    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        If lbRefFamilia.Tag = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim dlgBuscador As New dlgBuscador()

        dlgBuscador.Owner = Me
        dlgBuscador.NFamilia = lbRefFamilia.Tag
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        dlgBuscador.ShowDialog()
        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefSubfamilia.Tag = dlgBuscador.Codigo
            lbRefSubfamilia.Text = dlgBuscador.Referencia
            lbSubfamilia.Text = dlgBuscador.Nombre

        End If
    End Sub
End Class
