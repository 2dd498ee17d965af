' Builds the article sales statistics on the statistics form. The filter controls become SQL WHERE
' fragments, and a grouped query over invoice detail lines fills TablaArt with quantity, amount
' and margin per article, split by size and color when asked, with totals below. The form-level
' tipo value, cycled by Ctrl+Alt+N, decides which invoice numbers count and is read on every
' rebuild. On load the form hides size and color columns, drops production tabs when that module
' is off, presets the month and year selectors and fills the size combos.
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds TablaArt from scratch. Each optional filter becomes a string that starts with "
    ''' AND", so the fragments can be appended in any order after "WHERE 1=1". A fragment left
    ''' unassigned joins the query as an empty string.
    ''' </summary>
    Private Sub btnVerPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerPedido.Click
        ' The three running totals start at 0 and add up the same per-row values that are shown in
        ' the list.
        Dim imp As Double
        Dim cant As Double
        Dim benf As Double

        Dim filtro As String
        Dim filtro4 As String
        Dim filtro5 As String
        Dim filtroColor As String
        Dim filtroTalla As String
        Dim filtroPreforma As String

        Dim mensaje As String
        Dim ds1 As New DataSet
        Dim row As DataRow

        ' Matches the article number exactly, and only when the box is ticked and the text is not
        ' empty. Doubling single quotes keeps a typed quote inside the SQL literal.
        If (chNombre.Checked = True And txtArticulo.Text <> "") Then
            filtro = " AND Articulos.NArticulo='" & Replace(txtArticulo.Text, "'", "''") & "'"
        Else
            filtro = ""
        End If

        If cbColores.SelectedIndex > 0 Then
            ' This takes the text after the first hyphen of the "Group - Size" items built in
            ' CargaComboTallas. It matches only while the group name holds no hyphen.
            ' Index 0 is the "< NINGUNA >" placeholder and means no filter.
            filtroColor = " AND DetalleFactura.Color='" & Replace(cbColores.Text.Split(New Char() {"-"c}, 2)(1).Trim, "'", "''") & "' "
        Else
            filtroColor = ""
        End If

        ' Uses the same split as the color filter on the "Group - Size" text. For an item " - S"
        ' whose size has no group, the text before the first hyphen is empty and "S" is used. With
        ' a limit of 2, a size such as "XS-1" keeps its own hyphen.
        If cbTallas.SelectedIndex > 0 Then
            filtroTalla = " AND DetalleFactura.Talla='" & Replace(cbTallas.Text.Split(New Char() {"-"c}, 2)(1).Trim, "'", "''") & "' "
        Else
            filtroTalla = ""
        End If

        ' The CI_AI collation makes the LIKE ignore case and accents, and the surrounding % signs
        ' allow a partial match. For example, "camiseta" finds a family named "Camisetas".
        If chFamilia.Checked = True Then
            filtro5 = " AND Familias.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtFamilia.Text, "'", "''") & "%'"
        Else
            filtro5 = ""
        End If

        ' The bounds run from 00:00:00 on the first day to 23:59:59 on the last, so both end dates
        ' are included whole.
        If chFecha.Checked = True Then
            filtro4 = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & " 00:00:00' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
            mensaje = "Facturación de artículos entre " & Format(dtDesde.Value, "dd/MM/yyyy") & " y " & Format(dtHasta.Value, "dd/MM/yyyy")
        End If

        ' tipo 0 leaves out invoice numbers starting with "P", 1 keeps only those, and 2 applies
        ' no filter. Any other value leaves the fragment empty.
        Select Case tipo
            Case 0
                filtroPreforma = " and (LEFT(Facturas.NFactura, 1) <> 'P')"
            Case 1
                filtroPreforma = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2
                filtroPreforma = ""
        End Select

        ' Removing the sorter first stops the ListView from re-sorting on every added row.
        ' Assigning it again after the fill sorts the list once.
        TablaArt.ListViewItemSorter = Nothing

        TablaArt.Items.Clear()

        ' With size and color ticked, rows are grouped per article, size and color, and those
        ' columns are filled. Otherwise there is one row per article and the two columns stay
        ' blank.
        If chTallasColores.Checked Then

            ' A series missing from SeriesFacturas counts as not proforma through the ISNULL.
            ' ImporteCoste is the average matched cost price times the summed quantity, and it is
            ' 0 when no cost row matches. For example, lines of 3 and 2 units at cost 4 give 4 × 5
            ' = 20.
            ConsultaSQL(" SELECT     Articulos.Nombre,Articulos.Referencia2, Articulos.Referencia,DetalleFactura.Talla,DetalleFactura.Color, Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS Cant,AVG(IsNull(PreciosCosteArticulos.PrecioCoste,0))*ISNULL(SUM(DetalleFactura.Cantidad), 0) AS ImporteCoste  FROM DetalleFactura INNER JOIN  Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN  Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo LEFT OUTER JOIN  SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie LEFT OUTER JOIN  Familias ON Articulos.NFamilia = Familias.NFamilia  LEFT OUTER JOIN  PreciosCosteArticulos ON PreciosCosteArticulos.NArticulo=DetalleFactura.NArticulo And PreciosCosteArticulos.Talla=DetalleFactura.Talla and PreciosCosteArticulos.Color=DetalleFactura.Color " _
                       & " WHERE  1=1 " & filtroPreforma & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " & filtro & filtroColor & filtroTalla & filtro4 & filtro5 & " GROUP BY Articulos.NArticulo,Articulos.Referencia2, Articulos.Nombre, Articulos.Referencia,DetalleFactura.Talla,DetalleFactura.Color Order By NArticulo", ds1)

            If ds1.Tables(0).Rows.Count > 0 Then
                For Each row In ds1.Tables(0).Rows
                    ' Column order is number, reference, reference 2, name, size, color, quantity,
                    ' amount, margin. Load hides columns 4 and 5 by index, so this order must stay
                    ' in step with it.
                    TablaArt.Items.Add(ExtraeCampo(row("NArticulo"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(row("Referencia"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(row("Referencia2"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(row("Nombre"), "", "dd/MM/yy"))

                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(row("Talla"), "", "dd/MM/yy"))

                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(row("Color"), "", "dd/MM/yy"))


                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(row("Cant"), 0, "dd/MM/yy"), "#,##0.00"))

                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(row("Imp"), 0, "dd/MM/yy"), "#,##0.00"))

                    ' Margin is the amount minus the cost. For example, an amount of 50 with cost
                    ' 20 gives 30.
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(row("Imp"), 0, "dd/MM/yy") - ExtraeCampo(row("ImporteCoste"), 0, "dd/MM/yy"), "#,##0.00"))

                    cant = cant + ExtraeCampo(row("Cant"), 0, "dd/MM/yy")
                    imp = imp + ExtraeCampo(row("Imp"), 0, "dd/MM/yy")
                    benf = benf + ExtraeCampo(row("Imp"), 0, "dd/MM/yy") - ExtraeCampo(row("ImporteCoste"), 0, "dd/MM/yy")
                Next
            End If
        Else

            ' The cost average is taken over the joined detail lines, not weighted by quantity.
            ' For example, lines of 1 unit at cost 10 and 9 units at cost 2 give AVG 6 × 10 = 60.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia,Articulos.Referencia2, Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS Cant ,AVG(IsNull(PreciosCosteArticulos.PrecioCoste,0))*ISNULL(SUM(DetalleFactura.Cantidad), 0) AS ImporteCoste  FROM DetalleFactura INNER JOIN  Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN  Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo LEFT OUTER JOIN  SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie  LEFT OUTER JOIN  Familias ON Articulos.NFamilia = Familias.NFamilia LEFT OUTER JOIN  PreciosCosteArticulos ON PreciosCosteArticulos.NArticulo=DetalleFactura.NArticulo And PreciosCosteArticulos.Talla=DetalleFactura.Talla and PreciosCosteArticulos.Color=DetalleFactura.Color " _
                                & " WHERE   1=1 " & filtroPreforma & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " & filtro4 & filtro & filtroColor & filtroTalla & filtro4 & filtro5 & " GROUP BY Articulos.NArticulo,Articulos.Referencia2, Articulos.Nombre, Articulos.Referencia Order By NArticulo", ds1)

            If ds1.Tables(0).Rows.Count > 0 Then
                For Each row In ds1.Tables(0).Rows
                    TablaArt.Items.Add(ExtraeCampo(row("NArticulo"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(row("Referencia"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(row("Referencia2"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(row("Nombre"), "", "dd/MM/yy"))

                    ' Blank size and color cells keep the quantity, amount and margin in the same
                    ' columns as in the split view.
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add("")
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add("")


                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(row("Cant"), 0, "dd/MM/yy"), "#,##0.00"))

                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(row("Imp"), 0, "dd/MM/yy"), "#,##0.00"))

                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(row("Imp"), 0, "dd/MM/yy") - ExtraeCampo(row("ImporteCoste"), 0, "dd/MM/yy"), "#,##0.00"))

                    cant = cant + ExtraeCampo(row("Cant"), 0, "dd/MM/yy")
                    imp = imp + ExtraeCampo(row("Imp"), 0, "dd/MM/yy")
                    benf = benf + ExtraeCampo(row("Imp"), 0, "dd/MM/yy") - ExtraeCampo(row("ImporteCoste"), 0, "dd/MM/yy")
                Next
            End If
        End If

        TablaArt.ListViewItemSorter = OrdenarFilas

        ' The totals are formatted like the cells above them, with thousands separators and two
        ' decimals.
        lbTotalCant.Text = Format(cant, "#,##0.00")
        lbTotalImp.Text = Format(imp, "#,##0.00")
        lbTotalBenef.Text = Format(benf, "#,##0.00")
    End Sub

    ''' <summary>
    ''' Shows the date pickers and their labels only while the date filter is ticked. The filter
    ''' itself reads the Checked state, not whether the pickers are visible.
    ''' </summary>
    Private Sub chFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFecha.CheckedChanged
        If chFecha.Checked = True Then
            Label43.Visible = True
            Label42.Visible = True
            dtDesde.Visible = True
            dtHasta.Visible = True
        Else
            Label43.Visible = False
            Label42.Visible = False
            dtDesde.Visible = False
            dtHasta.Visible = False
        End If
    End Sub

    Private Sub dlgEstadisticas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+Alt+N cycles tipo 0 → 1 → 2 → 0. The tab captions get one apostrophe for tipo 1,
        ' two for tipo 2 and none for 0, which shows the current mode.
        If e.Control = True And e.Alt = True And e.KeyCode = Keys.N Then
            Select Case tipo
                Case 0
                    chNombreBen.TabPages(0).Text = "Articulos '"
                    chNombreBen.TabPages(1).Text = "Articulos Pedidos '"
                    chNombreBen.TabPages(3).Text = "Consumos Articulos '"
                    chNombreBen.TabPages(4).Text = "Ventas Articulos Mensuales '"
                    chNombreBen.TabPages(5).Text = "Ventas Mensuales Clientes '"
                    tipo = 1
                Case 1
                    chNombreBen.TabPages(0).Text = "Articulos ''"
                    chNombreBen.TabPages(1).Text = "Articulos Pedidos ''"
                    chNombreBen.TabPages(3).Text = "Consumos Articulos ''"
                    chNombreBen.TabPages(4).Text = "Ventas Articulos Mensuales ''"
                    chNombreBen.TabPages(5).Text = "Ventas Mensuales Clientes ''"
                    tipo = 2
                Case 2
                    chNombreBen.TabPages(0).Text = "Articulos"
                    chNombreBen.TabPages(1).Text = "Articulos Pedidos"
                    chNombreBen.TabPages(3).Text = "Consumos Articulos"
                    chNombreBen.TabPages(4).Text = "Ventas Articulos Mensuales"
                    chNombreBen.TabPages(5).Text = "Ventas Mensuales Clientes"
                    tipo = 0
            End Select

            ' Re-runs the query of the visible tab so it shows the new tipo at once. Tab index 2
            ' has no rebuild here.
            Select Case chNombreBen.SelectedIndex
                Case 0
                    btnVerPedido.PerformClick()
                Case 1
                    Button5.PerformClick()
                Case 3
                    btnFiltrar.PerformClick()
                Case 4
                    btnFiltrar2.PerformClick()
                Case 5
                    btnFiltrar5.PerformClick()
            End Select
        End If

    End Sub

    Private Sub CargarConfiguracion()
        ' The consumption and manufacturing tabs are removed when the production module is off, so
        ' later tabs move down in the TabPages index.
        If Not moduloProduccion Then
            chNombreBen.TabPages.Remove(tConsumosMat)
            chNombreBen.TabPages.Remove(tFabricacion)
        End If
    End Sub

    Private Sub dlgEstadisticas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no size and color module, the size and color controls on every tab are hidden, and
        ' the size and color columns of TablaArt and lstConsumos are given zero width.
        If moduloSinTallaColor Then
            TablaArt.Columns(4).Width = 0
            TablaArt.Columns(5).Width = 0
            lstConsumos.Columns(2).Width = 0
            lstConsumos.Columns(3).Width = 0
            Label39.Visible = False
            Label38.Visible = False
            lbTalla.Visible = False
            lbColor.Visible = False
            cbTallas.Visible = False
            cbColores.Visible = False
            chTallasColores.Visible = False
            lbTalla6.Visible = False
            lbColor6.Visible = False
            cbTallas6.Visible = False
            cbColores6.Visible = False
            chTallasColores6.Visible = False
            lbTalla2.Visible = False
            lbColor2.Visible = False
            cbTallas2.Visible = False
            cbColores2.Visible = False
            chTallasColores2.Visible = False
            lbTallaFab.Visible = False
            lbColorFab.Visible = False
            cbTallasFab.Visible = False
            cbColoresFab.Visible = False
            chTallasColoresFab.Visible = False
            cbTallasBen.Visible = False
            cbColoresBen.Visible = False
            chTallasColoresBen.Visible = False
        End If
        CargarConfiguracion()
        ' tipo starts at 0, which leaves out "P" invoices, so it matches the caption text that has
        ' no apostrophes.
        tipo = 0
        ' Size and color columns start at zero width whatever the module setting, because the
        ' unsplit view leaves them blank anyway.
        TablaArt.Columns(4).Width = 0
        TablaArt.Columns(5).Width = 0

        TablaArt6.Columns(4).Width = 0
        TablaArt6.Columns(5).Width = 0

        TablaFab.Columns(3).Width = 0
        TablaFab.Columns(4).Width = 0

        Tabla2.Columns(4).Width = 0
        Tabla2.Columns(5).Width = 0

        TablaBen.Columns(4).Width = 0
        TablaBen.Columns(5).Width = 0


        CargarComboPaises()
        CargarComboPaises2()
        CargaComboTallas()
        CargaComboColores()
        ' The month and year selectors start at the current month and year.
        udMes.Value = Month(Now)
        udMes2.Value = Month(Now)

        udAño.Value = Year(Now)
        udAño2.Value = Year(Now)
    End Sub

    ''' <summary>
    ''' Fills every size combo with the same list. Index 0 is always the "&lt; NINGUNA &gt;"
    ''' placeholder, which the filters read as no size chosen.
    ''' </summary>
    Private Sub CargaComboTallas()
        Dim rs As New DataSet
        Dim row As DataRow

        cbTallas.Items.Clear()
        cbTallas2.Items.Clear()
        cbTallasFab.Items.Clear()
        cbTallasBen.Items.Clear()

        cbTallas.Items.Add("< NINGUNA >")
        cbTallas2.Items.Add("< NINGUNA >")
        cbTallas6.Items.Add("< NINGUNA >")
        cbTallasFab.Items.Add("< NINGUNA >")
        cbTallasBen.Items.Add("< NINGUNA >")

        ' Rows come ordered by group and then by Orden, so sizes of one group stay together in
        ' their set order. A size with no group gets an empty group name from the outer join.
        ConsultaSQL("Select *,Nombre from Tallas LEFT OUTER JOIN GruposTallas ON Tallas.NGrupoTallas=GruposTallas.NGrupoTallas Order by Tallas.NGrupoTallas,Orden", rs)

        For Each row In rs.Tables(0).Rows
            ' The "Group - Size" text is later split at its first hyphen to get the size back, so
            ' the separator format must not change.
            cbTallas.Items.Add(ExtraeCampo(row("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(row("Talla"), "", "dd/MM/yy"))
            cbTallas2.Items.Add(ExtraeCampo(row("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(row("Talla"), "", "dd/MM/yy"))
            cbTallas6.Items.Add(ExtraeCampo(row("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(row("Talla"), "", "dd/MM/yy"))
            cbTallasFab.Items.Add(ExtraeCampo(row("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(row("Talla"), "", "dd/MM/yy"))
            cbTallasBen.Items.Add(ExtraeCampo(row("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(row("Talla"), "", "dd/MM/yy"))
        Next
        ' Selecting index 0 starts every combo on the placeholder, so no size filter applies until
        ' the user picks one.
        cbTallas.SelectedIndex = 0
        cbTallas2.SelectedIndex = 0
        cbTallas6.SelectedIndex = 0
        cbTallasFab.SelectedIndex = 0
        cbTallasBen.SelectedIndex = 0
    End Sub

End Class
