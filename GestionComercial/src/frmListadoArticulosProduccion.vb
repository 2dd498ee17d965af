''' <summary>
''' Lists production progress per article, size and color: one grid row per combination, one column
''' per production process showing units done and units still pending, and a totals grid that
''' mirrors those columns. Filtrar builds WHERE fragments from the status combo, the article filters
''' and the order filter, and makes ComprobarProceso ensure a matching column exists in both grids
''' for every process. It then runs one grouped query and walks its rows in order, opening a new
''' grid row whenever article, size or color changes. Across that walk it carries the previous keys
''' and the previous process count, which becomes the base for the next process's pending figure.
''' Per-process totals build up in the totals row's cell Value and Tag and are turned into text only
''' at the end.
''' </summary>
Public Class frmListadoArticulosProduccion

    ' True while Filtrar fills the grids, since DoEvents lets other events run meanwhile.
    Private Filtrando As Boolean

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        ' A click that arrives through DoEvents while a fill is running is ignored, so the grids
        ' are never cleared and refilled in the middle of a loop.
        If Filtrando Then Exit Sub
        Filtrar()
    End Sub

    ''' <summary>
    ''' Its output is correct only if the query returns the rows of each article, size and color
    ''' together, with their processes in code order; the loop detects groups by comparing each row
    ''' with the one before it.
    ''' </summary>
    Private Sub Filtrar()
        Dim Cantidad As Integer
        Dim Proceso As String
        Dim Proceso_Anterior As String

        Dim tProcesos As New DataTable

        Dim PreSQL As String
        Dim SQLEstado As String
        Dim SQLOrden As String
        Dim SQLArticulo As String
        Dim SQLReferencia As String

        Dim ArtActual As Integer
        Dim ArtAnterior As Integer
        Dim TallaAnterior As String
        Dim ColorAnterior As String
        Dim ColorActual As String

        Dim wRowProcesos As DataRow

        Dim CantidadProceso As Integer
        Dim Fila As Integer

        Dim SumaPedidas As Double
        Dim SumaFinalizadas As Double
        Dim SumaPendientes As Double
        Dim FilaT As Integer

        Dim TotalPendientes As Double
        Dim TotalProceso As Double

        Dim dttalla As String

        ' The status filter depends on the item order set by CargaComboEstado. Index 0 adds
        ' nothing and index 1 matches states '0' and '1'. Any later index maps to index minus two,
        ' so 2 gives '0', 3 gives '1' and 4 gives '2'.
        If cbEstado.SelectedIndex > 0 Then
            If cbEstado.SelectedIndex = 1 Then
                SQLEstado = " AND (Ordenes.Estado='0' or Ordenes.Estado='1') "
            Else
                SQLEstado = " AND Ordenes.Estado='" & cbEstado.SelectedIndex - 2 & "'"
            End If
        Else
            SQLEstado = ""
        End If

        ' When the box is unchecked, SQLReferencia and SQLArticulo stay Nothing, and VB's &
        ' operator joins Nothing as an empty string, so PreSQL simply lacks those clauses.
        If chArticulo.Checked Then
            ' Single quotes are doubled so that typed text stays inside the SQL literal. Both
            ' fields are matched as substrings anywhere in the value.
            SQLReferencia = " AND Articulos.Referencia LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
            SQLArticulo = " AND Articulos.Nombre LIKE '%" & Replace(txtArticulo.Text, "'", "''") & "%'"
        End If

        If chCodigo.Checked = True Then
            SQLOrden = " AND DetalleArticulosOrden.NOrden LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            SQLOrden = ""
        End If

        ' PreSQL filters the outer query. The inner t1 subquery below takes only the order and
        ' status fragments, so its process counts are not narrowed by reference or name.
        PreSQL = SQLEstado & SQLOrden & SQLReferencia & SQLArticulo

        ' Before any data is read, each process name gets a "col_"+name column, because the loop
        ' below writes to those columns by name.
        ConsultaSQL("SELECT * FROM ProcesosProduccion ORDER BY Codigo", tProcesos, -1)
        For Each wRowProcesos In tProcesos.Rows
            ComprobarProceso(ExtraeCampo(wRowProcesos.Item("Nombre"), "", "dd/MM/yy"))
        Next

        ' The LEFT JOIN to t1 keeps lines that have no production units; their Proceso comes back
        ' null and ExtraeCampo turns it into "". t1 is unique per process, article, size and
        ' color, so each line joins once per process. As a result, CantProducir and CantProducida
        ' repeat the same group totals on every process row.
        ConsultaSQL("SELECT DetalleArticulosOrden.NArticulo, " & _
                    "DetalleArticulosOrden.Talla, " & _
                    "DetalleArticulosOrden.Color, " & _
                    "SUM(DetalleArticulosOrden.CantidadProducir) AS CantProducir, " & _
                    " SUM(DetalleArticulosOrden.CantidadProducida) AS CantProducida, " & _
                    "t1.Nombre AS Proceso, t1.CantProceso, " & _
                    "Articulos.Nombre AS Articulo, " & _
                    "Articulos.Referencia " & _
                    "FROM DetalleArticulosOrden " & _
                    "INNER JOIN Ordenes " & _
                    "ON DetalleArticulosOrden.NOrden = Ordenes.NOrden " & _
                    "LEFT OUTER JOIN " & _
                    "(SELECT ProcesosProduccion.Codigo AS NProceso, " & _
                        "ProcesosProduccion.Nombre, " & _
                        "COUNT(DetalleUnidadesProduccion.ID) AS CantProceso, " & _
                        "DetalleArticulosOrden.NArticulo, " & _
                        "DetalleArticulosOrden.Color, " & _
                        "DetalleArticulosOrden.Talla " & _
                    "FROM DetalleUnidadesProduccion " & _
                    "INNER JOIN ProcesosProduccion " & _
                    "ON DetalleUnidadesProduccion.NProceso = ProcesosProduccion.Codigo " & _
                    "INNER JOIN DetalleArticulosOrden " & _
                    "ON DetalleUnidadesProduccion.NOrden = DetalleArticulosOrden.NOrden " & _
                    "AND DetalleUnidadesProduccion.IDLineaArticulo = DetalleArticulosOrden.Indice " & _
                    "INNER JOIN Ordenes " & _
                    "ON Ordenes.NOrden=DetalleArticulosOrden.NOrden " & _
                    "WHERE 1=1 " & SQLOrden & SQLEstado & _
                    " GROUP BY ProcesosProduccion.Codigo, " & _
                        "ProcesosProduccion.Nombre, " & _
                        "DetalleArticulosOrden.NArticulo, " & _
                        "DetalleArticulosOrden.Color, " & _
                        "DetalleArticulosOrden.Talla) AS t1 " & _
                    "ON DetalleArticulosOrden.NArticulo = t1.NArticulo " & _
                    "AND DetalleArticulosOrden.Talla = t1.Talla " & _
                    "AND  DetalleArticulosOrden.Color = t1.Color " & _
                    "LEFT OUTER JOIN Articulos " & _
                    "ON DetalleArticulosOrden.NArticulo = Articulos.NArticulo " & _
                    "WHERE 1=1" & PreSQL & _
                    " GROUP BY DetalleArticulosOrden.NArticulo, " & _
                    "DetalleArticulosOrden.Talla, " & _
                    "DetalleArticulosOrden.Color, " & _
                    "t1.Nombre, " & _
                    "t1.NProceso, " & _
                    "t1.CantProceso, " & _
                    "Articulos.Nombre, " & _
                    "Articulos.Referencia " & _
                    "ORDER BY Articulos.Referencia, " & _
                    "DetalleArticulosOrden.Talla, " & _
                    "DetalleArticulosOrden.Color, " & _
                    "t1.NProceso", tProcesos, -1)

        pProgreso.Visible = True
        dgArticulos.Visible = False

        ' Both grids are rebuilt from scratch, so totals never carry over between runs. The totals
        ' row stays hidden until its values are formatted at the end.
        dgArticulos.Rows.Clear()
        BarraProgreso.Value = 0
        BarraProgreso.Maximum = tProcesos.Rows.Count

        SumaPedidas = 0
        SumaFinalizadas = 0

        SumaPendientes = 0

        dgTotales.Rows.Clear()
        FilaT = dgTotales.Rows.Add
        dgTotales.Rows(FilaT).Visible = False

        ' From this point Finally always resets the flag, including when the IsDisposed check
        ' leaves the Sub early.
        Filtrando = True
        Try
        For Each wRowProcesos In tProcesos.Rows

            ArtActual = ExtraeCampo(wRowProcesos.Item("NArticulo"), "", "dd/MM/yy")
            dttalla = ExtraeCampo(wRowProcesos.Item("Talla"), "", "dd/MM/yy")
            ColorActual = ExtraeCampo(wRowProcesos.Item("Color"), "", "dd/MM/yy")
            CantidadProceso = ExtraeCampo(wRowProcesos.Item("CantProceso"), 0, "dd/MM/yy")
            Proceso = ExtraeCampo(wRowProcesos.Item("Proceso"), "", "dd/MM/yy")

            ' A new grid row starts only when article, size or color changes. On the first pass
            ' the previous values are still their defaults (0 and Nothing), so that pass opens a
            ' row unless the first row also holds those values.
            If ArtActual <> ArtAnterior Or dttalla <> TallaAnterior Or ColorActual <> ColorAnterior Then

                ' Clearing the previous process marks the group's first process. For that process,
                ' pending is measured against the ordered quantity instead of against an earlier
                ' process.
                Proceso_Anterior = ""

                Fila = dgArticulos.Rows.Add
                dgArticulos.Rows(Fila).Cells(cReferencia.Name).Value = ExtraeCampo(wRowProcesos.Item("Referencia"), "", "dd/MM/yy")
                dgArticulos.Rows(Fila).Cells(cArticulo.Name).Value = ExtraeCampo(wRowProcesos.Item("Articulo"), "", "dd/MM/yy")
                dgArticulos.Rows(Fila).Cells(cTalla.Name).Value = ExtraeCampo(wRowProcesos.Item("Talla"), "", "dd/MM/yy")
                dgArticulos.Rows(Fila).Cells(cColor.Name).Value = ExtraeCampo(wRowProcesos.Item("Color"), "", "dd/MM/yy")

                ' The ordered and finished quantities are written and summed only here, on the
                ' first row of the group. Every process row repeats these values, so adding them
                ' on each row would count them once per process.
                dgArticulos.Rows(Fila).Cells(cPedidas.Name).Value = ExtraeCampo(wRowProcesos.Item("CantProducir"), 0, "dd/MM/yy")

                dgArticulos.Rows(Fila).Cells(cFinalizadas.Name).Value = ExtraeCampo(wRowProcesos.Item("CantProducida"), 0, "dd/MM/yy")

                dgArticulos.Rows(Fila).Cells(cPendientes.Name).Value = ExtraeCampo(wRowProcesos.Item("CantProducir"), 0, "dd/MM/yy") - ExtraeCampo(wRowProcesos.Item("CantProducida"), 0, "dd/MM/yy")

                SumaPedidas = SumaPedidas + ExtraeCampo(wRowProcesos.Item("CantProducir"), 0, "dd/MM/yy")
                SumaFinalizadas = SumaFinalizadas + ExtraeCampo(wRowProcesos.Item("CantProducida"), 0, "dd/MM/yy")
                SumaPendientes = SumaPendientes + (ExtraeCampo(wRowProcesos.Item("CantProducir"), 0, "dd/MM/yy") - ExtraeCampo(wRowProcesos.Item("CantProducida"), 0, "dd/MM/yy"))

                ' Pending cells are salmon while units remain and light green at zero or below.
                ' The process cells below use the same rule.
                If (ExtraeCampo(wRowProcesos.Item("CantProducir"), 0, "dd/MM/yy") - ExtraeCampo(wRowProcesos.Item("CantProducida"), 0, "dd/MM/yy")) > 0 Then
                    dgArticulos.Rows(Fila).Cells(cPendientes.Name).Style.BackColor = Color.Salmon
                Else
                    dgArticulos.Rows(Fila).Cells(cPendientes.Name).Style.BackColor = Color.LightGreen
                End If

                ' First process of the group. It shows "done / ordered minus done"; for example,
                ' 80 units past cutting on an order of 100 shows "80 / 20".
                If Proceso <> "" And Proceso_Anterior = "" Then
                    dgArticulos.Rows(Fila).Cells("col_" & Proceso).Value = CantidadProceso & " / " & (ExtraeCampo(wRowProcesos.Item("CantProducir"), 0, "dd/MM/yy") - CantidadProceso)

                    ' In the totals row, the cell Value collects done units and the Tag collects
                    ' pending units for the same process. Both are read back and combined into one
                    ' text after the loop.
                    dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Value = TextoNumerico(dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Value, "0", -1, False) + CantidadProceso

                    dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Tag = CDbl(TextoNumerico(dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Tag, "0", -1, False)) + (ExtraeCampo(wRowProcesos.Item("CantProducir"), 0, "dd/MM/yy") - CantidadProceso)

                    If (ExtraeCampo(wRowProcesos.Item("CantProducir"), 0, "dd/MM/yy") - CantidadProceso) > 0 Then
                        dgArticulos.Rows(Fila).Cells("col_" & Proceso).Style.BackColor = Color.Salmon
                    Else
                        dgArticulos.Rows(Fila).Cells("col_" & Proceso).Style.BackColor = Color.LightGreen
                    End If

                ElseIf Proceso <> "" And Proceso_Anterior <> "" Then

                    dgArticulos.Rows(Fila).Cells("col_" & Proceso).Value = CantidadProceso & " / " & (Cantidad - CantidadProceso)

                    dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Value = TextoNumerico(dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Value, "0", -1, False) + CantidadProceso

                    dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Tag = TextoNumerico(dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Tag, "0", -1, False) + (Cantidad - CantidadProceso)

                    If (Cantidad - CantidadProceso) > 0 Then
                        dgArticulos.Rows(Fila).Cells("col_" & Proceso).Style.BackColor = Color.Salmon
                    Else
                        dgArticulos.Rows(Fila).Cells("col_" & Proceso).Style.BackColor = Color.LightGreen
                    End If
                End If
            Else
                ' Same group, but the previous row had no process. This happens when some lines
                ' have no units, so the ordered quantity is used as the base again.
                If Proceso <> "" And Proceso_Anterior = "" Then

                    dgArticulos.Rows(Fila).Cells("col_" & Proceso).Value = CantidadProceso & " / " & (ExtraeCampo(wRowProcesos.Item("CantProducir"), 0, "dd/MM/yy") - CantidadProceso)

                    dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Value = TextoNumerico(dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Value, "0", -1, False) + CantidadProceso

                    dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Tag = CDbl(TextoNumerico(dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Tag, "0", -1, False)) + (ExtraeCampo(wRowProcesos.Item("CantProducir"), 0, "dd/MM/yy") - CantidadProceso)

                    If (ExtraeCampo(wRowProcesos.Item("CantProducir"), 0, "dd/MM/yy") - CantidadProceso) > 0 Then
                        dgArticulos.Rows(Fila).Cells("col_" & Proceso).Style.BackColor = Color.Salmon
                    Else
                        dgArticulos.Rows(Fila).Cells("col_" & Proceso).Style.BackColor = Color.LightGreen
                    End If

                Else
                    ' A later process in the same group. Pending is the previous process's count
                    ' minus this one; for example, 80 past cutting and 50 past sewing shows "50 /
                    ' 30".
                    If Proceso <> "" And Proceso_Anterior <> "" Then

                        dgArticulos.Rows(Fila).Cells("col_" & Proceso).Value = CantidadProceso & " / " & (Cantidad - CantidadProceso)

                        dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Value = TextoNumerico(dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Value, "0", -1, False) + CantidadProceso

                        dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Tag = TextoNumerico(dgTotales.Rows(FilaT).Cells("col_" & Proceso & "T").Tag, "0", -1, False) + (Cantidad - CantidadProceso)

                        If (Cantidad - CantidadProceso) > 0 Then
                            dgArticulos.Rows(Fila).Cells("col_" & Proceso).Style.BackColor = Color.Salmon
                        Else
                            dgArticulos.Rows(Fila).Cells("col_" & Proceso).Style.BackColor = Color.LightGreen
                        End If
                    End If
                End If
            End If

            dgArticulos.Rows(Fila).Frozen = False

            ' These values carry state into the next row. Cantidad keeps this process's count so
            ' that the next process can subtract from it.
            ArtAnterior = ArtActual
            TallaAnterior = dttalla
            ColorAnterior = ColorActual
            Cantidad = CantidadProceso
            Proceso_Anterior = Proceso

            ' The bar is capped at Maximum, which was set from the row count. DoEvents repaints
            ' the progress panel and lets other events run, which is why Filtrando guards the
            ' button.
            If BarraProgreso.Value < BarraProgreso.Maximum Then BarraProgreso.Value = BarraProgreso.Value + 1
            Application.DoEvents()
            ' Closing the window meanwhile disposes it, so the fill stops there.
            If IsDisposed Then Exit Sub
        Next
        Finally
            Filtrando = False
        End Try

        ' Each totals column takes its width from the matching article column, so the totals sit
        ' under the figures they sum.
        dgTotales.Rows(FilaT).DefaultCellStyle.BackColor = Color.LightGreen
        dgTotales.Columns(cRefT.Index).Width = dgArticulos.Columns(cReferencia.Index).Width
        dgTotales.Columns(cArticuloT.Index).Width = dgArticulos.Columns(cArticulo.Index).Width
        dgTotales.Columns(cTallaT.Index).Width = dgArticulos.Columns(cTalla.Index).Width
        dgTotales.Columns(cColorT.Index).Width = dgArticulos.Columns(cColor.Index).Width
        dgTotales.Columns(cCantPedT.Index).Width = dgArticulos.Columns(cPedidas.Index).Width
        dgTotales.Columns(cCantFinT.Index).Width = dgArticulos.Columns(cFinalizadas.Index).Width
        dgTotales.Columns(cPendFinT.Index).Width = dgArticulos.Columns(cPendientes.Index).Width

        dgTotales.Rows(FilaT).Cells(cArticuloT.Name).Value = "TOTALES "
        ' The three quantity totals are formatted with thousands separators and two decimals,
        ' unlike the per-row cells.
        dgTotales.Rows(FilaT).Cells(cCantPedT.Name).Value = SumaPedidas.ToString("#,##0.00")
        dgTotales.Rows(FilaT).Cells(cCantFinT.Name).Value = SumaFinalizadas.ToString("#,##0.00")
        dgTotales.Rows(FilaT).Cells(cPendFinT.Name).Value = SumaPendientes.ToString("#,##0.00")


        ' The process list is read again so that every process column gets a width and a "done /
        ' pending" total, including processes that had no rows.
        ConsultaSQL("SELECT * FROM ProcesosProduccion ORDER BY Codigo", tProcesos, -1)
        For Each wRowProcesos In tProcesos.Rows

            dgTotales.Columns("col_" & ExtraeCampo(wRowProcesos.Item("Nombre"), "", "dd/MM/yy") & "T").Width = dgArticulos.Columns("col_" & ExtraeCampo(wRowProcesos.Item("Nombre"), "", "dd/MM/yy")).Width

            ' A process that never received a value has Nothing in Value and Tag, and VB converts
            ' Nothing to 0 for a Double. That process then shows "0 / 0" in green.
            TotalProceso = dgTotales.Rows(FilaT).Cells("col_" & ExtraeCampo(wRowProcesos.Item("Nombre"), "", "dd/MM/yy") & "T").Value
            TotalPendientes = dgTotales.Rows(FilaT).Cells("col_" & ExtraeCampo(wRowProcesos.Item("Nombre"), "", "dd/MM/yy") & "T").Tag

            ' The numeric accumulator in Value is replaced by display text. This works only
            ' because the totals row is cleared at the start of each run.
            dgTotales.Rows(FilaT).Cells("col_" & ExtraeCampo(wRowProcesos.Item("Nombre"), "", "dd/MM/yy") & "T").Value = TotalProceso & " / " & TotalPendientes

            If TotalPendientes > 0 Then
                dgTotales.Rows(FilaT).Cells("col_" & ExtraeCampo(wRowProcesos.Item("Nombre"), "", "dd/MM/yy") & "T").Style.BackColor = Color.Salmon
            Else
                dgTotales.Rows(FilaT).Cells("col_" & ExtraeCampo(wRowProcesos.Item("Nombre"), "", "dd/MM/yy") & "T").Style.BackColor = Color.LightGreen
            End If

        Next

        dgTotales.Rows(FilaT).Selected = False

        ' The totals row becomes visible only here, after its text and colors are final. This
        ' point is never reached if the form was disposed during the loop.
        dgTotales.Rows(FilaT).Visible = True

        pProgreso.Visible = False
        dgArticulos.Visible = True
    End Sub

    ''' <summary>
    ''' Adds a process column to both grids once per name. Columns are never removed, so later runs
    ''' reuse them.
    ''' </summary>
    Private Sub ComprobarProceso(ByVal Proceso As String)
        Dim Existe As Boolean
        Dim Column As DataGridViewColumn
        Dim Index As Integer
        ' Existence is checked only in dgArticulos. Both grids gain their columns together below,
        ' so they stay in step.
        For Each Column In dgArticulos.Columns
            If Column.Name = "col_" & Proceso Then
                Existe = True
                Index = Column.Index
            End If
        Next
        If Not Existe Then
            ' The header puts the process name on one line and "Fab./Pte." below it, matching the
            ' "done / pending" cell text. AllCells sizing widens the column to fit its content,
            ' and the totals column copies that width later.
            Index = dgArticulos.Columns.Add("col_" & Proceso, Proceso & vbCrLf & "Fab./Pte.")
            dgArticulos.Columns("col_" & Proceso).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgArticulos.Columns("col_" & Proceso).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            ' The totals column takes a "T" suffix, which Filtrar appends whenever it addresses
            ' this grid.
            Index = dgTotales.Columns.Add("col_" & Proceso & "T", Proceso & vbCrLf & "Fab./Pte.")
            dgTotales.Columns("col_" & Proceso & "T").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape closes the form, the same as the close button.
    ''' </summary>
    Private Sub frmListadoArticulosProduccion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' The control box is removed again on every resize.
    ''' </summary>
    Private Sub frmListadoArticulosProduccion_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' The panel holding the reference and name boxes is shown only while the article filter is
    ''' active.
    ''' </summary>
    Private Sub chArticulo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chArticulo.CheckedChanged
        If chArticulo.Checked = True Then
            pArticulo.Visible = True
        Else
            pArticulo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The dialog is modal and owned by this form. An empty Codigo means nothing was chosen, and
    ''' the filter boxes are left as they were.
    ''' </summary>
    Private Sub btnBuscarArticulo_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim dlgBuscador As New dlgBuscadorArticulos
        Dim dstFactura As New DataSet

        dlgBuscador.Owner = Me
        dlgBuscador.ShowDialog()

        If dlgBuscador.Codigo <> "" Then
            Dim ArticuloFac As New clsDatosArticulo
            ' The article is loaded by exact NArticulo. Its reference and name fill the text boxes
            ' that Filtrar then matches with LIKE.
            ArticuloFac.CargarDatosDesdeColumna(dlgBuscador.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
            txtReferencia.Text = ArticuloFac.Referencia
            txtArticulo.Text = ArticuloFac.Nombre
        End If

    End Sub

    ''' <summary>
    ''' The order-number box is shown only while its checkbox is checked. Filtrar reads the
    ''' checkbox, not the box's visibility.
    ''' </summary>
    Private Sub chCodigo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked = True Then
            txtCodigo.Visible = True
        Else
            txtCodigo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Column visibility is set first, then the status combo is filled so that a selection exists
    ''' before any filter runs.
    ''' </summary>
    Private Sub frmListadoArticulosProduccion_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CargarConfigModulos()
        CargaComboEstado()
    End Sub

    ''' <summary>
    ''' When moduloSinTallaColor is set, the size and color columns are hidden. The data still
    ''' groups by size and color.
    ''' </summary>
    Private Sub CargarConfigModulos()
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The order of these items is the mapping Filtrar uses to turn SelectedIndex into an
    ''' Ordenes.Estado value. Inserting or reordering items changes which state each choice filters.
    ''' </summary>
    Private Sub CargaComboEstado()
        cbEstado.Items.Clear()
        cbEstado.Items.Add(" - Todos - ")
        cbEstado.Items.Add("PENDIENTE Y FABRICANDO")
        cbEstado.Items.Add("PENDIENTE")
        cbEstado.Items.Add("FABRICANDO")
        cbEstado.Items.Add("FINALIZADA")
        cbEstado.SelectedIndex = 0
    End Sub

End Class
