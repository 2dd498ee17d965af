' Builds the monthly sales listing of the statistics form and its helper handlers.
' CargarListaVentas assembles SQL filters from the month and year up-downs, the report type in
' tipo, and the optional article name, colour and size filters. It then runs one grouped query and
' fills the Tabla2 ListView and three total labels. Ticking chTallasColores2 makes that query also
' group by size and colour and widens columns 4 and 5, which the other mode leaves blank and
' hidden. Button1 prints a per-month summary of the chosen year through a report dialog, and the
' remaining handlers fill the country, province and town combos, where each level reads its
' parent's code from the trailing characters of the parent combo's text.
Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the summed profit (amount minus cost) of the rows listed by CargarListaVentas, next to
    ''' lbTotalCant2 and lbTotalImp2.
    ''' </summary>
    Friend WithEvents lbTotalBenef3 As Label

    Private Sub CargarListaVentas()

        ' Running totals of quantity, amount and profit; as Doubles they start at 0, so an empty
        ' result leaves all three labels at zero.
        Dim taux As Double
        Dim iaux As Double
        Dim baux As Double

        Dim Tabla3 As New System.Data.DataSet

        Dim condicion As String
        Dim condicion2 As String
        Dim condicion3 As String
        Dim condicion4 As String
        Dim condicion5 As String
        Dim condicionTipo As String

        Dim dt As DataSetImp
        Dim dr As DataRow


        Dim dt2 As DataSetImp
        Dim dr2 As DataRow

        ' The name filter only applies when the box is ticked and text is present. The text is
        ' wrapped in % on both sides so it matches anywhere in the name, the collation makes the
        ' comparison case- and accent-insensitive, and single quotes are doubled so that O'Neil
        ' stays inside the literal as O''Neil.
        If chNombre2.Checked And txtArticulo2.Text <> "" Then
            condicion4 = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtArticulo2.Text, "'", "''") & "%'"
        Else
            condicion4 = ""
        End If


        ' Index 0 means no colour filter. For any other item the value compared is the text after
        ' the first hyphen, trimmed, so "A - B - C" gives "B - C"; an item without a hyphen would
        ' make the (1) index throw.
        If cbColores2.SelectedIndex > 0 Then
            condicion3 = " AND DetalleFactura.Color='" & Replace(cbColores2.Text.Split(New Char() {"-"c}, 2)(1).Trim, "'", "''") & "' "
        Else
            condicion3 = ""
        End If

        ' Same rule as the colour filter, applied to the size column of the invoice lines.
        If cbTallas2.SelectedIndex > 0 Then
            condicion5 = " AND DetalleFactura.Talla='" & Replace(cbTallas2.Text.Split(New Char() {"-"c}, 2)(1).Trim, "'", "''") & "' "
        Else
            condicion5 = ""
        End If


        ' Restricts invoices to the single month and year chosen in udMes and udAño.
        condicion = " AND Year(Facturas.Fecha)='" & udAño.Value & "' and Month(Facturas.Fecha)='" & udMes.Value & "'"

        condicion2 = "Facturación de artículos del mes " & udMes.Value & " de " & udAño.Value

        'tipo de informe

        Select Case tipo
            ' tipo 0 keeps invoices whose number does not start with P, 1 keeps only those that
            ' do, and 2 applies no series filter.
            Case 0
                condicionTipo = " and (LEFT(Facturas.NFactura, 1) <> 'P')"

            Case 1
                condicionTipo = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2
                condicionTipo = ""
        End Select


        ' The sorter is detached while rows are added so the list does not reorder during the
        ' fill; this is also what lets Items(Count - 1) below address the row just added.
        Tabla2.ListViewItemSorter = Nothing

        Tabla2.Items.Clear()
        ' Grouping by size and colour gives one row per article, size and colour; otherwise each
        ' article gets one row with its sizes and colours merged.
        If chTallasColores2.Checked Then

            ' Proforma series are excluded. An invoice whose series has no SeriesFacturas row is
            ' kept, because the NULL flag is read as 'false'. PreciosCosteArticulos is LEFT joined, so
            ' a line with no cost row counts at cost 0 and its whole amount shows as profit.
            ModuloComun.ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2,DetalleFactura.Talla,DetalleFactura.Color, Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, ISNULL(SUM(DetalleFactura.Cantidad), 0) " & _
                                " AS Cant ,AVG(IsNull(PreciosCosteArticulos.PrecioCoste,0))*ISNULL(SUM(DetalleFactura.Cantidad), 0) AS ImporteCoste " & _
                                " FROM DetalleFactura INNER JOIN " & _
                              " Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN " & _
                              " Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo LEFT OUTER JOIN " & _
                               " SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
                               " LEFT OUTER JOIN " & _
                        " PreciosCosteArticulos ON PreciosCosteArticulos.NArticulo=DetalleFactura.NArticulo And PreciosCosteArticulos.Talla=DetalleFactura.Talla and PreciosCosteArticulos.Color=DetalleFactura.Color " & _
                               " WHERE  1=1 " & condicionTipo & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " & condicion4 & condicion3 & condicion5 & _
                              condicion & " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2,DetalleFactura.Talla,DetalleFactura.Color Order By NArticulo", Tabla3)

            If Tabla3.Tables(0).Rows.Count > 0 Then

                dt = New DataSetImp
                For Each dr In Tabla3.Tables(0).Rows

                    ' Subitems are added in a fixed order: article number, both references, name,
                    ' size, colour, quantity, amount and profit. Numeric fields pass 0 and text
                    ' fields pass "" to ExtraeCampo.
                    Tabla2.Items.Add(ExtraeCampo(dr.Item("NArticulo"), "", "dd/MM/yy"))
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Referencia"), "", "dd/MM/yy"))
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Referencia2"), "", "dd/MM/yy"))
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy"))
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Talla"), "", "dd/MM/yy"))
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(dr.Item("Color"), "", "dd/MM/yy"))
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(dr.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(dr.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"))
                    ' Profit is amount minus ImporteCoste, which is the average unit cost of the
                    ' grouped lines times their total quantity: two lines with costs 10 and 0 and
                    ' quantities 3 and 1 give AVG 5 times 4, a cost of 20.
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(dr.Item("Imp"), 0, "dd/MM/yy") - ExtraeCampo(dr.Item("ImporteCoste"), 0, "dd/MM/yy"), "#,##0.00"))

                    ' The totals add the same unformatted values shown in the row, so the labels
                    ' match the column sums.
                    taux += ExtraeCampo(dr.Item("Cant"), 0, "dd/MM/yy")
                    iaux += ExtraeCampo(dr.Item("Imp"), 0, "dd/MM/yy")
                    baux = baux + ExtraeCampo(dr.Item("Imp"), 0, "dd/MM/yy") - ExtraeCampo(dr.Item("ImporteCoste"), 0, "dd/MM/yy")

                Next

            End If

        Else

            ' Same query as above without size and colour in the select list or GROUP BY; the cost
            ' join still matches on size and colour, so AVG averages the unit costs of all matched
            ' lines of the article across its sizes and colours.
            ModuloComun.ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2, Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, ISNULL(SUM(DetalleFactura.Cantidad), 0) " & _
                                " AS Cant ,AVG(IsNull(PreciosCosteArticulos.PrecioCoste,0))*ISNULL(SUM(DetalleFactura.Cantidad), 0) AS ImporteCoste " & _
                                " FROM DetalleFactura INNER JOIN " & _
                              " Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN " & _
                              " Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo LEFT OUTER JOIN " & _
                               " SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
                               " LEFT OUTER JOIN " & _
                        " PreciosCosteArticulos ON PreciosCosteArticulos.NArticulo=DetalleFactura.NArticulo And PreciosCosteArticulos.Talla=DetalleFactura.Talla and PreciosCosteArticulos.Color=DetalleFactura.Color " & _
                               " WHERE   1=1 " & condicionTipo & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " & _
                              condicion & condicion4 & condicion3 & condicion5 & " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2 Order By NArticulo", Tabla3)

            If Tabla3.Tables(0).Rows.Count > 0 Then

                dt2 = New DataSetImp
                For Each dr2 In Tabla3.Tables(0).Rows

                    Tabla2.Items.Add(ExtraeCampo(dr2.Item("NArticulo"), "", "dd/MM/yy"))
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(dr2.Item("Referencia"), "", "dd/MM/yy"))
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(dr2.Item("Referencia2"), "", "dd/MM/yy"))
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(dr2.Item("Nombre"), "", "dd/MM/yy"))
                    ' Empty size and colour cells keep quantity, amount and profit in the same
                    ' column positions as in the detailed mode.
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add("")
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add("")
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(dr2.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(dr2.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"))
                    Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(dr2.Item("Imp"), 0, "dd/MM/yy") - ExtraeCampo(dr2.Item("ImporteCoste"), 0, "dd/MM/yy"), "#,##0.00"))

                    taux += ExtraeCampo(dr2.Item("Cant"), 0, "dd/MM/yy")
                    iaux += ExtraeCampo(dr2.Item("Imp"), 0, "dd/MM/yy")
                    baux = baux + ExtraeCampo(dr2.Item("Imp"), 0, "dd/MM/yy") - ExtraeCampo(dr2.Item("ImporteCoste"), 0, "dd/MM/yy")

                Next

            End If

        End If

        ' Reattaching the sorter sorts the filled list once with OrdenarFilas.
        Tabla2.ListViewItemSorter = OrdenarFilas

        lbTotalCant2.Text = Format(taux, "#,##0.00")
        lbTotalImp2.Text = Format(iaux, "#,##0.00")
        lbTotalBenef3.Text = Format(baux, "#,##0.00")


    End Sub

    Private Sub chTallasColores2_CheckedChanged(sender As Object, e As EventArgs) Handles chTallasColores2.CheckedChanged

        ' Columns 4 and 5 hold size and colour; width 0 hides them instead of removing them, so
        ' column indexes stay the same in both modes.
        If chTallasColores2.Checked = True Then

            Tabla2.Columns(4).Width = 80
            Tabla2.Columns(5).Width = 80

        Else

            Tabla2.Columns(4).Width = 0
            Tabla2.Columns(5).Width = 0

        End If


    End Sub

    ''' <summary>
    ''' Opens the article finder modally; only when it returns a non-empty code is the chosen
    ''' article's name copied into txtArticulo2, where the name filter of CargarListaVentas picks it
    ''' up.
    ''' </summary>
    Private Sub btnBuscar2_Click(sender As Object, e As EventArgs) Handles btnBuscar2.Click
        Dim dlg As New dlgBuscadorArticulos
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            txtArticulo2.Text = dlg.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the chosen year into lbAño.
    ''' </summary>
    Private Sub udAño_ValueChanged(sender As Object, e As EventArgs) Handles udAño.ValueChanged
        lbAño.Text = udAño.Value
    End Sub

    ''' <summary>
    ''' Prints one summary row per month of the selected year, with the same series and proforma
    ''' rules as the listing but no article, colour or size filters.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim condicion As String
        Dim condicion2 As String
        Dim condicion3 As String
        Dim condicion5 As String

        Dim Tabla3 As New System.Data.DataSet

        ' Same mapping of tipo as in CargarListaVentas.
        Select Case tipo
            Case 0
                condicion5 = " and (LEFT(Facturas.NFactura, 1) <> 'P')"

            Case 1
                condicion5 = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2
                condicion5 = ""
        End Select

        Dim dt As DataSetImp

        dt = New DataSetImp

        Dim dr As DataRow

        condicion = " AND Year(Facturas.Fecha)='" & udAño.Value & "' and Month(Facturas.Fecha)='" & udMes.Value & "'"

        ' This query filters on the year only, so every month of udAño is summed.
        condicion3 = " AND Year(Facturas.Fecha)='" & udAño.Value & "'"

        condicion2 = "Facturación de artículos"


        Dim impresora As dlgImprimir
        Dim informe As resumenMeses

        ' Grouped by month, so months without invoice lines produce no row and are absent from the
        ' report.
        ModuloComun.ConsultaSQL(" SELECT    Month(Facturas.Fecha) As mes, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, ISNULL(SUM(DetalleFactura.Cantidad), 0) " & _
                             " AS Cant " & _
                             " FROM DetalleFactura INNER JOIN " & _
                             " Facturas ON DetalleFactura.NFactura = Facturas.NFactura LEFT OUTER JOIN " & _
                             " SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
                             " WHERE   1=1 " & condicion5 & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " & _
                             condicion3 & " GROUP BY Month(Facturas.Fecha) order by Month(Facturas.Fecha)", Tabla3)

        If Tabla3.Tables(0).Rows.Count > 0 Then

            For Each dr In Tabla3.Tables(0).Rows

                ' Each row gets the month name from MesALetras, the quantity and the amount; the
                ' last two columns are filled with 0.
                dt.ResumenMensual.AddResumenMensualRow(MesALetras(ExtraeCampo(dr.Item("mes"), 0, "dd/MM/yy")), ExtraeCampo(dr.Item("Cant"), 0, "dd/MM/yy"), ExtraeCampo(dr.Item("Imp"), 0, "dd/MM/yy"), 0, 0)

            Next


        End If

        ' The year reaches the report through the Condiciones2 table, with the other fields left
        ' empty.
        dt.Condiciones2.AddCondiciones2Row(udAño.Value, "", "", "", "", "", "")

        '-----------Pasamos en dataset al report viewer-----------
        impresora = New dlgImprimir
        impresora.Owner = Me
        informe = New resumenMeses
        informe.SetDataSource(dt)

        impresora.Impresora.ReportSource = informe
        impresora.Impresora.Refresh()

        ' ShowDialog blocks until the preview closes, so the report and the dialog are closed and
        ' disposed only after the user is done with them.
        impresora.ShowDialog()
        informe.Close()
        informe.Dispose()
        impresora.Dispose()
        '---------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Shows or hides the location filter labels and combos together.
    ''' </summary>
    Private Sub chPoblacion_CheckedChanged(sender As Object, e As EventArgs) Handles chPoblacion.CheckedChanged
        If chPoblacion.Checked = True Then
            lbPoblacion.Visible = True
            cbPoblacion.Visible = True
            lbProvincia.Visible = True
            cbProvincia.Visible = True
            lbPais.Visible = True
            cbPais.Visible = True
        Else
            lbPoblacion.Visible = False
            cbPoblacion.Visible = False
            lbProvincia.Visible = False
            cbProvincia.Visible = False
            lbPais.Visible = False
            cbPais.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' e.Handled takes the result of RellenaCombo; when it is True the combo does not process the
    ''' key itself.
    ''' </summary>
    Private Sub cbPais_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbPais.KeyPress
        e.Handled = RellenaCombo(cbPais, Asc(e.KeyChar))
    End Sub

    ''' <summary>
    ''' Changing the country reloads the province list from the new country code.
    ''' </summary>
    Private Sub cbPais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPais.SelectedIndexChanged
        CargarComboProvincias()
    End Sub

    ''' <summary>
    ''' The country code is the last three characters of cbPais2's text, which CargarComboPaises2
    ''' builds as "Nombre - Codigo". Index 0 is always "&lt;NINGUNO&gt;", and BeginUpdate/EndUpdate
    ''' keep the combo from repainting during the fill.
    ''' </summary>
    Private Sub CargarComboProvincias2()

        Dim Tabla_aux As New System.Data.DataSet
        Dim dr_aux As DataRow

        cbProvincia2.BeginUpdate()

        cbProvincia2.Items.Clear()

        ConsultaSQL("SELECT * FROM Provincias WHERE NPais='" & Replace(Microsoft.VisualBasic.Right(cbPais2.Text, 3), "'", "''") & "' ORDER BY Nombre", Tabla_aux)

        cbProvincia2.Items.Add("<NINGUNO>")

        For Each dr_aux In Tabla_aux.Tables(0).Rows
            cbProvincia2.Items.Add(dr_aux.Item("Nombre") + " - " + dr_aux.Item("Codigo"))
        Next

        cbProvincia2.SelectedIndex = 0
        cbProvincia2.EndUpdate()


    End Sub

    ''' <summary>
    ''' Filters towns by the last three characters of cbPais2 and the last two of cbProvincia2,
    ''' matching the "Nombre - Codigo" items built for those combos; each town is listed as name,
    ''' postal code and code.
    ''' </summary>
    Private Sub CargarComboPoblaciones2()

        Dim Tabla_aux As New System.Data.DataSet
        Dim dr_aux As DataRow

        cbPoblacion2.BeginUpdate()
        cbPoblacion2.Items.Clear()

        ConsultaSQL("SELECT * FROM Poblaciones WHERE NPais='" & Replace(Microsoft.VisualBasic.Right(cbPais2.Text, 3), "'", "''") & "' AND NProvincia='" & Replace(Microsoft.VisualBasic.Right(cbProvincia2.Text, 2), "'", "''") & "' ORDER BY Nombre", Tabla_aux)

        cbPoblacion2.Items.Add("<NINGUNO>")
        For Each dr_aux In Tabla_aux.Tables(0).Rows
            cbPoblacion2.Items.Add(dr_aux.Item("Nombre") & " - " & dr_aux.Item("CPostal") & " - " & dr_aux.Item("Codigo"))
        Next
        cbPoblacion2.SelectedIndex = 0
        cbPoblacion2.EndUpdate()


    End Sub

    ''' <summary>
    ''' Lists every country as "Nombre - Codigo" after a leading "&lt;NINGUNO&gt;" entry, which is
    ''' the one selected on exit.
    ''' </summary>
    Private Sub CargarComboPaises2()

        Dim Tabla_aux As New System.Data.DataSet
        Dim dr_aux As DataRow

        cbPais2.BeginUpdate()

        cbPais2.Items.Clear()
        ConsultaSQL("SELECT * FROM Paises ORDER BY Nombre", Tabla_aux)

        cbPais2.Items.Add("<NINGUNO>")

        For Each dr_aux In Tabla_aux.Tables(0).Rows
            cbPais2.Items.Add(dr_aux.Item("Nombre") + " - " + dr_aux.Item("Codigo"))
        Next

        cbPais2.SelectedIndex = 0
        cbPais2.EndUpdate()


    End Sub

    ''' <summary>
    ''' Same fill as CargarComboProvincias2, but keyed on cbPais and filling cbProvincia.
    ''' </summary>
    Private Sub CargarComboProvincias()

        Dim Tabla_aux As New System.Data.DataSet
        Dim dr_aux As DataRow

        cbProvincia.BeginUpdate()

        cbProvincia.Items.Clear()

        ConsultaSQL("SELECT * FROM Provincias WHERE NPais='" & Replace(Microsoft.VisualBasic.Right(cbPais.Text, 3), "'", "''") & "' ORDER BY Nombre", Tabla_aux)

        cbProvincia.Items.Add("<NINGUNO>")

        For Each dr_aux In Tabla_aux.Tables(0).Rows
            cbProvincia.Items.Add(dr_aux.Item("Nombre") + " - " + dr_aux.Item("Codigo"))
        Next

        cbProvincia.SelectedIndex = 0
        cbProvincia.EndUpdate()


    End Sub


End Class
