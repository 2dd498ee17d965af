' Builds the profit listing on the statistics form. CargarListaBeneficios turns the filter
' controls into SQL fragments, runs one sales query and one purchase query, pairs each sales row
' with its purchase row in memory, and fills TablaBen and three total labels. The
' sizes-and-colours check box switches the grouping of both queries, and its handler sets the
' width of the size and colour columns. The name and date check boxes show or hide their inputs,
' and the search button fills the name box from an article search dialog. The tipo value decides
' which invoice numbers count as sales.
Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Result grid with twelve columns in this order: article number, two references, name, size,
    ''' colour, bought quantity, purchase amount, sold quantity, sales amount, margin, and margin
    ''' percentage.
    ''' </summary>
    Friend WithEvents TablaBen As System.Windows.Forms.ListView

    ''' <summary>
    ''' Rebuilds the grid and totals from scratch on each call. Sales rows drive the listing: an
    ''' article or combination that appears only in purchases is never shown, and its purchase
    ''' amount is not added to the totals.
    ''' </summary>
    Private Sub CargarListaBeneficios()
        Dim ds As New DataSet
        Dim dsH As New DataSet
        Dim where As String
        Dim whereC As String
        Dim whereT As String
        Dim whereCC As String
        Dim whereF As String
        Dim whereFC As String
        Dim whereFT As String
        Dim whereFTC As String
        ' Running totals over all listed rows; they are written to the labels after the loop.
        Dim totalImpCompra As Double = 0
        Dim totalImpVenta As Double = 0
        Dim totalBeneficio As Double = 0

        'Buscamos artículos
        If chNombreB.Checked = True And Not txtArticuloBen.Text = "" Then
            ' The name filter applies only when its box is checked and the text is not empty. It
            ' is a substring match under a case- and accent-insensitive collation. Apostrophes are
            ' doubled so the text stays inside the SQL literal.
            where = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtArticuloBen.Text.Replace("'", "''") & "%'"
        Else
            where = ""
        End If

        'Buscamos colores
        If cbColoresBen.SelectedIndex > 0 Then
            ' Index 0 of the combo means no filter. The value is the part after the first hyphen,
            ' trimmed, so "3 - Rojo" gives "Rojo".
            whereC = " AND DetalleFactura.Color='" & cbColoresBen.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "'"
            ' The same colour value is needed for the purchase detail table, which the second
            ' query uses instead of DetalleFactura.
            whereCC = " AND DetalleFacturaEntrada.Color='" & cbColoresBen.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else
            whereC = ""
            whereCC = ""
        End If

        'Buscamos tallas
        If cbTallasBen.SelectedIndex > 0 Then
            whereT = " AND DetalleFactura.Talla='" & cbTallasBen.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "'"
            ' Size filter for the purchase query, built the same way as the colour one.
            whereFT = " AND DetalleFacturaEntrada.Talla='" & cbTallasBen.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else
            whereT = ""
            whereFT = ""
        End If

        'Buscamos fechas
        If chFechaBen.Checked = True Then
            ' BETWEEN includes both ends of the range. The same range goes into a separate
            ' fragment for purchase invoice dates.
            whereF = " AND Facturas.Fecha BETWEEN '" & Format(dtDesdeBen.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaBen.Value, "dd/MM/yyyy") & "'"
            whereFC = " AND FacturasEntrada.Fecha BETWEEN '" & Format(dtDesdeBen.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaBen.Value, "dd/MM/yyyy") & "'"
        Else
            whereF = ""
            whereFC = ""
        End If

        ' 0 keeps sales invoices whose number does not start with P, 1 keeps only those that do,
        ' and 2 applies no restriction. The purchase query never uses this fragment.
        Select Case tipo
            Case 0
                whereFTC = " and (LEFT(Facturas.NFactura, 1) <> 'P')"
            Case 1
                whereFTC = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2
                whereFTC = ""
        End Select

        ' Removes the sorter before refilling, so rows stay in the NArticulo order the queries
        ' return instead of being re-sorted as they are added.
        TablaBen.ListViewItemSorter = Nothing
        TablaBen.Items.Clear()

        'Si vamos a buscar por colores y tallas...
        If chTallasColoresBen.Checked = True Then
            ' Each stock row (article, size and colour) is the starting point, and the sales lines
            ' are left-joined to it, so ISNULL turns missing sums into 0. Proforma series are
            ' excluded, and ISNULL on proforma keeps rows that have no series. Any filter on
            ' Facturas or DetalleFactura columns compares against NULL for stock rows with no
            ' sale, and that comparison removes them.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2,StockArticulos.Talla,StockArticulos.Color, Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS ImpVenta, ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS CantVenta " & _
                               " FROM Articulos Inner Join StockArticulos ON StockArticulos.NArticulo=Articulos.NArticulo " & _
                               " LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NArticulo=StockArticulos.NArticulo and DetalleFactura.Talla=StockArticulos.Talla and DetalleFactura.Color=StockArticulos.Color " & _
                               " LEFT OUTER JOIN Facturas ON Facturas.NFactura=DetalleFactura.NFactura " & _
                               " LEFT OUTER JOIN SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
                               " WHERE  1=1 " & whereFTC & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " & where & whereC & whereT & whereF & _
                               " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2,StockArticulos.Talla,StockArticulos.Color Order By NArticulo", ds)

            ' Purchases are grouped by the purchase detail's own size and colour. For an article,
            ' all stock combinations that have no purchase line fall together into one row whose
            ' size and colour are NULL.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2,DetalleFacturaEntrada.Talla,DetalleFacturaEntrada.Color, Articulos.NArticulo, ISNULL(SUM(DetalleFacturaEntrada.Importe), 0) AS ImpCompra, ISNULL(SUM(DetalleFacturaEntrada.Cantidad), 0)  AS CantCompra " & _
                        " FROM Articulos Inner Join StockArticulos ON StockArticulos.NArticulo=Articulos.NArticulo " & _
                        " LEFT OUTER JOIN DetalleFacturaEntrada ON DetalleFacturaEntrada.NArticulo=StockArticulos.NArticulo and DetalleFacturaEntrada.Talla=StockArticulos.Talla and DetalleFacturaEntrada.Color=StockArticulos.Color " & _
                        " LEFT OUTER JOIN FacturasEntrada ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura " & _
                        " WHERE  1=1 " & where & whereCC & whereFT & whereFC & _
                        " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2,DetalleFacturaEntrada.Talla,DetalleFacturaEntrada.Color Order By NArticulo", dsH)

            ' The totals labels are updated only inside this branch, when the sales query returned
            ' rows.
            If ds.Tables(0).Rows.Count > 0 Then
                Dim itemTablaBen As DataRow
                Dim nImporteCompra As Double = 0
                Dim nCantidadCompra As Object = 0
                Dim nBeneficio As Object = 0

                For Each itemTablaBen In ds.Tables(0).Rows
                    ' Finds this combination's purchase row in the in-memory purchase table.
                    ' Apostrophes in size and colour are doubled because the filter expression
                    ' quotes them as string literals.
                    Dim datav As New DataView(dsH.Tables(0), "Narticulo='" & ExtraeCampo(itemTablaBen("NArticulo"), "", "dd/MM/yy") & "' and Talla='" & CStr(ExtraeCampo(itemTablaBen("Talla"), "", "dd/MM/yy")).Replace("'", "''") & "' and Color='" & CStr(ExtraeCampo(itemTablaBen("Color"), "", "dd/MM/yy")).Replace("'", "''") & "'", "", DataViewRowState.CurrentRows)

                    ' Only the first match is read; grouping makes one row per combination. With
                    ' no match, the bought quantity and purchase amount show as zero.
                    If datav.ToTable.Rows.Count > 0 Then
                        nCantidadCompra = ExtraeCampo(datav.ToTable.Rows(0).Item("CantCompra"), 0, "dd/MM/yy")
                        nImporteCompra = ExtraeCampo(datav.ToTable.Rows(0).Item("ImpCompra"), 0, "dd/MM/yy")
                    Else
                        nCantidadCompra = 0
                        nImporteCompra = 0
                    End If

                    ' The item is added first, and each SubItems.Add then appends to that last
                    ' item, so the order of these calls must follow the column order.
                    TablaBen.Items.Add(ExtraeCampo(itemTablaBen("NArticulo"), "", "dd/MM/yy"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(ExtraeCampo(itemTablaBen("Referencia"), "", "dd/MM/yy"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(ExtraeCampo(itemTablaBen("Referencia2"), "", "dd/MM/yy"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(ExtraeCampo(itemTablaBen("Nombre"), "", "dd/MM/yy"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(ExtraeCampo(itemTablaBen("Talla"), "", "dd/MM/yy"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(ExtraeCampo(itemTablaBen("Color"), "", "dd/MM/yy"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(Format(nCantidadCompra, "#,##0.00"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(Format(nImporteCompra, "#,##0.00"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(itemTablaBen("CantVenta"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(itemTablaBen("impVenta"), 0, "dd/MM/yy"), "#,##0.00"))
                    ' Margin is sales minus purchases. For example, sales of 150 and purchases of
                    ' 100 give 50.
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(Format((ExtraeCampo(itemTablaBen("impVenta"), 0, "dd/MM/yy") - nImporteCompra), "#,##0.00"))
                    ' The percentage is over the purchase amount: (150 / 100 - 1) * 100 = 50. With
                    ' no purchase amount, the division is skipped and 100 is shown.
                    If nImporteCompra <> 0 Then
                        nBeneficio = ((ExtraeCampo(itemTablaBen("impVenta"), 0, "dd/MM/yy")) / nImporteCompra - 1) * 100
                    Else
                        nBeneficio = 100
                    End If
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(Format(nBeneficio, "#,##0.00"))

                    ' The total margin accumulates the same per-row difference, so it equals the
                    ' total sales minus the total purchases listed.
                    totalImpVenta = totalImpVenta + ExtraeCampo(itemTablaBen("ImpVenta"), 0, "dd/MM/yy")
                    totalImpCompra = totalImpCompra + nImporteCompra
                    totalBeneficio = totalBeneficio + (ExtraeCampo(itemTablaBen("impVenta"), 0, "dd/MM/yy") - nImporteCompra)
                Next itemTablaBen

                lbTotalImpCompra.Text = Format(totalImpCompra, "#,##0.00")
                lbImpTotalVenta.Text = Format(totalImpVenta, "#,##0.00")
                lbBenefTotal.Text = Format(totalBeneficio, "#,##0.00")
            End If
        Else
            ' Per-article mode uses the same joins and filters but groups by article only, so all
            ' sizes and colours are summed into one row.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2, Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS ImpVenta, ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS CantVenta " & _
                    " FROM Articulos Inner Join StockArticulos ON StockArticulos.NArticulo=Articulos.NArticulo " & _
                    " LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NArticulo=StockArticulos.NArticulo and DetalleFactura.Talla=StockArticulos.Talla and DetalleFactura.Color=StockArticulos.Color " & _
                    " LEFT OUTER JOIN Facturas ON Facturas.NFactura=DetalleFactura.NFactura " & _
                    " LEFT OUTER JOIN SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
                    " WHERE  1=1 " & whereFTC & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " & where & whereC & whereT & whereF & _
                    " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2 Order By NArticulo", ds)

            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2, Articulos.NArticulo, ISNULL(SUM(DetalleFacturaEntrada.Importe), 0) AS ImpCompra, ISNULL(SUM(DetalleFacturaEntrada.Cantidad), 0)  AS CantCompra " & _
                     " FROM Articulos Inner Join StockArticulos ON StockArticulos.NArticulo=Articulos.NArticulo " & _
                     " LEFT OUTER JOIN DetalleFacturaEntrada ON DetalleFacturaEntrada.NArticulo=StockArticulos.NArticulo and DetalleFacturaEntrada.Talla=StockArticulos.Talla and DetalleFacturaEntrada.Color=StockArticulos.Color " & _
                     " LEFT OUTER JOIN FacturasEntrada ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura " & _
                     " WHERE  1=1  " & where & whereCC & whereFT & whereFC & _
                     " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2 Order By NArticulo", dsH)

            If ds.Tables(0).Rows.Count > 0 Then
                Dim itemTablaBen As DataRow
                Dim nImporteCompra As Double = 0
                Dim nCantidadCompra As Object = 0
                Dim nBeneficio As Object = 0

                For Each itemTablaBen In ds.Tables(0).Rows
                    ' Matches on article number only, since this mode has one purchase row per
                    ' article.
                    Dim datav As New DataView(dsH.Tables(0), "Narticulo='" & ExtraeCampo(itemTablaBen("NArticulo"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)

                    If datav.ToTable.Rows.Count > 0 Then
                        nCantidadCompra = ExtraeCampo(datav.ToTable.Rows(0).Item("CantCompra"), 0, "dd/MM/yy")
                        nImporteCompra = ExtraeCampo(datav.ToTable.Rows(0).Item("ImpCompra"), 0, "dd/MM/yy")
                    Else
                        nCantidadCompra = 0
                        nImporteCompra = 0
                    End If

                    TablaBen.Items.Add(ExtraeCampo(itemTablaBen("NArticulo"), "", "dd/MM/yy"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(ExtraeCampo(itemTablaBen("Referencia"), "", "dd/MM/yy"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(ExtraeCampo(itemTablaBen("Referencia2"), "", "dd/MM/yy"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(ExtraeCampo(itemTablaBen("Nombre"), "", "dd/MM/yy"))
                    ' Blank size and colour cells keep the later values under their own columns.
                    ' The check box handler hides these columns in this mode.
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add("")
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add("")
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(Format(nCantidadCompra, "#,##0.00"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(Format(nImporteCompra, "#,##0.00"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(itemTablaBen("CantVenta"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(itemTablaBen("impVenta"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(Format((ExtraeCampo(itemTablaBen("impVenta"), 0, "dd/MM/yy") - nImporteCompra), "#,##0.00"))
                    If nImporteCompra <> 0 Then
                        nBeneficio = ((ExtraeCampo(itemTablaBen("impVenta"), 0, "dd/MM/yy")) / nImporteCompra - 1) * 100
                    Else
                        nBeneficio = 100
                    End If
                    TablaBen.Items(TablaBen.Items.Count - 1).SubItems.Add(Format(nBeneficio, "#,##0.00"))

                    totalImpVenta = totalImpVenta + ExtraeCampo(itemTablaBen("ImpVenta"), 0, "dd/MM/yy")
                    totalImpCompra = totalImpCompra + nImporteCompra
                    totalBeneficio = totalBeneficio + (ExtraeCampo(itemTablaBen("impVenta"), 0, "dd/MM/yy") - nImporteCompra)
                Next itemTablaBen

                lbTotalImpCompra.Text = Format(totalImpCompra, "#,##0.00")
                lbImpTotalVenta.Text = Format(totalImpVenta, "#,##0.00")
                lbBenefTotal.Text = Format(totalBeneficio, "#,##0.00")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Columns 4 and 5 are size and colour. A width of 0 hides them when the listing is per
    ''' article.
    ''' </summary>
    Private Sub chTallasColoresBen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chTallasColoresBen.CheckedChanged
        If chTallasColoresBen.Checked Then
            TablaBen.Columns(4).Width = 80
            TablaBen.Columns(5).Width = 80
        Else
            TablaBen.Columns(4).Width = 0
            TablaBen.Columns(5).Width = 0
        End If
    End Sub

    ''' <summary>
    ''' Shows the name input only when the filter is on. Hidden text is ignored anyway, because the
    ''' query builder checks the box state.
    ''' </summary>
    Private Sub chNombreB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chNombreB.CheckedChanged
        If chNombreB.Checked Then
            txtArticuloBen.Visible = True
            btnBuscarBen.Visible = True
            txtArticuloBen.Focus()
        Else
            txtArticuloBen.Visible = False
            btnBuscarBen.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The date panel holds the range pickers. The range is applied only while this box is checked.
    ''' </summary>
    Private Sub chFechaBen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFechaBen.CheckedChanged
        If chFechaBen.Checked Then
            pFechasBen.Visible = True
        Else
            pFechasBen.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the article search as a modal dialog owned by this form. If an article was chosen, its
    ''' name goes into the text box, where the name filter then uses it as a substring.
    ''' </summary>
    Private Sub btnBuscarBen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarBen.Click
        Dim frm As New dlgBuscadorArticulos
        frm.Owner = Me
        frm.ShowDialog()

        If frm.Codigo <> "" Then
            txtArticuloBen.Text = frm.Nombre
        End If

    End Sub

End Class
