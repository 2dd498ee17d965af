' Counts production units that have a balance reason, grouped by reason, and shows them in the
' grid Tabla and as a column chart on tpGrafica. With exactly one year checked the counts are
' split by month, each shown with its share of that year's units; with several years checked there
' is one column per year. btnFiltrar_Click fills the shared dtResult and the title text in
' Condiciones, then calls CargarGrafica, which binds a new chart to that same table. An optional
' family filter uses the code that btnBuscarFamilia_Click stores in lbRefFamilia.Tag.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class frmIndicadorMotivosSaldoMeses
    ''' <summary>
    ''' Result of the latest pivot query. btnFiltrar_Click fills it and CargarGrafica binds it as
    ''' the chart's DataSource, so both views show the same rows.
    ''' </summary>
    Dim dtResult As New DataTable
    ''' <summary>
    ''' Heading text built by btnFiltrar_Click from the chosen years and family; CargarGrafica uses
    ''' it as the chart title.
    ''' </summary>
    Dim Condiciones As String
    Dim CondicionesUnidades As String
    ''' <summary>
    ''' The chart currently shown on tpGrafica; CargarGrafica replaces it on every call.
    ''' </summary>
    Dim ChartActual As DataVisualization.Charting.Chart

    Private Sub frmIndicadorMotivosSaldoMeses_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Ahora As Date = Now
        Dim dtResult As New DataTable

        CargarAños()
        ' Grid columns are created by hand on each filter, because month and year columns differ
        ' between the two modes.
        Tabla.AutoGenerateColumns = False

    End Sub
    ''' <summary>
    ''' Adds one checkable item per distinct start year found in UnidadesProduccion. It checks the
    ''' item that matches the server date's year and scrolls it into view, so a default year is
    ''' selected.
    ''' </summary>
    Private Sub CargarAños()
        Dim dt As New DataTable
        ConsultaSQL("SELECT DISTINCT YEAR(FechaInicio) AS Año FROM UnidadesProduccion", dt, Conexion)
        For Each dr As DataRow In dt.Rows
            lvAños.Items.Add(ExtraeCampo(dr("Año"), "", "dd/MM/yy"))
            If ExtraeCampo(dr("Año"), "", "dd/MM/yy") = Year(ObtenerFechaServidor(Nothing)) Then
                lvAños.Items(lvAños.Items.Count - 1).Checked = True
                lvAños.Items(lvAños.Items.Count - 1).EnsureVisible()
            End If

        Next
    End Sub
    ''' <summary>
    ''' Runs on every resize, so the control box stays hidden whatever the window state.
    ''' </summary>
    Private Sub frmIndicadorMotivosSaldoMeses_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        Dim dtResultUnidades As New DataTable
        Dim dtResultMotivos As New DataTable
        Dim CMotivo As String, CAño As String
        Dim CondicionSQL As String
        Dim Dias As Integer, Unidades As Integer

        ' With no year checked the grid and chart keep their previous contents.
        If lvAños.CheckedItems.Count = 0 Then Exit Sub

        ' Exactly one checked year gives the monthly breakdown; any greater count goes to the year
        ' comparison.
        If lvAños.CheckedItems.Count = 1 Then
            Condiciones = "Motivos Saldo Año " & lvAños.CheckedItems(0).Text & " "
            ' The year condition is only set in single-year mode. In comparison mode, the years
            ' come solely from the PIVOT column list further down. Single quotes are doubled so
            ' the text stays inside the SQL literal.
            CAño = " AND YEAR(FechaInicio) = '" & Replace(lvAños.CheckedItems(0).Text, "'", "''") & "'"
        Else
            Condiciones = "Comparativa Motivos Saldo entre años"
        End If

        If ckFamilia.Checked Then
            ' Family code picked in the search dialog; it is only added to the query while the
            ' checkbox is on.
            CMotivo = " AND Articulos.NFamilia='" & Replace(CStr(lbRefFamilia.Tag), "'", "''") & "' "
            Condiciones = Condiciones & vbNewLine & "Familia: " & lbFamilia.Text
        End If

        ' Each piece starts with " AND", so the combined text can follow any WHERE clause that
        ' already has a condition (the "WHERE 1=1" forms).
        CondicionSQL = CAño & CMotivo

        If lvAños.CheckedItems.Count = 1 Then
            ' Unidades is the number of units with a non-null, non-zero balance reason in the year
            ' (and family). It serves as the denominator for every percentage below.
            ConsultaSQL("SELECT COUNT(*) AS Cantidad FROM UnidadesProduccion INNER JOIN DetalleArticulosOrden ON UnidadesProduccion.NOrden=DetalleArticulosOrden.NOrden AND UnidadesProduccion.IDLineaArticulo=DetalleArticulosOrden.Indice  INNER JOIN Articulos ON DetalleArticulosOrden.NArticulo=Articulos.NArticulo WHERE isnull(NMotivoSaldo,0)>0 " & CondicionSQL, dtResultUnidades, Conexion)
            If dtResultUnidades.Rows.Count > 0 Then Unidades = ExtraeCampo(dtResultUnidades.Rows(0)(0), 0, "dd/MM/yy")

            ' The inner query counts units per reason and month; PIVOT turns months 1 to 12 into
            ' columns, isnull turns months without data into 0, and Total adds them. The month
            ' loop below reads these columns through MonthName, so it relies on the current
            ' culture producing these Spanish names.
            ConsultaSQL("SELECT Motivo, isnull([1],0) Enero, isnull([2],0) Febrero, isnull([3],0) Marzo, isnull([4],0) Abril, isnull([5],0) Mayo, isnull([6],0) Junio, isnull([7],0) Julio, isnull([8],0) Agosto, isnull([9],0) Septiembre, isnull([10],0) Octubre, isnull([11],0) Noviembre, isnull([12],0) Diciembre, " & _
                        "isnull([1],0) + isnull([2],0) + isnull([3],0) + isnull([4],0) + isnull([5],0) + isnull([6],0) + isnull([7],0) + isnull([8],0) + isnull([9],0) + isnull([10],0) + isnull([11],0) + isnull([12],0) AS Total " & _
                        "FROM (SELECT COUNT(*) AS Cantidad, MotivosSaldo.Nombre AS Motivo, MONTH(UnidadesProduccion.FechaInicio) AS Mes FROM UnidadesProduccion INNER JOIN MotivosSaldo ON UnidadesProduccion.NMotivoSaldo = MotivosSaldo.Codigo  INNER JOIN DetalleArticulosOrden ON UnidadesProduccion.NOrden=DetalleArticulosOrden.NOrden AND UnidadesProduccion.IDLineaArticulo=DetalleArticulosOrden.Indice  INNER JOIN Articulos ON DetalleArticulosOrden.NArticulo=Articulos.NArticulo WHERE 1=1" & CondicionSQL & " GROUP BY MotivosSaldo.Nombre, MONTH(UnidadesProduccion.FechaInicio) ) V " & _
                            "PIVOT ( " & _
                             "sum(Cantidad) " & _
                             "FOR Mes IN ([1], [2], [3], [4], [5], [6], [7], [8], [9], [10], [11], [12]) " & _
                            ") as PT  " & _
                       "ORDER BY Motivo", dtResult, Conexion)

            ' The grid is rebuilt from scratch on each filter: a reason column, twelve month
            ' columns, then Total.
            Tabla.Rows.Clear()
            Tabla.Columns.Clear()
            Tabla.Columns.Add("cMotivo", "Motivo")
            Tabla.Columns(Tabla.Columns.Count - 1).Width = 150

            For i = 1 To 12
                ' Column names are "1" to "12". Because cMotivo sits at index 0, position i holds
                ' month i, which the Cells(i) lookups below depend on.
                Tabla.Columns.Add(i, MonthName(i, False).ToUpper)
                Tabla.Columns(Tabla.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next

            Tabla.Columns.Add("cTotal", "Total")
            Tabla.Columns(Tabla.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            For Each dr As DataRow In dtResult.Rows
                Tabla.Rows.Add()
                With Tabla.Rows(Tabla.Rows.Count - 1)
                    .Cells("cMotivo").Value = ExtraeCampo(dr("Motivo"), "", "dd/MM/yy")

                    ' Each cell reads "count / percent of Unidades". For example, 3 units out of
                    ' Unidades = 40 gives 3*100/40 = 7.5, shown as "3 / 7.5 %". Dias accumulates
                    ' the twelve counts to produce the row total in the same format.
                    If Unidades > 0 Then
                        Dim Resultado As Integer
                        Dias = 0
                        For i = 1 To 12
                            Resultado = ExtraeCampo(dr(MonthName(i, False)), 0, "dd/MM/yy")
                            .Cells(i).Value = Resultado & " / " & Format(Resultado * 100 / Unidades, "0.0") & " %"
                            Dias = Dias + Resultado
                        Next
                        .Cells("cTotal").Value = Dias & " / " & Format(Dias * 100 / Unidades, "0.0") & " %"
                    Else
                        For i = 1 To 12
                            .Cells(i).Value = "0 / 0 %"
                        Next
                        .Cells("cTotal").Value = "0 / 0 %"
                    End If

                End With
            Next
        Else
            ' Builds a bracketed identifier list such as "[a] ,[b] ," from the checked years.
            ' Closing brackets are doubled so the text stays a valid identifier.
            Dim Años As String
            For Each Item As ListViewItem In lvAños.CheckedItems
                Años = Años & "[" & Replace(Item.Text, "]", "]]") & "] ,"
            Next

            ' Drops the trailing comma ("[a] ,[b] ," becomes "[a] ,[b] "). At least two items are
            ' checked here, so the string is never empty.
            Años = Mid(Años, 1, Len(Años) - 1)
            ' The same list is used both as the SELECT columns and as the PIVOT IN list. A year
            ' with no units for a reason comes back as NULL, because this query has no isnull.
            ConsultaSQL("SELECT Motivo, " & Años & " FROM (SELECT COUNT(*) AS Cantidad, MotivosSaldo.Nombre AS Motivo, YEAR(UnidadesProduccion.FechaInicio) AS Año FROM UnidadesProduccion INNER JOIN MotivosSaldo ON UnidadesProduccion.NMotivoSaldo = MotivosSaldo.Codigo  INNER JOIN DetalleArticulosOrden ON UnidadesProduccion.NOrden=DetalleArticulosOrden.NOrden AND UnidadesProduccion.IDLineaArticulo=DetalleArticulosOrden.Indice  INNER JOIN Articulos ON DetalleArticulosOrden.NArticulo=Articulos.NArticulo WHERE 1=1" & CondicionSQL & " GROUP BY MotivosSaldo.Nombre, YEAR(UnidadesProduccion.FechaInicio) ) V " & _
                        "PIVOT ( " & _
                            "sum(Cantidad) " & _
                             "FOR Año IN (" & Años & ") " & _
                            ") as PT  " & _
                       "ORDER BY Motivo", dtResult, Conexion)

            Tabla.Rows.Clear()
            Tabla.Columns.Clear()
            Tabla.Columns.Add("cMotivo", "Motivo")
            Tabla.Columns(Tabla.Columns.Count - 1).Width = 150

            For Each Item As ListViewItem In lvAños.CheckedItems
                ' Column name and header are both the year text, so the cell lookup below can
                ' address each year by name.
                Tabla.Columns.Add(Item.Text, Item.Text)
                Tabla.Columns(Tabla.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next


            For Each dr As DataRow In dtResult.Rows
                Tabla.Rows.Add()
                With Tabla.Rows(Tabla.Rows.Count - 1)
                    .Cells("cMotivo").Value = ExtraeCampo(dr("Motivo"), "", "dd/MM/yy")

                    For Each Item As ListViewItem In lvAños.CheckedItems
                        ' Comparison mode shows plain counts only, with no percentages.
                        .Cells(Item.Text.ToString).Value = ExtraeCampo(dr(Item.Text.ToString), "", "dd/MM/yy")
                    Next

                End With
            Next
        End If
        ' The chart is rebuilt after the grid, from the same dtResult.
        CargarGrafica()

    End Sub

    Private Sub CargarGrafica()
        ' With an empty result the previous chart stays on screen.
        If dtResult.Rows.Count = 0 Then Exit Sub

        Dim TipoChart As SeriesChartType

        TipoChart = DataVisualization.Charting.SeriesChartType.Line
        ' Column is the last value assigned, and every series below uses it.
        TipoChart = DataVisualization.Charting.SeriesChartType.Column


        Dim ChartAreaActual As New ChartArea
        Dim LegendActual As New Legend

        ' Disposes the previously created chart before adding a new one. On the first call
        ' ChartActual is Nothing, so nothing is removed.
        For Each c As Control In tpGrafica.Controls
            If Not IsNothing(ChartActual) Then
                If c.GetType Is ChartActual.GetType Then
                    c.Dispose()
                End If
            End If
        Next

        ' A fresh chart on each call keeps series and titles from earlier filters from piling up.
        ChartActual = New DataVisualization.Charting.Chart()
        tpGrafica.Controls.Add(ChartActual)

        ChartAreaActual.Name = "ChartArea1"
        ChartAreaActual.AxisY.Title = "Saldos"
        ChartAreaActual.AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartActual.ChartAreas.Add(ChartAreaActual)
        LegendActual.Name = "Legend1"
        ChartActual.Legends.Add(LegendActual)

        ChartActual.Location = New Point(50, 50)

        ChartActual.Name = "Chart1"

        ' Single-year mode plots one series of each reason's Total; comparison mode plots one
        ' series per checked year.
        If lvAños.CheckedItems.Count = 1 Then

            Dim seriesActual As New DataVisualization.Charting.Series
            seriesActual.ChartArea = "ChartArea1"
            seriesActual.Legend = "Legend1"
            seriesActual.Name = "Series1"
            seriesActual.LegendText = "Total"
            seriesActual.ChartType = TipoChart
            seriesActual.Color = Color.Blue
            seriesActual.CustomProperties = "DrawingStyle=Cylinder"
            ChartActual.Series.Add(seriesActual)

            ' These member names must match dtResult's column names ("Motivo" and the pivot's
            ' "Total").
            ChartActual.Series("Series1").XValueMember = "Motivo"
            ChartActual.Series("Series1").YValueMembers = "Total"



        Else
            For Each i As ListViewItem In lvAños.CheckedItems
                Dim series As New DataVisualization.Charting.Series
                series.ChartArea = "ChartArea1"
                series.Legend = "Legend1"
                series.Name = i.Text
                series.LegendText = i.Text
                series.ChartType = TipoChart
                series.CustomProperties = "DrawingStyle=Cylinder"
                ChartActual.Series.Add(series)

                ChartActual.Series(series.Name).XValueMember = "Motivo"
                ' The Y member is the year text, matching the pivot column names produced for that
                ' year.
                ChartActual.Series(series.Name).YValueMembers = i.Text
            Next
        End If

        ChartActual.TabIndex = 0
        ChartActual.Titles.Add(New DataVisualization.Charting.Title(Condiciones))
        ChartActual.Text = "Chart1"
        ' Dock Fill makes the chart fill the tab page, so the Location set earlier has no visible
        ' effect.
        ChartActual.Dock = DockStyle.Fill
        ChartActual.BringToFront()
        ' The DataSource is assigned last, after every series has its X and Y members set.
        ChartActual.DataSource = dtResult

    End Sub


    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
    End Sub

    Private Sub ckFamilia_CheckedChanged(sender As Object, e As EventArgs) Handles ckFamilia.CheckedChanged
        ' The family panel is visible only while the family filter is checked.
        If ckFamilia.Checked Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
    End Sub

    Private Sub btnBuscarFamilia_Click(sender As Object, e As EventArgs) Handles btnBuscarFamilia.Click
        Dim dlgBuscar As dlgBuscador = New dlgBuscador

        dlgBuscar.Owner = Me
        dlgBuscar.TipoBuscador = dlgBuscador.Buscadores.Familias
        dlgBuscar.ShowDialog()

        ' Only a numeric code updates the selection. Otherwise (for example, when the dialog
        ' closes without a choice) the previous family is kept.
        If IsNumeric(dlgBuscar.Codigo) = True Then
            lbRefFamilia.Tag = dlgBuscar.Codigo
            lbRefFamilia.Text = dlgBuscar.Referencia
            lbFamilia.Text = dlgBuscar.Nombre
        End If
    End Sub

End Class
