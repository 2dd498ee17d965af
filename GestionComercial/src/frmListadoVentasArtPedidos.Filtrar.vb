' Builds and runs the order-based sales listing per article from the form's filter controls, then
' loads the result into the tree grid and the total labels. Each checked filter produces two
' things: a readable line in the Condiciones field and a SQL fragment. Article-level fragments go
' in the outer WHERE, while customer, order, date and representative fragments go inside the
' aggregated order-lines derived table. The two grouping combos add columns that come back as
' NGrupo/NombreGrupo and NGrupo2/NombreGrupo2. The filled dtVentasPedidos table is then passed
' group by group to GenerarNodoGrupo, or row by row to GenerarNodoArticulo, and summed for the
' totals.
Imports GestionComercial.ModuloComun
Imports GestionComercial.TablasBasicas
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing


Partial Public Class frmListadoVentasArtPedidos
    Inherits Form

    Private Sub Filtrar()
        Dim CampoBusquedaPedidos As String = ""
        Dim CampoBusquedaEscandallo As String = ""
        Dim FiltroCliente As String = ""
        Dim FiltroEstado As String = ""
        Dim FiltroPais As String = ""
        Dim FiltroProvincia As String = ""
        Dim SQL As String
        Dim CampoGrupo As String
        Dim CampoGrupo2 As String
        Dim TablaDatosGrupo As String
        Dim TablaDatosGrupo2 As String
        Dim CampoAgrupacion As String
        Dim CampoAgrupacion2 As String
        Dim condicionesPedidos As String = ""
        Dim condicionesVentasDirectas As String = ""
        Dim condicionesFacturas As String = ""
        Dim condicionesFechaEntrega As String = ""
        Dim DatosGrupos1 As DataTable
        Dim FilasGrupos1 As DataView
        Dim rowGrupos1 As DataRow
        Dim Fila As AdvancedDataGridView.TreeGridNode
        Dim Fila1 As AdvancedDataGridView.TreeGridNode

        ' Condiciones is a form-level field, so it is cleared here and rebuilt on every call.
        ' DoEvents lets the waiting label paint before the query blocks the UI thread.
        Condiciones = ""
        lbEspera.Visible = True
        Application.DoEvents()

        ' A checked filter whose lookup is empty adds no SQL, only an empty line to Condiciones.
        ' The reference is compared with LIKE and no added wildcards, so it matches exactly unless
        ' the typed text holds % or _. Single quotes are doubled so the literal stays intact.
        If ckArticulo.Checked Then
            Condiciones &= IIf(txtRefArticulo.Text <> "", "Artículo: " & txtRefArticulo.Text & " - " & lbNomArticulo.Text, "") & vbCrLf
            CampoBusquedaPedidos &= IIf(txtRefArticulo.Text <> "", " AND Articulos.Referencia like '" & txtRefArticulo.Text.Replace("'", "''") & "'", "")
        End If

        ' Category, family, brand, quality and season filter on the id kept in the label's Tag,
        ' while the label's Text is only shown in Condiciones. These fragments go in
        ' CampoBusquedaPedidos, which ends up in the outer WHERE against Articulos.
        If ckCategoria.Checked Then
            Condiciones &= IIf(lbRefCategoria.Text <> "", "Categoria: " & lbRefCategoria.Text & " - " & lbCategoria.Text, "") & vbCrLf
            CampoBusquedaPedidos &= IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & CStr(lbRefCategoria.Tag) & "'", "")
        End If

        If ckFamilia.Checked Then
            Condiciones &= IIf(lbRefFamilia.Text <> "", "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, "") & vbCrLf
            CampoBusquedaPedidos &= IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & CStr(lbRefFamilia.Tag) & "'", "")
            ' Subfamily is only read when Family is also checked, so a checked subfamily on its
            ' own has no effect.
            If ckSubfamilia.Checked Then
                Condiciones &= IIf(lbRefSubfamilia.Text <> "", "Subfamilia: " & lbRefSubfamilia.Text & " - " & lbSubfamilia.Text, "") & vbCrLf
                CampoBusquedaPedidos &= IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubfamilia='" & CStr(lbRefSubfamilia.Tag) & "'", "")
            End If
        End If

        If ckMarca.Checked Then
            Condiciones &= IIf(lbRefMarca.Text <> "", "Marca: " & lbRefMarca.Text & " - " & lbMarca.Text, "") & vbCrLf
            CampoBusquedaPedidos &= IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & CStr(lbRefMarca.Tag) & "'", "")
        End If

        If ckCalidad.Checked Then
            Condiciones &= IIf(lbRefCalidad.Text <> "", "Calidad: " & lbRefCalidad.Text & " - " & lbCalidad.Text, "") & vbCrLf
            CampoBusquedaPedidos &= IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & CStr(lbRefCalidad.Tag) & "'", "")
        End If

        If ckTemporada.Checked Then
            Condiciones &= IIf(lbRefTemporada.Text <> "", "Temporada: " & lbRefTemporada.Text & " - " & lbTemporada.Text, "") & vbCrLf
            CampoBusquedaPedidos &= IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & CStr(lbRefTemporada.Tag) & "'", "")
        End If

        ' Customer, country, province, state, dates and representative filter the orders inside
        ' the derived table, not the outer query. Articles with no matching orders therefore still
        ' come back with zero quantities, unless an "only sold" or "only pending" option is also
        ' checked.
        If chCliente.Checked Then
            Condiciones &= IIf(lbNCliente.Text <> "", "Cliente: " & lbNCliente.Text & " - " & lbCliente.Text, "") & vbCrLf
            FiltroCliente = IIf(lbNCliente.Text <> "", " AND Clientes.NCliente='" & CStr(lbNCliente.Tag) & "'", "")
        End If

        If ckPais.Checked Then
            Condiciones &= "Pais: " & cbPais.Text & vbCrLf
            FiltroPais = " AND Clientes.NPais='" & CStr(cbPais.SelectedValue) & "'"
            ' Province is only read when Country is also checked.
            If ckProvincia.Checked Then
                Condiciones &= "Provincia: " & cbProvincia.Text & vbCrLf
                FiltroProvincia = " AND Clientes.NProvincia='" & CStr(cbProvincia.SelectedValue) & "'"
            End If
        End If


        ' Estado del pedido

        If chEstado.Checked Then
            ' Index 0 keeps orders that are PENDIENTE or SERVIDO PARC, and index 1 keeps only
            ' SERVIDO. Any other index leaves the state unfiltered and adds nothing to
            ' Condiciones.
            Select Case cbEstado.SelectedIndex
                Case 0
                    FiltroEstado = " AND ( Pedidos.Estado='PENDIENTE' or Pedidos.Estado='SERVIDO PARC') "
                    Condiciones &= "Pedidos pendientes o servidos parciales "
                Case 1
                    FiltroEstado = " AND ( Pedidos.Estado='SERVIDO') "
                    Condiciones &= "Pedidos servidos "
            End Select
        End If

        ' This tests the aggregated DetPedidos columns in the outer WHERE. An article with no
        ' matching order lines gets NULL there, ISNULL turns it into 0, and the row is dropped.
        If chSoloVendidos.Checked Then
            Condiciones &= "Solo artículos con alguna unidad vendida." & vbCrLf
            CampoBusquedaPedidos &= " AND ISNULL(DetPedidos.Cantidad,0)<>0"
        End If


        If chSoloPendientes.Checked Then
            Condiciones &= "Solo artículos con alguna unidad pendiente." & vbCrLf
            CampoBusquedaPedidos &= " AND ISNULL(DetPedidos.CantidadPendienteServir,0)<>0"
        End If


        ' The upper bound gets 23:59:59 appended so that orders stamped during the final day are
        ' included: a range ending on day D becomes BETWEEN 'start' AND 'D 23:59:59'. The dates
        ' are sent as dd/MM/yyyy text, so the server's date settings decide how they are read.
        If ckFechaLiquidación.Checked Then
            Condiciones &= "Fecha de las ventas entre " & Format(dtDesde.Value, "dd/MM/yyyy") & "y" & Format(dtHasta.Value, "dd/MM/yyyy") & vbCrLf
            condicionesPedidos = " AND Pedidos.FechaPedido BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
            condicionesFacturas = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
            condicionesVentasDirectas = " AND Albaranes.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If
        ' This follows the same pattern as the sale-date filter, but tests Pedidos.FechaEntrega.
        If ckFechaEntrega.Checked Then
            Condiciones &= "Fecha de entrega entre " & Format(dtDesdeFechaEntrega.Value, "dd/MM/yyyy") & "y" & Format(dtHastaFechaEntrega.Value, "dd/MM/yyyy") & vbCrLf
            condicionesFechaEntrega = " AND Pedidos.FechaEntrega BETWEEN '" & Format(dtDesdeFechaEntrega.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaFechaEntrega.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If
        ' This matches any representative whose name contains the typed text, and the CI_AI
        ' collation makes the comparison ignore case and accents. It applies inside the derived
        ' table, where Representantes is joined.
        If chRepresentante.Checked Then
            Condiciones &= "Representante: " & txtRepresentante.Text & vbCrLf
            CampoBusquedaEscandallo &= " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtRepresentante.Text.Replace("'", "''") & "%'"

        End If

        ' SelectedIndex - 1 maps the combo's first entry (no grouping) to -1, which falls into
        ' Case Else. CampoGrupo goes at the front of the outer SELECT, TablaDatosGrupo adds the
        ' columns it reads to the derived table, and CampoAgrupacion adds them to that table's
        ' GROUP BY. Family, brand, category, season and article come from tables already joined
        ' outside, so they need nothing in the derived table.
        Select Case cbAgrupacion.SelectedIndex - 1
            Case 0 ' cliente
                ' For customer grouping, NGrupo and NombreGrupo are both the customer name exposed
                ' by the derived table as Cliente.
                CampoGrupo = "ISNULL(DetPedidos.Cliente,'') as NGrupo, ISNULL(DetPedidos.Cliente,'') as NombreGrupo,"
                TablaDatosGrupo = "Clientes.Nombre as Cliente,"
                CampoAgrupacion = "Clientes.Nombre,"
            Case 1 ' representante
                CampoGrupo = "ISNULL(DetPedidos.Representante,'') as NGrupo, ISNULL(DetPedidos.Representante,'') as NombreGrupo,"
                TablaDatosGrupo = "Representantes.Nombre as Representante,"
                CampoAgrupacion = "Representantes.Nombre,"
            Case 2 ' Familia
                CampoGrupo = "ISNULL(Familias.Referencia,'') as NGrupo,Familias.Nombre as NombreGrupo,"
                TablaDatosGrupo = ""
                CampoAgrupacion = ""
            Case 3 ' Marca
                CampoGrupo = "ISNULL(Marcas.Referencia,'') as NGrupo,Marcas.Marca as NombreGrupo,"
                TablaDatosGrupo = ""
                CampoAgrupacion = ""
            Case 4 ' Categorias
                CampoGrupo = "ISNULL(Categorias.Referencia,'') as NGrupo,Categorias.Nombre as NombreGrupo,"
                TablaDatosGrupo = ""
                CampoAgrupacion = ""
            Case 5 ' Temporada
                CampoGrupo = "ISNULL(Temporadas.Referencia,'') as NGrupo,Temporadas.Nombre as NombreGrupo,"
                TablaDatosGrupo = ""
                CampoAgrupacion = ""
            ' Adding the order number to the derived table's GROUP BY keeps each order's lines for
            ' an article as separate rows. NGrupo is the order number and NombreGrupo is that
            ' order's customer name.
            Case 6 ' Pedido
                CampoGrupo = "ISNULL(DetPedidos.NPedido,'') as NGrupo,DetPedidos.Cliente as NombreGrupo,"
                TablaDatosGrupo = "ISNULL(Pedidos.NPedido,'') as NPedido,Clientes.Nombre as Cliente,"
                CampoAgrupacion = "Pedidos.NPedido,Clientes.Nombre, "
            ' NTarifa and Tarifa are unqualified here and are meant to be read from the columns
            ' the derived table exposes under those names.
            Case 7 ' Tarifa
                CampoGrupo = "ISNULL(NTarifa,'') as NGrupo,Tarifa  as NombreGrupo,"
                TablaDatosGrupo = "Tarifas.Nombre AS Tarifa,Tarifas.NTarifa,"
                CampoAgrupacion = "Tarifas.Nombre,Tarifas.NTarifa,"
            Case 8 ' Artículo
                CampoGrupo = "ISNULL(Articulos.Referencia,'') as NGrupo,Articulos.Nombre as NombreGrupo,"
                TablaDatosGrupo = ""
                CampoAgrupacion = ""
            Case Else ' Ninguno
                CampoGrupo = ""
                TablaDatosGrupo = ""
                CampoAgrupacion = ""
        End Select
        ' The second level is built only when it differs from the first, so picking the same entry
        ' twice leaves it empty. It writes the suffix-2 aliases and gives its customer names their
        ' own aliases (Cliente2, ClientePedido), so they can sit beside the first level's Cliente.
        If cbAgrupacion.SelectedIndex <> cbAgrupacion2.SelectedIndex Then
            Select Case cbAgrupacion2.SelectedIndex - 1
                Case 0 ' cliente
                    CampoGrupo2 = "ISNULL(DetPedidos.Cliente2,'') as NGrupo2, ISNULL(DetPedidos.Cliente2,'') as NombreGrupo2,"
                    TablaDatosGrupo2 = "Clientes.Nombre as Cliente2,"
                    CampoAgrupacion2 = "Clientes.Nombre,"
                Case 1 ' representante
                    CampoGrupo2 = "ISNULL(DetPedidos.Representante,'') as NGrupo2, ISNULL(DetPedidos.Representante,'') as NombreGrupo2,"
                    TablaDatosGrupo2 = "Representantes.Nombre as Representante,"
                    CampoAgrupacion2 = "Representantes.Nombre,"
                Case 2 ' Familia
                    CampoGrupo2 = "ISNULL(Familias.Referencia,'') as NGrupo2,Familias.Nombre as NombreGrupo2,"
                    TablaDatosGrupo2 = ""
                    CampoAgrupacion2 = ""
                Case 3 ' Marca
                    CampoGrupo2 = "ISNULL(Marcas.Referencia,'') as NGrupo2,Marcas.Marca as NombreGrupo2,"
                    TablaDatosGrupo2 = ""
                    CampoAgrupacion2 = ""
                Case 4 ' Categorias
                    CampoGrupo2 = "ISNULL(Categorias.Referencia,'') as NGrupo2,Categorias.Nombre as NombreGrupo2,"
                    TablaDatosGrupo2 = ""
                    CampoAgrupacion2 = ""
                Case 5 ' Temporada
                    CampoGrupo2 = "ISNULL(Temporadas.Referencia,'') as NGrupo2,Temporadas.Nombre as NombreGrupo2,"
                    TablaDatosGrupo2 = ""
                    CampoAgrupacion2 = ""
                Case 6 ' Pedido
                    CampoGrupo2 = "ISNULL(DetPedidos.NPedido,'') as NGrupo2,DetPedidos.ClientePedido as NombreGrupo2,"
                    TablaDatosGrupo2 = "ISNULL(Pedidos.NPedido,'') as NPedido,Clientes.Nombre as ClientePedido,"
                    CampoAgrupacion2 = "Pedidos.NPedido,Clientes.Nombre, "
                Case 7 ' Tarifa
                    CampoGrupo2 = "ISNULL(NTarifa,'') as NGrupo2,Tarifa  as NombreGrupo2,"
                    TablaDatosGrupo2 = "Tarifas.Nombre AS Tarifa,Tarifas.NTarifa,"
                    CampoAgrupacion2 = "Tarifas.Nombre,Tarifas.NTarifa,"
                Case 8 ' Artículo
                    CampoGrupo2 = "ISNULL(Articulos.Referencia,'') as NGrupo2,Articulos.Nombre as NombreGrupo2,"
                    TablaDatosGrupo2 = ""
                    CampoAgrupacion2 = ""

                Case Else ' Ninguno
                    CampoGrupo2 = ""
                    TablaDatosGrupo2 = ""
                    CampoAgrupacion2 = ""
            End Select
        Else
            CampoGrupo2 = ""
            TablaDatosGrupo2 = ""
            CampoAgrupacion2 = ""
        End If

        ' The derived table DetPedidos sums order lines per article, size and colour, plus any
        ' grouping columns. Quantities are multiplied by CantidadMedida, pending is ordered minus
        ' served, and the amount has the early-payment discount removed: a line of 100 with
        ' DtoPPago 5 counts as 95. Outside, Precio is Importe/Cantidad, ImportePendienteServir is
        ' that price times pending units, and ImporteServido is the rest. With Importe 120,
        ' Cantidad 10 and 4 pending, this gives 12.00, 48.00 and 72.00. A zero quantity gives 0
        ' instead of a division.
        SQL = "Select " & CampoGrupo & CampoGrupo2 & _
            "Articulos.Referencia,Articulos.NArticulo,Articulos.Nombre,DetPedidos.Color,DetPedidos.Talla," & _
            "ISNULL(DetPedidos.CantidadPendienteServir,0) as CantidadPendienteServir, " & _
            "ISNULL(DetPedidos.CantidadServida,0) AS CantidadServida, " & _
            "ISNULL(DetPedidos.Cantidad,0) AS CantidadVendida, " & _
            "cast(  CASE WHEN ISNULL(DetPedidos.Cantidad,0) <> 0 " & _
            "THEN   ISNULL(DetPedidos.Importe,0) /  ISNULL(DetPedidos.Cantidad,0) " & _
            "ELSE 0 END AS Decimal(10,2)) AS Precio, " & _
            "cast(CASE WHEN ISNULL(DetPedidos.Cantidad,0) <> 0 THEN (ISNULL(DetPedidos.Importe,0) / ISNULL(DetPedidos.Cantidad,0)) * ISNULL(DetPedidos.CantidadPendienteServir,0) ELSE 0 END AS Decimal(10,2)) As ImportePendienteServir,  " & _
            "cast(ISNULL(DetPedidos.Importe,0) AS Decimal(10,2)) - cast(CASE WHEN ISNULL(DetPedidos.Cantidad,0) <> 0 THEN (ISNULL(DetPedidos.Importe,0) / ISNULL(DetPedidos.Cantidad,0)) * ISNULL(DetPedidos.CantidadPendienteServir,0) ELSE 0 END AS Decimal(10,2)) As ImporteServido, " & _
            "cast(ISNULL(DetPedidos.Importe,0) AS Decimal(10,2)) As ImporteVendido " & _
            "FROM Articulos " & _
            "LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia " & _
            "LEFT OUTER JOIN Marcas ON Articulos.NMarca=Marcas.NMarca " & _
            "LEFT OUTER JOIN Categorias ON Articulos.NCategoria=Categorias.NCategoria " & _
            "LEFT OUTER JOIN Temporadas ON Articulos.NTemporada=Temporadas.NTemporada " & _
            "LEFT OUTER JOIN (SELECT " & TablaDatosGrupo & TablaDatosGrupo2 & _
            "ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color, " & _
            "SUM(ISNULL(ArticulosPedidos.Cantidad,0)* isNull(ArticulosPedidos.CantidadMedida,0)) AS Cantidad, " & _
            "SUM(ISNULL(ArticulosPedidos.CantidadServida,0) * ISNULL(ArticulosPedidos.CantidadMedida,0)) AS CantidadServida, " & _
            "SUM((CASE WHEN ISNULL(ArticulosPedidos.Cantidad,0) <> 0 THEN ISNULL(ArticulosPedidos.Cantidad,0) - ISNULL(ArticulosPedidos.CantidadServida,0) ELSE 0 END) * ISNULL(ArticulosPedidos.CantidadMedida,0)) as CantidadPendienteServir, " & _
            "SUM(ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100))) AS Importe " & _
            "FROM ArticulosPedidos " & _
            "INNER JOIN Pedidos ON ArticulosPedidos.NPedido=Pedidos.NPedido " & _
            "LEFT OUTER JOIN Tarifas ON Tarifas.NTarifa=Pedidos.NTarifa " & _
            "LEFT OUTER JOIN Representantes ON Pedidos.NRepresentante=Representantes.NRepresentante " & _
            "INNER JOIN Clientes ON Clientes.NCliente=Pedidos.NCliente " & _
            "WHERE 1=1 " & _
            "" & FiltroCliente + condicionesPedidos & condicionesFechaEntrega & CampoBusquedaEscandallo + FiltroPais + FiltroProvincia & FiltroEstado & "" & _
            "GROUP BY " & CampoAgrupacion & CampoAgrupacion2 & "ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color) as DetPedidos ON Articulos.NArticulo = DetPedidos.NArticulo WHERE 1=1 " & _
            CampoBusquedaPedidos & " order by Articulos.Referencia,DetPedidos.Color,DetPedidos.Talla "

        ' A new typed table is created on each run, so no rows from the previous filter remain.
        dtVentasPedidos = New DataSetImp.EstVentasPedidosDataTable
        ConsultaSQL(SQL, dtVentasPedidos, 60)

        DatosGrupos1 = New DataTable

        FilasGrupos1 = New DataView(dtVentasPedidos)

        ' The tree is emptied before rebuilding so that nodes from the previous run do not pile
        ' up.
        TreeGrid.Nodes.Clear()


        ' The sorted view yields the distinct NGrupo/NombreGrupo pairs in NGrupo order, and each
        ' pair becomes a top node titled with NombreGrupo. The second view is filtered to that
        ' group's rows, which keep the query's reference/colour/size order. The last argument is
        ' true only when a second grouping is chosen and it differs from the first.
        If cbAgrupacion.SelectedIndex > 0 Then
            cNombreArticulo2.HeaderText = cbAgrupacion.Text & " / " & "Artículo"
            Dim FilasGrupos2 As DataView

            FilasGrupos2 = New DataView(dtVentasPedidos)
            FilasGrupos1.Sort = "NGrupo,Referencia,Color,Talla"
            DatosGrupos1 = FilasGrupos1.ToTable(True, "NGrupo", "NombreGrupo")
            For Each rowGrupos1 In DatosGrupos1.Rows
                ' Quotes in the group key are doubled so the RowFilter expression still parses
                ' when a value such as a customer name contains an apostrophe.
                FilasGrupos2.RowFilter = "NGrupo='" & CStr(ExtraeCampo(rowGrupos1(0), "", "dd/MM/yy")).Replace("'", "''") & "'"
                Fila = TreeGrid.Nodes.Add(CStr(ExtraeCampo(rowGrupos1(1), "", "dd/MM/yy")))
                GenerarNodoGrupo(Fila, rowGrupos1, FilasGrupos2.ToTable, cbAgrupacion2.SelectedIndex > 0 And cbAgrupacion.SelectedIndex <> cbAgrupacion2.SelectedIndex)

            Next
        Else
            ' Without grouping, every result row becomes its own top node labelled with the
            ' article name, and GenerarNodoArticulo fills in the rest of the node.
            cNombreArticulo2.HeaderText = "Artículo"
            For Each rowGrupos1 In dtVentasPedidos.Rows
                Fila1 = TreeGrid.Nodes.Add(ExtraeCampo(rowGrupos1.Item("Nombre"), "", "dd/MM/yy"))
                GenerarNodoArticulo(Fila1, rowGrupos1)
            Next
        End If

        ' Totals are computed over the whole result, not per group, with 0 passed to ExtraeCampo
        ' as the fallback. Quantities use #,###, so a zero total shows as blank, while the amounts
        ' below use #,##0.00 and show 0.00.
        lbTotalPendienteServir.Text = Format(ExtraeCampo(dtVentasPedidos.Compute("SUM(CantidadPendienteServir)", ""), 0, "dd/MM/yy"), "#,###")
        lbTotalServido.Text = Format(ExtraeCampo(dtVentasPedidos.Compute("SUM(CantidadServida)", ""), 0, "dd/MM/yy"), "#,###")
        lbTotalVendido.Text = Format(ExtraeCampo(dtVentasPedidos.Compute("SUM(CantidadVendida)", ""), 0, "dd/MM/yy"), "#,###")

        lbImportePendienteServir.Text = Format(ExtraeCampo(dtVentasPedidos.Compute("SUM(ImportePendienteServir)", ""), 0, "dd/MM/yy"), "#,##0.00")
        lbImporteServido.Text = Format(ExtraeCampo(dtVentasPedidos.Compute("SUM(ImporteServido)", ""), 0, "dd/MM/yy"), "#,##0.00")
        lbImporteVendido.Text = Format(ExtraeCampo(dtVentasPedidos.Compute("SUM(ImporteVendido)", ""), 0, "dd/MM/yy"), "#,##0.00")


        ' The waiting label is hidden only after the tree and all six totals have been filled.
        lbEspera.Visible = False


    End Sub


End Class
