' Builds and runs the sales-by-article report for delivery notes (albaranes), then fills a tree
' grid with the results. Filtrar reads the form's filter checkboxes and fields, turning each into
' a readable line in Condiciones and an SQL fragment. It also maps the two grouping combos to
' column lists, joins everything into one query and loads a typed table. From that table it builds
' either grouped nodes through GenerarNodoGrupo or flat article nodes through GenerarNodoArticulo,
' and finally shows the totals.
Imports AdvancedDataGridView
Partial Public Class frmListadoVentasArtAlbaranes
    Inherits System.Windows.Forms.Form

    Private Sub Filtrar()

        ' Each RE string is an SQL fragment that starts with " AND " so it can be appended after
        ' "WHERE 1=1"; it stays empty when its filter is off.
        Dim REAlbaranesFacturados As String = ""
        Dim REFechaAlbaranes As String = ""
        Dim RERepresentantes As String = ""
        Dim REPais As String = ""
        Dim REProvincia As String = ""
        Dim REArticulos As String = ""
        Dim REClientes As String = ""
        Dim REAgrupacion As String = ""
        Dim REAgrupacion2 As String = ""
        Dim REAgrupacion3 As String = ""
        Dim RESubAgrupacion As String = ""
        Dim RESubAgrupacion2 As String = ""
        Dim RESubAgrupacion3 As String = ""
        Dim RESerie As String = ""
        ' Condiciones is a class-level field that is reset on each run and collects a readable
        ' line for every active filter.
        Condiciones = ""
        Dim REOcultarSerie As String

        ' The wait label is shown and DoEvents lets it repaint before the query blocks the UI
        ' thread.
        lbEspera.Visible = True
        Application.DoEvents()

        If ckArticulo.Checked Then
            Condiciones &= IIf(txtRefArticulo.Text <> "", "Artículo: " & txtRefArticulo.Text & " - " & lbNomArticulo.Text, "") & vbCrLf
            ' The typed reference is used as a LIKE pattern, so any wildcards the user types take
            ' effect; single quotes are doubled to keep the literal closed.
            REArticulos &= IIf(txtRefArticulo.Text <> "", " AND Articulos.Referencia like '" & Replace(txtRefArticulo.Text, "'", "''") & "'", "")
        End If

        If ckCategoria.Checked Then
            Condiciones &= IIf(lbRefCategoria.Text <> "", "Categoria: " & lbRefCategoria.Text & " - " & lbCategoria.Text, "") & vbCrLf
            ' The label Text only decides whether the filter applies, while the Tag supplies the
            ' key that goes into the SQL.
            REArticulos &= IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & lbRefCategoria.Tag & "'", "")
        End If
        If ckFamilia.Checked Then
            Condiciones &= IIf(lbRefFamilia.Text <> "", "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, "") & vbCrLf
            REArticulos &= IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & lbRefFamilia.Tag & "'", "")
            ' A subfamily filter is only read when the family filter is also checked.
            If ckSubfamilia.Checked Then
                Condiciones &= IIf(lbRefSubfamilia.Text <> "", "Subfamilia: " & lbRefSubfamilia.Text & " - " & lbSubfamilia.Text, "") & vbCrLf
                REArticulos &= IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubfamilia='" & lbRefSubfamilia.Tag & "'", "")
            End If
        End If
        If ckMarca.Checked Then
            Condiciones &= IIf(lbRefMarca.Text <> "", "Marca: " & lbRefMarca.Text & " - " & lbMarca.Text, "") & vbCrLf
            REArticulos &= IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & lbRefMarca.Tag & "'", "")
        End If
        If ckCalidad.Checked Then
            Condiciones &= IIf(lbRefCalidad.Text <> "", "Calidad: " & lbRefCalidad.Text & " - " & lbCalidad.Text, "") & vbCrLf
            REArticulos &= IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & lbRefCalidad.Tag & "'", "")
        End If
        If ckTemporada.Checked Then
            Condiciones &= IIf(lbRefTemporada.Text <> "", "Temporada: " & lbRefTemporada.Text & " - " & lbTemporada.Text, "") & vbCrLf
            REArticulos &= IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & lbRefTemporada.Tag & "'", "")
        End If
        If chCliente.Checked Then
            Condiciones &= IIf(lbNCliente.Text <> "", "Cliente: " & lbNCliente.Text & " - " & lbCliente.Text, "") & vbCrLf
            ' Client, country, province, date, representative, invoice state and series fragments
            ' go into the inner sales subquery, so they limit which sales are summed, not which
            ' articles are listed.
            REClientes = IIf(lbNCliente.Text <> "", " AND Clientes.NCliente='" & lbNCliente.Tag & "'", "")
        End If
        If ckPais.Checked Then
            Condiciones &= "Pais: " & cbPais.Text & vbCrLf
            REPais = " AND Clientes.NPais='" & cbPais.SelectedValue & "'"
            ' A province filter only applies together with a country filter.
            If ckProvincia.Checked Then
                Condiciones &= "Provincia: " & cbProvincia.Text & vbCrLf
                REProvincia = " AND Clientes.NProvincia='" & cbProvincia.SelectedValue & "'"
            End If
        End If
        If chEstado.Checked Then
            ' Index 0 keeps notes with no invoice number (NULL or empty) and index 1 keeps
            ' invoiced ones; any other index adds no condition.
            Select Case cbEstado.SelectedIndex
                Case 0
                    REAlbaranesFacturados = " AND  ISNULL(Albaranes.NFactura,'')='' "
                    Condiciones &= "Albaranes pendientes de facturar "
                Case 1
                    REAlbaranesFacturados = " AND ISNULL(Albaranes.NFactura,'')<>'' "
                    Condiciones &= "Albaranes facturados "
            End Select
        End If

        If chSoloVendidos.Checked Then
            Condiciones &= "Solo artículos con alguna unidad vendida." & vbCrLf
            ' The outer query LEFT JOINs sales onto Articulos, so articles without matching sales
            ' come back with a NULL quantity; ISNULL turns that into 0 so they are dropped here.
            REArticulos &= " AND ISNULL(DetAlb.Cantidad,0)<>0"
        End If
        If ckFechaLiquidación.Checked Then
            Condiciones &= "Fecha de las ventas entre " & Format(dtDesde.Value, "dd/MM/yyyy") & "y" & Format(dtHasta.Value, "dd/MM/yyyy") & vbCrLf
            ' The upper bound gets 23:59:59 added so sales made during the last selected day still
            ' fall inside BETWEEN.
            REFechaAlbaranes = " AND Albaranes.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If
        If chRepresentante.Checked Then
            Condiciones &= "Representante: " & txtRepresentante.Text & vbCrLf
            ' The collation makes the match case- and accent-insensitive, and the surrounding %
            ' signs turn it into a substring search.
            RERepresentantes &= " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtRepresentante.Text, "'", "''") & "%'"
        End If
        If ckSerie.Checked Then
            Condiciones &= "Serie de Albaranes: " & cbSerie.SelectedValue & vbCrLf
            ' The series is the first character of the note number, the same character used to
            ' join SeriesAlbaranes.
            RESerie = " AND LEFT(Albaranes.NAlbaran,1)='" & cbSerie.SelectedValue & "'"
        End If
        ' Combo index 0 means no grouping, hence the -1: for example SelectedIndex 3 gives case 2,
        ' which groups by family. REAgrupacion adds NGrupo/NombreGrupo to the outer select,
        ' REAgrupacion2 adds the columns the inner subquery must expose for it, and REAgrupacion3
        ' repeats those columns in the inner GROUP BY.
        Select Case cbAgrupacion.SelectedIndex - 1
            Case 0
                REAgrupacion = "ISNULL(DetAlb.Cliente,'') as NGrupo, ISNULL(DetAlb.Cliente,'') as NombreGrupo,"
                REAgrupacion2 = "Clientes.Nombre as Cliente,"
                REAgrupacion3 = "Clientes.Nombre,"
            Case 1
                REAgrupacion = "ISNULL(DetAlb.Representante,'') as NGrupo, ISNULL(DetAlb.Representante,'') as NombreGrupo,"
                REAgrupacion2 = "Representantes.Nombre as Representante,"
                REAgrupacion3 = "Representantes.Nombre,"
            Case 2
                REAgrupacion = "ISNULL(Familias.Referencia,'') as NGrupo,Familias.Nombre as NombreGrupo,"
                REAgrupacion2 = ""
                REAgrupacion3 = ""
            Case 3
                REAgrupacion = "ISNULL(Marcas.Referencia,'') as NGrupo,Marcas.Marca as NombreGrupo,"
                REAgrupacion2 = ""
                REAgrupacion3 = ""
            Case 4
                REAgrupacion = "ISNULL(Categorias.Referencia,'') as NGrupo,Categorias.Nombre as NombreGrupo,"
                REAgrupacion2 = ""
                REAgrupacion3 = ""
            Case 5
                REAgrupacion = "ISNULL(Temporadas.Referencia,'') as NGrupo,Temporadas.Nombre as NombreGrupo,"
                REAgrupacion2 = ""
                REAgrupacion3 = ""
            Case 6
                ' NGrupo reads DetAlb.NAlbaran and DetAlb.ClienteAlbaran, which exist only because
                ' REAgrupacion2 selects them under those aliases inside the subquery.
                REAgrupacion = "ISNULL(DetAlb.NAlbaran,'') as NGrupo,DetAlb.ClienteAlbaran as NombreGrupo,"
                REAgrupacion2 = "ISNULL(Albaranes.NAlbaran,'') as NAlbaran,Clientes.Nombre as ClienteAlbaran,"
                REAgrupacion3 = "Albaranes.NAlbaran,Clientes.Nombre, "
            Case 7
                ' NTarifa and Tarifa are unqualified because only the DetAlb subquery supplies
                ' them, through the aliases in REAgrupacion2.
                REAgrupacion = "ISNULL(NTarifa,'') as NGrupo,Tarifa  as NombreGrupo,"
                REAgrupacion2 = "Tarifas.Nombre AS Tarifa,Tarifas.NTarifa,"
                REAgrupacion3 = "Tarifas.Nombre,Tarifas.NTarifa,"
            Case 8
                REAgrupacion = "ISNULL(Articulos.Referencia,'') as NGrupo,Articulos.Nombre as NombreGrupo,"
                REAgrupacion2 = ""
                REAgrupacion3 = ""
            Case Else
                REAgrupacion = ""
                REAgrupacion2 = ""
                REAgrupacion3 = ""
        End Select
        ' When both combos pick the same index, the sub-grouping is cleared, so the same inner
        ' columns and aliases are not added twice.
        If cbAgrupacion.SelectedIndex <> cbAgrupacion2.SelectedIndex Then
            ' The same -1 mapping as the main grouping applies, but the columns are aliased
            ' NGrupo2/NombreGrupo2 so both levels can coexist in one row.
            Select Case cbAgrupacion2.SelectedIndex - 1
                Case 0
                    RESubAgrupacion = "ISNULL(DetAlb.Cliente,'') as NGrupo2, ISNULL(DetAlb.Cliente,'') as NombreGrupo2,"
                    RESubAgrupacion2 = "Clientes.Nombre as Cliente,"
                    RESubAgrupacion3 = "Clientes.Nombre,"
                Case 1
                    RESubAgrupacion = "ISNULL(DetAlb.Representante,'') as NGrupo2, ISNULL(DetAlb.Representante,'') as NombreGrupo2,"
                    RESubAgrupacion2 = "Representantes.Nombre as Representante,"
                    RESubAgrupacion3 = "Representantes.Nombre,"
                Case 2
                    RESubAgrupacion = "ISNULL(Familias.Referencia,'') as NGrupo2,Familias.Nombre as NombreGrupo2,"
                    RESubAgrupacion2 = ""
                    RESubAgrupacion3 = ""
                Case 3
                    RESubAgrupacion = "ISNULL(Marcas.Referencia,'') as NGrupo2,Marcas.Marca as NombreGrupo2,"
                    RESubAgrupacion2 = ""
                    RESubAgrupacion3 = ""
                Case 4
                    RESubAgrupacion = "ISNULL(Categorias.Referencia,'') as NGrupo2,Categorias.Nombre as NombreGrupo2,"
                    RESubAgrupacion2 = ""
                    RESubAgrupacion3 = ""
                Case 5
                    RESubAgrupacion = "ISNULL(Temporadas.Referencia,'') as NGrupo2,Temporadas.Nombre as NombreGrupo2,"
                    RESubAgrupacion2 = ""
                    RESubAgrupacion3 = ""
                Case 6
                    RESubAgrupacion = "ISNULL(DetAlb.NAlbaran,'') as NGrupo2,DetAlb.ClienteAlbaran as NombreGrupo2,"
                    RESubAgrupacion2 = "ISNULL(Albaranes.NAlbaran,'') as NAlbaran,Clientes.Nombre as ClienteAlbaran,"
                    RESubAgrupacion3 = "Albaranes.NAlbaran,Clientes.Nombre, "
                Case 7
                    RESubAgrupacion = "ISNULL(NTarifa,'') as NGrupo2,Tarifa  as NombreGrupo2,"
                    RESubAgrupacion2 = "Tarifas.Nombre AS Tarifa,Tarifas.NTarifa,"
                    RESubAgrupacion3 = "Tarifas.Nombre,Tarifas.NTarifa,"
                Case 8
                    RESubAgrupacion = "ISNULL(Articulos.Referencia,'') as NGrupo2,Articulos.Nombre as NombreGrupo2,"
                    RESubAgrupacion2 = ""
                    RESubAgrupacion3 = ""
                Case Else
                    RESubAgrupacion = ""
                    RESubAgrupacion2 = ""
                    RESubAgrupacion3 = ""
            End Select
        Else
            RESubAgrupacion = ""
            RESubAgrupacion2 = ""
            RESubAgrupacion3 = ""
        End If


        ' tipo 0 keeps series whose OcultarSerie is False or has no row in SeriesAlbaranes, 1
        ' keeps only series marked True, and 2 applies no series visibility filter.
        Select Case tipo
            Case 0
                REOcultarSerie = " and isNull(SeriesAlbaranes.OcultarSerie,'False') = 'False'"
            Case 1
                REOcultarSerie = " and isNull(SeriesAlbaranes.OcultarSerie,'False') = 'True'"
            Case 2
                REOcultarSerie = ""
        End Select
        ' The inner subquery sums sales per article, size and colour plus any grouping columns.
        ' Quantity is Cantidad times CantidadMedida, and the amount is reduced by the note's
        ' DtoPPago percent: for example, an amount of 100 with DtoPPago 5 gives 95. The outer
        ' Precio is amount divided by quantity, so 95 over 10 units gives 9.50, and a zero
        ' quantity yields 0 instead of a division by zero.
        Dim Sql As String = _
            "Select " & REAgrupacion & RESubAgrupacion & _
            "Articulos.Referencia,Articulos.NArticulo,Articulos.Nombre,DetAlb.Color,DetAlb.Talla," & _
                "ISNULL(DetAlb.Cantidad,0) AS CantidadVendida, cast(  CASE WHEN ISNULL(DetAlb.Cantidad,0) <> 0 " & _
                "THEN   ISNULL(DetAlb.Importe,0) /  ISNULL(DetAlb.Cantidad,0) " & _
                "ELSE 0 END AS Decimal(10,2)) AS Precio, " & _
                "cast(ISNULL(DetAlb.Importe,0) AS Decimal(10,2)) As ImporteVendido " & _
            "FROM Articulos LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia " & _
            "LEFT OUTER JOIN Marcas ON Articulos.NMarca=Marcas.NMarca " & _
            "LEFT OUTER JOIN Categorias ON Articulos.NCategoria=Categorias.NCategoria " & _
            "LEFT OUTER JOIN Temporadas ON Articulos.NTemporada=Temporadas.NTemporada " & _
            "LEFT OUTER JOIN (SELECT " & REAgrupacion2 & RESubAgrupacion2 & _
                "da.NArticulo,da.Talla,da.Color, " & _
                "SUM(ISNULL(da.Cantidad,0)* isNull(da.CantidadMedida,0)) AS Cantidad, " & _
                "SUM(ISNULL(da.Importe,0) * (1 - (ISNULL(Albaranes.DtoPPago,0)/100))) AS Importe " & _
                "FROM DetalleAlbaran da " & _
                "INNER JOIN Albaranes ON da.NAlbaran=Albaranes.NAlbaran " & _
                "LEFT OUTER JOIN Representantes ON Albaranes.NRepresentante=Representantes.NRepresentante " & _
                "LEFT OUTER JOIN SeriesAlbaranes ON Substring(Albaranes.NAlbaran,1,1)=SeriesAlbaranes.Serie " & _
                "INNER JOIN Clientes ON Clientes.NCliente=Albaranes.NCliente " & _
                "LEFT OUTER JOIN Tarifas ON Clientes.NTarifa=Tarifas.NTarifa " & _
                "WHERE 1=1 " & REClientes & REFechaAlbaranes & RERepresentantes & REPais & REProvincia & REAlbaranesFacturados & _
                REOcultarSerie & _
                RESerie & "" & _
            "GROUP BY " & REAgrupacion3 & RESubAgrupacion3 & "da.NArticulo,da.Talla,da.Color) as DetAlb ON " & _
            "Articulos.NArticulo = DetAlb.NArticulo " & _
            "WHERE 1=1 " & REArticulos & " order by Articulos.Referencia,DetAlb.Color,DetAlb.Talla "

        ' A new typed table is created on every run, so earlier results never mix with the new
        ' ones.
        dtVentasPedidos = New DataSetImp.EstVentasPedidosDataTable
        ModuloComun.ConsultaSQL(Sql, dtVentasPedidos, 60)
        Dim dtTotales As New DataTable
        Dim dvVentasPedidos As New DataView(dtVentasPedidos)
        TreeGrid.Nodes.Clear()
        ' Index 0 means no grouping, so any higher index takes the grouped path.
        If cbAgrupacion.SelectedIndex > 0 Then
            cNombreArticulo2.HeaderText = cbAgrupacion.Text & " / Artículo"
            Dim dvVentas As New DataView(dtVentasPedidos)
            ' The sort makes ToTable below return the distinct groups ordered by NGrupo.
            dvVentasPedidos.Sort = "NGrupo,Referencia,Color,Talla"
            'Creamos tabla de totales por grupo
            dtTotales = dvVentasPedidos.ToTable(True, "NGrupo", "NombreGrupo")
            Dim Row As DataRow
            Dim Nodo As TreeGridNode
            For Each Row In dtTotales.Rows
                ' The unsorted second view is filtered to the current group, with quotes in the
                ' key doubled so the filter expression stays valid; its rows keep the SQL order by
                ' reference, colour and size.
                dvVentas.RowFilter = "NGrupo='" & Replace(CStr(ModuloComun.ExtraeCampo(Row(0))), "'", "''") & "'"
                Nodo = TreeGrid.Nodes.Add(CStr(ModuloComun.ExtraeCampo(Row(1))))
                ' The last argument asks for a second level only when a sub-grouping is chosen and
                ' differs from the main one, the same condition used when the SQL was built.
                GenerarNodoGrupo(Nodo, Row, dvVentas.ToTable, cbAgrupacion2.SelectedIndex > 0 And cbAgrupacion.SelectedIndex <> cbAgrupacion2.SelectedIndex)
            Next

        Else
            ' Without grouping, each result row becomes a top-level node titled with the article
            ' name.
            cNombreArticulo2.HeaderText = "Artículo"
            Dim Row As DataRow
            Dim NodoNumero As TreeGridNode
            For Each Row In dtVentasPedidos.Rows
                NodoNumero = TreeGrid.Nodes.Add(ModuloComun.ExtraeCampo(Row("Nombre")))
                GenerarNodoArticulo(NodoNumero, Row)
            Next
        End If

        ' The totals are computed over every row of the result table, whichever grouping is shown
        ' in the tree.
        lbTotalVendido.Text = Format(ModuloComun.ExtraeCampo(dtVentasPedidos.Compute("SUM(CantidadVendida)", ""), 0), "#,###")
        lbImporteVendido.Text = Format(ModuloComun.ExtraeCampo(dtVentasPedidos.Compute("SUM(ImporteVendido)", ""), 0), "#,##0.00")

        lbEspera.Visible = False
    End Sub
    ''' <summary>
    ''' Copies one result row's name, reference, colour, size, quantity, price and amount into the
    ''' matching columns of the given node. The caller has already created the node.
    ''' </summary>
    Private Sub GenerarNodoArticulo(ByRef Nodo As TreeGridNode, ByVal Row As DataRow)
        Nodo.Cells(cNombreArticulo2.Index).Value = ModuloComun.ExtraeCampo(Row("Nombre"))
        Nodo.Cells(cReferencia2.Index).Value = ModuloComun.ExtraeCampo(Row("Referencia"))
        Nodo.Cells(cColor2.Index).Value = ModuloComun.ExtraeCampo(Row("Color"))
        Nodo.Cells(cTalla.Index).Value = ModuloComun.ExtraeCampo(Row("Talla"))
        Nodo.Cells(cVendido.Index).Value = ModuloComun.ExtraeCampo(Row("CantidadVendida"))
        Nodo.Cells(cPrecio.Index).Value = ModuloComun.ExtraeCampo(Row("Precio"))
        Nodo.Cells(cImporte.Index).Value = ModuloComun.ExtraeCampo(Row("ImporteVendido"))
    End Sub
End Class
