''' <summary>
''' Builds a month-by-month report of produced units for one or more checked years, either over all
''' production (the &lt;GLOBAL&gt; entry, code 0) or for a single production process, optionally
''' limited to one article family. btnFiltrar_Click composes a dynamic SQL pivot whose column names
''' carry the year text as a suffix, fills the shared dtResult, rebuilds the grid columns to bind to
''' those names and then calls CargarGrafica. CargarGrafica and the print handler read dtResult,
''' Condiciones and the checked years, so they rely on a filter having run and on the year checks
''' matching the ones used for that filter. The chart control is recreated on each redraw and kept
''' in ChartActual so later redraws and printing can reach it.
''' </summary>
Public Class frmIndicadorUnidadesProducidasProcesoMeses
    ''' DataTable que contendrá el resultado de la consulta para cargar el informe
    Private dtResult As New DataTable
    ''' Condiciones del filtro
    Private Condiciones As String
    ''' Condiciones para el databas de unidades
    Private CondicionesUnidades As String
    ''' Variable auxiliar para trabajar con el control de gráfica actual
    Private ChartActual As DataVisualization.Charting.Chart

    ''' <summary>
    ''' Setting cbTipo.SelectedIndex raises SelectedIndexChanged, which calls CargarGrafica; that
    ''' call returns at once because dtResult has no rows before the first filter.
    ''' </summary>
    Private Sub frmIndicadorUnidadesProducidasProcesoMeses_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Cargo los años
        CargarAños()
        ' Cargo los procesos de producción
        CargarProcesos()
        cbTipo.SelectedIndex = 0

        ' Columns are added by hand in btnFiltrar_Click with DataPropertyName set, so
        ' auto-generation stays off to keep the grid from adding a second column for every field
        ' of dtResult.
        Tabla.AutoGenerateColumns = False
    End Sub

    Private Sub CargarProcesos()
        'Carga el combo con la lista de procesos de producción
        Dim dtProcesos As New DataTable
        ' The UNION puts a synthetic row with code 0 ahead of the real processes; btnFiltrar_Click
        ' treats code 0 as the global view over UnidadesProduccion instead of filtering process
        ' detail rows.
        ConsultaSQL("SELECT 0 AS Codigo, '<GLOBAL>' as Nombre UNION SELECT Codigo, Nombre FROM ProcesosProduccion ORDER BY Codigo", dtProcesos, Conexion)
        Me.cbProcesosProduccion.ValueMember = "Codigo"
        Me.cbProcesosProduccion.DisplayMember = "Nombre"
        ' DataSource is assigned after ValueMember and DisplayMember so the items show Nombre and
        ' SelectedValue returns Codigo from the first binding.
        Me.cbProcesosProduccion.DataSource = dtProcesos
        If cbProcesosProduccion.Items.Count > 0 Then
            cbProcesosProduccion.SelectedIndex = 0
        End If
    End Sub

    Private Sub CargarAños()
        'Obtengo la lista de años en los que hay producción
        Dim dtDatos As New DataTable
        ' Each distinct year with at least one row in UnidadesProduccion becomes one checkable
        ' item; its text is later used as the suffix of SQL aliases and grid columns. No ORDER BY
        ' is given, so the list follows the order the server returns.
        ConsultaSQL("SELECT DISTINCT YEAR(FechaInicio) AS Año FROM UnidadesProduccion", dtDatos, Conexion)

        For Each drAño As DataRow In dtDatos.Rows
            lvAños.Items.Add(ExtraeCampo(drAño("Año"), "", "dd/MM/yy"))
            ' The year equal to the server date's year is pre-checked and scrolled into view, so a
            ' first filter without user action reports that year; with no production in that year
            ' nothing is checked and btnFiltrar_Click refuses to run.
            If ExtraeCampo(drAño("Año"), "", "dd/MM/yy") = Year(ObtenerFechaServidor(Nothing)) Then
                lvAños.Items(lvAños.Items.Count - 1).Checked = True
                lvAños.Items(lvAños.Items.Count - 1).EnsureVisible()
            End If
        Next
    End Sub

    Private Sub frmIndicadorUnidadesProducidasProcesoMeses_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The control box is switched off again on every resize, leaving btnCerrar as the visible
        ' way to close the form.
        Me.ControlBox = False
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        ' At least one year is required because every SQL column list below is built from the
        ' checked years and would otherwise be empty.
        If lvAños.CheckedItems.Count = 0 Then
            MsgBox("Seleccione al menos un año", MsgBoxStyle.Information)
            Exit Sub
        End If

        'Recojo el proceso de producción
        Dim iProceso As Integer = CInt(cbProcesosProduccion.SelectedValue)
        'Preparo la cadena que permitirá filtrar por sección
        Dim cadCondSeccion As String = " AND d.NProceso='" & iProceso & "' "

        Dim SQL As String = ""
        Dim cadSQLNumUnidades As String = ""
        Dim SQLUnidades As String = ""

        ' Stays empty unless the family filter is on; it is appended right after the joins, so
        ' when set it is the only WHERE of each per-year block.
        Dim cadWHEREFamilia As String = ""

        'Compruebo a cuantos años tengo que realizar la comparativa de unidades
        If lvAños.CheckedItems.Count = 1 Then
            ' Condiciones is reused as the chart title and as the conditions row of the printed
            ' report.
            Condiciones = "Unidades Producidas Para el proceso " & cbProcesosProduccion.Text & ", Año " & lvAños.CheckedItems(0).Text & " "
            ' With one year CargarGrafica ignores cbTipo and draws all four measures, so pTipo is
            ' hidden; with several years it is shown.
            pTipo.Visible = False
        Else
            Condiciones = "Comparativa entre Años de Unidades Producidas Para el proceso " & cbProcesosProduccion.Text
            pTipo.Visible = True
        End If

        'Si hay que tener en cuenta la familia de los artículos
        If ckFamilia.Checked = True Then
            cadWHEREFamilia = "WHERE a.NFamilia='" & lbRefFamilia.Tag & "' "
            Condiciones = Condiciones & vbCrLf & "Familia: " & lbFamilia.Text
        End If

        ' Code 0 counts whole units from UnidadesProduccion dated by FechaInicio; any other code
        ' counts rows of DetalleUnidadesProduccion dated by Fecha and filtered by cadCondSeccion.
        If iProceso = 0 Then
            Dim iNumDesechadas As Integer = 0
            Dim SQLDesechadas As String = ""
            Dim cadSQLDesechadas As String = ""

            SQL = "SELECT NMes, Mes,"
            For Each itemAño As ListViewItem In lvAños.CheckedItems
                ' For each year the outer select sums the per-year columns and derives three
                ' percentages as 100 * part / total, cast to float so the division is not integer
                ' division. The CASE returns 0 for a month with no units that year. Example: 30
                ' OK, 5 saldo and 15 discarded give Total 50 and percentages 60, 10 and 30.
                SQL &= " SUM(UnidadesOK" & itemAño.Text & ") AS UnidadesOK" & itemAño.Text & ", SUM(UnidadesSaldo" & itemAño.Text & ") AS UnidadesSaldo" & itemAño.Text & ", SUM(UnidadesDesechadas" & itemAño.Text & ") as UnidadesDesechadas" & itemAño.Text & ", SUM(Total" & itemAño.Text & ") as Total" & itemAño.Text & ", CASE SUM(Total" & itemAño.Text & ") WHEN 0 THEN 0 ELSE 100 * cast(SUM(UnidadesOK" & itemAño.Text & ") as float) / cast(SUM(Total" & itemAño.Text & ") as float) END AS PorcentajeOK" & itemAño.Text & ", CASE SUM(Total" & itemAño.Text & ") WHEN 0 THEN 0 ELSE 100 * cast(SUM(UnidadesSaldo" & itemAño.Text & ") as float) / cast(SUM(Total" & itemAño.Text & ") as float) END AS PorcentajeSaldo" & itemAño.Text & ", CASE SUM(Total" & itemAño.Text & ") WHEN 0 THEN 0 ELSE 100* cast(SUM(UnidadesDesechadas" & itemAño.Text & ") as float) / cast(SUM(Total" & itemAño.Text & ") as float) END AS PorcentajeDesechadas" & itemAño.Text & ","
            Next
            ' Drops the trailing comma left by the last year's column list.
            SQL = Mid(SQL, 1, Len(SQL) - 1)

            SQL &= " FROM ( "

            ' One inner SELECT per checked year is built and chained with UNION. Each block fills
            ' only its own year's columns and writes literal zeros into the other years' columns,
            ' so all blocks share one column list and the outer GROUP BY NMes, Mes merges them
            ' into one row per month. With years X and Y checked, the X block yields UnidadesOKX =
            ' SUM(...) and UnidadesOKY = 0.
            For Each itemAño As ListViewItem In lvAños.CheckedItems
                ' iNumDesechadas only counts blocks already appended, so the UNION keyword goes
                ' between blocks and never before the first one.
                If iNumDesechadas > 0 Then
                    SQLDesechadas &= " UNION "
                End If

                ' DATENAME gives the month name in the server session's language; NMes is kept
                ' beside it because names do not sort in calendar order.
                cadSQLDesechadas = "SELECT MONTH(d2.FechaInicio) AS NMes, DATENAME(month,d2.FechaInicio) as Mes,"

                For Each itemAño2 As ListViewItem In lvAños.CheckedItems
                    ' Matching by text pairs the block's own year with real sums; every other
                    ' checked year gets zero placeholders.
                    If itemAño.Text = itemAño2.Text Then
                        cadSQLDesechadas &= " SUM(d2.UnidadesOK) AS UnidadesOK" & itemAño2.Text & ", SUM(d2.UnidadesSaldo) AS UnidadesSaldo" & itemAño2.Text & ", SUM(d2.UnidadesDesechadas) as UnidadesDesechadas" & itemAño2.Text & ", SUM(d2.Total) as Total" & itemAño2.Text & ","
                    Else
                        cadSQLDesechadas &= " 0 AS UnidadesOK" & itemAño2.Text & ", 0 AS UnidadesSaldo" & itemAño2.Text & ", 0 as UnidadesDesechadas" & itemAño2.Text & ", 0 as Total" & itemAño2.Text & ","
                    End If
                Next
                ' After the trim the block is completed with a derived table d2 that turns each
                ' unit row into one flag: OK = '1' counts as OK, OK = '0' with NivelSaldo > 0 as
                ' saldo, OK = '0' with NivelSaldo <= 0 as discarded, each also adding 1 to Total.
                ' Rows matching none of these, such as a NULL NivelSaldo, are not counted, and the
                ' inner joins drop units with no matching order line or article even without a
                ' family filter.
                cadSQLDesechadas = Mid(cadSQLDesechadas, 1, Len(cadSQLDesechadas) - 1)

                ' Calculo del total de unidades
                SQLDesechadas &= cadSQLDesechadas & _
                    " FROM (SELECT d.FechaInicio, d.NOrden, d.IDLineaArticulo, 1 AS UnidadesOK, 0 AS UnidadesSaldo, 0 as UnidadesDesechadas, 1 as Total FROM UnidadesProduccion d WHERE YEAR(d.FechaInicio)='" & itemAño.Text & "' AND d.OK='1' " & _
                    " UNION ALL SELECT d.FechaInicio, d.NOrden, d.IDLineaArticulo, 0 AS UnidadesOK, 1 AS UnidadesSaldo, 0 as UnidadesDesechadas, 1 as Total FROM UnidadesProduccion d WHERE YEAR(d.FechaInicio)='" & itemAño.Text & "' AND d.OK='0' AND d.NivelSaldo > 0" & _
                    " UNION ALL SELECT d.FechaInicio, d.NOrden, d.IDLineaArticulo, 0 AS UnidadesOK, 0 AS UnidadesSaldo, 1 as UnidadesDesechadas, 1 as Total FROM UnidadesProduccion d WHERE YEAR(d.FechaInicio)='" & itemAño.Text & "' AND d.OK='0' AND d.NivelSaldo <= 0) d2 " & _
                    "INNER JOIN DetalleArticulosOrden dao ON d2.NOrden=dao.NOrden AND d2.IDLineaArticulo=dao.Indice INNER JOIN Articulos a ON dao.NArticulo=a.NArticulo " & cadWHEREFamilia & _
                    "GROUP BY MONTH(d2.FechaInicio), DATENAME(month,d2.FechaInicio)"

                ' Incremented after appending, so from the second year on a UNION separator
                ' precedes the block.
                iNumDesechadas += 1
            Next

            'Preparo el SQL para las Unidades
            SQL &= SQLDesechadas & ") T1 GROUP BY NMes, Mes ORDER BY NMes"

            ' The result lands in the form-level dtResult, which the grid, chart and print
            ' handlers all read.
            ConsultaSQL(SQL, dtResult, Conexion)
        Else
            ' Same pivot as the global branch, except that rows come from
            ' DetalleUnidadesProduccion dated by Fecha and each of the three flag subqueries is
            ' restricted to the chosen process through cadCondSeccion.
            Dim iNumDesechadas As Integer = 0
            Dim SQLDesechadas As String = ""
            Dim cadSQLDesechadas As String = ""

            SQL = "SELECT NMes, Mes,"
            For Each itemAño As ListViewItem In lvAños.CheckedItems
                SQL &= " SUM(UnidadesOK" & itemAño.Text & ") AS UnidadesOK" & itemAño.Text & ", SUM(UnidadesSaldo" & itemAño.Text & ") AS UnidadesSaldo" & itemAño.Text & ", SUM(UnidadesDesechadas" & itemAño.Text & ") as UnidadesDesechadas" & itemAño.Text & ", SUM(Total" & itemAño.Text & ") as Total" & itemAño.Text & ", CASE SUM(Total" & itemAño.Text & ") WHEN 0 THEN 0 ELSE 100 * cast(SUM(UnidadesOK" & itemAño.Text & ") as float) / cast(SUM(Total" & itemAño.Text & ") as float) END AS PorcentajeOK" & itemAño.Text & ", CASE SUM(Total" & itemAño.Text & ") WHEN 0 THEN 0 ELSE 100 * cast(SUM(UnidadesSaldo" & itemAño.Text & ") as float) / cast(SUM(Total" & itemAño.Text & ") as float) END AS PorcentajeSaldo" & itemAño.Text & ", CASE SUM(Total" & itemAño.Text & ") WHEN 0 THEN 0 ELSE 100* cast(SUM(UnidadesDesechadas" & itemAño.Text & ") as float) / cast(SUM(Total" & itemAño.Text & ") as float) END AS PorcentajeDesechadas" & itemAño.Text & ","
            Next
            ' Drops the trailing comma left by the last year's column list.
            SQL = Mid(SQL, 1, Len(SQL) - 1)

            SQL &= " FROM ( "

            For Each itemAño As ListViewItem In lvAños.CheckedItems
                If iNumDesechadas > 0 Then
                    SQLDesechadas &= " UNION "
                End If

                ' Month is taken from Fecha here, since detail rows carry their own date rather
                ' than FechaInicio.
                cadSQLDesechadas = "SELECT MONTH(d2.Fecha) AS NMes, DATENAME(month,d2.Fecha) as Mes,"

                For Each itemAño2 As ListViewItem In lvAños.CheckedItems
                    If itemAño.Text = itemAño2.Text Then
                        cadSQLDesechadas &= " SUM(d2.UnidadesOK) AS UnidadesOK" & itemAño2.Text & ", SUM(d2.UnidadesSaldo) AS UnidadesSaldo" & itemAño2.Text & ", SUM(d2.UnidadesDesechadas) as UnidadesDesechadas" & itemAño2.Text & ", SUM(d2.Total) as Total" & itemAño2.Text & ","
                    Else
                        cadSQLDesechadas &= " 0 AS UnidadesOK" & itemAño2.Text & ", 0 AS UnidadesSaldo" & itemAño2.Text & ", 0 as UnidadesDesechadas" & itemAño2.Text & ", 0 as Total" & itemAño2.Text & ","
                    End If
                Next
                ' Drops the trailing comma of this block's per-year columns before the FROM clause
                ' is added.
                cadSQLDesechadas = Mid(cadSQLDesechadas, 1, Len(cadSQLDesechadas) - 1)

                ' Calculo del total de unidades
                SQLDesechadas &= cadSQLDesechadas & " FROM (SELECT d.Fecha, d.NOrden, d.IDLineaArticulo, 1 AS UnidadesOK, 0 AS UnidadesSaldo, 0 as UnidadesDesechadas, 1 as Total FROM DetalleUnidadesProduccion d WHERE YEAR(d.Fecha)='" & itemAño.Text & "' AND d.OK='1'  " & cadCondSeccion & "UNION ALL SELECT d.Fecha, d.NOrden, d.IDLineaArticulo, 0 AS UnidadesOK, 1 AS UnidadesSaldo, 0 as UnidadesDesechadas, 1 as Total FROM DetalleUnidadesProduccion d WHERE YEAR(d.Fecha)='" & itemAño.Text & "' AND d.OK='0' AND d.NivelSaldo > 0 " & cadCondSeccion & "UNION ALL SELECT d.Fecha, d.NOrden, d.IDLineaArticulo, 0 AS UnidadesOK, 0 AS UnidadesSaldo, 1 as UnidadesDesechadas, 1 as Total FROM DetalleUnidadesProduccion d WHERE YEAR(d.Fecha)='" & itemAño.Text & "' AND d.OK='0' AND d.NivelSaldo <= 0 " & cadCondSeccion & ") d2 " & _
                    "INNER JOIN DetalleArticulosOrden dao ON d2.NOrden=dao.NOrden AND d2.IDLineaArticulo=dao.Indice INNER JOIN Articulos a ON dao.NArticulo=a.NArticulo " & cadWHEREFamilia & _
                    "GROUP BY MONTH(d2.Fecha), DATENAME(month,d2.Fecha)"

                ' Counted after appending so the next block is preceded by UNION.
                iNumDesechadas += 1
            Next

            'Preparo el SQL para las Unidades
            SQL &= SQLDesechadas & ") T1 GROUP BY NMes, Mes ORDER BY NMes"

            ' Same target table as the global branch, so everything below works the same whichever
            ' branch ran.
            ConsultaSQL(SQL, dtResult, Conexion)
        End If

        Dim iPosUnidad As Integer = 1

        ' Grid columns are rebuilt on each filter because their number depends on how many years
        ' are checked; each DataPropertyName must match an alias produced by the SQL above, or the
        ' column stays blank.
        Tabla.Columns.Clear()

        Tabla.Columns.Add("Mes", "Mes")
        Tabla.Columns.Item("Mes").DataPropertyName = "Mes"

        Tabla.Columns.Add("NMes", "NMes")
        Tabla.Columns.Item("NMes").DataPropertyName = "NMes"
        ' NMes is bound only to carry the calendar order, so it is hidden.
        Tabla.Columns.Item("NMes").Visible = False

        ' Columns are grouped by measure and then by year: OK for every year, then Saldo for every
        ' year, and so on.
        For Each itemAño As ListViewItem In lvAños.CheckedItems
            Tabla.Columns.Add("OK" & itemAño.Text, "Unidades OK (" & itemAño.Text & ")")
            Tabla.Columns.Item("OK" & itemAño.Text).DataPropertyName = "UnidadesOK" & itemAño.Text
            Tabla.Columns.Item("OK" & itemAño.Text).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        For Each itemAño As ListViewItem In lvAños.CheckedItems
            Tabla.Columns.Add("Saldo" & itemAño.Text, "Unidades Saldo (" & itemAño.Text & ")")
            Tabla.Columns.Item("Saldo" & itemAño.Text).DataPropertyName = "UnidadesSaldo" & itemAño.Text
            Tabla.Columns.Item("Saldo" & itemAño.Text).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        For Each itemAño As ListViewItem In lvAños.CheckedItems
            Tabla.Columns.Add("Desechadas" & itemAño.Text, "Unidades Desechadas (" & itemAño.Text & ")")
            Tabla.Columns.Item("Desechadas" & itemAño.Text).DataPropertyName = "UnidadesDesechadas" & itemAño.Text
            Tabla.Columns.Item("Desechadas" & itemAño.Text).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        For Each itemAño As ListViewItem In lvAños.CheckedItems
            Tabla.Columns.Add("Total" & itemAño.Text, "Total (" & itemAño.Text & ")")
            Tabla.Columns.Item("Total" & itemAño.Text).DataPropertyName = "Total" & itemAño.Text
            Tabla.Columns.Item("Total" & itemAño.Text).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        For Each itemAño As ListViewItem In lvAños.CheckedItems
            Tabla.Columns.Add("PorcOK" & itemAño.Text, "Unidades OK (% " & itemAño.Text & ")")
            Tabla.Columns.Item("PorcOK" & itemAño.Text).DataPropertyName = "PorcentajeOK" & itemAño.Text
            Tabla.Columns.Item("PorcOK" & itemAño.Text).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' N1 shows the percentages with one decimal.
            Tabla.Columns.Item("PorcOK" & itemAño.Text).DefaultCellStyle.Format = "N1"
        Next

        For Each itemAño As ListViewItem In lvAños.CheckedItems
            Tabla.Columns.Add("PorcSaldo" & itemAño.Text, "Unidades Saldo (% " & itemAño.Text & ")")
            Tabla.Columns.Item("PorcSaldo" & itemAño.Text).DataPropertyName = "PorcentajeSaldo" & itemAño.Text
            Tabla.Columns.Item("PorcSaldo" & itemAño.Text).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Tabla.Columns.Item("PorcSaldo" & itemAño.Text).DefaultCellStyle.Format = "N1"
        Next

        For Each itemAño As ListViewItem In lvAños.CheckedItems
            Tabla.Columns.Add("PorcDesechadas" & itemAño.Text, "Unidades Desechadas (% " & itemAño.Text & ")")
            Tabla.Columns.Item("PorcDesechadas" & itemAño.Text).DataPropertyName = "PorcentajeDesechadas" & itemAño.Text
            Tabla.Columns.Item("PorcDesechadas" & itemAño.Text).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Tabla.Columns.Item("PorcDesechadas" & itemAño.Text).DefaultCellStyle.Format = "N1"
        Next

        ' Bound after the columns exist so each manual column picks up its field by
        ' DataPropertyName.
        Tabla.DataSource = dtResult

        CargarGrafica()
    End Sub

    'Cargo la gráfica
    Private Sub CargarGrafica()
        ' Empty results leave the previous chart on screen; this also covers the call made from
        ' Load before any filter.
        If dtResult.Rows.Count = 0 Then
            Exit Sub
        End If

        ' All series share the column chart type and are drawn with the Cylinder style.
        Dim SerieTipo As DataVisualization.Charting.SeriesChartType
        SerieTipo = DataVisualization.Charting.SeriesChartType.Column

        Dim ChartArea As New DataVisualization.Charting.ChartArea
        Dim Legend As New DataVisualization.Charting.Legend

        ' Only controls of the same type as the current chart are disposed, so other controls on
        ' tpGrafica stay; on the first call ChartActual is Nothing and nothing is removed.
        For Each ctrl As Control In tpGrafica.Controls
            If Not IsNothing(ChartActual) Then
                If ctrl.GetType() Is ChartActual.GetType Then
                    ctrl.Dispose()
                End If
            End If
        Next
        ChartActual = New DataVisualization.Charting.Chart
        tpGrafica.Controls.Add(ChartActual)

        ' Each series refers to the area and legend by these names, so they must match the names
        ' set on the series below.
        ChartArea.Name = "ChartArea1"
        ChartArea.AxisY.Title = "Unidades"
        ChartArea.AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartActual.ChartAreas.Add(ChartArea)

        Legend.Name = "Legend1"
        ChartActual.Legends.Add(Legend)

        ChartActual.Location = New System.Drawing.Point(50, 50)
        ChartActual.Name = "Chart1"

        ' With one year the chart shows that year's four measures side by side; with several years
        ' it draws one series per year for the measure picked in cbTipo.
        If lvAños.CheckedItems.Count = 1 Then
            Dim Serie1 As New DataVisualization.Charting.Series

            Serie1.ChartArea = "ChartArea1"
            Serie1.Legend = "Legend1"
            Serie1.Name = "Series1"
            Serie1.LegendText = "Total"
            Serie1.ChartType = SerieTipo
            Serie1.Color = Color.Blue
            Serie1.CustomProperties = "DrawingStyle=Cylinder"

            ChartActual.Series.Add(Serie1)

            ' XValueMember and YValueMembers name dtResult columns; the values come from dtResult
            ' once it is assigned as DataSource at the end.
            ChartActual.Series("Series1").XValueMember = "Mes"
            ChartActual.Series("Series1").YValueMembers = "Total" & lvAños.CheckedItems(0).Text

            Dim Serie2 As New DataVisualization.Charting.Series

            Serie2.ChartArea = "ChartArea1"
            Serie2.Legend = "Legend1"
            Serie2.Name = "Series2"
            Serie2.LegendText = "Unidades OK"
            Serie2.ChartType = SerieTipo
            Serie2.Color = Color.Green
            Serie2.CustomProperties = "DrawingStyle=Cylinder"

            ChartActual.Series.Add(Serie2)

            ChartActual.Series("Series2").XValueMember = "Mes"
            ChartActual.Series("Series2").YValueMembers = "UnidadesOK" & lvAños.CheckedItems(0).Text

            Dim Serie3 As New DataVisualization.Charting.Series

            Serie3.ChartArea = "ChartArea1"
            Serie3.Legend = "Legend1"
            Serie3.Name = "Series3"
            Serie3.LegendText = "Unidades Saldo"
            Serie3.ChartType = SerieTipo
            Serie3.Color = Color.Yellow
            Serie3.CustomProperties = "DrawingStyle=Cylinder"

            ChartActual.Series.Add(Serie3)

            ChartActual.Series("Series3").XValueMember = "Mes"
            ChartActual.Series("Series3").YValueMembers = "UnidadesSaldo" & lvAños.CheckedItems(0).Text

            Dim Serie4 As New DataVisualization.Charting.Series

            Serie4.ChartArea = "ChartArea1"
            Serie4.Legend = "Legend1"
            Serie4.Name = "Series4"
            Serie4.LegendText = "Unidades Desechadas"
            Serie4.ChartType = SerieTipo
            Serie4.Color = Color.Red
            Serie4.CustomProperties = "DrawingStyle=Cylinder"

            ChartActual.Series.Add(Serie4)

            ChartActual.Series("Series4").XValueMember = "Mes"
            ChartActual.Series("Series4").YValueMembers = "UnidadesDesechadas" & lvAños.CheckedItems(0).Text
        Else
            For Each itemAño As ListViewItem In lvAños.CheckedItems
                Dim SerieActual As New DataVisualization.Charting.Series

                SerieActual.ChartArea = "ChartArea1"
                SerieActual.Legend = "Legend1"
                ' Series are named after the year text, which is unique because the list comes
                ' from SELECT DISTINCT.
                SerieActual.Name = itemAño.Text
                SerieActual.LegendText = itemAño.Text
                SerieActual.ChartType = SerieTipo
                SerieActual.CustomProperties = "DrawingStyle=Cylinder"

                ChartActual.Series.Add(SerieActual)
                ChartActual.Series(SerieActual.Name).XValueMember = "Mes"

                ' Index 0 to 3 picks Total, OK, Saldo or Discarded for the year's series.
                Select Case cbTipo.SelectedIndex
                    Case 0
                        ChartActual.Series(SerieActual.Name).YValueMembers = "Total" & itemAño.Text
                    Case 1
                        ChartActual.Series(SerieActual.Name).YValueMembers = "UnidadesOK" & itemAño.Text
                    Case 2
                        ChartActual.Series(SerieActual.Name).YValueMembers = "UnidadesSaldo" & itemAño.Text
                    Case 3
                        ChartActual.Series(SerieActual.Name).YValueMembers = "UnidadesDesechadas" & itemAño.Text
                End Select

            Next
        End If

        ChartActual.TabIndex = 0
        ' The title is the Condiciones text of the last filter run.
        ChartActual.Titles.Add(New DataVisualization.Charting.Title(Condiciones))
        ChartActual.Text = "Chart1"
        ChartActual.Dock = DockStyle.Fill
        ChartActual.BringToFront()

        ' DataSource is assigned last, after every series has its members set.
        ChartActual.DataSource = dtResult
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' The selected tab decides what is printed: the chart through its own printing support
        ' with a print dialog, or the table through a report.
        If TabControl1.SelectedTab.Name = tpGrafica.Name Then
            If Not ChartActual Is Nothing Then
                ChartActual.Printing.Print(True)
            Else
                MsgBox("Filtre para poder imprimir la gráfica", MsgBoxStyle.Information)
            End If
        ElseIf TabControl1.SelectedTab.Name = tpTabla.Name And Not dtResult Is Nothing Then
            ' Informe is declared as Object, so SetDataSource and the ReportSource assignment are
            ' resolved at run time.
            Dim Informe As Object

            Dim DS As New DataSetImp
            Informe = New rptIndUnidadesProducidasProcesoMeses

            ' Only the condition text is passed; the other fields of the conditions row are blank.
            DS.Condiciones2.AddCondiciones2Row(Condiciones, "", "", "", "", "", "")

            For Each dr As DataRow In dtResult.Rows
                ' Column 2 is UnidadesOK followed by the first year of the result.
                Dim sAño As String = Mid(dtResult.Columns(2).ColumnName, Len("UnidadesOK") + 1)
                ' Every row uses the same year suffix, so the printed report carries the four
                ' counts of one year only and no percentages. Each count goes through ExtraeCampo
                ' with 0 as its fallback before CInt.
                DS.IndUnidadesProducidasProcesoMeses.AddIndUnidadesProducidasProcesoMesesRow(CInt(dr("NMes")), CStr(dr("Mes")), CInt(ExtraeCampo(dr("UnidadesOK" & sAño), 0, "dd/MM/yy")), CInt(ExtraeCampo(dr("UnidadesSaldo" & sAño), 0, "dd/MM/yy")), CInt(ExtraeCampo(dr("UnidadesDesechadas" & sAño), 0, "dd/MM/yy")), CInt(ExtraeCampo(dr("Total" & sAño), 0, "dd/MM/yy")))
            Next

            Informe.SetDataSource(DS)

            ' The dialog is owned by this form and shown modally with the prepared report.
            Dim dlg As New dlgImprimir
            dlg.Owner = Me
            dlg.Impresora.ReportSource = Informe
            dlg.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Unchecking only hides the panel; the chosen family stays in lbRefFamilia and is used again
    ''' if the box is rechecked.
    ''' </summary>
    Private Sub ckFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked = True Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only a numeric code from the search dialog replaces the current family; otherwise the
    ''' previous choice is kept.
    ''' </summary>
    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim blogFamilia As New dlgBuscador
        blogFamilia.Owner = Me
        blogFamilia.TipoBuscador = dlgBuscador.Buscadores.Familias
        blogFamilia.ShowDialog()
        If IsNumeric(blogFamilia.Codigo) = True Then
            lbRefFamilia.Tag = blogFamilia.Codigo
            lbRefFamilia.Text = blogFamilia.Referencia
            lbFamilia.Text = blogFamilia.Nombre
        End If
    End Sub

    Private Sub rbTipoUnidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CargarGrafica()
    End Sub

    Private Sub rbAño_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CargarGrafica()
    End Sub

    ''' <summary>
    ''' Redraws from the existing dtResult without querying again; only the column each year's
    ''' series is bound to changes.
    ''' </summary>
    Private Sub cbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipo.SelectedIndexChanged
        CargarGrafica()
    End Sub
End Class
