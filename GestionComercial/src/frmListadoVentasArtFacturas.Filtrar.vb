' Builds the sales-by-article report from the form's filter controls, runs it, and loads the
' result into the tree grid. Filtrar reads each checked filter and adds a readable line to the
' form's Condiciones summary and an SQL fragment to one of several condition strings. It then
' picks the SELECT and GROUP BY pieces for up to two grouping levels and assembles one statement
' whose subquery sums invoice lines per article, colour and size. The result fills
' dtVentasPedidos; rows become flat article nodes through GenerarNodoArticulo, or are split per
' group value and passed to GenerarNodoGrupo, and the total labels are computed over the whole
' result.
Imports GestionComercial.ModuloComun

Partial Public Class frmListadoVentasArtFacturas
    Inherits System.Windows.Forms.Form

    Private Sub Filtrar()
        ' Grupo/Grupo2 hold outer SELECT columns aliased NGrupo/NombreGrupo (and
        ' NGrupo2/NombreGrupo2), JoinGrupo/JoinGrupo2 hold extra columns selected inside the
        ' invoice subquery, and the local Condiciones/Condiciones2 hold the matching GROUP BY
        ' columns, separate from Me.Condiciones, which collects the readable summary.
        Dim JoinGrupo As String
        Dim JoinGrupo2 As String
        Dim Grupo As String
        Dim Grupo2 As String
        Dim Condiciones As String = ""
        Dim Condiciones2 As String
        ' condarticulo goes into the outer WHERE over Articulos, while the customer, date,
        ' representative, country, province, type and series fragments go inside the subquery and
        ' so only narrow which sales are summed, not which articles are listed.
        Dim condarticulo As Object = ""
        Dim condcliente As Object = ""
        Dim condFecha As Object = ""
        Dim condpais2 As Object = ""
        Dim condProvincia As Object = ""
        Dim condRepresentante As Object = ""
        Dim condseriefacturacion As String = ""
        ' Cleared so the summary lists only the filters of this run.
        Me.Condiciones = ""

        lbEspera.Visible = True
        ' Lets the wait label repaint before the query blocks the UI thread.
        Application.DoEvents()

        If ckArticulo.Checked Then
            Me.Condiciones = Me.Condiciones & IIf(txtRefArticulo.Text <> "", _
                                                  "Artículo: " & txtRefArticulo.Text & " - " & lbNomArticulo.Text, "") & vbCrLf
            ' LIKE lets a reference typed with SQL wildcards match several articles; single quotes
            ' are doubled so the text stays inside the literal.
            condarticulo = condarticulo & IIf(txtRefArticulo.Text <> "", _
                " AND Articulos.Referencia like '" & Replace(txtRefArticulo.Text, "'", "''") & "'", "")
        End If

        If ckCategoria.Checked Then
            Me.Condiciones = Me.Condiciones & IIf(lbRefCategoria.Text <> "", _
                                                  "Categoria: " & lbRefCategoria.Text & " - " & lbCategoria.Text, "") & vbCrLf
            ' The Tag carries the key compared against NCategoria, while Text is only the
            ' reference shown to the user.
            condarticulo = condarticulo & IIf(lbRefCategoria.Text <> "", _
                " AND Articulos.NCategoria='" & CStr(lbRefCategoria.Tag) & "'", "")
        End If

        If ckFamilia.Checked Then
            Me.Condiciones = Me.Condiciones & IIf(lbRefFamilia.Text <> "", _
                                                  "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, "") & vbCrLf
            condarticulo = condarticulo & IIf(lbRefFamilia.Text <> "", _
                " AND Articulos.NFamilia='" & CStr(lbRefFamilia.Tag) & "'", "")


            ' The subfamily filter is read only when the family filter is also checked.
            If ckSubfamilia.Checked Then
                Me.Condiciones = Me.Condiciones & IIf(lbRefSubfamilia.Text <> "", _
                                                      "Subfamilia: " & lbRefSubfamilia.Text & " - " & lbSubfamilia.Text, "") & vbCrLf
                condarticulo = condarticulo & IIf(lbRefSubfamilia.Text <> "", _
                    " AND Articulos.NSubfamilia='" & CStr(lbRefSubfamilia.Tag) & "'", "")
            End If
        End If

        If ckMarca.Checked Then
            Me.Condiciones = Me.Condiciones & IIf(lbRefMarca.Text <> "", _
                                                  "Marca: " & lbRefMarca.Text & " - " & lbMarca.Text, "") & vbCrLf
            condarticulo = condarticulo & IIf(lbRefMarca.Text <> "", _
                " AND Articulos.NMarca='" & CStr(lbRefMarca.Tag) & "'", "")
        End If


        If ckCalidad.Checked Then
            Me.Condiciones = Me.Condiciones & IIf(lbRefCalidad.Text <> "", _
                                                  "Calidad: " & lbRefCalidad.Text & " - " & lbCalidad.Text, "") & vbCrLf
            condarticulo = condarticulo & IIf(lbRefCalidad.Text <> "", _
                " AND Articulos.NCalidad='" & CStr(lbRefCalidad.Tag) & "'", "")
        End If


        If ckTemporada.Checked Then
            Me.Condiciones = Me.Condiciones & IIf(lbRefTemporada.Text <> "", _
                                                  "Temporada: " & lbRefTemporada.Text & " - " & lbTemporada.Text, "") & vbCrLf
            condarticulo = condarticulo & IIf(lbRefTemporada.Text <> "", _
                " AND Articulos.NTemporada='" & CStr(lbRefTemporada.Tag) & "'", "")
        End If

        If chCliente.Checked Then
            Me.Condiciones = Me.Condiciones & IIf(lbNCliente.Text <> "", _
                                                  "Cliente: " & lbNCliente.Text & " - " & lbCliente.Text, "") & vbCrLf
            ' Assigned rather than appended, since only one customer can be chosen.
            condcliente = IIf(lbNCliente.Text <> "", _
                " AND Clientes.NCliente='" & CStr(lbNCliente.Tag) & "'", "")
        End If

        If ckPais.Checked Then
            Me.Condiciones = Me.Condiciones & "Pais: " & cbPais.Text & vbCrLf
            condpais2 = " AND Clientes.NPais='" & CStr(cbPais.SelectedValue) & "'"

            ' The province filter is read only when the country filter is checked.
            If ckProvincia.Checked Then
                Me.Condiciones = Me.Condiciones & "Provincia: " & cbProvincia.Text & vbCrLf
                condProvincia = " AND Clientes.NProvincia='" & CStr(cbProvincia.SelectedValue) & "'"
            End If
        End If

        If chSoloVendidos.Checked Then
            Me.Condiciones = Me.Condiciones & _
                "Solo artículos con alguna unidad vendida." & vbCrLf
            ' Works in the outer WHERE because DetFacturas is left-joined: articles with no
            ' matching sales get a null quantity, ISNULL turns it into 0, and the row is dropped.
            condarticulo = condarticulo & " AND ISNULL(DetFacturas.Cantidad,0)<>0"
        End If

        If ckFechaLiquidación.Checked Then
            Me.Condiciones = Me.Condiciones & "Fecha de las ventas entre " & Format(dtDesde.Value, "dd/MM/yyyy") & "y" & _
                                               Format(dtHasta.Value, "dd/MM/yyyy") & vbCrLf
            ' The upper bound gets " 23:59:59" so sales made during the Hasta day still fall
            ' inside BETWEEN, which would otherwise stop at midnight.
            condFecha = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "

        End If

        If chRepresentante.Checked Then
            Me.Condiciones = Me.Condiciones & "Representante: " & txtRepresentante.Text & vbCrLf

            ' The CP850 CI_AI collation makes the match ignore case and accents, and the
            ' surrounding % makes it a substring search, so "garcia" matches "García".
            condRepresentante = condRepresentante & (" AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtRepresentante.Text, "'", "''") & "%'")
        End If

        If ckSerieFacturacion.Checked Then
            Me.Condiciones = Me.Condiciones & "Serie de Facturación: " & cbSerie.SelectedValue & vbCrLf
            ' The series is the first character of the invoice number, the same character the
            ' SeriesFacturas join uses.
            condseriefacturacion = " AND LEFT(Facturas.NFactura,1)='" & cbSerie.SelectedValue & "'"
        End If

        ' Index 0 of the combo means no grouping and falls to Case Else as -1; index 1 maps to
        ' Case 0 (Cliente), index 3 to Case 2 (Familia), and so on.
        Select Case cbAgrupacion.SelectedIndex - 1
            Case 0  ' Cliente
                ' DetFacturas.Cliente is the subquery column produced by JoinGrupo below, so the
                ' group key and the group name are both the customer name.
                Grupo = "ISNULL(DetFacturas.Cliente,'') as NGrupo, ISNULL(DetFacturas.Cliente,'') as NombreGrupo,"
                JoinGrupo = "Clientes.Nombre as Cliente,"
                ' The subquery selects Clientes.Nombre without aggregating it, so it must also
                ' appear in GROUP BY.
                Condiciones = "Clientes.Nombre,"
            Case 1  ' Representante
                Grupo = "ISNULL(DetFacturas.Representante,'') as NGrupo, ISNULL(DetFacturas.Representante,'') as NombreGrupo,"
                JoinGrupo = "Representantes.Nombre as Representante,"
                Condiciones = "Representantes.Nombre,"
            Case 2  ' Familia
                ' Family, brand, category, season and article come from tables joined to Articulos
                ' in the outer query, so no subquery columns or GROUP BY additions are needed.
                Grupo = "ISNULL(Familias.Referencia,'') as NGrupo,Familias.Nombre as NombreGrupo,"
                JoinGrupo = ""
                Condiciones = ""
            Case 3  ' Marca
                Grupo = "ISNULL(Marcas.Referencia,'') as NGrupo,Marcas.Marca as NombreGrupo,"
                JoinGrupo = ""
                Condiciones = ""
            Case 4  ' Categoria
                Grupo = "ISNULL(Categorias.Referencia,'') as NGrupo,Categorias.Nombre as NombreGrupo,"
                JoinGrupo = ""
                Condiciones = ""
            Case 5  ' Temporada
                Grupo = "ISNULL(Temporadas.Referencia,'') as NGrupo,Temporadas.Nombre as NombreGrupo,"
                JoinGrupo = ""
                Condiciones = ""
            Case 6  ' Factura
                ' Groups by invoice number and shows the invoice's customer as the group name,
                ' both taken from subquery columns added by JoinGrupo.
                Grupo = "ISNULL(DetFacturas.NFactura,'') as NGrupo,DetFacturas.ClienteFactura as NombreGrupo,"
                JoinGrupo = "ISNULL(Facturas.NFactura,'') as NFactura,Clientes.Nombre as ClienteFactura,"
                Condiciones = "Facturas.NFactura,Clientes.Nombre, "
            Case 7  ' tarifa
                ' NTarifa and Tarifa here are the subquery columns produced by JoinGrupo.
                Grupo = "ISNULL(NTarifa,'') as NGrupo,Tarifa  as NombreGrupo,"
                JoinGrupo = "Tarifas.Nombre AS Tarifa,Tarifas.NTarifa,"
                Condiciones = "Tarifas.Nombre,Tarifas.NTarifa,"
            Case 8  ' articulo 
                Grupo = "ISNULL(Articulos.Referencia,'') as NGrupo,Articulos.Nombre as NombreGrupo,"
                JoinGrupo = ""
                Condiciones = ""

            Case Else
                Grupo = ""
                JoinGrupo = ""
                Condiciones = ""
        End Select

        ' A second level is built only when it differs from the first; choosing the same grouping
        ' twice leaves the second-level strings empty.
        If cbAgrupacion.SelectedIndex <> cbAgrupacion2.SelectedIndex Then
            Select Case cbAgrupacion2.SelectedIndex - 1
                Case 0  ' Cliente
                    Grupo2 = "ISNULL(DetFacturas.Cliente,'') as NGrupo2, " & _
                             "ISNULL(DetFacturas.Cliente,'') as NombreGrupo2,"
                    JoinGrupo2 = "Clientes.Nombre as Cliente,"
                    Condiciones2 = "Clientes.Nombre,"
                Case 1  ' Representante
                    Grupo2 = "ISNULL(DetFacturas.Representante,'') as NGrupo2, " & _
                             "ISNULL(DetFacturas.Representante,'') as NombreGrupo2,"
                    JoinGrupo2 = "Representantes.Nombre as Representante,"
                    Condiciones2 = "Representantes.Nombre,"
                Case 2  ' Familia
                    Grupo2 = "ISNULL(Familias.Referencia,'') as NGrupo2,Familias.Nombre as NombreGrupo2,"
                    JoinGrupo2 = ""
                    Condiciones2 = ""
                Case 3  ' Marca
                    Grupo2 = "ISNULL(Marcas.Referencia,'') as NGrupo2,Marcas.Marca as NombreGrupo2,"
                    JoinGrupo2 = ""
                    Condiciones2 = ""
                Case 4  ' Categoria
                    Grupo2 = "ISNULL(Categorias.Referencia,'') as NGrupo2,Categorias.Nombre as NombreGrupo2,"
                    JoinGrupo2 = ""
                    Condiciones2 = ""
                Case 5  ' Temporada
                    Grupo2 = "ISNULL(Temporadas.Referencia,'') as NGrupo2,Temporadas.Nombre as NombreGrupo2,"
                    JoinGrupo2 = ""
                    Condiciones2 = ""
                Case 6  ' Factura
                    Grupo2 = "ISNULL(DetFacturas.NFactura,'') as NGrupo2," & _
                             "DetFacturas.ClienteFactura as NombreGrupo2,"
                    JoinGrupo2 = "ISNULL(Facturas.NFactura,'') as NFactura,Clientes.Nombre as ClienteFactura,"
                    Condiciones2 = "Facturas.NFactura,Clientes.Nombre, "
                Case 7  ' tarifa
                    Grupo2 = "ISNULL(NTarifa,'') as NGrupo2,Tarifa  as NombreGrupo2,"
                    JoinGrupo2 = "Tarifas.Nombre AS Tarifa,Tarifas.NTarifa,"
                    Condiciones2 = "Tarifas.Nombre,Tarifas.NTarifa,"
                Case 8  ' articulo 
                    Grupo2 = "ISNULL(Articulos.Referencia,'') as NGrupo2,Articulos.Nombre as NombreGrupo2,"
                    JoinGrupo2 = ""
                    Condiciones2 = ""

                Case Else
                    Grupo2 = ""
                    JoinGrupo2 = ""
                    Condiciones2 = ""
            End Select
        Else
            Grupo2 = ""
            JoinGrupo2 = ""
            Condiciones2 = ""
        End If

        Dim condtipo As String

        ' The tipo field selects official series (OcultarSerie false or null), hidden series only
        ' (OcultarSerie true), or all invoices.
        Select Case tipo
            Case 0 'solo oficiales
                condtipo = " and isNull(SeriesFacturas.OcultarSerie,'False') = 'False'"
            Case 1 'solo anexas/régimen especial
                condtipo = " and isNull(SeriesFacturas.OcultarSerie,'False') = 'True'"
            Case 2  'Todas las facturas
                condtipo = ""
        End Select


        ' The subquery totals quantity as Cantidad times CantidadMedida (3 units of measure 2 give
        ' 6, and a null measure gives 0) and amount less the early-payment discount (200 with
        ' DtoPPago 5 gives 190). The outer Precio divides amount by quantity (100 over 4 gives
        ' 25.00) and is 0 when nothing was sold, so the division never runs on zero.
        Dim Consulta As String = "Select " & Grupo & Grupo2 & _
        "Articulos.Referencia,Articulos.NArticulo,Articulos.Nombre,DetFacturas.Color,DetFacturas.Talla," & _
        "ISNULL(DetFacturas.Cantidad,0) AS CantidadVendida, " & _
        "cast(  CASE WHEN ISNULL(DetFacturas.Cantidad,0) <> 0 " & _
        "THEN   ISNULL(DetFacturas.Importe,0) /  ISNULL(DetFacturas.Cantidad,0) " & _
        "ELSE 0 END AS Decimal(10,2)) AS Precio, " & _
        "cast(ISNULL(DetFacturas.Importe,0) AS Decimal(10,2)) As ImporteVendido " & _
        "FROM Articulos LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia " & _
        "LEFT OUTER JOIN Marcas ON Articulos.NMarca=Marcas.NMarca " & _
        "LEFT OUTER JOIN Categorias ON Articulos.NCategoria=Categorias.NCategoria " & _
        "LEFT OUTER JOIN Temporadas ON Articulos.NTemporada=Temporadas.NTemporada " & _
        "LEFT OUTER JOIN (SELECT " & _
        JoinGrupo & JoinGrupo2 & _
        "DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color, " & _
        "SUM(ISNULL(DetalleFactura.Cantidad,0)* isNull(DetalleFactura.CantidadMedida,0)) AS Cantidad, " & _
        "SUM(ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100))) AS Importe " & _
        "FROM DetalleFactura " & _
        "INNER JOIN Facturas ON DetalleFactura.NFactura=Facturas.NFactura " & _
        "LEFT OUTER JOIN Representantes ON Facturas.NRepresentante=Representantes.NRepresentante " & _
        "LEFT OUTER JOIN SeriesFacturas ON Substring(Facturas.NFactura,1,1)=SeriesFacturas.Serie " & _
        "INNER JOIN Clientes ON Clientes.NCliente=Facturas.NCliente " & _
        "LEFT OUTER JOIN Tarifas ON Clientes.NTarifa=Tarifas.NTarifa " & _
        "WHERE 1=1 " & condcliente + condFecha & _
         condRepresentante + condpais2 + condProvincia & condtipo & condseriefacturacion & _
        "" & _
        "GROUP BY " & Condiciones & Condiciones2 & _
        "DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color) as DetFacturas " & _
        "ON Articulos.NArticulo = DetFacturas.NArticulo WHERE 1=1 " & condarticulo & _
        " order by Articulos.Referencia, DetFacturas.Color, DetFacturas.Talla "

        dtVentasPedidos = New DataSetImp.EstVentasPedidosDataTable()
        ' Fills a fresh typed table, so nothing from a previous run remains.
        ConsultaSQL(Consulta, dtVentasPedidos, 60)

        Dim Tabla As New DataTable
        Dim vwPedFacturas As New DataView(dtVentasPedidos)

        ' The tree is rebuilt from scratch on each run.
        TreeGrid.Nodes.Clear()

        ' With a grouping chosen, one top node is made per distinct group value; otherwise each
        ' result row becomes its own article node.
        If cbAgrupacion.SelectedIndex > 0 Then
            cNombreArticulo2.HeaderText = cbAgrupacion.Text & " / Artículo"

            Dim Vw As New DataView(dtVentasPedidos)
            vwPedFacturas.Sort = "NGrupo,Referencia,Color,Talla"
            ' ToTable with distinct set to True gives one row per NGrupo/NombreGrupo pair, in the
            ' sort order set on the line above.
            Tabla = vwPedFacturas.ToTable(True, "NGrupo", "NombreGrupo")

            For Each row As DataRow In Tabla.Rows
                ' Vw is a separate view reused for each group, and its RowFilter keeps only that
                ' group's rows; quotes in the group key are doubled for the filter syntax.
                Vw.RowFilter = "NGrupo='" & Replace(CStr(ExtraeCampo(row(0), "", "dd/MM/yy")), "'", "''") & "'"
                Dim Nodo As AdvancedDataGridView.TreeGridNode = TreeGrid.Nodes.Add(CStr(ExtraeCampo(row(1), "", "dd/MM/yy")))
                ' The last argument is true only when a second grouping is chosen and differs from
                ' the first, matching the condition under which NGrupo2 columns were added to the
                ' query.
                GenerarNodoGrupo(Nodo, row, Vw.ToTable, (cbAgrupacion2.SelectedIndex > 0) And (cbAgrupacion.SelectedIndex <> cbAgrupacion2.SelectedIndex))
            Next
        Else
            cNombreArticulo2.HeaderText = "Artículo"
            For Each row As DataRow In dtVentasPedidos.Rows
                Dim Nodo As AdvancedDataGridView.TreeGridNode = TreeGrid.Nodes.Add(ExtraeCampo(row("Nombre"), "", "dd/MM/yy"))
                GenerarNodoArticulo(Nodo, row)
            Next
        End If

        ' The sums run over all result rows, whatever the grouping. Under "#,###" a total quantity
        ' of zero formats as empty text, while the amount below uses "#,##0.00" and always shows
        ' at least 0.00.
        lbTotalVendido.Text = Format(ExtraeCampo(dtVentasPedidos.Compute("SUM(CantidadVendida)", ""), 0, "dd/MM/yy"), "#,###")
        lbImporteVendido.Text = Format(ExtraeCampo(dtVentasPedidos.Compute("SUM(ImporteVendido)", ""), 0, "dd/MM/yy"), "#,##0.00")

        lbEspera.Visible = False
    End Sub

    ''' <summary>
    ''' Fills one node's cells from a result row, writing each value to the column whose Index
    ''' matches the grid column, so the column objects must belong to TreeGrid.
    ''' </summary>
    Private Sub GenerarNodoArticulo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As DataRow)

        Nodo.Cells(cNombreArticulo2.Index).Value = ExtraeCampo(Row("Nombre"), "", "dd/MM/yy")
        Nodo.Cells(cReferencia2.Index).Value = ExtraeCampo(Row("Referencia"), "", "dd/MM/yy")
        Nodo.Cells(cColor2.Index).Value = ExtraeCampo(Row("Color"), "", "dd/MM/yy")
        Nodo.Cells(cTalla.Index).Value = ExtraeCampo(Row("Talla"), "", "dd/MM/yy")
        Nodo.Cells(cVendido.Index).Value = ExtraeCampo(Row("CantidadVendida"), "", "dd/MM/yy")
        Nodo.Cells(cPrecio.Index).Value = ExtraeCampo(Row("Precio"), "", "dd/MM/yy")
        Nodo.Cells(cImporte.Index).Value = ExtraeCampo(Row("ImporteVendido"), "", "dd/MM/yy")

    End Sub

End Class
