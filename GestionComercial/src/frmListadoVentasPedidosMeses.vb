' Builds a yearly sales grid from order lines, with one row per client, representative, brand,
' category or family, a closing Total row, one column per month and an annual total. Filtrar
' assembles a SQL Server PIVOT query from the checked filters and the detail combo. When
' objectives are shown, it merges that query with the sales objectives. It loads the result into
' dtTablaCruzada, binds it to the Tabla grid, and ActualizarPropiedadesTabla then formats and
' colours the grid. The two print handlers read dtTablaCruzada by column name, so they show data
' only after Filtrar has run and depend on the month column names it generates.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmListadoVentasPedidosMeses
    '******************************************************************************************************************************************************************
    '*************************                       | ------ ESTRUCTURA DE DATA TABLES INTERMEDIAS ----- |                            *************************
    '      - Tabla: Contiene los datos de la consulta, con los valores de cada mes en función de los meses consultados
    '******************************************************************************************************************************************************************

    Private dtTablaCruzada As New DataTable


    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListadoVentasPedidosMeses_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, so the window's control box stays hidden even if something else
        ' turns it back on.
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Shows the client box and its search button only while the check box is ticked. Filtrar reads
    ''' the box only when chCliente is checked, so hidden text left in it has no effect on the
    ''' query.
    ''' </summary>
    Private Sub chCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            txtCliente.Visible = True
            btnBuscarCliente.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscarCliente.Visible = False
        End If
    End Sub

    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        '******************************************************************************************************************************************************************
        '*************************                         | ------ MUESTRA EL BUSCADOR DE CLIENTES ----- |                            *************************
        '      - Asigna el nombre del cliente seleccionado a la caja
        '******************************************************************************************************************************************************************
        Dim fBuscador As New dlgBuscador

        fBuscador.Owner = Me
        fBuscador.TipoBuscador = dlgBuscador.Buscadores.Clientes
        fBuscador.Cargar = True
        fBuscador.ShowDialog()

        ' An empty Codigo means the dialog closed without a choice. The name, not the code, is
        ' copied because Filtrar matches clients by name with LIKE.
        If fBuscador.Codigo <> "" Then
            txtCliente.Text = fBuscador.Nombre
        End If
        fBuscador.Dispose()
    End Sub

    ''' <summary>
    ''' The series combo counts in Filtrar and in both printouts only while ckSerie is checked;
    ''' hiding it does not clear its selection.
    ''' </summary>
    Private Sub ckSerie_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSerie.CheckedChanged
        If ckSerie.Checked Then
            cbSerie.Visible = True
            cbSerie.Focus()
        Else
            cbSerie.Visible = False
        End If
    End Sub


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

    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        '******************************************************************************************************************************************************************
        '*************************                         | ------ MUESTRA EL BUSCADOR DE REPRESENTANTES ----- |                            *************************
        '      - Asigna el nombre del representante seleccionado a la caja
        '******************************************************************************************************************************************************************
        Dim fBuscador As New dlgBuscador

        fBuscador.Owner = Me
        fBuscador.TipoBuscador = dlgBuscador.Buscadores.Representantes
        fBuscador.ShowDialog()

        ' As with clients, the representative's name is kept, because the filter compares
        ' Representantes.Nombre (or Rep2.Nombre for objectives) with LIKE.
        If fBuscador.Codigo <> "" Then
            txtRepresentante.Text = fBuscador.Nombre
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    Private Sub Filtrar()
        '******************************************************************************************************************************************************************
        '*************************                         | ------ REALIZA UNA CONSULTA EN LA TABLA PEDIDOS ----- |            *************************
        '      - Calcula las ventas de cada mes para los filtros seleccionados y las muestra en la tabla
        '******************************************************************************************************************************************************************
        Dim sSQL, sSubconsultas2, sSQL2, sSQLObjetivos, sColumnas, sSubconsultas3, sSubconsultas, sColumnasObjetivos, sSubconsultasAnual, sColumnasMeseUnion, sColumnasObjetivosUnion, sColumnasAgrupadas, CampoFecha As String
        Dim sFiltrosWHERE, sFiltrosObjetivos As String

        ' Picks which order date drives both the year filter and the month each line is counted
        ' in, so switching the radio button moves sales between months and years.
        If rbFechaEntrega.Checked Then
            CampoFecha = "FechaEntrega"
        Else
            CampoFecha = "FechaPedido"
        End If

        Dim sFiltroCliente As String
        ' Doubling single quotes keeps the typed name a valid SQL literal. The CI_AI collation
        ' makes the match ignore case and accents, and the surrounding % signs match the text
        ' anywhere in the name.
        If chCliente.Checked Then sFiltroCliente = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtCliente.Text.Replace("'", "''") & "%'" Else sFiltroCliente = ""

        Dim sFiltroSerie As String
        ' Treats the series as a prefix of the order number, so a series value S keeps only orders
        ' whose NPedido starts with S.
        If ckSerie.Checked Then sFiltroSerie = " AND Pedidos.NPedido LIKE '" + cbSerie.SelectedValue + "%' " Else sFiltroSerie = ""

        Dim sFiltroRepresentante As String
        If chRepresentante.Checked Then sFiltroRepresentante = " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtRepresentante.Text.Replace("'", "''") & "%'" Else sFiltroRepresentante = ""

        ' Every UNION branch of the sales query reuses this same WHERE text, so the monthly rows,
        ' the annual rows and the Total row always cover the same set of order lines.
        sFiltrosWHERE = "YEAR(Pedidos." & CampoFecha & ")='" & udAño.Value.ToString & "' " & sFiltroCliente & sFiltroSerie & sFiltroRepresentante
        ' Outer column list over the pivot result. Orden is '1' only for the synthetic Total row
        ' (Referencia '-1'), so ordering by Orden puts that row last. The name column is aliased
        ' with cbDetalle.Text, so the combo's display text becomes a SQL column name.
        sColumnas = "pvt.Referencia" & IIf(ckVerObjetivos.Checked, ", pvt.NElemento", "") & ", CASE pvt.Referencia WHEN '-1' THEN '1' ELSE '0' END as Orden, pvt.nombre as " & cbDetalle.Text & " "
        If ckVerObjetivos.Checked Then
            sColumnasAgrupadas = "c.Referencia,c.Orden,c." & cbDetalle.Text & " "
            sSubconsultas3 = "Obj.Referencia, Obj.NElemento, CASE Obj.Referencia WHEN '-1' THEN '1' ELSE '0' END as Orden, Obj.Nombre as " & cbDetalle.Text & " "
            ' Objectives are chosen by TipoAgrupacion equal to the raw combo index and by the
            ' year. At index 2 the representative filter is pointed at Rep2, the alias joined in
            ' that grouping; any other index reuses the sales filter on Representantes.Nombre.
            sFiltrosObjetivos = "ov.TipoAgrupacion='" & cbDetalle.SelectedIndex & "' AND ov.Año='" & udAño.Value.ToString & "' " & IIf(cbDetalle.SelectedIndex = 2 And chRepresentante.Checked, " AND Rep2.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtRepresentante.Text.Replace("'", "''") & "%'", sFiltroRepresentante)
        End If

        ' The index is shifted by one before matching. Index 1 gives Case 0 (clients), 2 gives
        ' representatives, 3 gives brands and 4 gives categories. Index 0, which Load selects,
        ' gives -1 and falls to Case Else (families), as would any index above 4.
        Select Case cbDetalle.SelectedIndex - 1
            Case 0 '*************************** CLIENTES *************************
                ' Each case builds three row sources of the same shape. The first holds element
                ' lines with their month, the second holds element lines with Mes 0 so the pivot's
                ' [0] column becomes the annual total, and the third holds lines relabelled as
                ' element '-1' named Total with their month. Importe applies the order's
                ' prompt-payment discount, for example 200 with DtoPPago 5 gives 200 × 0.95 = 190.
                sSubconsultas = "Pedidos.NCliente as Referencia, CAST(Pedidos.NCliente as int) as NElemento, Clientes.Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, MONTH(Pedidos." & CampoFecha & ") AS Mes"
                sSubconsultasAnual = "Pedidos.NCliente as Referencia, CAST(Pedidos.NCliente as int) as NElemento, Clientes.Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                sColumnasMeseUnion = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, MONTH(Pedidos." & CampoFecha & ") AS Mes"
                sSubconsultas2 = ""
                If ckVerObjetivos.Checked Then
                    sColumnasObjetivos = "Clientes.NCliente as Referencia, o.NElemento, Clientes.Nombre"
                    sColumnasObjetivosUnion = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre"
                    sSQL2 = "INNER JOIN Clientes ON o.NElemento= CAST(Clientes.NCliente as int)"
                End If
            Case 1 '*********************** REPRESENTANTES ***********************
                sSubconsultas = "Pedidos.NRepresentante as Referencia, CAST(Pedidos.NRepresentante as int) as NElemento, Representantes.Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, MONTH(Pedidos." & CampoFecha & ") AS Mes"
                sSubconsultasAnual = "Pedidos.NRepresentante as Referencia, CAST(Pedidos.NRepresentante as int) as NElemento, Representantes.Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                sColumnasMeseUnion = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, MONTH(Pedidos." & CampoFecha & ") AS Mes"
                sSubconsultas2 = ""
                If ckVerObjetivos.Checked Then
                    sColumnasObjetivos = "Rep2.NRepresentante as Referencia, o.NElemento, Rep2.Nombre"
                    sColumnasObjetivosUnion = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre"
                    sSQL2 = "INNER JOIN Representantes as Rep2 ON o.NElemento= CAST(Rep2.NRepresentante as int)"
                End If
            Case 2 '*********************** MARCAS ***********************
                sSubconsultas = "Marcas.Referencia, Marcas.NMarca as NElemento, Marcas.Marca as Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, MONTH(Pedidos." & CampoFecha & ") AS Mes"
                sSubconsultasAnual = "Marcas.Referencia, Marcas.NMarca as NElemento, Marcas.Marca as Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                sColumnasMeseUnion = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, MONTH(Pedidos." & CampoFecha & ") AS Mes"
                ' Brand, category and family groupings need the article joined to reach the
                ' grouping table. These are outer joins, so lines whose article or brand is
                ' missing still count, under a row with null reference and name.
                sSubconsultas2 = "LEFT OUTER JOIN Articulos ON ArticulosPedidos.NArticulo=Articulos.NArticulo LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMarca"
                If ckVerObjetivos.Checked Then
                    sColumnasObjetivos = "Marcas.Referencia, o.NElemento, Marcas.Marca as Nombre"
                    sColumnasObjetivosUnion = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre"
                    ' Objective rows are linked by NElemento, which the sales side produces as the
                    ' grouping key (cast to int for clients and representatives). Both sides must
                    ' use the same number for the grouped merge to line up.
                    sSQL2 = "INNER JOIN Marcas ON o.NElemento=Marcas.NMarca"
                End If
            Case 3 '*********************** CATEGORÍAS ***********************
                sSubconsultas = "Categorias.Referencia, Categorias.NCategoria as NElemento, Categorias.Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, MONTH(Pedidos." & CampoFecha & ") AS Mes"
                sSubconsultasAnual = "Categorias.Referencia, Categorias.NCategoria as NElemento, Categorias.Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                sColumnasMeseUnion = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, MONTH(Pedidos." & CampoFecha & ") AS Mes"
                sSubconsultas2 = "LEFT OUTER JOIN Articulos ON ArticulosPedidos.NArticulo=Articulos.NArticulo LEFT OUTER JOIN Categorias ON Articulos.NCategoria = Categorias.NCategoria"
                If ckVerObjetivos.Checked Then
                    sColumnasObjetivos = "Categorias.Referencia, o.NElemento, Categorias.Nombre"
                    sColumnasObjetivosUnion = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre"
                    sSQL2 = "INNER JOIN Categorias ON o.NElemento=Categorias.NCategoria"
                End If
            Case Else    '*********************** FAMILIAS ***********************
                sSubconsultas = "Familias.Referencia, Familias.NFamilia as NElemento, Familias.Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, MONTH(Pedidos." & CampoFecha & ") AS Mes"
                sSubconsultasAnual = "Familias.Referencia, Familias.NFamilia as NElemento, Familias.Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                sColumnasMeseUnion = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre, ISNULL(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) as Importe, MONTH(Pedidos." & CampoFecha & ") AS Mes"
                sSubconsultas2 = "LEFT OUTER JOIN Articulos ON ArticulosPedidos.NArticulo=Articulos.NArticulo LEFT OUTER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia"
                If ckVerObjetivos.Checked Then
                    sColumnasObjetivos = "Familias.Referencia, o.NElemento, Familias.Nombre"
                    sColumnasObjetivosUnion = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre"
                    sSQL2 = "INNER JOIN Familias ON o.NElemento=Familias.NFamilia"
                End If
        End Select

        ' -- Formateo de las tablas
        Dim sTablaMeses As String = ""
        Dim sTotal As String = "(0 "

        Dim i As Integer = 1
        Dim dFecha As Date
        ' For each month, adds the pivot column [i] cast to two decimals and aliased with the
        ' month name of the current culture. With objectives, it also adds a zero '<month> Obj'
        ' placeholder in front of it. The print code later reads these columns by name, so the
        ' names produced here must match.
        For i = 1 To 12
            ' The date string is parsed with the current culture; only the month part matters,
            ' because it is used only to get a month name.
            dFecha = CDate("01/" & i.ToString("00") & "/" & udAño.Value.ToString)
            sColumnas = sColumnas & IIf(ckVerObjetivos.Checked, ", 0 as [" & dFecha.ToString("MMMM") & " Obj]", "") & ", CAST([" & i & "] AS DECIMAL(10,2)) AS " & dFecha.ToString("MMMM")
            ' Collects the PIVOT IN list, for example [1],[2],...,[12], and the [0] annual column
            ' appended after the loop.
            sTablaMeses = sTablaMeses & "[" & i & "],"
            If ckVerObjetivos.Checked Then
                ' Grouped totals for the merged query. ISNULL turns months with no sales or no
                ' objective into 0 before summing, so an element that has only sales or only
                ' objectives still gets numbers in both columns.
                sColumnasAgrupadas = sColumnasAgrupadas & ", SUM(ISNULL(c.[" & dFecha.ToString("MMMM") & " Obj],0)) AS [" & dFecha.ToString("MMMM") & " Obj], SUM(ISNULL(c." & dFecha.ToString("MMMM") & ",0)) AS " & dFecha.ToString("MMMM")
                ' Shapes objective rows exactly like sColumnas: objective value in the Obj column
                ' and 0 in the sales column. UNION ALL matches columns by position, so both lists
                ' must keep the same order and count.
                sSubconsultas3 = sSubconsultas3 & ", Obj.[" & dFecha.ToString("MMMM") & " Obj], 0 as " & dFecha.ToString("MMMM")
                ' Reads objective columns from the detail table named after the current culture's
                ' month names, so that table's columns must be named the same way.
                sColumnasObjetivos = sColumnasObjetivos & ", o." & dFecha.ToString("MMMM") & " as [" & dFecha.ToString("MMMM") & " Obj]"
                sColumnasObjetivosUnion = sColumnasObjetivosUnion & ", o." & dFecha.ToString("MMMM") & " as [" & dFecha.ToString("MMMM") & " Obj]"
                ' Builds the annual objective as (0 + ISNULL(o.m1,0) + ... + ISNULL(o.m12,0)); the
                ' leading 0 keeps the expression valid as terms are appended.
                sTotal = sTotal & " + ISNULL(o." & dFecha.ToString("MMMM") & ",0)"
            End If
        Next
        sColumnas = sColumnas & IIf(ckVerObjetivos.Checked, ", 0 as [Total Obj]", "") & ", CAST([0] AS DECIMAL(10,2)) AS Total"
        sTablaMeses = sTablaMeses & " [0]"
        If ckVerObjetivos.Checked Then
            sColumnasAgrupadas = sColumnasAgrupadas & ", SUM(ISNULL(c.[Total Obj],0)) AS [Total Obj], SUM(ISNULL(c.Total,0)) AS Total"
            sSubconsultas3 = sSubconsultas3 & ", Obj.Total as [Total Obj], 0 AS Total"
            sTotal = sTotal & ")"
            sColumnasObjetivos = sColumnasObjetivos & "," & sTotal & "  AS Total"
            ' The objective Total row gets 0 as its total, so its annual value is only filled in
            ' afterwards from the other rows.
            sColumnasObjetivosUnion = sColumnasObjetivosUnion & ", 0 as Total"
        End If

        ' PIVOT groups by every non-pivoted column of p (Referencia, NElemento, Nombre) and sums
        ' Importe per month; a month without sales is NULL. The Total row's [0] column is NULL
        ' because its source rows carry real months, never 0. ORDER BY is added only when this
        ' query is not wrapped below, because SQL Server rejects ORDER BY inside a derived table
        ' without TOP.
        sSQL = "SELECT " & sColumnas & " " & _
                "FROM (SELECT " & sSubconsultas & " " & _
                    "FROM ArticulosPedidos " & _
                    "INNER JOIN Pedidos on ArticulosPedidos.NPedido=Pedidos.NPedido " & _
                    "INNER JOIN Clientes on Pedidos.NCliente=Clientes.NCliente " & _
                    "LEFT OUTER JOIN Representantes on Pedidos.NRepresentante=Representantes.NRepresentante " & sSubconsultas2 & " " & _
                    "WHERE " & sFiltrosWHERE & " " & _
                    "UNION ALL " & _
                    "SELECT " & sSubconsultasAnual & " " & _
                    "FROM ArticulosPedidos " & _
                    "INNER JOIN Pedidos on ArticulosPedidos.NPedido=Pedidos.NPedido " & _
                    "INNER JOIN Clientes on Pedidos.NCliente=Clientes.NCliente " & _
                    "LEFT OUTER JOIN Representantes on Pedidos.NRepresentante=Representantes.NRepresentante " & sSubconsultas2 & " " & _
                    "WHERE " & sFiltrosWHERE & " " & _
                    "UNION ALL " & _
                    "SELECT " & sColumnasMeseUnion & " " & _
                    "FROM ArticulosPedidos " & _
                    "INNER JOIN Pedidos on ArticulosPedidos.NPedido=Pedidos.NPedido " & _
                    "INNER JOIN Clientes on Pedidos.NCliente=Clientes.NCliente " & _
                    "LEFT OUTER JOIN Representantes on Pedidos.NRepresentante=Representantes.NRepresentante " & sSubconsultas2 & " " & _
                    "WHERE " & sFiltrosWHERE & " " & _
                ") p " & _
                "PIVOT " & _
                "( " & _
                    "SUM(Importe) " & _
                    "FOR Mes IN ( " & sTablaMeses & " ) " & _
                ") AS pvt " & _
                IIf(ckVerObjetivos.Checked, "", "ORDER BY Orden,Nombre")

        If ckVerObjetivos.Checked Then
            ' Objective rows for each element plus a second branch relabelling every objective row
            ' as the '-1' Total element, mirroring the sales side. The Total branch uses an outer
            ' join to Representantes, the element branch an inner one.
            sSQLObjetivos = "SELECT " & sSubconsultas3 & " FROM (SELECT " & sColumnasObjetivos & " FROM DetalleObjetivosVentasRepresentantes as o " & _
                "INNER JOIN ObjetivosVentasRepresentantes as ov ON o.NObjetivo=ov.NObjetivo " & _
                "INNER JOIN Representantes ON ov.NRepresentante=Representantes.NRepresentante " & sSQL2 & " WHERE " & sFiltrosObjetivos & " " & _
                "UNION ALL SELECT " & sColumnasObjetivosUnion & " FROM DetalleObjetivosVentasRepresentantes as o " & _
                "INNER JOIN ObjetivosVentasRepresentantes as ov ON o.NObjetivo=ov.NObjetivo " & _
                "LEFT OUTER JOIN Representantes ON ov.NRepresentante=Representantes.NRepresentante " & sSQL2 & " WHERE " & sFiltrosObjetivos & _
                ") as Obj "
            ' Merges sales rows and objective rows and groups them by reference, order and name,
            ' so each element ends with one row holding both its objectives and its sales. The
            ' result drops NElemento, so the first three columns are Referencia, Orden and the
            ' name.
            sSQL = "SELECT " & sColumnasAgrupadas & _
                " FROM ((" & sSQL & ") UNION ALL (" & sSQLObjetivos & ")) as c GROUP BY c.Referencia,c.Orden,c." & cbDetalle.Text & " ORDER BY Orden," & cbDetalle.Text & " "
        End If

        ' Unbinds the grid before replacing the table so it does not keep showing or referencing
        ' the previous result while the new one is loaded.
        Tabla.DataSource = Nothing
        dtTablaCruzada = New DataTable
        ' The new table is passed to ConsultaSQL with the SQL and bound to the grid only
        ' afterwards.
        ConsultaSQL(sSQL, dtTablaCruzada, -1)
        Tabla.DataSource = dtTablaCruzada


        ' Needs at least three key columns plus data. In both query shapes, index 1 holds Orden
        ' and index 2 the element name.
        If Tabla.Columns.Count > 3 Then
            Tabla.Columns(0).Visible = False                        ' Referencia
            Tabla.Columns(1).Visible = False                        ' NElemento
            Tabla.Columns(2).Width = 300                            ' Nombre
            Tabla.Columns(2).DefaultCellStyle.BackColor = Color.LemonChiffon

            ' Rows.Count > 0 is required because the next lines write into the last row, which is
            ' the Total row sorted last by Orden.
            If Tabla.Columns.Count > 1 And Tabla.Rows.Count > 0 Then                             'Si hay columnas añadidas de meses
                Tabla.Columns(Tabla.Columns.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
                ' The Total row's annual cell is empty after the pivot, so it is filled with the
                ' sum of the column. For example, with client totals 100 and 50 and the Total row
                ' NULL, Compute returns 150, because DataTable aggregates skip null values.
                dtTablaCruzada.Rows(dtTablaCruzada.Rows.Count - 1)("Total") = ExtraeCampo(dtTablaCruzada.Compute("SUM(Total)", ""), 0, "dd/MM/yy")
                If ckVerObjetivos.Checked Then
                    ' With objectives, the columns alternate Obj/sales, so the last two are Total
                    ' Obj and Total and both get the total colour.
                    Tabla.Columns(Tabla.Columns.Count - 2).DefaultCellStyle.BackColor = Color.LightSteelBlue
                    dtTablaCruzada.Rows(dtTablaCruzada.Rows.Count - 1)("Total Obj") = ExtraeCampo(dtTablaCruzada.Compute("SUM([Total Obj])", ""), 0, "dd/MM/yy")
                End If
            End If
            ' Runs only when the result has data columns, so an empty or malformed result leaves
            ' the grid unformatted.
            ActualizarPropiedadesTabla()
        End If
    End Sub

    Private Sub ActualizarPropiedadesTabla()
        'Formatos a la tabla
        If Tabla.Rows.Count > 1 Then
            ' The last visible row is the Total row only while the grid keeps the query's order;
            ' after a user sort this colour goes to whatever row is last.
            Tabla.Rows(Tabla.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
        End If

        For Each columna As DataGridViewColumn In Tabla.Columns
            ' Columns after the name are money columns: right-aligned with two decimals and
            ' thousands separators.
            If columna.Index > 2 Then
                columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                columna.DefaultCellStyle.Format = "#,###,##0.00"
                If ckVerObjetivos.Checked Then
                    ' Objective columns are found by the ' Obj' suffix in their header, which
                    ' comes from the aliases built in Filtrar.
                    If columna.HeaderText.Contains(" Obj") Then
                        columna.DefaultCellStyle.BackColor = Color.LightGreen
                    Else
                        For Each row As DataGridViewRow In Tabla.Rows
                            ' Each sales cell is compared with the column just before it, which is
                            ' the same month's objective because Filtrar places '<month> Obj'
                            ' before '<month>'. For example, Enero Obj 1000 and enero 800 colours
                            ' the sales cell coral.
                            If ExtraeCampo(row.Cells(columna.Index).Value, 0, "dd/MM/yy") < ExtraeCampo(row.Cells(columna.Index - 1).Value, 0, "dd/MM/yy") Then row.Cells(columna.Index).Style.BackColor = Color.LightCoral
                        Next
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub GeneraGrafica()

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        'Creamos una copia de los datos para añadir los filtros en forma de String usando un DataSet
        Dim sCadenaFiltros As String = ""
        ' The report receives a typed DataSet, not the grid. Condiciones2 carries the filter
        ' summary, title and grouping text, and EstVentasPedidosAnual carries one row per element.
        Dim dsImp As New DataSetImp
        sCadenaFiltros = "Año de Facturación: '" & udAño.Value.ToString & "'" & Chr(13) + Chr(10)
        If rbFechaEntrega.Checked Then
            sCadenaFiltros = sCadenaFiltros & "Mostrar por Fecha de Entrega" & Chr(13) + Chr(10)
        Else
            sCadenaFiltros = sCadenaFiltros & "Mostrar por Fecha de Pedido" & Chr(13) + Chr(10)
        End If

        ' The series line is built from cbSerie only when ckSerie is checked, matching the filter
        ' Filtrar applied.
        If ckSerie.Checked Then sCadenaFiltros = sCadenaFiltros & "Serie de Facturas: '" & cbSerie.SelectedValue & "'" & Chr(13) + Chr(10) Else sCadenaFiltros = sCadenaFiltros & "Serie de Facturas: <Todas>" & Chr(13) + Chr(10)
        If chCliente.Checked Then sCadenaFiltros = sCadenaFiltros & "Cliente: '" & txtCliente.Text & "'" & Chr(13) + Chr(10) Else sCadenaFiltros = sCadenaFiltros & "Cliente: <Todos>" & Chr(13) + Chr(10)
        If chRepresentante.Checked Then sCadenaFiltros = sCadenaFiltros & "Representante: '" & txtRepresentante.Text & "'" & Chr(13) + Chr(10)
        sCadenaFiltros = sCadenaFiltros & "Detallado Por: '" & cbDetalle.Text & "'" & Chr(13) + Chr(10)

        Dim rptInforme As Object
        ' Picks the report by the presence of 'Total Obj', so it follows the columns of the last
        ' filtered result, not the current state of the objectives check box.
        If Not dtTablaCruzada.Columns.Contains("Total Obj") Then
            rptInforme = New rptListadoVentasPedidosAnual
        Else
            rptInforme = New rptListadoVentasPedidosAnualObjetivos
        End If

        dsImp.Condiciones2.AddCondiciones2Row(sCadenaFiltros, "Listado de Ventas Anual (Pedidos)", cbDetalle.Text, "", "", "", "")
        For Each row As DataRow In dtTablaCruzada.Rows
            ' Skips the last row, the Total row produced by Filtrar. The report receives only the
            ' element rows.
            If dtTablaCruzada.Rows.IndexOf(row) < dtTablaCruzada.Rows.Count - 1 Then
                Dim dr As DataSetImp.EstVentasPedidosAnualRow
                dr = dsImp.EstVentasPedidosAnual.NewRow
                dr.Referencia = ExtraeCampo(row.Item("Referencia"), "", "dd/MM/yy")
                ' The name is read by position because its column is named after cbDetalle.Text.
                dr.Nombre = ExtraeCampo(row.Item(2), "", "dd/MM/yy")
                ' Month values are read by Spanish month names, so the columns Filtrar names with
                ' the current culture's months must resolve to these names.
                dr.Enero = ExtraeCampo(row.Item("Enero"), Nothing, "dd/MM/yy")
                dr.Febrero = ExtraeCampo(row.Item("Febrero"), Nothing, "dd/MM/yy")
                dr.Marzo = ExtraeCampo(row.Item("Marzo"), Nothing, "dd/MM/yy")
                dr.Abril = ExtraeCampo(row.Item("Abril"), Nothing, "dd/MM/yy")
                dr.Mayo = ExtraeCampo(row.Item("Mayo"), Nothing, "dd/MM/yy")
                dr.Junio = ExtraeCampo(row.Item("Junio"), Nothing, "dd/MM/yy")
                dr.Julio = ExtraeCampo(row.Item("Julio"), Nothing, "dd/MM/yy")
                dr.Agosto = ExtraeCampo(row.Item("Agosto"), Nothing, "dd/MM/yy")
                dr.Septiembre = ExtraeCampo(row.Item("Septiembre"), Nothing, "dd/MM/yy")
                dr.Octubre = ExtraeCampo(row.Item("Octubre"), Nothing, "dd/MM/yy")
                dr.Noviembre = ExtraeCampo(row.Item("Noviembre"), Nothing, "dd/MM/yy")
                dr.Diciembre = ExtraeCampo(row.Item("Diciembre"), Nothing, "dd/MM/yy")
                If dtTablaCruzada.Columns.Contains("Total Obj") Then
                    ' Objective months go into the report's second month fields (Enero1 and the
                    ' others), filled only when the result carries objective columns.
                    dr.Enero1 = ExtraeCampo(row.Item("Enero Obj"), Nothing, "dd/MM/yy")
                    dr.Febrero1 = ExtraeCampo(row.Item("Febrero Obj"), Nothing, "dd/MM/yy")
                    dr.Marzo1 = ExtraeCampo(row.Item("Marzo Obj"), Nothing, "dd/MM/yy")
                    dr.Abril1 = ExtraeCampo(row.Item("Abril Obj"), Nothing, "dd/MM/yy")
                    dr.Mayo1 = ExtraeCampo(row.Item("Mayo Obj"), Nothing, "dd/MM/yy")
                    dr.Junio1 = ExtraeCampo(row.Item("Junio Obj"), Nothing, "dd/MM/yy")
                    dr.Julio1 = ExtraeCampo(row.Item("Julio Obj"), Nothing, "dd/MM/yy")
                    dr.Agosto1 = ExtraeCampo(row.Item("Agosto Obj"), Nothing, "dd/MM/yy")
                    dr.Septiembre1 = ExtraeCampo(row.Item("Septiembre Obj"), Nothing, "dd/MM/yy")
                    dr.Octubre1 = ExtraeCampo(row.Item("Octubre Obj"), Nothing, "dd/MM/yy")
                    dr.Noviembre1 = ExtraeCampo(row.Item("Noviembre Obj"), Nothing, "dd/MM/yy")
                    dr.Diciembre1 = ExtraeCampo(row.Item("Diciembre Obj"), Nothing, "dd/MM/yy")
                End If
                dr.Total = ExtraeCampo(row.Item("Total"), Nothing, "dd/MM/yy")
                dsImp.EstVentasPedidosAnual.AddEstVentasPedidosAnualRow(dr)
            End If
        Next

        ' Creación del diálogo y paso de parámetros
        rptInforme.SetDataSource(dsImp)
        Dim dlg As New dlgImprimir
        dlg.Owner = Me
        dlg.Impresora.ReportSource = rptInforme
        dlg.ShowDialog()
        dlg.Dispose()
        ' The dialog is closed and disposed before the report it displayed is disposed.
        rptInforme.Dispose()
    End Sub

    Private Sub frmListadoVentasPedidosMeses_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The objectives option is offered only to users holding that permission. While it stays
        ' unchecked, Filtrar never builds the objectives query.
        ckVerObjetivos.Visible = ValidarPermiso("ESTADISTICAS DE VENTAS OBJETIVOS", "", False)
        udAño.Value = Now.Year

        CargarCombos()
        ' Index 0 maps to the families grouping through the index shift in Filtrar.
        cbDetalle.SelectedIndex = 0
        Tabla.AutoGenerateColumns = True
    End Sub

    Private Sub CargarCombos()
        Dim tbl As New DataTable
        ' Series come from clsPedidoSalida and their text is used both as display and as value,
        ' which Filtrar uses as the order-number prefix.
        tbl = clsPedidoSalida.CargarTablaSeries()

        cbSerie.DataSource = tbl
        cbSerie.DisplayMember = "Serie"
        cbSerie.ValueMember = "Serie"
        ' Avoids setting an index on an empty series list.
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick
    End Sub


    Private Sub Tabla_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellValueChanged
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtRepresentante_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRepresentante.TextChanged
        FormatoTextBox(sender, 55)
    End Sub


    Private Sub cbTipoGrafica_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GeneraGrafica()
    End Sub

    Private Sub SeleccionarTodoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeleccionarTodoToolStripMenuItem.Click
        Tabla.SelectAll()
    End Sub

    Private Sub CopiarSelecciónToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopiarSelecciónToolStripMenuItem.Click
        ' GetClipboardContent returns Nothing when no cells are selected, so the clipboard is left
        ' unchanged in that case.
        Dim contenido As DataObject = Tabla.GetClipboardContent()
        If contenido IsNot Nothing Then
            Clipboard.SetDataObject(contenido)
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the formatting after a user sort, so the objective comparison and the last-row
    ''' colour follow the new row order.
    ''' </summary>
    Private Sub Tabla_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.Sorted
        ActualizarPropiedadesTabla()
    End Sub

    Private Sub btnImprimirHoja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirHoja.Click
        'Creamos una copia de los datos para añadir los filtros en forma de String usando un DataSet
        Dim sCadenaFiltros As String = ""
        Dim dsImp As New DataSetImp
        ' Builds the same filter summary as btnImprimir but without the date-field line.
        sCadenaFiltros = "Año de Facturación: '" & udAño.Value.ToString & "'" & Chr(13) + Chr(10)

        If ckSerie.Checked Then sCadenaFiltros = sCadenaFiltros & "Serie de Facturas: '" & cbSerie.SelectedValue & "'" & Chr(13) + Chr(10) Else sCadenaFiltros = sCadenaFiltros & "Serie de Facturas: <Todas>" & Chr(13) + Chr(10)
        If chCliente.Checked Then sCadenaFiltros = sCadenaFiltros & "Cliente: '" & txtCliente.Text & "'" & Chr(13) + Chr(10) Else sCadenaFiltros = sCadenaFiltros & "Cliente: <Todos>" & Chr(13) + Chr(10)
        If chRepresentante.Checked Then sCadenaFiltros = sCadenaFiltros & "Representante: '" & txtRepresentante.Text & "'" & Chr(13) + Chr(10)
        sCadenaFiltros = sCadenaFiltros & "Detallado Por: '" & cbDetalle.Text & "'" & Chr(13) + Chr(10)

        Dim rptInforme As Object
        rptInforme = New rptListadoVentasPedidosAnualHoja

        dsImp.Condiciones2.AddCondiciones2Row(sCadenaFiltros, "Listado de Ventas Anual (Pedidos)", cbDetalle.Text, "", "", "", "")
        ' Flattens the grid into one row per element and month, 12 per element. Unlike
        ' btnImprimir, this loop also includes the Total row.
        For Each row As DataRow In dtTablaCruzada.Rows
            For n As Integer = 1 To 12
                Dim oObj As Object = Nothing
                ' oObj stays Nothing when the result has no objective columns, so only the sales
                ' value is filled in for that month.
                If dtTablaCruzada.Columns.Contains(MonthName(n, False) & " Obj") Then oObj = row.Item(MonthName(n, False) & " Obj")
                ' MonthName gives the current culture's month names, which must match the column
                ' names Filtrar generated; the upper-cased name becomes the month label in the
                ' report.
                dsImp.ImpresionMeses.AddImpresionMesesRow(MonthName(n, False).ToUpper, ExtraeCampo(row.Item(2), Nothing, "dd/MM/yy"), ExtraeCampo(row.Item(MonthName(n, False)), Nothing, "dd/MM/yy"), ExtraeCampo(oObj, Nothing, "dd/MM/yy"), "")
            Next
        Next

        ' Creación del diálogo y paso de parámetros
        rptInforme.SetDataSource(dsImp)
        Dim dlg As New dlgImprimir
        dlg.Owner = Me
        dlg.Impresora.ReportSource = rptInforme
        dlg.ShowDialog()
        dlg.Dispose()
        rptInforme.Dispose()
    End Sub

    Private Sub ckVerObjetivos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckVerObjetivos.CheckedChanged
        ' The per-month sheet is offered only while objectives are shown, although its code also
        ' handles results without objective columns.
        btnImprimirHoja.Visible = ckVerObjetivos.Checked
    End Sub
End Class
