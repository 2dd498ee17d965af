''' <summary>
''' Lets the user combine optional filters and then lists, for each article, colour and size, the
''' total quantity that came in on entry delivery notes and went out on delivery notes, with overall
''' totals, a detail view and a printed report. Each filter check box shows its panel. The search
''' buttons store the chosen record's code in a label's Tag and its reference in the label's Text.
''' Filtrar2 reads those labels to build one SQL query, fills the shared dtStock table bound to the
''' grid, and writes the readable filter summary into Condiciones. Imprimir prints whatever the last
''' Filtrar2 call left in dtStock and Condiciones, so it is empty until a filter has run.
''' </summary>
Public Class frmListadoEntradasSalidas

    ''' <summary>
    ''' Single table instance shared by Filtrar2, the TablaMovimientos grid and Imprimir; it is
    ''' cleared and refilled on every filter run rather than replaced.
    ''' </summary>
    Dim dtStock As New DataTable
    ''' <summary>
    ''' Readable summary of the active filters, one line per filter; Filtrar2 rebuilds it from
    ''' scratch and Imprimir sends it to the report.
    ''' </summary>
    Dim Condiciones As String
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListadoEntradasSalidas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, so the title-bar buttons stay hidden and btnCerrar is the form's
        ' own way to close.
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Unchecking a filter only hides its panel; the chosen values stay in the labels, but Filtrar2
    ''' ignores them because it tests the check box first.
    ''' </summary>
    Private Sub ckCategoria2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoria2.CheckedChanged
        If ckCategoria2.Checked = True Then
            PanelCategoria2.Visible = True
        Else
            PanelCategoria2.Visible = False
        End If
    End Sub

    Private Sub ckFamilia2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamilia2.CheckedChanged
        If ckFamilia2.Checked = True Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
    End Sub

    Private Sub ckMarca2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarca2.CheckedChanged
        If ckMarca2.Checked = True Then
            PanelMarca2.Visible = True
        Else
            PanelMarca2.Visible = False
        End If
    End Sub

    Private Sub ckCalidad2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCalidad2.CheckedChanged
        If ckCalidad2.Checked = True Then
            PanelCalidad2.Visible = True
        Else
            PanelCalidad2.Visible = False
        End If
    End Sub

    Private Sub ckTemporada2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTemporada2.CheckedChanged
        If ckTemporada2.Checked = True Then
            PanelTemporada2.Visible = True
        Else
            PanelTemporada2.Visible = False
        End If
    End Sub

    Private Sub ckArticulo2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckArticulo2.CheckedChanged
        If ckArticulo2.Checked = True Then
            PanelArticulo2.Visible = True
            ' Puts the cursor in the reference box so a reference can be typed as soon as the
            ' panel opens.
            txtRefArticulo2.Focus()
        Else
            PanelArticulo2.Visible = False
        End If
    End Sub

    Private Sub ckFechaSal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaSal.CheckedChanged
        If ckFechaSal.Checked = True Then
            PanelFechaSal.Visible = True
            ' Moves focus to the start date of the exit range; the entry-range handler below does
            ' the same for its own panel.
            dtDesdeSal.Focus()
        Else
            PanelFechaSal.Visible = False
        End If
    End Sub

    Private Sub ckFechaEnt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaEnt.CheckedChanged
        If ckFechaEnt.Checked = True Then
            PanelFechaEnt.Visible = True
            dtDesdeEnt.Focus()
        Else
            PanelFechaEnt.Visible = False
        End If
    End Sub

    Private Sub chMovimientos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chMovimientos.CheckedChanged
    End Sub

    ''' <summary>
    ''' Each search button follows the same pattern: the code goes in the Tag (used in the SQL), the
    ''' reference goes in the Text (used to decide whether the filter applies and printed), and the
    ''' name is shown beside it.
    ''' </summary>
    Private Sub btnBuscarCategoria2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria2.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Categorias
        dlg.ShowDialog()

        ' The labels are replaced only when the dialog returns a numeric code; otherwise the
        ' previous selection stays as it was.
        If IsNumeric(dlg.Codigo) Then
            lbRefCategoria2.Tag = dlg.Codigo
            lbRefCategoria2.Text = dlg.Referencia
            lbCategoria2.Text = dlg.Nombre
        End If
    End Sub

    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Familias
        dlg.ShowDialog()

        If IsNumeric(dlg.Codigo) Then
            lbRefFamilia.Tag = dlg.Codigo
            lbRefFamilia.Text = dlg.Referencia
            lbFamilia.Text = dlg.Nombre
        End If
    End Sub

    Private Sub btnBuscarMarca2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca2.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Marcas
        dlg.ShowDialog()

        If IsNumeric(dlg.Codigo) Then
            lbRefMarca2.Tag = dlg.Codigo
            lbRefMarca2.Text = dlg.Referencia
            lbMarca2.Text = dlg.Nombre
        End If
    End Sub

    Private Sub btnBuscarCalidad2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad2.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Calidades
        dlg.ShowDialog()

        If IsNumeric(dlg.Codigo) Then
            lbRefCalidad2.Tag = dlg.Codigo
            lbRefCalidad2.Text = dlg.Referencia
            lbCalidad2.Text = dlg.Nombre
        End If
    End Sub

    Private Sub btnBuscarTemporada2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada2.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        dlg.ShowDialog()

        If IsNumeric(dlg.Codigo) Then
            lbRefTemporada2.Tag = dlg.Codigo
            lbRefTemporada2.Text = dlg.Referencia
            lbTemporada2.Text = dlg.Nombre
        End If
    End Sub

    Private Sub btnBuscarArticulo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo2.Click
        Dim dialogo As New dlgBuscadorArticulos
        Dim dsArticulos As New DataSet
        dialogo.Owner = Me

        dialogo.ShowDialog()

        ' After the dialog confirms, the article is re-read by its reference so that the Tag and
        ' the shown name come from the Articulos table.
        If dialogo.OK = True Then
            txtRefArticulo2.Text = dialogo.Referencia
            txtRefArticulo2.Tag = dialogo.Codigo
            Call CargarDatosArticulo2()
        End If

    End Sub

    ''' <summary>
    ''' Looks up the article whose reference exactly matches the text box, with single quotes
    ''' doubled so the text stays inside the SQL literal. Only the first matching row is used. When
    ''' the box is empty or nothing matches, the name and Tag are cleared but the typed reference is
    ''' left in place.
    ''' </summary>
    Private Sub CargarDatosArticulo2()
        Dim ds As New DataSet
        If Me.txtRefArticulo2.Text <> "" Then
            ModuloComun.ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo2.Text, "'", "''") & "'", ds)

            If ds.Tables(0).Rows.Count > 0 Then
                txtRefArticulo2.Tag = ExtraeCampo(ds.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")
                txtRefArticulo2.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                lbNomArticulo2.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Else
                lbNomArticulo2.Text = ""
                txtRefArticulo2.Tag = ""
            End If
        Else
            lbNomArticulo2.Text = ""
            txtRefArticulo2.Tag = ""
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call Filtrar2()
    End Sub

    ''' <summary>
    ''' Builds the two-part query from the checked filters and loads the result into dtStock. Each
    ''' optional clause starts with AND so it can follow the fixed WHERE 1=1 or HAVING 1=1. Article
    ''' filters go into both halves of the query, but each date range applies only to its own half.
    ''' </summary>
    Private Sub Filtrar2()
        Dim strSql As String


        Dim dsConsulta As New DataTable
        Dim clausulaWhere As String = ""
        Dim clausulaHaving As String = ""
        Dim fechaHasta As String = ""
        Dim fechaDesde As String = ""
        Dim fechaIncluida As String = ""
        Condiciones = ""
        Dim ConsiderarEntradasSalidasIniciales As String = ""


        'Filtro por Article
        If ckArticulo2.Checked = True Then
            ' A line is added to Condiciones whenever the box is checked, even with no reference
            ' typed; in that case the line is blank.
            Condiciones = Condiciones & IIf(txtRefArticulo2.Text <> "", "Artículo: " & txtRefArticulo2.Text & " - " & lbNomArticulo2.Text, "") & vbCrLf
            ' The filter uses the box's Text with LIKE, so a reference typed without a lookup
            ' still applies, and % or _ in it match as wildcards.
            clausulaWhere = clausulaWhere & IIf(txtRefArticulo2.Text <> "", " AND Articulos.Referencia like '" & Replace(txtRefArticulo2.Text, "'", "''") & "'", "")
        End If

        'Filtro por fecha salidas
        If ckFechaSal.Checked = True Then
            Condiciones = Condiciones & " Salidas realizadas entre : '" & dtDesdeSal.Value.ToString("dd/MM/yyyy") & "' y '" & dtHastaSal.Value.ToString("dd/MM/yyyy") & "'" & vbCrLf
            ' fechaDesde holds the exit range and goes only into the exit half, on Albaranes. The
            ' end date gets 23:59:59 so the whole last day counts: a range ending on day D takes
            ' notes up to D 23:59:59. Because Albaranes is left-joined, a colour and size with no
            ' note in the range drops out of that half.
            fechaDesde = (" AND Albaranes.Fecha BETWEEN '" & Format(dtDesdeSal.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaSal.Value, "dd/MM/yyyy") & " 23:59:59' ")
        End If

        'Filtro por fecha entradas
        If ckFechaEnt.Checked = True Then
            Condiciones = Condiciones & " Entradas realizadas entre : '" & dtDesdeEnt.Value.ToString("dd/MM/yyyy") & "' y '" & dtHastaEnt.Value.ToString("dd/MM/yyyy") & "'" & vbCrLf
            ' fechaHasta holds the entry range and goes only into the entry half, on
            ' AlbaranesEntrada, with the same end-of-day rule as the exit range.
            fechaHasta = (" AND AlbaranesEntrada.Fecha BETWEEN '" & Format(dtDesdeEnt.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaEnt.Value, "dd/MM/yyyy") & " 23:59:59' ")
        End If

        'Filtro por Categoria
        If ckCategoria2.Checked = True Then
            Condiciones = Condiciones & IIf(lbRefCategoria2.Text <> "", "Categoria: " & lbRefCategoria2.Text & " - " & lbCategoria2.Text, "") & vbCrLf
            ' The Text decides whether a category was chosen; the Tag holds the code compared with
            ' Articulos.NCategoria as a quoted value.
            clausulaWhere = clausulaWhere & IIf(lbRefCategoria2.Text <> "", " AND Articulos.NCategoria='" & CStr(lbRefCategoria2.Tag) & "'", "")
        End If

        'Filtro por Familia
        If ckFamilia2.Checked = True Then
            Condiciones = Condiciones & IIf(lbRefFamilia.Text <> "", "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, "") & vbCrLf
            clausulaWhere = clausulaWhere & IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & CStr(lbRefFamilia.Tag) & "'", "")

            ' The subfamily is tested only inside the family block, so checking the subfamily box
            ' alone has no effect on the query.
            If ckSubfamilia.Checked = True Then
                Condiciones = Condiciones & IIf(lbRefSubfamilia.Text <> "", "Subfamilia: " & lbRefSubfamilia.Text & " - " & lbSubfamilia.Text, "") & vbCrLf
                clausulaWhere = clausulaWhere & IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubfamilia='" & CStr(lbRefSubfamilia.Tag) & "'", "")

            End If
        End If

        'Filtro por Marca
        If ckMarca2.Checked = True Then
            Condiciones = Condiciones & IIf(lbRefMarca2.Text <> "", "Marca: " & lbRefMarca2.Text & " - " & lbMarca2.Text, "") & vbCrLf
            clausulaWhere = clausulaWhere & IIf(lbRefMarca2.Text <> "", " AND Articulos.NMarca='" & CStr(lbRefMarca2.Tag) & "'", "")
        End If

        'Filtro por Calidad
        If ckCalidad2.Checked = True Then
            Condiciones = Condiciones & IIf(lbRefCalidad2.Text <> "", "Calidad: " & lbRefCalidad2.Text & " - " & lbCalidad2.Text, "") & vbCrLf
            clausulaWhere = clausulaWhere & IIf(lbRefCalidad2.Text <> "", " AND Articulos.NCalidad='" & CStr(lbRefCalidad2.Tag) & "'", "")
        End If

        'Filtro por Temporada
        If ckTemporada2.Checked = True Then
            Condiciones = Condiciones & IIf(lbRefTemporada2.Text <> "", "Temporada: " & lbRefTemporada2.Text & " - " & lbTemporada2.Text, "") & vbCrLf
            clausulaWhere = clausulaWhere & IIf(lbRefTemporada2.Text <> "", " AND Articulos.NTemporada='" & CStr(lbRefTemporada2.Tag) & "'", "")

        End If

        'Filtro para mostrar solo Articulos con movimientos
        If chMovimientos.Checked = True Then
            ' No line break is added here because this is the last line appended to Condiciones.
            Condiciones = Condiciones & "Sólo articulos con movimientos."
            ' Keeps only groups where some quantity moved. A colour and size with no lines in
            ' either half sums to 0 on both sides and is dropped, and so is one whose quantities
            ' cancel out to zero.
            clausulaHaving = " AND (Sum(T1.CantidadEntrada)<>0 OR Sum(T1.CantidadSalida)<>0 )"
        End If

        ' Entries and exits are read in two halves joined by UNION ALL. Each half supplies a
        ' constant 0 for the other half's quantity, and the rows are then summed per article,
        ' colour, size and default measure. Only one default measure is taken per colour and
        ' size, so each colour and size shows on a single line.
        strSql = " Select T1.NArticulo ,T1.Referencia,T1.Nombre,T1.Color,T1.Talla," & _
                "Sum(T1.CantidadEntrada) as CantidadEntrada,Sum(T1.CantidadSalida) as CantidadSalida " & _
                "FROM " & _
                " (SELECT Articulos.NArticulo, Articulos.Referencia, Articulos.Nombre, StockArticulos.Color, StockArticulos.Talla, " & _
                "0 AS CantidadSalida, DetalleAlbaranEntrada.Cantidad*DetalleAlbaranEntrada.CantidadMedida AS CantidadEntrada, " & _
                "MedidasArticulosPorDefecto.NMedidaArticulo as Medida  " & _
                "FROM " & _
                " (SELECT NArticulo, Talla, Color FROM  StockArticulos GROUP BY NArticulo, Talla, Color)  AS StockArticulos " & _
                "INNER JOIN Articulos ON articulos.NArticulo=StockArticulos.NArticulo  " & _
                "LEFT OUTER JOIN Temporadas ON Articulos.NTemporada = Temporadas.NTemporada  " & _
                "LEFT OUTER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia  " & _
                "LEFT OUTER JOIN (SELECT NArticulo, Talla, Color, MIN(NMedidaArticulo) AS NMedidaArticulo FROM MedidasArticulosPorDefecto GROUP BY NArticulo, Talla, Color) AS MedidasArticulosPorDefecto ON StockArticulos.NArticulo = MedidasArticulosPorDefecto.NArticulo AND StockArticulos.Talla = MedidasArticulosPorDefecto.Talla AND StockArticulos.Color = MedidasArticulosPorDefecto.Color " & _
                "LEFT OUTER JOIN  DetalleAlbaranEntrada ON DetalleAlbaranEntrada.NArticulo = StockArticulos.NArticulo AND DetalleAlbaranEntrada.Talla = StockArticulos.Talla AND  DetalleAlbaranEntrada.Color = StockArticulos.Color " & _
                "LEFT OUTER JOIN AlbaranesEntrada ON AlbaranesEntrada.NAlbaran = DetalleAlbaranEntrada.NAlbaran " & _
                "Where 1=1 " & clausulaWhere & fechaHasta & " " & _
                "UNION ALL " & _
                " SELECT Articulos.NArticulo, Articulos.Referencia, Articulos.Nombre, StockArticulos.Color, StockArticulos.Talla, DetalleAlbaran.Cantidad*DetalleAlbaran.CantidadMedida AS CantidadSalida , " & _
                "0 AS CantidadEntrada, MedidasArticulosPorDefecto.NMedidaArticulo as Medida  " & _
                "FROM " & _
                " (SELECT NArticulo, Talla, Color FROM  StockArticulos GROUP BY NArticulo, Talla, Color) AS StockArticulos " & _
                "INNER JOIN Articulos ON articulos.NArticulo=StockArticulos.NArticulo  " & _
                "LEFT OUTER JOIN Temporadas ON Articulos.NTemporada = Temporadas.NTemporada  " & _
                "LEFT OUTER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia  " & _
                "LEFT OUTER JOIN (SELECT NArticulo, Talla, Color, MIN(NMedidaArticulo) AS NMedidaArticulo FROM MedidasArticulosPorDefecto GROUP BY NArticulo, Talla, Color) AS MedidasArticulosPorDefecto ON StockArticulos.NArticulo = MedidasArticulosPorDefecto.NArticulo AND StockArticulos.Talla = MedidasArticulosPorDefecto.Talla AND StockArticulos.Color = MedidasArticulosPorDefecto.Color " & _
                "LEFT OUTER JOIN  DetalleAlbaran ON DetalleAlbaran.NArticulo = StockArticulos.NArticulo AND DetalleAlbaran.Talla = StockArticulos.Talla AND  DetalleAlbaran.Color = StockArticulos.Color " & _
                "LEFT OUTER JOIN Albaranes ON Albaranes.NAlbaran = DetalleAlbaran.NAlbaran " & _
                "WHERE 1=1 " & clausulaWhere & fechaDesde & ") AS T1  " & _
                "GROUP BY T1.Color,T1.Talla, T1.Medida,T1.Referencia,T1.NArticulo ,T1.Nombre  HAVING 1=1" & clausulaHaving & _
                "  order by T1.NArticulo,T1.Color,T1.Talla"


        Dim c1 As Object = 0
        Dim t1 As Double = 0.0
        ' Clearing rows keeps the same table and its columns, so the grid stays bound to the
        ' object it already had.
        dtStock.Rows.Clear()

        ModuloComun.ConsultaSQL(strSql, dtStock, -1)
        Me.TablaMovimientos.DataSource = dtStock

        ' Compute sums the column over every row in the table. The result goes through ExtraeCampo
        ' with 0 as its second argument and is then shown with two decimals, so 12.5 shows as
        ' 12.50.
        lbTotalSal.Text = Format(ExtraeCampo(dtStock.Compute("sum(CantidadSalida)", ""), 0, "dd/MM/yy"), "0.00")
        lbTotalEnt.Text = Format(ExtraeCampo(dtStock.Compute("sum(CantidadEntrada)", ""), 0, "dd/MM/yy"), "0.00")

    End Sub

    ''' <summary>
    ''' Copies each row of dtStock's default view, in the order the grid shows, into the report
    ''' dataset's ListadoArticulos table. Only the identifier, reference, name, size, colour and the
    ''' two quantities are filled; the other columns get fixed zeros or empty strings. A single
    ''' Condiciones2 row carries the filter summary. When moduloSinTallaColor is set, the layout
    ''' without size and colour is used. Dialog and report are disposed once the preview closes.
    ''' </summary>
    Private Sub Imprimir()
        Dim dlg As dlgImprimir
        Dim rpt As Object
        Dim dsImp As New DataSetImp
        Dim rowView As DataRowView
        For Each rowView In dtStock.DefaultView
            dsImp.ListadoArticulos.AddListadoArticulosRow(ExtraeCampo(rowView("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(rowView("Referencia"), "", "dd/MM/yy"), ExtraeCampo(rowView("Nombre"), "", "dd/MM/yy"), ExtraeCampo(rowView("Talla"), "", "dd/MM/yy"), ExtraeCampo(rowView("Color"), "", "dd/MM/yy"), "", "", 0.0, 0.0, 0.0, 0.0, ExtraeCampo(rowView("CantidadEntrada"), "", "dd/MM/yy"), ExtraeCampo(rowView("CantidadSalida"), "", "dd/MM/yy"), 0D, 0D, 0.0, "", "")
        Next
        dsImp.Condiciones2.AddCondiciones2Row(Condiciones, "", "", "", "", "", "")

        If moduloSinTallaColor Then
            rpt = New rptListadoEntradasSalidasSinTallaColor
        Else
            rpt = New rptListadoEntradasSalidas
        End If

        dlg = New dlgImprimir()
        ' The data source is set before the report is attached to the viewer so the refresh shows
        ' the rows just loaded.
        rpt.SetDataSource(dsImp)
        dlg.Impresora.ReportSource = rpt
        dlg.Impresora.Refresh()

        dlg.ShowDialog()
        dlg.Dispose()
        rpt.Dispose()


    End Sub


    Private Sub VerDetalleDeEntradasYSalidasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerDetalleDeEntradasYSalidasToolStripMenuItem.Click
        ' Only the first selected row is used. Its cells are read by the grid columns' names, so
        ' renaming those columns changes which values are passed.
        If TablaMovimientos.SelectedRows.Count > 0 Then

            Dim dlg As New dlgEntradasSalidas

            dlg.NArticulo = TablaMovimientos.SelectedRows(0).Cells(cNArticulo2.Name).Value
            dlg.Articulo = TablaMovimientos.SelectedRows(0).Cells(cArticulo2.Name).Value
            dlg.Talla = TablaMovimientos.SelectedRows(0).Cells(cTalla2.Name).Value
            dlg.Color = TablaMovimientos.SelectedRows(0).Cells(cColor2.Name).Value
            ' The dialog gets the article identifier, the value from the article column, the size
            ' and the colour of that grid line.
            dlg.ShowDialog()

        End If

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Call Imprimir()
    End Sub

    Private Sub ckSubfamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSubfamilia.CheckedChanged
        ' As with the other filters, hiding the panel keeps the chosen subfamily; Filtrar2 reads
        ' it only while both the family and subfamily boxes are checked.
        If ckSubfamilia.Checked = True Then
            PanelSubfamilia.Visible = True
        Else
            PanelSubfamilia.Visible = False
        End If
    End Sub

    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        ' CStr turns a Tag that was never set into an empty string, so choosing a subfamily always
        ' requires a family picked first.
        If CStr(lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
        Else
            Dim dlg As New dlgBuscador
            dlg.Owner = Me
            ' The chosen family's code is passed to the dialog as NFamilia before it opens.
            dlg.NFamilia = lbRefFamilia.Tag
            dlg.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
            dlg.ShowDialog()

            If IsNumeric(dlg.Codigo) Then
                lbRefSubfamilia.Tag = dlg.Codigo
                lbRefSubfamilia.Text = dlg.Referencia
                lbSubfamilia.Text = dlg.Nombre
            End If
        End If
    End Sub

    Private Sub TablaMovimientos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaMovimientos.CellContentClick

    End Sub

    Private Sub frmListadoEntradasSalidas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
