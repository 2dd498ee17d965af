''' <summary>
''' Shows a yearly, month-by-month summary of received invoices (FacturasEntrada) as a grid, a
''' chart, totals labels and a printable report. Filtrar builds a SQL query from several inputs: the
''' year, an optional series prefix, a supplier name, a paid/pending choice and the
''' series-visibility mode held in tipo. It then fills dtEstadisticaFacturacionAnual with one row
''' per month of the year, calls GeneraGrafica and updates the totals. GeneraGrafica rebuilds the
''' chart from that table and from Condiciones, the readable filter text that Filtrar writes first.
''' Printing copies the same table and Condiciones into a new DataSetImp, so it reflects the last
''' Filtrar run, not the current state of the filter controls.
''' </summary>
Public Class frmFacturacionRecibidaAnual
    ''' <summary>
    ''' Holds the concatenated AND fragments from the last Filtrar run, appended after the year
    ''' condition of the query.
    ''' </summary>
    Private Filtro As String
    Private Filtro2 As String
    ''' <summary>
    ''' Sort expression for the DataView in Filtrar. Empty keeps the query's ORDER BY month, and the
    ''' month gap-filling loop depends on ascending months.
    ''' </summary>
    Private OrdenDatos As String = ""
    ''' <summary>
    ''' Table shared by the grid, the chart and printing. Filtrar replaces it on every run instead
    ''' of clearing it.
    ''' </summary>
    Private dtEstadisticaFacturacionAnual As New DataSetImp.EstFacturacionEmitidaAnualDataTable
    ''' <summary>
    ''' Series-visibility mode cycled by Ctrl+Alt+N: 0 shows only series not marked hidden, 1 shows
    ''' only hidden ones, 2 shows all.
    ''' </summary>
    Private tipo As Integer = 0
    Private ChartActual As System.Windows.Forms.DataVisualization.Charting.Chart
    ''' <summary>
    ''' Readable description of the active filters, one per line. Filtrar rebuilds it and it becomes
    ''' the chart title and the report's condition row.
    ''' </summary>
    Private Condiciones As String = ""
    Private Sub btnCerrar_Click( sender As Object,  e As EventArgs) Handles btnCerrar.Click
        Me.Close()

    End Sub

    Private Sub frmFacturacionRecibidaAnual_KeyDown( sender As Object,  e As KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+Alt+N advances tipo 0→1→2→0 and marks the window title with one quote, two quotes
        ' or nothing, so the current mode stays visible.
        If e.Control And e.Alt And e.KeyCode = Keys.N Then
            Select Case tipo
                Case 0
                    Me.Text = "Listado de Facturacion Recibida Anual '"
                    tipo = 1
                Case 1
                    Me.Text = "Listado de Facturacion Recibida Anual ''"
                    tipo = 2
                Case 2
                    Me.Text = "Listado de Facturacion Recibida Anual"
                    tipo = 0
            End Select
            ' Re-runs the query at once so the grid and chart match the new mode.
            Filtrar()
        End If

    End Sub

    Private Sub frmFacturacionRecibidaAnual_Resize( sender As Object,  e As EventArgs) Handles Me.Resize
        ' Runs on every resize, so the control box stays hidden whatever the window state.
        Me.ControlBox = False
    End Sub
    Private Sub chProveedor_CheckedChanged( sender As Object,  e As EventArgs) Handles chProveedor.CheckedChanged
        If chProveedor.Checked Then
            txtProveedor.Visible = True
            btnBuscarProveedor.Visible = True
            txtProveedor.Focus()
        Else
            txtProveedor.Visible = False
            btnBuscarProveedor.Visible = False
        End If

    End Sub

    Private Sub btnBuscarProveedor_Click( sender As Object,  e As EventArgs) Handles btnBuscarProveedor.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        dlg.Cargar = True
        dlg.ShowDialog()
        ' An empty Codigo means the dialog closed without a choice, and the text box keeps its
        ' value. The name is stored, not the code, because Filtrar matches suppliers by name.
        If dlg.Codigo <> "" Then
            txtProveedor.Text = dlg.Nombre
        End If

    End Sub

    Private Sub ckSerie_CheckedChanged( sender As Object,  e As EventArgs) Handles ckSerie.CheckedChanged
        If ckSerie.Checked Then
            cbSerie.Visible = True
            cbSerie.Focus()
        Else
            cbSerie.Visible = False
        End If

    End Sub

    Private Sub chCobradas_CheckedChanged( sender As Object,  e As EventArgs) Handles chCobradas.CheckedChanged
        If chCobradas.Checked Then
            ' Filtrar reads rbCobrado only while chCobradas is checked, so hiding the panel also
            ' drops the paid/pending condition.
            Panel2.Visible = True
        Else
            Panel2.Visible = False
        End If

    End Sub
    Private Sub btnFiltrar_Click( sender As Object,  e As EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub
    Private Sub Filtrar()
        Dim Consulta As String
        Dim Filtro1 As String = ""
        Dim dtTabla As New DataTable
        Dim dvFuente As DataView
        Dim Fecha As Date
        Dim FiltroFac As String
        Dim FiltroVto As String
        Dim FiltroCobrado As String
        Dim i As Integer
        Dim TotalFactura As Decimal = 0
        Dim TotalCobFactura As Decimal = 0
        Dim TotalPteFactura As Decimal = 0
        Dim vBase As Decimal
        Dim vRecargo As Decimal
        Dim vImpIva As Decimal
        Dim vImpRetencion As Decimal

        ' Starts Condiciones from scratch on each run, so text from earlier filters never builds
        ' up.
        Condiciones = "Año de Facturación: '" + udAño.Value.ToString + "'" + vbNewLine
        If ckSerie.Checked Then
            ' Matches invoice numbers that start with the selected series. Single quotes are
            ' doubled so the value stays inside the SQL literal.
            FiltroFac = " AND f.NFactura LIKE '" + Replace(CStr(cbSerie.SelectedValue), "'", "''") + "%' "
            Condiciones = Condiciones + "Serie de Facturas: '" + CStr(cbSerie.SelectedValue) + "'" + vbNewLine
        Else
            FiltroFac = ""
            Condiciones = Condiciones + "Serie de Facturas: <Todas>" + vbNewLine
        End If
        If chProveedor.Checked Then
            Condiciones = Condiciones + "Proveedor: '" + txtProveedor.Text + "'" + vbNewLine
            ' Substring match on the supplier name under a case- and accent-insensitive collation,
            ' so "garcia" also finds "GARCÍA". Quotes are doubled as for the series.
            FiltroVto = " AND p.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" + Replace(txtProveedor.Text, "'", "''") + "%'"
        Else
            FiltroVto = ""
            Condiciones = Condiciones + "Proveedor: <Todos>" + vbNewLine
        End If
        If chCobradas.Checked Then
            If rbCobrado.Checked Then
                ' An invoice's paid amount is its full Total when Cobrada is 'Sí'. Otherwise it is
                ' the sum of its due dates with Cobrado=1, or 0 when there are none. This option
                ' keeps any invoice with a non-zero paid amount, so partly paid invoices count
                ' too.
                FiltroCobrado = " AND CAST(CASE f.Cobrada WHEN 'Sí' THEN f.Total ELSE  ISNULL(v.Total,0) END AS DECIMAL(12, 2)) <> 0"
                Condiciones = Condiciones + "Ver solo Facturas Pagadas Total o Parcialmente." + vbNewLine
            Else
                FiltroCobrado = " AND CAST(CASE f.Cobrada WHEN 'Sí' THEN f.Total ELSE  ISNULL(v.Total,0) END AS DECIMAL(12, 2)) = 0"
                Condiciones = Condiciones + "Ver solo Facturas Pendientes de Pagar." + vbNewLine
            End If
        Else
            FiltroCobrado = ""
        End If
        Select Case tipo
            Case 0
                ' A series with no row in SeriesFacturas, or a null OcultarSerie, is treated as
                ' not hidden.
                Filtro1 = " and isNull(s.OcultarSerie,'False') = 'False'"
            Case 1
                Filtro1 = " and isNull(s.OcultarSerie,'False') = 'True'"
            Case 2
                Filtro1 = ""
        End Select
        ' Each fragment is empty or begins with " AND", so they can be joined in any order after
        ' the year condition.
        Filtro = FiltroVto + FiltroFac + FiltroCobrado + Filtro1

        ' IVA lines and paid due dates are summed per invoice in subqueries before joining. This
        ' keeps each invoice to one row, so f.Total is not counted twice. The series join uses the
        ' first character of NFactura. Pendiente is Total minus the paid amount, both rounded to
        ' two decimals.
        Consulta = "SELECT MONTH(f.Fecha) AS NMes, '' as Mes , CAST(SUM(f.BaseImponible) AS DECIMAL(12, 2)) AS BaseImponible, CAST(SUM(IvaFac.BaseImponible) AS DECIMAL(12, 2)) as BaseImponibleIva, CAST(SUM(IvaFac.CuotaIva) AS DECIMAL(12, 2)) as CuotaIva, CAST(SUM(IvaFac.CuotaRecargo) AS DECIMAL(12, 2)) as CuotaRecargo, CAST(SUM(IvaFac.Total) AS DECIMAL(12, 2)) as TotalIva, CAST(SUM(f.ImporteRetencion) AS DECIMAL(12, 2)) as CuotaRetencion, CAST(SUM(f.Total) AS DECIMAL(12, 2)) AS Total, CAST(SUM(CASE f.Cobrada WHEN 'Sí' THEN f.Total ELSE  ISNULL(v.Total,0) END) AS DECIMAL(12, 2)) as Cobrado, CAST(SUM(f.Total) AS DECIMAL(12, 2)) - CAST(SUM(CASE f.Cobrada WHEN 'Sí' THEN f.Total ELSE ISNULL(v.Total,0) END) AS DECIMAL(12, 2)) AS Pendiente " +
        "FROM FacturasEntrada f " +
        "LEFT OUTER JOIN Proveedores p ON f.NProveedor=p.NProveedor " +
        "LEFT OUTER JOIN SeriesFacturas s ON Substring(f.NFactura,1,1)=s.Serie " +
        "LEFT OUTER JOIN (SELECT i.NFactura,SUM(i.BaseImponible) AS BaseImponible, SUM(i.CuotaIva) AS CuotaIva,SUM(i.CuotaRecargo) AS CuotaRecargo, SUM(i.Total) AS Total FROM IvaFacturaEntrada i GROUP BY i.NFactura) AS IvaFac ON f.NFactura = IvaFac.NFactura " +
        "LEFT OUTER JOIN (SELECT ve.NFactura,SUM(ve.Total) as Total FROM VencimientosFacturasEntrada ve WHERE ve.Cobrado=1 GROUP BY ve.NFactura) AS v ON f.NFactura = v.NFactura WHERE YEAR(f.Fecha)='" + udAño.Value.ToString + "' " +
        Filtro +
        " GROUP BY MONTH(f.Fecha) ORDER BY MONTH(f.Fecha)"

        ConsultaSQL(Consulta, dtTabla, -1)
        ' Detaches the grid before the bound table is replaced.
        Tabla.DataSource = Nothing
        dtEstadisticaFacturacionAnual = New DataSetImp.EstFacturacionEmitidaAnualDataTable
        dvFuente = New DataView(dtTabla, "", OrdenDatos, DataViewRowState.CurrentRows)
        ' i holds the number of the last month already added to the table.
        i = 0
        If dvFuente.Count > 0 Then
            For Each dato As DataRowView In dvFuente
                ' Adds zero rows for months missing from the query. With results for months 3 and
                ' 7: rows 1 and 2 are added, then 3 with data, then 4, 5 and 6, then 7 with data,
                ' and the loop after this one adds 8 to 12.
                While i < ExtraeCampo(dato("NMes"), 1, "dd/MM/yy") - 1
                    i = i + 1
                    ' Builds a year/month/01 string that converts to a Date. The row takes its
                    ' month number and its upper-cased month name in the current culture from that
                    ' date.
                    Fecha = udAño.Value.ToString + "/" + i.ToString("00") + "/01"
                    dtEstadisticaFacturacionAnual.AddEstFacturacionEmitidaAnualRow(
                                Fecha.Month, Fecha.ToString("MMMM").ToUpper, 0, 0, 0, 0, 0, 0, 0, 0,
                                0)
                End While
                Fecha = udAño.Value.ToString + "/" + CInt(ExtraeCampo(dato("NMes"), 1, "dd/MM/yy")).ToString("00") + "/01"
                i = Fecha.Month
                dtEstadisticaFacturacionAnual.AddEstFacturacionEmitidaAnualRow(
                                Fecha.Month, Fecha.ToString("MMMM").ToUpper, CDec(ExtraeCampo(dato("BaseImponible"), 0, "dd/MM/yy")), CDec(ExtraeCampo(dato("BaseImponibleIva"), 0, "dd/MM/yy")), CDec(ExtraeCampo(dato("CuotaIva"), 0, "dd/MM/yy")), CDec(ExtraeCampo(dato("CuotaRecargo"), 0, "dd/MM/yy")), CDec(ExtraeCampo(dato("TotalIva"), 0, "dd/MM/yy")), CDec(ExtraeCampo(dato("CuotaRetencion"), 0, "dd/MM/yy")), CDec(ExtraeCampo(dato("Total"), 0, "dd/MM/yy")), CDec(ExtraeCampo(dato("Cobrado"), 0, "dd/MM/yy")),
                                CDec(ExtraeCampo(dato("Pendiente"), 0, "dd/MM/yy")))
                ' Totals come only from query rows; the zero-filled months add nothing.
                TotalFactura = TotalFactura + ExtraeCampo(dato("Total"), 0, "dd/MM/yy")
                TotalCobFactura = TotalCobFactura + ExtraeCampo(dato("Cobrado"), 0, "dd/MM/yy")
                TotalPteFactura = TotalPteFactura + ExtraeCampo(dato("Pendiente"), 0, "dd/MM/yy")
                vBase += ExtraeCampo(dato("BaseImponible"), 0, "dd/MM/yy")
                vImpRetencion += ExtraeCampo(dato("CuotaRetencion"), 0, "dd/MM/yy")
                vImpIva += ExtraeCampo(dato("CuotaIva"), 0, "dd/MM/yy")
                vRecargo += ExtraeCampo(dato("CuotaRecargo"), 0, "dd/MM/yy")
            Next
        End If
        ' Pads the months after the last one returned up to December. With no results at all, i is
        ' still 0 and this adds all twelve zero rows.
        While i < 12
            i = i + 1
            Fecha = udAño.Value.ToString + "/" + i.ToString("00") + "/01"
            dtEstadisticaFacturacionAnual.AddEstFacturacionEmitidaAnualRow(
                            Fecha.Month, Fecha.ToString("MMMM").ToUpper, 0, 0, 0, 0, 0, 0, 0, 0,
                            0)
        End While

        Tabla.DataSource = dtEstadisticaFacturacionAnual

        ' Must run after the table and Condiciones are set, because the chart binds to the table
        ' and uses Condiciones as its title.
        GeneraGrafica()
        lbTotalBase.Text = Format(vBase, "#,##0.00")
        lbTotalIva.Text = Format(vImpIva, "#,##0.00")
        lbTotalRecargo.Text = Format(vRecargo, "#,##0.00")
        lbTotalRetencion.Text = Format(vImpRetencion, "#,##0.00")
        lbTotalFactura.Text = Format(TotalFactura, "#,##0.00")
        lbTotalCobFactura.Text = Format(TotalCobFactura, "#,##0.00")
        lbTotalPteFactura.Text = Format(TotalPteFactura, "#,##0.00")

    End Sub
    Private Sub GeneraGrafica()
        Dim Contorles As System.Windows.Forms.Control
        Dim Serie As System.Windows.Forms.DataVisualization.Charting.Series
        Dim TChart As System.Windows.Forms.DataVisualization.Charting.SeriesChartType =
        Windows.Forms.DataVisualization.Charting.SeriesChartType.Column
        Dim ChartArea1 As New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Serie1 As System.Windows.Forms.DataVisualization.Charting.Series
        Dim Serie2 As System.Windows.Forms.DataVisualization.Charting.Series
        Dim Serie3 As System.Windows.Forms.DataVisualization.Charting.Series
        ' Clears the panel before the new chart is added, so charts from earlier runs don't stack
        ' up.
        For Each Contorles In Me.PanelGrafica.Controls
            Contorles.Dispose()
        Next
        ChartActual = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.PanelGrafica.Controls.Add(ChartActual)
        ChartArea1.Name = "ChartArea1"
        ChartArea1.AxisY.Title = "€"
        ChartArea1.AxisX.IntervalAutoMode = Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartActual.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        ChartActual.Legends.Add(Legend1)
        ChartActual.Location = New System.Drawing.Point(50, 50)
        ChartActual.Name = "Chart1"
        ' An index of 0, or -1 when nothing is selected, gives the single Base Imponible series.
        ' Any other index gives the three series Total, Cobrado and Pendiente.
        If cbTipoGrafica.SelectedIndex <= 0 Then
            Serie = New System.Windows.Forms.DataVisualization.Charting.Series
            Serie.ChartArea = "ChartArea1"
            Serie.Legend = "Legend1"
            Serie.Name = "Series1"
            Serie.LegendText = "Base Imponible"
            Serie.ChartType = TChart
            Serie.Color = System.Drawing.Color.Blue

            Serie.CustomProperties = "DrawingStyle=Cylinder"
            ChartActual.Series.Add(Serie)

            ' Series bind by column name, so these strings must match the column names of
            ' dtEstadisticaFacturacionAnual.
            ChartActual.Series("Series1").XValueMember = "Mes"
            ChartActual.Series("Series1").YValueMembers = "BaseImponible"
        Else
            Serie1 = New System.Windows.Forms.DataVisualization.Charting.Series
            Serie1.ChartArea = "ChartArea1"
            Serie1.Legend = "Legend1"
            Serie1.Name = "Series1"
            Serie1.LegendText = "Total"
            Serie1.ChartType = TChart
            Serie1.Color = System.Drawing.Color.Blue

            Serie1.CustomProperties = "DrawingStyle=Cylinder"
            ChartActual.Series.Add(Serie1)

            Serie2 = New System.Windows.Forms.DataVisualization.Charting.Series
            Serie2.ChartArea = "ChartArea1"
            Serie2.Legend = "Legend1"
            Serie2.Name = "Series2"
            Serie2.LegendText = "Cobrado"
            Serie2.ChartType = TChart
            Serie2.Color = System.Drawing.Color.Green

            Serie2.CustomProperties = "DrawingStyle=Cylinder"
            ChartActual.Series.Add(Serie2)

            Serie3 = New System.Windows.Forms.DataVisualization.Charting.Series
            Serie3.ChartArea = "ChartArea1"
            Serie3.Legend = "Legend1"
            Serie3.Name = "Series3"
            Serie3.LegendText = "Pendiente"
            Serie3.ChartType = TChart
            Serie3.Color = System.Drawing.Color.Red

            Serie3.CustomProperties = "DrawingStyle=Cylinder"
            ChartActual.Series.Add(Serie3)

            ChartActual.Series("Series1").XValueMember = "Mes"
            ChartActual.Series("Series1").YValueMembers = "Total"
            ChartActual.Series("Series2").XValueMember = "Mes"
            ChartActual.Series("Series2").YValueMembers = "Cobrado"
            ChartActual.Series("Series3").XValueMember = "Mes"
            ChartActual.Series("Series3").YValueMembers = "Pendiente"
        End If

        ChartActual.TabIndex = 0
        ' The title shows the filter description, so the chart states what it covers.
        ChartActual.Titles.Add(New DataVisualization.Charting.Title(Condiciones))
        ChartActual.Text = "Chart1"
        ChartActual.Dock = DockStyle.Fill
        ChartActual.BringToFront()
        ' The DataSource is set last, after the series and their member names are defined.
        ChartActual.DataSource = dtEstadisticaFacturacionAnual

    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Dim dlg2 As New dlgTipoImpresionEstFacturasEmitidasAnual
        dlg2.Owner = Me
        Dim Report As Object
        Dim dts As DataSetImp
        Dim dr As DataSetImp.EstFacturacionEmitidaAnualRow
        Dim impresor As dlgImprimir

        If dlg2.ShowDialog = DialogResult.OK Then
            dts = New DataSetImp
            ' The radio buttons in the dialog choose between the table report and one of two chart
            ' reports.
            If dlg2.rbTabla.Checked Then
                Report = New rptEstFacturacionRecibidaTablaAnual
            Else
                If dlg2.rbGraficaBaseImponible.Checked Then
                    Report = New rptEstFacturacionRecibidaGraficaAnualBaseImponible
                Else
                    Report = New rptEstFacturacionRecibidaGraficaAnualCobradoPendiente
                End If
            End If
            ' The report gets one condition row. Only the first field is filled, with the same
            ' text the chart title uses.
            dts.Condiciones2.AddCondiciones2Row(Condiciones, "", "", "", "", "", "")
            For Each dr In dtEstadisticaFacturacionAnual
                ' ImportRow copies each row, so the report's table does not share rows with the
                ' form's table.
                dts.EstFacturacionEmitidaAnual.ImportRow(dr)
            Next
            ' Report is typed as Object, so SetDataSource is resolved at run time on whichever
            ' report class was created.
            Report.SetDataSource(dts)

            impresor = New dlgImprimir
            impresor.Owner = Me
            impresor.Impresora.ReportSource = Report
            impresor.ShowDialog()
        End If

    End Sub

    Private Sub frmFacturacionRecibidaAnual_Load( sender As Object,  e As EventArgs) Handles Me.Load
        CargarCombos()
        ' Setting the index can raise SelectedIndexChanged and build an empty chart before any
        ' Filtrar run.
        cbTipoGrafica.SelectedIndex = 0
        udAño.Value = Now.Year
        ' Columns are mapped by hand, so only the mapped fields appear in the grid.
        ' BaseImponibleIva and TotalIva stay in the table without a grid column.
        Tabla.AutoGenerateColumns = False
        cNMes.DataPropertyName = "NMes"
        cMes.DataPropertyName = "Mes"
        cBaseImp.DataPropertyName = "BaseImponible"
        cImporteIva.DataPropertyName = "CuotaIva"
        cImporteRecargo.DataPropertyName = "CuotaRecargo"
        cImporteRetencion.DataPropertyName = "CuotaRetencion"
        cTotal.DataPropertyName = "Total"
        cCobrado.DataPropertyName = "Cobrado"
        cPendiente.DataPropertyName = "Pendiente"
    End Sub

    Private Sub CargarCombos()
        Dim dt As New DataTable
        dt = clsFacturaEntrada.CargarTablaSeries
        cbSerie.DataSource = dt
        cbSerie.DisplayMember = "Serie"
        cbSerie.ValueMember = "Serie"
        ' The first series is preselected only when one exists. Its Serie value is the prefix
        ' Filtrar matches against NFactura.
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub


    Private Sub Tabla_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellValueChanged
    End Sub

    Private Sub Tabla_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Tabla.ColumnHeaderMouseClick

    End Sub

    Private Sub txtProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProveedor.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtRepresentante_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtSubagente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub cbTipoGrafica_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTipoGrafica.SelectedIndexChanged
        ' Rebuilds only the chart, from the table already loaded. Changing the chart type does not
        ' run the query again.
        GeneraGrafica()
    End Sub
End Class
