' Lists non-discontinued articles, split by size and colour, so a royalty type and value can be
' set for each one, saved and printed. Filter checkboxes show their panels, and the search dialogs
' store a code in each label's Tag and a reference in its Text. btnFiltrar turns those into WHERE
' fragments and reloads dtRoyalties into TablaRoyalties, with cargandoTabla raised so
' CellValueChanged skips the reload. Grid edits stay in dtRoyalties until Guardar writes the
' changed rows to RoyaltiesArticulos. The per-type values in ValoresRoyaltiesArticulos (columns
' ValorTipo0 to ValorTipo3) are written as soon as a value is edited or assigned, and read back
' when a row's type changes.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class frmRoyaltiesArticulos
    ''' <summary>
    ''' Filled once in Load. It is the combo source for cTipo, is handed to the assignment dialog,
    ''' and is searched by NTipo when printing to turn type codes into names.
    ''' </summary>
    Dim dtTiposRoyalties As New DataTable
    ''' <summary>
    ''' Holds the last text editor shown for cValor, so that CellEndEdit can detach the TextChanged
    ''' handler. The grid reuses its editing control, so a handler left attached would run again on
    ''' later edits.
    ''' </summary>
    Dim EditingControlTexto As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Is True only while btnFiltrar rebinds the grid, so CellValueChanged ignores values set by
    ''' data binding.
    ''' </summary>
    Dim cargandoTabla As Boolean
    ''' <summary>
    ''' Only shows the panel; btnFiltrar checks the checkbox itself, not the panel, when it adds the
    ''' date condition.
    ''' </summary>
    Private Sub ckFechaCreacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaCreacion.CheckedChanged
        If ckFechaCreacion.Checked Then
            PanelFecha.Visible = True
            dtDesde.Focus()
        Else
            PanelFecha.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' On Enter, an empty box opens the article search and a filled box looks up the typed
    ''' reference directly.
    ''' </summary>
    Private Sub txtRefArticulo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtRefArticulo.Text = "" Then
                Dim BuscadorPac As New dlgBuscadorArticulos
                BuscadorPac.Owner = Me
                BuscadorPac.ShowDialog()
                If BuscadorPac.OK Then
                    txtRefArticulo.Text = BuscadorPac.Referencia
                    txtRefArticulo.Tag = BuscadorPac.Codigo
                    CargarDatosArticulo()
                End If
            Else
                CargarDatosArticulo()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clearing the text also clears Tag, so an old article code does not stay behind an empty box.
    ''' </summary>
    Private Sub txtRefArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged
        FormatoTextBox(sender, 56)
        If txtRefArticulo.Text = "" Then
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Looks up an exact reference. On a match, Tag gets NArticulo and the text is replaced by the
    ''' stored reference. On a miss or an empty box, the name and Tag are cleared, but the typed
    ''' text stays.
    ''' </summary>
    Private Sub CargarDatosArticulo()
        Dim rs As New DataSet
        If txtRefArticulo.Text <> "" Then
            ' Single quotes are doubled so a reference such as O'B becomes 'O''B' inside the
            ' literal.
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                txtRefArticulo.Tag = ExtraeCampo(rs.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")
                txtRefArticulo.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                lbNomArticulo.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Else
                lbNomArticulo.Text = ""
                txtRefArticulo.Tag = ""
            End If
        Else
            lbNomArticulo.Text = ""
            txtRefArticulo.Tag = ""
        End If
    End Sub
    ''' <summary>
    ''' Same flow as pressing Enter on an empty reference box: the dialog's reference and code are
    ''' loaded, then checked against Articulos.
    ''' </summary>
    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim BuscadorPac As New dlgBuscadorArticulos
        Dim rs As New DataSet

        BuscadorPac.Owner = Me
        BuscadorPac.ShowDialog()

        If BuscadorPac.OK = True Then
            txtRefArticulo.Text = BuscadorPac.Referencia
            txtRefArticulo.Tag = BuscadorPac.Codigo
            CargarDatosArticulo()
        End If
    End Sub
    Private Sub ckArticulo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckArticulo.CheckedChanged
        If ckArticulo.Checked Then
            PanelArticulo.Visible = True
            txtRefArticulo.Focus()
        Else
            PanelArticulo.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Pending grid edits are offered for saving first, because the reload below replaces
    ''' dtRoyalties and any unsaved change is lost.
    ''' </summary>
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Dim Where As String = "", SQL As String

        ComprobarModificaciones()

        ' Filters on the typed text with LIKE, not on the Tag code, so a reference with no match
        ' still filters, and % in the text acts as a pattern (AB% matches AB1, AB22).
        If ckArticulo.Checked Then Where &= IIf(txtRefArticulo.Text <> "", " AND Articulos.Referencia like '" & Replace(txtRefArticulo.Text, "'", "''") & "'", "")
        ' The end date gets 23:59:59 so the whole last day is included: 01/03/2024 to 05/03/2024
        ' gives BETWEEN '01/03/2024' AND '05/03/2024 23:59:59'.
        If ckFechaCreacion.Checked Then Where += " AND Articulos.FechaCreacion BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        ' Each lookup filter is added only when its box is checked and a reference was chosen; the
        ' code compared is the one the search dialog stored in Tag.
        If ckCategoria.Checked Then Where &= IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & lbRefCategoria.Tag & "'", "")
        If ckFamilia.Checked Then Where &= IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & lbRefFamilia.Tag & "'", "")
        If ckMarca.Checked Then Where &= IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & lbRefMarca.Tag & "'", "")
        If ckCalidad.Checked Then Where &= IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & lbRefCalidad.Tag & "'", "")
        If ckTemporada.Checked Then Where &= IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & lbRefTemporada.Tag & "'", "")

        ' The grid is unbound and the flag is raised before the new table is bound, so binding
        ' does not trigger the Tipo handler's database reads.
        TablaRoyalties.DataSource = Nothing
        dtRoyalties = New DataTable
        cargandoTabla = True

        ' One row per distinct article, size and colour found in StockArticulos. When
        ' PreciosUnicos is set, size and colour become '' and DISTINCT merges all variants into
        ' one row: sizes S and M in red give a single row with empty size and colour. The LEFT
        ' JOIN keeps articles with no royalty row, and leaves their Tipo and Valor null.
        SQL = "SELECT DISTINCT Articulos.NArticulo,Articulos.Referencia,Articulos.Nombre,CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN T1.Talla ELSE '' END AS Talla, CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN T1.Color ELSE '' END AS Color, RoyaltiesArticulos.Tipo as Tipo, RoyaltiesArticulos.Valor as Valor " & _
              "FROM Articulos INNER JOIN (SELECT NArticulo,Talla,Color,CodBarras,CodBarras2 FROM StockArticulos GROUP BY NArticulo,Talla,Color,CodBarras,CodBarras2) as T1 " & _
              "ON Articulos.NArticulo = T1.NArticulo " & _
              "LEFT OUTER JOIN RoyaltiesArticulos ON T1.NArticulo=RoyaltiesArticulos.NArticulo AND CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN T1.Talla ELSE '' END=RoyaltiesArticulos.Talla AND CASE WHEN ISNULL(Articulos.PreciosUnicos,'0')='0' THEN T1.Color ELSE '' END=RoyaltiesArticulos.Color " & _
              "WHERE ISNULL(Articulos.Descatalogado,'0')='0' " & Where & " ORDER BY Articulos.Referencia"

        ConsultaSQL(SQL, dtRoyalties, -1)

        ' Binding happens before the flag is lowered, so only edits the user makes afterwards
        ' reach CellValueChanged.
        TablaRoyalties.DataSource = dtRoyalties
        cargandoTabla = False

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Answering No lets the close continue, and the unsaved edits are dropped.
    ''' </summary>
    Private Sub frmRoyaltiesArticulos_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ComprobarModificaciones()
    End Sub

    ''' <summary>
    ''' Every resize sets ControlBox to False, so the title-bar buttons stay hidden.
    ''' </summary>
    Private Sub frmRoyaltiesArticulos_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub
    Private Sub ckCategoria_CheckedChanged(sender As Object, e As EventArgs) Handles ckCategoria.CheckedChanged
        If ckCategoria.Checked = True Then
            PanelCategoria.Visible = True
        Else
            PanelCategoria.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' A non-numeric Codigo leaves the previous category choice unchanged. Tag keeps the code used
    ''' in the SQL, and Text keeps the reference that btnFiltrar checks for emptiness.
    ''' </summary>
    Private Sub btnBuscarCategoria_Click(sender As Object, e As EventArgs) Handles btnBuscarCategoria.Click
        Dim BuscadorCat As New dlgBuscador

        BuscadorCat.Owner = Me
        BuscadorCat.TipoBuscador = dlgBuscador.Buscadores.Categorias
        BuscadorCat.ShowDialog()

        If IsNumeric(BuscadorCat.Codigo) Then
            lbRefCategoria.Tag = BuscadorCat.Codigo
            lbRefCategoria.Text = BuscadorCat.Referencia
            lbCategoria.Text = BuscadorCat.Nombre
        End If
    End Sub
    Private Sub ckFamilia_CheckedChanged(sender As Object, e As EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked = True Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the category search, for families.
    ''' </summary>
    Private Sub btnBuscarFamila_Click(sender As Object, e As EventArgs) Handles btnBuscarFamila.Click
        Dim BuscadorCat As New dlgBuscador

        BuscadorCat.Owner = Me
        BuscadorCat.TipoBuscador = dlgBuscador.Buscadores.Familias
        BuscadorCat.ShowDialog()

        If IsNumeric(BuscadorCat.Codigo) Then
            lbRefFamilia.Tag = BuscadorCat.Codigo
            lbRefFamilia.Text = BuscadorCat.Referencia
            lbFamilia.Text = BuscadorCat.Nombre
        End If
    End Sub
    Private Sub ckMarca_CheckedChanged(sender As Object, e As EventArgs) Handles ckMarca.CheckedChanged
        If ckMarca.Checked = True Then
            PanelMarca.Visible = True
        Else
            PanelMarca.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the category search, for brands.
    ''' </summary>
    Private Sub btnBuscarMarca_Click(sender As Object, e As EventArgs) Handles btnBuscarMarca.Click
        Dim BuscadorCat As New dlgBuscador

        BuscadorCat.Owner = Me
        BuscadorCat.TipoBuscador = dlgBuscador.Buscadores.Marcas
        BuscadorCat.ShowDialog()

        If IsNumeric(BuscadorCat.Codigo) Then
            lbRefMarca.Tag = BuscadorCat.Codigo
            lbRefMarca.Text = BuscadorCat.Referencia
            lbMarca.Text = BuscadorCat.Nombre
        End If
    End Sub
    Private Sub ckCalidad_CheckedChanged(sender As Object, e As EventArgs) Handles ckCalidad.CheckedChanged
        If ckCalidad.Checked = True Then
            PanelCalidad.Visible = True
        Else
            PanelCalidad.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the category search, for qualities.
    ''' </summary>
    Private Sub btnBuscarCalidad_Click(sender As Object, e As EventArgs) Handles btnBuscarCalidad.Click
        Dim BuscadorCat As New dlgBuscador

        BuscadorCat.Owner = Me
        BuscadorCat.TipoBuscador = dlgBuscador.Buscadores.Calidades
        BuscadorCat.ShowDialog()

        If IsNumeric(BuscadorCat.Codigo) Then
            lbRefCalidad.Tag = BuscadorCat.Codigo
            lbRefCalidad.Text = BuscadorCat.Referencia
            lbCalidad.Text = BuscadorCat.Nombre
        End If
    End Sub
    Private Sub ckTemporada_CheckedChanged(sender As Object, e As EventArgs) Handles ckTemporada.CheckedChanged
        If ckTemporada.Checked = True Then
            PanelTemporada.Visible = True
        Else
            PanelTemporada.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the category search, for seasons.
    ''' </summary>
    Private Sub btnBuscarTemporada_Click(sender As Object, e As EventArgs) Handles btnBuscarTemporada.Click
        Dim BuscadorCat As New dlgBuscador

        BuscadorCat.Owner = Me
        BuscadorCat.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        BuscadorCat.ShowDialog()

        If IsNumeric(BuscadorCat.Codigo) Then
            lbRefTemporada.Tag = BuscadorCat.Codigo
            lbRefTemporada.Text = BuscadorCat.Referencia
            lbTemporada.Text = BuscadorCat.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Columns are not generated automatically, so only the designer columns appear, and each one
    ''' is bound by its DataPropertyName.
    ''' </summary>
    Private Sub frmRoyaltiesArticulos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Size and colour columns are hidden when moduloSinTallaColor is True; the query still
        ' returns them.
        If moduloSinTallaColor = True Then
            cTalla.Visible = False
            cColor.Visible = False
        End If

        TablaRoyalties.AutoGenerateColumns = False
        dtTiposRoyalties = clsDatosArticulo.CargarTablaTiposRoyaltiesArticulos
        cNArticulo.DataPropertyName = "NArticulo"
        cReferencia.DataPropertyName = "Referencia"
        cArticulo.DataPropertyName = "Nombre"
        cColor.DataPropertyName = "Color"
        cTalla.DataPropertyName = "Talla"
        ' The Tipo field of dtRoyalties holds an NTipo code; the combo shows the matching Tipo
        ' text from dtTiposRoyalties.
        cTipo.DisplayMember = "Tipo"
        cTipo.ValueMember = "NTipo"
        cTipo.DataPropertyName = "Tipo"
        ' Rows left with a null Tipo by the LEFT JOIN show this text. The print routine uses the
        ' same text as its fallback type name.
        cTipo.DefaultCellStyle.NullValue = "Valor Fijo Venta"
        cTipo.DataSource = dtTiposRoyalties
        cValor.DataPropertyName = "Valor"
    End Sub

    ''' <summary>
    ''' With VB's late-bound comparison, Nothing equals an empty string or a numeric zero. An empty
    ''' cell, or a Valor of 0, is therefore stored as DBNull.
    ''' </summary>
    Private Sub dtRoyalties_ColumnChanging(sender As Object, e As System.Data.DataColumnChangeEventArgs) Handles dtRoyalties.ColumnChanging
        If IsDBNull(e.ProposedValue) = False Then
            If e.ProposedValue = Nothing Then
                e.ProposedValue = DBNull.Value
            End If
        End If
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    ''' <summary>
    ''' Applies one type to every row loaded in dtRoyalties, not only the selected rows. The rows
    ''' are only marked as changed; Guardar still has to write them to RoyaltiesArticulos.
    ''' </summary>
    Private Sub btnAsignarTipoValor_Click(sender As Object, e As EventArgs) Handles btnAsignarTipoValor.Click
        Dim dlgAsignarValores As New dlgAsignarValoresRoyalties
        Dim TipoValor As String

        dlgAsignarValores.Owner = Me
        dlgAsignarValores.dtTiposRoyalties = dtTiposRoyalties
        If dlgAsignarValores.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Fixed-value mode: each row gets the typed value, and the same value is stored at
            ' once in ValoresRoyaltiesArticulos under the column for the chosen type.
            If dlgAsignarValores.rbValorFijo.Checked = True Then
                For Each dr As DataRow In dtRoyalties.Rows
                    dr.Item("Tipo") = dlgAsignarValores.cbTipo.SelectedValue
                    dr.Item("Valor") = CDec(dlgAsignarValores.txtValor.Text)
                    ' The combo position picks the column: index 2 writes ValorTipo2. This assumes
                    ' the combo lists types in that order.
                    Select Case dlgAsignarValores.cbTipo.SelectedIndex
                        Case 0
                            TipoValor = "ValorTipo0"
                        Case 1
                            TipoValor = "ValorTipo1"
                        Case 2
                            TipoValor = "ValorTipo2"
                        Case 3
                            TipoValor = "ValorTipo3"
                    End Select

                    Dim dt As New DataTable
                    ' Checks whether a per-type row exists for this article, size and colour, to
                    ' choose between UPDATE and INSERT.
                    ConsultaSQL("Select * from ValoresRoyaltiesArticulos Where NArticulo='" & TextoSQL(dr.Item("NArticulo")) & "' and Talla='" & TextoSQL(dr.Item("Talla")) & "' and Color='" & TextoSQL(dr.Item("Color")) & "'", dt, -1)
                    If dt.Rows.Count > 0 Then
                        ' Str always writes a period as the decimal separator. 12,5 typed under a
                        ' comma culture is read by CDec as 12.5, and Str gives " 12.5".
                        EjecutaSQL("Update ValoresRoyaltiesArticulos Set " & TipoValor & "='" & Str(CDec(dlgAsignarValores.txtValor.Text)) & "' " & " Where NArticulo='" & TextoSQL(dr.Item("NArticulo")) & "' and Talla='" & TextoSQL(dr.Item("Talla")) & "' and Color='" & TextoSQL(dr.Item("Color")) & "'", True, Nothing, Nothing)
                    Else
                        EjecutaSQL("Insert into ValoresRoyaltiesArticulos (NArticulo,Talla,Color," & TipoValor & ") values (" & "'" & TextoSQL(dr.Item("NArticulo")) & "','" & TextoSQL(dr.Item("Talla")) & "','" & TextoSQL(dr.Item("Color")) & "','" & Str(CDec(dlgAsignarValores.txtValor.Text)) & "')", True, Nothing, Nothing)
                    End If
                Next
            Else
                ' Stored-value mode: every row gets the chosen type and the value already saved
                ' for that type, or 0 when nothing is stored for its key.
                Dim dtValoresRoyalties As New DataTable
                Select Case dlgAsignarValores.cbTipo.SelectedIndex
                    Case 0
                        TipoValor = "ValorTipo0"
                    Case 1
                        TipoValor = "ValorTipo1"
                    Case 2
                        TipoValor = "ValorTipo2"
                    Case 3
                        TipoValor = "ValorTipo3"
                End Select

                ' The whole per-type table is read once, then filtered in memory for each row, so
                ' there is no query per row.
                ConsultaSQL("Select * from ValoresRoyaltiesArticulos order By NArticulo,Talla,Color", dtValoresRoyalties, -1)
                For Each dr As DataRow In dtRoyalties.Rows
                    dr.Item("Tipo") = dlgAsignarValores.cbTipo.SelectedValue
                    Dim dv As New DataView(dtValoresRoyalties, "NArticulo='" & TextoSQL(dr.Item("NArticulo")) & "' and Talla='" & TextoSQL(dr.Item("Talla")) & "' and Color='" & TextoSQL(dr.Item("Color")) & "'", "", DataViewRowState.CurrentRows)
                    If dv.ToTable.Rows.Count > 0 Then
                        dr.Item("Valor") = CDec(ExtraeCampo(dv.ToTable.Rows(0).Item(TipoValor), 0, "dd/MM/yy"))
                    Else
                        dr.Item("Valor") = 0
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' EndEdit commits an open cell first, so RejectChanges also reverts it. Rows return to their
    ''' state at the last load or save. Writes already made to ValoresRoyaltiesArticulos stay.
    ''' </summary>
    Private Sub btnDeshacer_Click(sender As Object, e As EventArgs) Handles btnDeshacer.Click
        TablaRoyalties.EndEdit()
        dtRoyalties.RejectChanges()
    End Sub

    ''' <summary>
    ''' Builds a filter summary and one report row for each grid row, then shows the report in the
    ''' print dialog.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Dim ds As New DataSetImp, DatosFiltro As String = ""
        Dim Impr As dlgImprimir, rpt
        Dim dv As DataView, dvTipos As DataView, drv As DataRowView, NombreTipo As String

        ' Each checked filter adds a line break, even when no reference was chosen and its text is
        ' empty.
        If ckArticulo.Checked Then DatosFiltro &= IIf(txtRefArticulo.Text <> "", "Artículo: " & txtRefArticulo.Text & " - " & lbNomArticulo.Text, "") & vbCrLf
        If ckFechaCreacion.Checked Then DatosFiltro += " Creados Entre las Fechas: '" & dtDesde.Value.ToString("dd/MM/yyyy") & "' y '" & dtHasta.Value.ToString("dd/MM/yyyy") & "'" & vbCrLf
        If ckCategoria.Checked Then DatosFiltro &= IIf(lbRefCategoria.Text <> "", "Categoria: " & lbRefCategoria.Text & " - " & lbCategoria.Text, "") & vbCrLf
        If ckFamilia.Checked Then DatosFiltro &= IIf(lbRefFamilia.Text <> "", "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, "") & vbCrLf
        If ckMarca.Checked Then DatosFiltro &= IIf(lbRefMarca.Text <> "", "Marca: " & lbRefMarca.Text & " - " & lbMarca.Text, "") & vbCrLf
        If ckCalidad.Checked Then DatosFiltro &= IIf(lbRefCalidad.Text <> "", "Calidad: " & lbRefCalidad.Text & " - " & lbCalidad.Text, "") & vbCrLf
        If ckTemporada.Checked Then DatosFiltro &= IIf(lbRefTemporada.Text <> "", "Temporada: " & lbRefTemporada.Text & " - " & lbTemporada.Text, "") & vbCrLf

        ' The DefaultView is used, so the report follows whatever row filter or sort that view
        ' has.
        dv = dtRoyalties.DefaultView
        dvTipos = New DataView(dtTiposRoyalties)
        For Each drv In dv
            ' Turns the row's type code into its name from dtTiposRoyalties. When no type matches,
            ' the grid's null text is used.
            dvTipos.RowFilter = "NTipo='" & ExtraeCampo(drv.Item("Tipo"), 0, "dd/MM/yy") & "'"
            If dvTipos.Count > 0 Then
                NombreTipo = ExtraeCampo(dvTipos.Item(0).Item("Tipo"), cTipo.DefaultCellStyle.NullValue, "dd/MM/yy")
            Else
                NombreTipo = cTipo.DefaultCellStyle.NullValue
            End If
            ds.ListadoRoyalties.AddListadoRoyaltiesRow(ExtraeCampo(drv.Item("NArticulo"), 0, "dd/MM/yy"), ExtraeCampo(drv.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(drv.Item("Nombre"), "", "dd/MM/yy"), ExtraeCampo(drv.Item("Talla"), "", "dd/MM/yy"), ExtraeCampo(drv.Item("Color"), "", "dd/MM/yy"), NombreTipo, ExtraeCampo(drv.Item("Valor"), 0, "dd/MM/yy"), 0, 0)
        Next

        ds.Condiciones2.AddCondiciones2Row(DatosFiltro, "", "", "", "", "", "")

        ' The report layout without size and colour is chosen under the same switch that hides
        ' those columns on load.
        If moduloSinTallaColor = True Then
            rpt = New rptListadoRoyaltiesSinTallaColor
        Else
            rpt = New rptListadoRoyalties
        End If

        rpt.SetDataSource(ds)

        Impr = New dlgImprimir

        Impr.Owner = Me
        Impr.Impresora.ReportSource = rpt
        Impr.Impresora.Refresh()
        Impr.ShowDialog()

    End Sub

    ''' <summary>
    ''' EndEdit makes an open cell edit count as a change. GetChanges gives Nothing when no row
    ''' changed, and then the user is not asked. Answering No leaves the changes in place.
    ''' </summary>
    Private Sub ComprobarModificaciones()
        Dim dt As DataTable

        TablaRoyalties.EndEdit()

        dt = dtRoyalties.GetChanges

        If dt Is Nothing = False Then
            If dt.Rows.Count > 0 Then
                If MsgBox("Los valores de la tabla han sido modificados ¿Quiere guardar los cambios?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Guardar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' EndEdit, ValidateChildren and DoEvents push any pending cell edit into dtRoyalties before
    ''' GetChanges is read.
    ''' </summary>
    Private Sub Guardar()
        TablaRoyalties.EndEdit()
        ValidateChildren()
        Application.DoEvents()

        If dtRoyalties.Rows.Count > 0 Then
            Dim dtRoyaltiesAGuardar As DataTable = dtRoyalties.GetChanges
            If dtRoyaltiesAGuardar Is Nothing = False Then
                For Each drRoyalty As DataRow In dtRoyaltiesAGuardar.Rows
                    ' Tries an UPDATE first. When the count EjecutaSQL returns is zero or less,
                    ' the key has no row yet and the INSERT below creates it.
                    Dim Actualizado As Integer = EjecutaSQL("UPDATE RoyaltiesArticulos SET Tipo='" & TextoSQL(ExtraeCampo(drRoyalty("Tipo"), 0, "dd/MM/yy")) & "',Valor='" & Str(CDec(ExtraeCampo(drRoyalty("Valor"), 0, "dd/MM/yy"))) & "' WHERE NArticulo='" & TextoSQL(ExtraeCampo(drRoyalty("NArticulo"), 0, "dd/MM/yy")) & "' AND Talla='" & TextoSQL(ExtraeCampo(drRoyalty("Talla"), "", "dd/MM/yy")) & "' AND Color='" & TextoSQL(ExtraeCampo(drRoyalty("Color"), "", "dd/MM/yy")) & "' ", True, Nothing, Nothing)
                    If Actualizado <= 0 Then
                        EjecutaSQL("INSERT INTO RoyaltiesArticulos(NArticulo,Talla,Color,Tipo,Valor) VALUES('" & TextoSQL(ExtraeCampo(drRoyalty("NArticulo"), 0, "dd/MM/yy")) & "','" & TextoSQL(ExtraeCampo(drRoyalty("Talla"), "", "dd/MM/yy")) & "','" & TextoSQL(ExtraeCampo(drRoyalty("Color"), "", "dd/MM/yy")) & "','" & TextoSQL(ExtraeCampo(drRoyalty("Tipo"), 0, "dd/MM/yy")) & "','" & Str(CDec(ExtraeCampo(drRoyalty("Valor"), 0, "dd/MM/yy"))) & "')", True, Nothing, Nothing)
                    End If
                Next
                ' Accepting changes after the loop clears the modified marks, so
                ' ComprobarModificaciones and Deshacer treat the saved values as the baseline.
                dtRoyalties.AcceptChanges()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing and DBNull into an empty string, so null keys become '' and
    ''' match the empty size and colour of single-price articles.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Attached only to the cValor editor, so FormatoTextBox with 6 applies to that column alone.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    ''' <summary>
    ''' Shows a message and cancels the grid operation that failed, instead of letting the grid
    ''' raise its own error.
    ''' </summary>
    Private Sub TablaRoyalties_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles TablaRoyalties.DataError
        MsgBox("El valor introducido no es correcto")
        e.Cancel = True
    End Sub

    Private Sub TablaRoyalties_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles TablaRoyalties.EditingControlShowing

        ' Reads the column of the first selected cell, not of e, to decide whether this is the
        ' Valor editor.
        If TablaRoyalties.Columns.Item(TablaRoyalties.SelectedCells.Item(0).ColumnIndex).Name = cValor.Name Then
            EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
            EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
            ' Each attach is matched by the RemoveHandler in CellEndEdit.
            AddHandler EditingControlTexto.TextChanged, AddressOf Me.editingControlNum_TextChanged
        End If
    End Sub

    Private Sub TablaRoyalties_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles TablaRoyalties.CellContentClick

    End Sub

    ''' <summary>
    ''' When a row's type changes after loading, the value stored for that type is copied into
    ''' Valor. Choosing type 2 with ValorTipo2 = 5 stored sets Valor to 5. With no stored row, Valor
    ''' stays as it was.
    ''' </summary>
    Private Sub TablaRoyalties_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles TablaRoyalties.CellValueChanged
        Dim ValorOld As Object, ValorTipo As String

        If TablaRoyalties.Rows.Count <= 0 Then Exit Sub
        If cargandoTabla = True Then Exit Sub

        If e.ColumnIndex = cTipo.Index Then
            ValorOld = ExtraeCampo(TablaRoyalties.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0, "dd/MM/yy")
            If ValorOld = 0 Then
                ValorTipo = "ValorTipo0"
            ElseIf ValorOld = 1 Then
                ValorTipo = "ValorTipo1"
            ElseIf ValorOld = 2 Then
                ValorTipo = "ValorTipo2"
            ElseIf ValorOld = 3 Then
                ValorTipo = "ValorTipo3"
            End If

            Dim dt As New DataTable
            ConsultaSQL("Select * from ValoresRoyaltiesArticulos Where NArticulo='" & TextoSQL(TablaRoyalties.Rows(e.RowIndex).Cells(cNArticulo.Name).Value) & "' and Talla='" & TextoSQL(TablaRoyalties.Rows(e.RowIndex).Cells(cTalla.Name).Value) & "' and Color='" & TextoSQL(TablaRoyalties.Rows(e.RowIndex).Cells(cColor.Name).Value) & "'", dt, -1)
            If dt.Rows.Count > 0 Then
                ' Writing Valor raises this event again, but for cValor, so the type branch does
                ' not run twice.
                TablaRoyalties.Rows(e.RowIndex).Cells(cValor.Name).Value = ExtraeCampo(dt.Rows(0).Item(ValorTipo), 0, "dd/MM/yy")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Detaches the numeric handler first, then saves an edited Valor under the current type's
    ''' column in ValoresRoyaltiesArticulos. That write happens straight away, without waiting for
    ''' Guardar.
    ''' </summary>
    Private Sub TablaRoyalties_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles TablaRoyalties.CellEndEdit
        Dim ValorOld As Object, ValorTipo As String

        If Not EditingControlTexto Is Nothing Then
            RemoveHandler Me.EditingControlTexto.TextChanged, AddressOf Me.editingControlNum_TextChanged
        End If

        If e.ColumnIndex = cValor.Index Then
            ValorOld = ExtraeCampo(TablaRoyalties.Rows(e.RowIndex).Cells(cTipo.Index).Value, 0, "dd/MM/yy")
            If ValorOld = 0 Then
                ValorTipo = "ValorTipo0"
            ElseIf ValorOld = 1 Then
                ValorTipo = "ValorTipo1"
            ElseIf ValorOld = 2 Then
                ValorTipo = "ValorTipo2"
            ElseIf ValorOld = 3 Then
                ValorTipo = "ValorTipo3"
            End If

            ' An empty Valor cell writes nothing.
            If ExtraeCampo(TablaRoyalties.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, "", "dd/MM/yy") = "" Then Exit Sub

            Dim dt As New DataTable
            ConsultaSQL("Select * from ValoresRoyaltiesArticulos Where NArticulo='" & TextoSQL(TablaRoyalties.Rows(e.RowIndex).Cells(cNArticulo.Name).Value) & "' and Talla='" & TextoSQL(TablaRoyalties.Rows(e.RowIndex).Cells(cTalla.Name).Value) & "' and Color='" & TextoSQL(TablaRoyalties.Rows(e.RowIndex).Cells(cColor.Name).Value) & "'", dt, -1)
            If dt.Rows.Count > 0 Then
                ' An existing per-type row is updated; otherwise a new one is inserted with only
                ' this type's column filled.
                EjecutaSQL("Update ValoresRoyaltiesArticulos Set " & ValorTipo & "='" & Str(CDec(ExtraeCampo(TablaRoyalties.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0, "dd/MM/yy"))) & "' " & " Where NArticulo='" & TextoSQL(TablaRoyalties.Rows(e.RowIndex).Cells(cNArticulo.Name).Value) & "' and Talla='" & TextoSQL(TablaRoyalties.Rows(e.RowIndex).Cells(cTalla.Name).Value) & "' and Color='" & TextoSQL(TablaRoyalties.Rows(e.RowIndex).Cells(cColor.Name).Value) & "'", True, Nothing, Nothing)
            Else
                EjecutaSQL("Insert into ValoresRoyaltiesArticulos (NArticulo,Talla,Color," & ValorTipo & ") values (" & "'" & TextoSQL(TablaRoyalties.Rows(e.RowIndex).Cells(cNArticulo.Name).Value) & "','" & TextoSQL(TablaRoyalties.Rows(e.RowIndex).Cells(cTalla.Name).Value) & "','" & TextoSQL(TablaRoyalties.Rows(e.RowIndex).Cells(cColor.Name).Value) & "','" & Str(CDec(ExtraeCampo(TablaRoyalties.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0, "dd/MM/yy"))) & "')", True, Nothing, Nothing)
            End If

        End If
    End Sub
End Class
