''' <summary>
''' Builds a yearly purchase-order listing with one row per supplier, brand, category or family, one
''' column per month and a total column, from a pivoted SQL query. Filtrar assembles the query from
''' the filter controls, stores the result in dtTablaCruzada and binds it to Tabla.
''' ActualizarPropiedadesTabla then formats the grid, and runs again after each sort.
''' btnImprimir_Click copies dtTablaCruzada into a report dataset. Its rows come from the last
''' Filtrar run, while its header text is read from the controls at print time.
''' </summary>
Public Class frmListadoComprasPedidosMeses
    ''' <summary>
    ''' Holds the pivot result. It starts empty, so printing before any filter produces a report
    ''' with no rows, and Filtrar replaces it with a new table on each run.
    ''' </summary>
    Dim dtTablaCruzada As New DataTable

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListadoComprasPedidosMeses_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is hidden again on every resize, so the form is closed through
        ' btnCerrar.
        Me.ControlBox = False
    End Sub

    Private Sub chProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProveedor.CheckedChanged
        If chProveedor.Checked = True Then
            txtProveedor.Visible = True
            btnBuscarProveedor.Visible = True
            txtProveedor.Focus()
        Else
            txtProveedor.Visible = False
            btnBuscarProveedor.Visible = False
        End If
    End Sub

    Private Sub btnBuscarProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProveedor.Click
        Dim objBuscador As New dlgBuscador
        objBuscador.Owner = Me
        objBuscador.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        objBuscador.Cargar = True
        objBuscador.ShowDialog()

        ' A non-empty Codigo means a supplier was picked. Only its name is copied because Filtrar
        ' matches suppliers by name with LIKE.
        If objBuscador.Codigo <> "" Then
            txtProveedor.Text = CStr(objBuscador.Nombre)
        End If
        ' Forms shown with ShowDialog are not disposed when closed, so the dialog is released
        ' here.
        objBuscador.Dispose()
    End Sub

    Private Sub ckSerie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSerie.CheckedChanged
        If ckSerie.Checked = True Then
            cbSerie.Visible = True
            cbSerie.Focus()
        Else
            cbSerie.Visible = False
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    Private Sub Filtrar()
        Dim SQL As String
        Dim CondicionEspecifica As String
        Dim CamposAgrupados As String
        Dim CamposAgrupadosArticulos As String
        Dim CamposAgrupadosMateriasPrimas As String
        Dim TablasArticulos As String
        Dim TablasMateriasPrimas As String
        Dim NombreDetalle As String

        Dim CamposNombreFecha As String

        ' The chosen date column drives both the year filter and the month each amount is bucketed
        ' into.
        If rbFechaEntrega.Checked Then
            CamposNombreFecha = "FechaEntrega"
        Else
            CamposNombreFecha = "FechaPedido"
        End If

        Dim CondicionProveedor As String
        If chProveedor.Checked Then 'Control de proveedor en el filtro
            ' The collation makes the LIKE case- and accent-insensitive. Quotes are doubled so a
            ' name containing an apostrophe stays inside the literal.
            CondicionProveedor = " AND p.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtProveedor.Text, "'", "''") & "%'"
        Else
            CondicionProveedor = ""
        End If

        Dim CondicionSerie As String
        If ckSerie.Checked Then 'Efecto del control de serie en el filtro
            ' Matches orders whose NPedido begins with the selected series value.
            CondicionSerie = " AND pe.NPedido LIKE '" & Replace(CStr(cbSerie.SelectedValue), "'", "''") & "%' "
        Else
            CondicionSerie = ""
        End If

        ' For year 2024 by order date this yields YEAR(pe.FechaPedido)='2024', followed by the
        ' optional supplier and series conditions.
        CondicionEspecifica = "YEAR(pe." & CamposNombreFecha & ")='" & udAño.Value.ToString & "' " & CondicionProveedor & CondicionSerie

        ' Orden is '1' only for the synthetic total row (Referencia '-1'), so ORDER BY
        ' Orden,Nombre puts it last. The third column takes cbDetalle's text as its alias, which
        ' is why printing reads it by position.
        NombreDetalle = "pvt.Referencia, CASE pvt.Referencia WHEN '-1' THEN '1' ELSE '0' END as Orden, pvt.nombre as " & cbDetalle.Text & " "

        'Campos agrupados en el detalle seleccionado
        Select Case cbDetalle.SelectedIndex - 1
            ' The combo index is shifted by one: index 1 gives supplier, 2 brand, 3 category, and
            ' index 0 (the Load default) falls to Case Else, family. Each case defines three
            ' SELECT lists. The first gives per-element rows keyed by month. The second gives the
            ' same rows with Mes 0, feeding the pivot's [0] Total column. The third gives a single
            ' 'Total' element per month.
            Case 0
                ' Amounts are net of the prompt-payment discount, with nulls counting as 0. For
                ' example, a decimal DtoPPago of 5 turns 200 into 190.
                CamposAgrupados = "pe.NProveedor as Referencia, CAST(pe.NProveedor as int) as NElemento, p.Nombre, ISNULL(dpe.Importe,0) * (1 - (ISNULL(pe.DtoPPago,0)/100)) as Importe, MONTH(pe." & CamposNombreFecha & ") AS Mes"
                CamposAgrupadosArticulos = "pe.NProveedor as Referencia, CAST(pe.NProveedor as int) as NElemento, p.Nombre, ISNULL(dpe.Importe,0) * (1 - (ISNULL(pe.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                CamposAgrupadosMateriasPrimas = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre, ISNULL(dpe.Importe,0) * (1 - (ISNULL(pe.DtoPPago,0)/100)) as Importe, MONTH(pe." & CamposNombreFecha & ") AS Mes"
                ' Grouping by supplier needs no extra joins because Proveedores is joined in every
                ' branch.
                TablasArticulos = ""
                TablasMateriasPrimas = ""
            Case 1
                CamposAgrupados = "m.Referencia, m.NMarca as NElemento, m.Marca as Nombre, ISNULL(dpe.Importe,0) * (1 - (ISNULL(pe.DtoPPago,0)/100)) as Importe, MONTH(pe." & CamposNombreFecha & ") AS Mes"
                CamposAgrupadosArticulos = "m.Referencia, m.NMarca as NElemento, m.Marca as Nombre, ISNULL(dpe.Importe,0) * (1 - (ISNULL(pe.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                CamposAgrupadosMateriasPrimas = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre, ISNULL(dpe.Importe,0) * (1 - (ISNULL(pe.DtoPPago,0)/100)) as Importe, MONTH(pe." & CamposNombreFecha & ") AS Mes"
                TablasArticulos = "LEFT OUTER JOIN Articulos a ON dpe.NArticulo=a.NArticulo LEFT OUTER JOIN Marcas m ON a.NMarca = m.NMarca"
                TablasMateriasPrimas = "LEFT OUTER JOIN MateriasPrimas mp ON dpe.NArticulo=mp.NMateriaPrima LEFT OUTER JOIN Marcas m ON mp.NMarca = m.NMarca"
            Case 2
                CamposAgrupados = "c.Referencia, c.NCategoria as NElemento, c.Nombre, ISNULL(dpe.Importe,0) * (1 - (ISNULL(pe.DtoPPago,0)/100)) as Importe, MONTH(pe." & CamposNombreFecha & ") AS Mes"
                CamposAgrupadosArticulos = "c.Referencia, c.NCategoria as NElemento, c.Nombre, ISNULL(dpe.Importe,0) * (1 - (ISNULL(pe.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                CamposAgrupadosMateriasPrimas = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre, ISNULL(dpe.Importe,0) * (1 - (ISNULL(pe.DtoPPago,0)/100)) as Importe, MONTH(pe." & CamposNombreFecha & ") AS Mes"
                TablasArticulos = "LEFT OUTER JOIN Articulos a ON dpe.NArticulo=a.NArticulo LEFT OUTER JOIN Categorias c ON a.NCategoria = c.NCategoria"
                ' Raw materials are not linked to a category here. The join matches only category
                ' 0, so their amounts land in that category's row, or in a row with null names if
                ' no such category exists.
                TablasMateriasPrimas = "LEFT OUTER JOIN MateriasPrimas mp ON dpe.NArticulo=mp.NMateriaPrima LEFT OUTER JOIN Categorias c ON 0 = c.NCategoria"
            Case Else
                CamposAgrupados = "f.Referencia, f.NFamilia as NElemento, f.Nombre, ISNULL(dpe.Importe,0) * (1 - (ISNULL(pe.DtoPPago,0)/100)) as Importe, MONTH(pe." & CamposNombreFecha & ") AS Mes"
                CamposAgrupadosArticulos = "f.Referencia, f.NFamilia as NElemento, f.Nombre, ISNULL(dpe.Importe,0) * (1 - (ISNULL(pe.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                CamposAgrupadosMateriasPrimas = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre, ISNULL(dpe.Importe,0) * (1 - (ISNULL(pe.DtoPPago,0)/100)) as Importe, MONTH(pe." & CamposNombreFecha & ") AS Mes"
                TablasArticulos = "LEFT OUTER JOIN Articulos a ON dpe.NArticulo=a.NArticulo LEFT OUTER JOIN Familias f ON a.NFamilia = f.NFamilia"
                TablasMateriasPrimas = "LEFT OUTER JOIN MateriasPrimas mp ON dpe.NArticulo=mp.NMateriaPrima LEFT OUTER JOIN Familias f ON mp.NFamilia = f.NFamilia"
        End Select

        'Campos agrupados por mes
        Dim Fecha As Date

        'Campos para el filtro pivot
        Dim ColsPivot As String = ""
        Dim ColsAditivas As String = "(0 "
        For i = 1 To 12
            ' The first-of-month date exists only to produce the month name used as the column
            ' alias. With i=3 this becomes CAST([3] ...) AS the culture's name for March.
            ' btnImprimir_Click reads columns named Enero to Diciembre, so these aliases must come
            ' out as those Spanish names.
            Fecha = CDate("01/" & i.ToString("00") & "/" & udAño.Value.ToString)
            NombreDetalle &= ", CAST([" & CStr(i) & "] AS DECIMAL(10,2)) AS " & Fecha.ToString("MMMM")
            ColsPivot &= "[" & CStr(i) & "],"
        Next

        NombreDetalle &= ", CAST([0] AS DECIMAL(10,2)) AS " & "Total"
        ' ColsPivot ends up as [1],...,[12], [0], so the total column comes right after December.
        ColsPivot &= " [0]"

        Dim consulta As String
        Dim consultaMArticulos As String
        ' This branch covers article lines: Origen 1, or null treated as 1. It joins articles and
        ' the grouping table, with the same three SELECT lists combined by UNION ALL.
        consulta = "SELECT " & CamposAgrupados & " FROM DetallePedidoEntrada dpe INNER JOIN PedidosEntrada pe on dpe.NPedido=pe.NPedido INNER JOIN Proveedores p on pe.NProveedor=p.NPRoveedor " & TablasArticulos & " WHERE " & CondicionEspecifica & " AND ISNULL(dpe.Origen,1)=1 UNION ALL SELECT " & CamposAgrupadosArticulos & " FROM DetallePedidoEntrada dpe INNER JOIN PedidosEntrada pe on dpe.NPedido=pe.NPedido INNER JOIN Proveedores p on pe.NProveedor=p.NPRoveedor " & TablasArticulos & " WHERE " & CondicionEspecifica & " AND ISNULL(dpe.Origen,1)=1 UNION ALL SELECT " & CamposAgrupadosMateriasPrimas & " FROM DetallePedidoEntrada dpe INNER JOIN PedidosEntrada pe on dpe.NPedido=pe.NPedido INNER JOIN Proveedores p on pe.NProveedor=p.NPRoveedor " & TablasArticulos & " WHERE " & CondicionEspecifica & " AND ISNULL(dpe.Origen,1)=1 "
        ' This branch covers raw-material lines (Origen 2), joined through MateriasPrimas instead
        ' of Articulos.
        consultaMArticulos = "SELECT " & CamposAgrupados & " FROM DetallePedidoEntrada dpe INNER JOIN PedidosEntrada pe on dpe.NPedido=pe.NPedido INNER JOIN Proveedores p on pe.NProveedor=p.NPRoveedor " & TablasMateriasPrimas & " WHERE " & CondicionEspecifica & " AND dpe.Origen=2 UNION ALL SELECT " & CamposAgrupadosArticulos & " FROM DetallePedidoEntrada dpe INNER JOIN PedidosEntrada pe on dpe.NPedido=pe.NPedido INNER JOIN Proveedores p on pe.NProveedor=p.NPRoveedor " & TablasMateriasPrimas & " WHERE " & CondicionEspecifica & " AND dpe.Origen=2 UNION ALL SELECT " & CamposAgrupadosMateriasPrimas & " FROM DetallePedidoEntrada dpe INNER JOIN PedidosEntrada pe on dpe.NPedido=pe.NPedido INNER JOIN Proveedores p on pe.NProveedor=p.NPRoveedor " & TablasMateriasPrimas & " WHERE " & CondicionEspecifica & " AND dpe.Origen=2 "

        Dim consultaMArtMatPrim As String

        ' Also shifted by one: index 0 (default) combines both origins through Case Else, index 1
        ' gives articles only and index 2 gives raw materials only.
        Select Case cbOrigen.SelectedIndex - 1
            Case 0
                consultaMArtMatPrim = consulta
            Case 1
                consultaMArtMatPrim = consultaMArticulos
            Case Else
                consultaMArtMatPrim = consulta & " UNION ALL " & consultaMArticulos
        End Select

        ' PIVOT sums Importe per element and month. An element's Mes 0 rows become its Total. The
        ' 'Total' row gets month sums but has no Mes 0 branch, so its Total comes back NULL and is
        ' filled in below.
        SQL = "SELECT " & NombreDetalle & " FROM (" & consultaMArtMatPrim & ") p PIVOT ( SUM(Importe) FOR Mes IN ( " & ColsPivot & " ) ) AS pvt ORDER BY Orden,Nombre"

        Tabla.DataSource = Nothing
        dtTablaCruzada = New DataTable
        ConsultaSQL(SQL, dtTablaCruzada, -1)
        Tabla.DataSource = dtTablaCruzada

        ' Expected layout: 0 Referencia and 1 Orden (both hidden), 2 element name, 3 to 14 the
        ' months, and 15 Total.
        If Tabla.Columns.Count > 3 Then
            Tabla.Columns.Item(0).Visible = False
            Tabla.Columns.Item(1).Visible = False
            Tabla.Columns.Item(2).Width = 300
            Tabla.Columns.Item(2).DefaultCellStyle.BackColor = Color.LemonChiffon

            ActualizarPropiedadesTabla()

            ' Rows.Count > 0 guards the last-row index used in the next lines.
            If Tabla.Columns.Count > 1 And Tabla.Rows.Count > 0 Then
                Tabla.Columns.Item(Tabla.Columns.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
                ' Compute skips DBNull, so the total row's own empty Total is left out. Element
                ' totals of 100 and 250 give 350 in the last row, with 0 passed to ExtraeCampo as
                ' the fallback.
                dtTablaCruzada.Rows(dtTablaCruzada.Rows.Count - 1)("Total") = ExtraeCampo(dtTablaCruzada.Compute("SUM(Total)", ""), 0, "dd/MM/yy")
            End If
        End If
    End Sub

    Private Sub ActualizarPropiedadesTabla()
        ' After Filtrar's ORDER BY, the last row is the total row, and it gets the same highlight
        ' as the Total column.
        If Tabla.Rows.Count > 1 Then
            Tabla.Rows(Tabla.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
        End If

        For Each Columna As DataGridViewColumn In Tabla.Columns
            ' Only the month and total columns (index 3 and up) are formatted. A value of 1234.5
            ' shows as 1,234.50, using the culture's separators.
            If Columna.Index > 2 Then
                Columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Columna.DefaultCellStyle.Format = "#,###,##0.00"
            End If
        Next
    End Sub

    Private Sub GeneraGrafica()

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim cad As String = ""
        Dim objDataset As New DataSetImp
        ' The header lines are joined with CRLF and stored as the first field of the Condiciones2
        ' row the report reads.
        cad = "Año de Facturación: '" & udAño.Value.ToString & "'" & vbCrLf

        If rbFechaEntrega.Checked Then
            cad &= "Mostrar por Fecha de Entrega" & vbCrLf
        Else
            cad &= "Mostrar por Fecha de Pedido" & vbCrLf
        End If

        If ckSerie.Checked = True Then
            cad &= "Serie de Facturas: '" & CStr(cbSerie.SelectedValue) & "'" & vbCrLf
        Else
            cad &= "Serie de Facturas: <Todas>" & vbCrLf
        End If

        If chProveedor.Checked = True Then
            cad &= "Proveedor: '" & txtProveedor.Text & "'" & vbCrLf
        Else
            cad &= "Proveedor: <Todos>" & vbCrLf
        End If

        cad &= "Origen: '" & cbOrigen.Text & "'" & vbCrLf

        cad &= "Detallado Por: '" & cbDetalle.Text & "'" & vbCrLf

        Dim objRPT As Object = New rptListadoComprasPedidosAnual

        objDataset.Condiciones2.AddCondiciones2Row(cad, "Listado de Compras Anual (Pedidos)", cbDetalle.Text, "", "", "", "")

        For Each registro As DataRow In dtTablaCruzada.Rows
            ' The last row, the synthetic total, is left out of the report rows.
            If dtTablaCruzada.Rows.IndexOf(registro) < dtTablaCruzada.Rows.Count - 1 Then
                Dim row As DataSetImp.EstVentasPedidosAnualRow = objDataset.EstVentasPedidosAnual.NewRow()
                row.Referencia = ExtraeCampo(registro("Referencia"), "", "dd/MM/yy")
                ' Column 2 is read by position because its name follows cbDetalle.Text.
                row.Nombre = ExtraeCampo(registro(2), "", "dd/MM/yy")
                ' These names must match the month aliases generated in Filtrar.
                row.Enero = ExtraeCampo(registro("Enero"), Nothing, "dd/MM/yy")
                row.Febrero = ExtraeCampo(registro("Febrero"), Nothing, "dd/MM/yy")
                row.Marzo = ExtraeCampo(registro("Marzo"), Nothing, "dd/MM/yy")
                row.Abril = ExtraeCampo(registro("Abril"), Nothing, "dd/MM/yy")
                row.Mayo = ExtraeCampo(registro("Mayo"), Nothing, "dd/MM/yy")
                row.Junio = ExtraeCampo(registro("Junio"), Nothing, "dd/MM/yy")
                row.Julio = ExtraeCampo(registro("Julio"), Nothing, "dd/MM/yy")
                row.Agosto = ExtraeCampo(registro("Agosto"), Nothing, "dd/MM/yy")
                row.Septiembre = ExtraeCampo(registro("Septiembre"), Nothing, "dd/MM/yy")
                row.Octubre = ExtraeCampo(registro("Octubre"), Nothing, "dd/MM/yy")
                row.Noviembre = ExtraeCampo(registro("Noviembre"), Nothing, "dd/MM/yy")
                row.Diciembre = ExtraeCampo(registro("Diciembre"), Nothing, "dd/MM/yy")
                row.Total = ExtraeCampo(registro("Total"), Nothing, "dd/MM/yy")
                objDataset.EstVentasPedidosAnual.AddEstVentasPedidosAnualRow(row)
            End If
        Next

        objRPT.SetDataSource(objDataset)

        Dim objImprimir As New dlgImprimir
        objImprimir.Owner = Me
        objImprimir.Impresora.ReportSource = objRPT
        objImprimir.ShowDialog()
    End Sub

    Private Sub frmListadoComprasPedidosMeses_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The year defaults to the current one.
        udAño.Value = Now.Year
        Call CargarCombos()

        ' Index 0 in both combos reaches the Case Else branches in Filtrar: family grouping and
        ' both origins.
        cbDetalle.SelectedIndex = 0
        cbOrigen.SelectedIndex = 0

        Tabla.AutoGenerateColumns = True
    End Sub

    Private Sub CargarCombos()
        Dim dtTabla As New DataTable
        dtTabla = clsPedidoEntrada.CargarTablaSeries()
        cbSerie.DataSource = dtTabla
        cbSerie.DisplayMember = "Serie"
        cbSerie.ValueMember = "Serie"

        ' Selects the first series only when there is one. Filtrar reads SelectedValue when the
        ' series filter is on.
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub

    Private Sub Tabla_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellValueChanged

    End Sub

    Private Sub txtProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProveedor.TextChanged
        Call FormatoTextBox(sender, TextBoxFormat.SoloMayuculas)
    End Sub

    Private Sub cbTipoGrafica_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GeneraGrafica()
    End Sub

    Private Sub SeleccionarTodoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeleccionarTodoToolStripMenuItem.Click
        Tabla.SelectAll()
    End Sub

    Private Sub CopiarSelecciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarSelecciónToolStripMenuItem.Click
        Dim contenido As DataObject = Tabla.GetClipboardContent()
        ' GetClipboardContent returns Nothing when no cells are selected, so the clipboard is left
        ' untouched in that case.
        If contenido IsNot Nothing Then
            Clipboard.SetDataObject(contenido)
        End If
    End Sub

    Private Sub Tabla_Sorted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.Sorted
        ' Re-applies the last-row highlight and the number formats after the user reorders the
        ' grid.
        ActualizarPropiedadesTabla()
    End Sub
End Class
