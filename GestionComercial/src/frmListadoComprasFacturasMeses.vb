''' <summary>
''' Builds a yearly purchase-invoice report with one row per grouping element (family, brand,
''' category or supplier), one column per month and a yearly total, by assembling a SQL PIVOT query
''' from the filter controls. Filtrar reads the year, the optional supplier and series filters, the
''' grouping and the origin, runs the query through ConsultaSQL into dtTablaCruzada and binds that
''' table to the grid. dtTablaCruzada is the shared state: the grid shows it, and btnImprimir_Click
''' copies its rows into a DataSetImp for the report preview, so printing reflects the last filter
''' run. The Load handler must run first to set the year, the series combo and the default indexes.
''' ActualizarPropiedadesTabla reapplies the grid styling after each filter run and after each sort.
''' </summary>
Public Class frmListadoComprasFacturasMeses
    ''' <summary>
    ''' Result of the last Filtrar run, replaced by a new table each time; it stays empty until the
    ''' first run, so printing before filtering adds no data rows to the report.
    ''' </summary>
    Private dtTablaCruzada As New DataTable

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub frmListadoComprasFacturasMeses_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub
    Private Sub chProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProveedor.CheckedChanged
        ' The supplier box and search button are visible only while the check is on; Filtrar reads
        ' the check, not the visibility, to decide whether the text applies.
        If chProveedor.Checked = True Then
            txtProveedor.Visible = True
            btnBuscarProveedor.Visible = True
            txtProveedor.Focus()
        Else
            txtProveedor.Visible = False
            btnBuscarProveedor.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The name, not the code, is copied back because Filtrar matches suppliers by name with LIKE;
    ''' the box is left unchanged when the dialog returns an empty code.
    ''' </summary>
    Private Sub btnBuscarProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProveedor.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        dlg.Cargar = True
        dlg.ShowDialog()

        If dlg.Codigo <> "" Then
            txtProveedor.Text = dlg.Nombre
        End If
        dlg.Dispose()

    End Sub
    ''' <summary>
    ''' The series combo is shown only while the check is on; Filtrar and the printed conditions
    ''' read the same check.
    ''' </summary>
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
    ''' <summary>
    ''' Builds a three-level query: inner SELECTs produce one row per invoice line with a grouping
    ''' key, an amount and a month, UNION ALL combines them, and PIVOT turns months into columns.
    ''' </summary>
    Private Sub Filtrar()

        Dim strSQLCruzada, strCamposPrivotMeses, strCamposSelPrivotMeses, strFiltro As String, strSQL As String, strSQLConsultaArticulos As String, strSerie As String
        Dim strSQLArticulos As String, strSQLMateriasPrimas As String, strSQLDetalle As String, strSQLJoinArticulos As String, strSQLJoinMP As String
        Dim FPeriodo As Date, strSQLProveedor As String, strSQLDetPesArticulos As String, strSQLConsultaMP As String

        ' Matches any supplier whose name contains the typed text, case- and accent-insensitive
        ' through the CP850 collation; single quotes are doubled so a quote in the text stays
        ' inside the SQL literal.
        If chProveedor.Checked = True Then
            strSQLProveedor = " AND p.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtProveedor.Text, "'", "''") & "%'"
        Else
            strSQLProveedor = ""
        End If

        ' Keeps invoices whose number starts with the selected series value.
        If ckSerie.Checked = True Then
            strSerie = " AND fe.NFactura LIKE '" + cbSerie.SelectedValue + "%' "
        Else
            strSerie = ""
        End If

        ' The year is compared as a string literal, so a year of 2024 yields
        ' YEAR(fe.Fecha)='2024'.
        strFiltro = "YEAR(fe.Fecha)='" & udAño.Value.ToString & "' " & strSQLProveedor & strSerie

        ' Orden is 1 only for the '-1' Total row, so ORDER BY Orden puts it last; Referencia and
        ' Orden are hidden later, and the name column takes the grouping label as its header.
        strCamposSelPrivotMeses = "pvt.Referencia, CASE pvt.Referencia WHEN '-1' THEN '1' ELSE '0' END as Orden, pvt.nombre as " & cbDetalle.Text & " "

        ' Index 1 groups by supplier, 2 by brand, 3 by category, and anything else, including the
        ' default 0, by family. Each case defines three select lists with the same column shape so
        ' the UNION ALL lines up: rows with their real month, copies with Mes 0 that feed the
        ' yearly Total column, and copies under Referencia '-1' and Nombre 'Total' that give a
        ' grand-total row per month. Importe is the line amount reduced by the invoice's
        ' Descuento2 percentage.
        Select Case cbDetalle.SelectedIndex
            Case 1
                strSQLArticulos = "fe.NProveedor as Referencia, CAST(fe.NProveedor as int) as NElemento, p.Nombre, ISNULL(dfe.Importe,0) * (1 - (ISNULL(fe.Descuento2,0)/100)) as Importe, MONTH(fe.Fecha) AS Mes"
                strSQLMateriasPrimas = "fe.NProveedor as Referencia, CAST(fe.NProveedor as int) as NElemento, p.Nombre, ISNULL(dfe.Importe,0) * (1 - (ISNULL(fe.Descuento2,0)/100)) as Importe, 0 AS Mes"
                strSQLDetalle = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre, ISNULL(dfe.Importe,0) * (1 - (ISNULL(fe.Descuento2,0)/100)) as Importe, MONTH(fe.Fecha) AS Mes"
                strSQLJoinArticulos = ""
                strSQLJoinMP = ""
            Case 2
                strSQLArticulos = "m.Referencia, m.NMarca as NElemento, m.Marca as Nombre, ISNULL(dfe.Importe,0) * (1 - (ISNULL(fe.Descuento2,0)/100)) as Importe, MONTH(fe.Fecha) AS Mes"
                strSQLMateriasPrimas = "m.Referencia, m.NMarca as NElemento, m.Marca as Nombre, ISNULL(dfe.Importe,0) * (1 - (ISNULL(fe.Descuento2,0)/100)) as Importe, 0 AS Mes"
                strSQLDetalle = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre, ISNULL(dfe.Importe,0) * (1 - (ISNULL(fe.Descuento2,0)/100)) as Importe, MONTH(fe.Fecha) AS Mes"
                strSQLJoinArticulos = "LEFT OUTER JOIN Articulos a ON dfe.NArticulo=a.NArticulo LEFT OUTER JOIN Marcas m ON a.NMarca = m.NMarca"
                strSQLJoinMP = "LEFT OUTER JOIN MateriasPrimas mp ON dfe.NArticulo=mp.NMateriaPrima LEFT OUTER JOIN Marcas m ON mp.NMarca = m.NMarca"
            Case 3
                strSQLArticulos = "c.Referencia, c.NCategoria as NElemento, c.Nombre, ISNULL(dfe.Importe,0) * (1 - (ISNULL(fe.Descuento2,0)/100)) as Importe, MONTH(fe.Fecha) AS Mes"
                strSQLMateriasPrimas = "c.Referencia, c.NCategoria as NElemento, c.Nombre, ISNULL(dfe.Importe,0) * (1 - (ISNULL(fe.Descuento2,0)/100)) as Importe, 0 AS Mes"
                strSQLDetalle = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre, ISNULL(dfe.Importe,0) * (1 - (ISNULL(fe.Descuento2,0)/100)) as Importe, MONTH(fe.Fecha) AS Mes"
                strSQLJoinArticulos = "LEFT OUTER JOIN Articulos a ON dfe.NArticulo=a.NArticulo LEFT OUTER JOIN Categorias c ON a.NCategoria = c.NCategoria"
                strSQLJoinMP = "LEFT OUTER JOIN MateriasPrimas mp ON dfe.NArticulo=mp.NMateriaPrima LEFT OUTER JOIN Categorias c ON 0 = c.NCategoria"
            Case Else
                strSQLArticulos = "f.Referencia, f.NFamilia as NElemento, f.Nombre, ISNULL(dfe.Importe,0) * (1 - (ISNULL(fe.Descuento2,0)/100)) as Importe, MONTH(fe.Fecha) AS Mes"
                strSQLMateriasPrimas = "f.Referencia, f.NFamilia as NElemento, f.Nombre, ISNULL(dfe.Importe,0) * (1 - (ISNULL(fe.Descuento2,0)/100)) as Importe, 0 AS Mes"
                strSQLDetalle = "'-1' as Referencia, -1 as NElemento, 'Total' as Nombre, ISNULL(dfe.Importe,0) * (1 - (ISNULL(fe.Descuento2,0)/100)) as Importe, MONTH(fe.Fecha) AS Mes"
                strSQLJoinArticulos = "LEFT OUTER JOIN Articulos a ON dfe.NArticulo=a.NArticulo LEFT OUTER JOIN Familias f ON a.NFamilia = f.NFamilia"
                strSQLJoinMP = "LEFT OUTER JOIN MateriasPrimas mp ON dfe.NArticulo=mp.NMateriaPrima LEFT OUTER JOIN Familias f ON mp.NFamilia = f.NFamilia"
        End Select

        ' The loop builds the PIVOT list [1],...,[12],[0] and a select list casting each month to
        ' DECIMAL(10,2), aliased with the month name in the current culture. The date string is
        ' built as day/month/year, so the right month name comes out only under a culture that
        ' reads dates in that order; printing later looks columns up by those names.
        strCamposPrivotMeses = ""
        strSQLDetPesArticulos = "(0 "
        For i As Integer = 1 To 12
            FPeriodo = CDate("01" & "/" & i.ToString("00") & "/" & udAño.Value.ToString)
            strCamposSelPrivotMeses &= ", CAST([" & i & "] AS DECIMAL(10,2)) AS " & FPeriodo.ToString("MMMM")
            strCamposPrivotMeses &= "[" & i & "],"
        Next
        ' Column [0] gathers the Mes 0 rows, which holds each element's yearly total.
        strCamposSelPrivotMeses &= ", CAST([0] AS DECIMAL(10,2)) AS Total"
        strCamposPrivotMeses &= " [0]"

        ' Article lines are those whose Origen is 1 or NULL; the same filter is repeated in each
        ' of the three branches so that every level covers the same lines.
        strSQLConsultaArticulos = "SELECT " & strSQLArticulos & " FROM DetalleFacturaEntrada dfe " & _
                    "INNER JOIN FacturasEntrada fe on dfe.NFactura=fe.NFactura " & _
                    "INNER JOIN Proveedores p on fe.NProveedor=p.NPRoveedor " & strSQLJoinArticulos & _
                    " WHERE " & strFiltro & " AND ISNULL(dfe.Origen,1)=1 " & _
                    "UNION ALL SELECT " & strSQLMateriasPrimas & " FROM DetalleFacturaEntrada dfe " & _
                    "INNER JOIN FacturasEntrada fe on dfe.NFactura=fe.NFactura " & _
                    "INNER JOIN Proveedores p on fe.NProveedor=p.NPRoveedor " & strSQLJoinArticulos & _
                    " WHERE " & strFiltro & " AND ISNULL(dfe.Origen,1)=1 " & _
                    "UNION ALL SELECT " & strSQLDetalle & " FROM DetalleFacturaEntrada dfe " & _
                    "INNER JOIN FacturasEntrada fe on dfe.NFactura=fe.NFactura " & _
                    "INNER JOIN Proveedores p on fe.NProveedor=p.NPRoveedor " & strSQLJoinArticulos & _
                    " WHERE " & strFiltro & " AND ISNULL(dfe.Origen,1)=1 "
        ' Raw-material lines are those with Origen exactly 2, joined through the raw-material
        ' tables for the grouping key.
        strSQLConsultaMP = "SELECT " & strSQLArticulos & " FROM DetalleFacturaEntrada dfe " & _
                    "INNER JOIN FacturasEntrada fe on dfe.NFactura=fe.NFactura " & _
                    "INNER JOIN Proveedores p on fe.NProveedor=p.NPRoveedor " & strSQLJoinMP & _
                    " WHERE " & strFiltro & " AND dfe.Origen=2 " & _
                    "UNION ALL SELECT " & strSQLMateriasPrimas & " FROM DetalleFacturaEntrada dfe " & _
                    "INNER JOIN FacturasEntrada fe on dfe.NFactura=fe.NFactura " & _
                    "INNER JOIN Proveedores p on fe.NProveedor=p.NPRoveedor " & strSQLJoinMP & _
                    " WHERE " & strFiltro & " AND dfe.Origen=2 " & _
                    "UNION ALL SELECT " & strSQLDetalle & " FROM DetalleFacturaEntrada dfe " & _
                    "INNER JOIN FacturasEntrada fe on dfe.NFactura=fe.NFactura " & _
                    "INNER JOIN Proveedores p on fe.NProveedor=p.NPRoveedor " & strSQLJoinMP & _
                    " WHERE " & strFiltro & " AND dfe.Origen=2 "

        ' Index 1 keeps articles only, 2 raw materials only, and any other index combines both
        ' sets.
        Select Case cbOrigen.SelectedIndex
            Case 1 : strSQL = strSQLConsultaArticulos
            Case 2 : strSQL = strSQLConsultaMP
            Case Else : strSQL = strSQLConsultaArticulos & " UNION ALL " & strSQLConsultaMP
        End Select

        ' PIVOT sums Importe per Referencia, NElemento and Nombre, so elements with the same name
        ' but a different number stay on separate rows; months with no purchases come out as NULL.
        strSQLCruzada = "SELECT " & strCamposSelPrivotMeses & " FROM (" & _
                strSQL & ") p PIVOT ( SUM(Importe) FOR Mes IN ( " & _
                strCamposPrivotMeses & " ) ) AS pvt ORDER BY Orden,Nombre"

        ' The grid is unbound before the new table is built so that the old columns, whose name
        ' header may differ, are dropped.
        Tabla.DataSource = Nothing
        dtTablaCruzada = New DataTable
        ConsultaSQL(strSQLCruzada, dtTablaCruzada, -1)
        Tabla.DataSource = dtTablaCruzada

        ' Styling runs only when more than three columns are bound: it hides Referencia and Orden
        ' and widens the name column.
        If Tabla.Columns.Count > 3 Then
            Tabla.Columns(0).Visible = False
            Tabla.Columns(1).Visible = False
            Tabla.Columns(2).Width = 300
            Tabla.Columns(2).DefaultCellStyle.BackColor = Color.LemonChiffon
            ActualizarPropiedadesTabla()
            ' The Total row gets NULL in the Total column from the pivot, because its branch never
            ' emits Mes 0. It is filled with the sum of that column over all rows, computed while
            ' the cell is still NULL so that Compute skips it.
            If Tabla.Columns.Count > 1 And Tabla.Rows.Count > 0 Then
                Tabla.Columns(Tabla.Columns.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
                dtTablaCruzada.Rows(dtTablaCruzada.Rows.Count - 1).Item("Total") = ExtraeCampo(dtTablaCruzada.Compute("SUM(Total)", ""), 0, "dd/MM/yy")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Colours whichever row is currently last and formats every column after the name column
    ''' right-aligned with thousands separators and two decimals; the row colour is applied only
    ''' when there is more than one row.
    ''' </summary>
    Private Sub ActualizarPropiedadesTabla()
        If Tabla.Rows.Count > 1 Then
            Tabla.Rows(Tabla.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
        End If

        For Each Columna As DataGridViewColumn In Tabla.Columns
            If Columna.Index > 2 Then
                Columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Columna.DefaultCellStyle.Format = "#,###,##0.00"
            End If
        Next
    End Sub
    Private Sub GeneraGrafica()
    End Sub
    ''' <summary>
    ''' Copies the current result table, not a fresh query, into the report dataset, together with a
    ''' text block describing the filters, then opens the print preview.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim strCondiciones As String = ""
        Dim myDataSet As New DataSetImp

        strCondiciones = "Año de Facturación: '" & udAño.Value.ToString & "'" & vbCrLf

        ' The printed filter values come from the controls as they are now, which may differ from
        ' those used in the last Filtrar run.
        If ckSerie.Checked Then strCondiciones &= "Serie de Facturas: '" & CStr(cbSerie.SelectedValue) & "'" & vbCrLf Else strCondiciones &= "Serie de Facturas: <Todas>" & vbCrLf
        If chProveedor.Checked Then
            strCondiciones &= "Proveedor: '" & txtProveedor.Text & "'" & vbCrLf
        Else
            strCondiciones &= "Proveedor: <Todos>" & vbCrLf
        End If
        strCondiciones &= "Origen: '" & cbOrigen.Text & "'" & vbCrLf
        strCondiciones &= "Detallado Por: '" & cbDetalle.Text & "'" & vbCrLf

        ' Declared as Object, so SetDataSource below is resolved late-bound at run time.
        Dim rpt As Object = New rptListadoComprasPedidosAnual

        Dim dtrEVenta As DataSetImp.EstVentasPedidosAnualRow

        ' A single conditions row carries the filter text, the report title and the grouping
        ' label.
        myDataSet.Condiciones2.AddCondiciones2Row(strCondiciones, "Listado de Compras Anual (Facturas)", cbDetalle.Text, "", "", "", "")
        For Each row As DataRow In dtTablaCruzada.Rows
            ' Skips the last table row, which Filtrar's ORDER BY Orden places as the Total row.
            ' Grid sorting does not reorder dtTablaCruzada's rows.
            If dtTablaCruzada.Rows.IndexOf(row) < dtTablaCruzada.Rows.Count - 1 Then
                dtrEVenta = myDataSet.EstVentasPedidosAnual.NewRow
                dtrEVenta.Referencia = ExtraeCampo(row.Item("Referencia"), "", "dd/MM/yy")
                ' The name is read by position because its column header changes with the
                ' grouping; the months are read by the month-name aliases built in Filtrar.
                dtrEVenta.Nombre = ExtraeCampo(row.Item(2), "", "dd/MM/yy")
                dtrEVenta.Enero = ExtraeCampo(row.Item("Enero"), Nothing, "dd/MM/yy")
                dtrEVenta.Febrero = ExtraeCampo(row.Item("Febrero"), Nothing, "dd/MM/yy")
                dtrEVenta.Marzo = ExtraeCampo(row.Item("Marzo"), Nothing, "dd/MM/yy")
                dtrEVenta.Abril = ExtraeCampo(row.Item("Abril"), Nothing, "dd/MM/yy")
                dtrEVenta.Mayo = ExtraeCampo(row.Item("Mayo"), Nothing, "dd/MM/yy")
                dtrEVenta.Junio = ExtraeCampo(row.Item("Junio"), Nothing, "dd/MM/yy")
                dtrEVenta.Julio = ExtraeCampo(row.Item("Julio"), Nothing, "dd/MM/yy")
                dtrEVenta.Agosto = ExtraeCampo(row.Item("Agosto"), Nothing, "dd/MM/yy")
                dtrEVenta.Septiembre = ExtraeCampo(row.Item("Septiembre"), Nothing, "dd/MM/yy")
                dtrEVenta.Octubre = ExtraeCampo(row.Item("Octubre"), Nothing, "dd/MM/yy")
                dtrEVenta.Noviembre = ExtraeCampo(row.Item("Noviembre"), Nothing, "dd/MM/yy")
                dtrEVenta.Diciembre = ExtraeCampo(row.Item("Diciembre"), Nothing, "dd/MM/yy")
                dtrEVenta.Total = ExtraeCampo(row.Item("Total"), Nothing, "dd/MM/yy")
                myDataSet.EstVentasPedidosAnual.AddEstVentasPedidosAnualRow(dtrEVenta)
            End If
        Next

        rpt.SetDataSource(myDataSet)

        'Parte donde se llama al preview
        Dim dlg As New dlgImprimir
        dlg.Owner = Me
        dlg.Impresora.ReportSource = rpt
        dlg.ShowDialog()
    End Sub
    Private Sub frmListadoComprasFacturasMeses_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Defaults to the current year, family grouping and both origins; the combos must be
        ' loaded before the series filter can be used.
        udAño.Value = Now.Year
        CargarCombos()
        cbDetalle.SelectedIndex = 0
        cbOrigen.SelectedIndex = 0
        Tabla.AutoGenerateColumns = True
    End Sub
    Private Sub CargarCombos()
        Dim dtDatos As New DataTable

        ' Serie is both display and value member, so the SelectedValue used in Filtrar is the
        ' series text itself.
        dtDatos = clsFacturaEntrada.CargarTablaSeries
        cbSerie.DataSource = dtDatos
        cbSerie.DisplayMember = "Serie" ' El texto que aparecerá en el combo Texto, Descripcion, Nombre, etc
        cbSerie.ValueMember = "Serie"
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub
    Private Sub Tabla_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick
    End Sub
    Private Sub Tabla_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellValueChanged
    End Sub
    Private Sub txtProveedor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProveedor.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub cbTipoGrafica_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GeneraGrafica()
    End Sub
    Private Sub SeleccionarTodoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeleccionarTodoToolStripMenuItem.Click
        Tabla.SelectAll()
    End Sub
    Private Sub CopiarSelecciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarSelecciónToolStripMenuItem.Click
        ' GetClipboardContent returns Nothing when no cells are selected, in which case the
        ' clipboard is left untouched.
        Dim contenido As DataObject = Tabla.GetClipboardContent()
        If contenido IsNot Nothing Then
            Clipboard.SetDataObject(contenido)
        End If
    End Sub
    ''' <summary>
    ''' A sort can change which row is last and resets the displayed order, so the row colour and
    ''' column formats are applied again.
    ''' </summary>
    Private Sub Tabla_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.Sorted
        ActualizarPropiedadesTabla()
    End Sub
End Class
