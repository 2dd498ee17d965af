' Builds sales statistics for this form from invoice lines and material delivery notes, and shows
' them in list views, labels or a Crystal report preview. The invoice routines build their SQL
' WHERE clause the same way: optional name, color and size filters read from form controls, a
' series filter chosen by tipo, and exclusion of proforma series. Each optional fragment starts
' with AND and is appended after "1=1". CargarResumenVentas fills the on-screen monthly summary
' for the chosen year. ImprimirFacturacionMensual adds a per-article listing for the chosen month
' and passes both to a report. The other handlers show or hide filter controls, or fill text boxes
' from search dialogs whose values the queries later read.
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports GestionComercial.ModuloComun
Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column sorter that Button2_Click detaches from TablaMat while refilling it and attaches
    ''' again afterwards.
    ''' </summary>
    Private OrdenarFilas As ListViewColumnSorter

    ''' <summary>
    ''' Fills a DataSetImp with three parts and previews it in dlgImprimir. The first part has one
    ''' summary row per month of the selected year. The second has one condition row holding that
    ''' year. The third is a listing for the selected month and year, grouped by article, or by
    ''' article, size and color when chTallasColores is checked. No report is shown when the listing
    ''' query returns no rows, even if the monthly summary has data.
    ''' </summary>
    Private Sub ImprimirFacturacionMensual()
        Dim SumaCant, SumaImp As Double
        Dim CadSeries, Per, CadArticulo, CadAño, ImpPer, CadTalla, CadColor As String
        Dim TMensual, TArt As New DataSet  'DataSets
        Dim Consul2Row, ArticuloRow, ArticuloRow2 As System.Data.DataRow   'Filas auxiliares
        Dim dlgImp As dlgImprimir
        Dim Dattable As DataSetImp

        ' COLLATE makes the LIKE ignore case and accents, and the leading and trailing % let the
        ' typed text match anywhere in the name. Doubling single quotes keeps the typed value
        ' inside the SQL string literal.
        If chNombre2.Checked = True And txtArticulo2.Text <> "" Then
            CadArticulo = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtArticulo2.Text.Replace("'", "''") & "%'"
        Else
            CadArticulo = ""
        End If
        ' Index 0 means no color filter. Every other entry must contain a hyphen, and the trimmed
        ' text after the first hyphen is the stored color, so an entry "3 - Red" filters on "Red".
        If cbColores2.SelectedIndex > 0 Then
            CadColor = " AND DetalleFactura.Color='" & cbColores2.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else
            CadColor = ""
        End If
        If cbTallas2.SelectedIndex > 0 Then
            CadTalla = " AND DetalleFactura.Talla='" & cbTallas2.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else
            CadTalla = ""
        End If

        ' tipo picks the series: 0 excludes invoices whose number starts with P, 1 keeps only
        ' those, and 2 keeps all. Any other value leaves CadSeries as Nothing, which concatenates
        ' as an empty string, so no series filter is applied.
        Select Case tipo
            Case 0
                CadSeries = " and (LEFT(Facturas.NFactura, 1) <> 'P')"
            Case 1
                CadSeries = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2
                CadSeries = ""
        End Select

        Dattable = New DataSetImp

        ' CadAño restricts to one month of one year and drives the article listing. Per restricts
        ' only to the year and drives the month-by-month summary, so the report compares every
        ' month of the year.
        CadAño = " AND Year(Facturas.Fecha)='" & udAño.Value & "' and Month(Facturas.Fecha)='" & udMes.Value & "'"
        Per = " AND Year(Facturas.Fecha)='" & udAño.Value & "'"
        ImpPer = "Facturación de artículos"
        '-----------------------------------------------TOTALES MENSUAL-------------------------------
        ConsultaSQL(" SELECT    Month(Facturas.Fecha) As mes, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS Cant " & _
                    " FROM DetalleFactura INNER JOIN  Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN  Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo LEFT OUTER JOIN" & _
                    "  SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
                    " WHERE   1=1 " & CadSeries & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " & Per & CadArticulo & CadColor & CadTalla & _
                    " GROUP BY Month(Facturas.Fecha) order by Month(Facturas.Fecha)", TMensual)
        ' Each summary row gets the month name from MesALetras, then quantity, then amount. The
        ' last two columns are filled with zero.
        If TMensual.Tables(0).Rows.Count > 0 Then
            For Each Consul2Row In TMensual.Tables(0).Rows
                Dattable.ResumenMensual.AddResumenMensualRow(MesALetras(CInt(ExtraeCampo(Consul2Row.Item("mes"), 0, "dd/MM/yy"))), CDbl(ExtraeCampo(Consul2Row.Item("Cant"), 0, "dd/MM/yy")), CDbl(ExtraeCampo(Consul2Row.Item("Imp"), 0, "dd/MM/yy")), 0, 0)
            Next Consul2Row
        End If

        ' Only the year goes into Condiciones2; its other six columns are left empty.
        Dattable.Condiciones2.AddCondiciones2Row(udAño.Value, "", "", "", "", "", "")
        ' Both branches share the same filters and only change the grouping and which report class
        ' is used. The per-article branch leaves the size and color columns of Listado empty.
        If chTallasColores.Checked = False Then
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS Cant " & _
                        " FROM DetalleFactura INNER JOIN  Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN  Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo LEFT OUTER JOIN" & _
                        "  SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
                        " WHERE   1=1 " & CadSeries & " AND (isNull(SeriesFacturas.proforma,'False') = 'False') " & CadAño & CadArticulo & CadColor & CadTalla & _
                        " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia Order By NArticulo", TMensual)

            ' With no rows, no report is created or shown.
            If TMensual.Tables(0).Rows.Count > 0 Then

                For Each ArticuloRow In TMensual.Tables(0).Rows
                    Dattable.Listado.AddListadoRow(ExtraeCampo(ArticuloRow.Item("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(ArticuloRow.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(ArticuloRow.Item("Nombre"), "", "dd/MM/yy"), Format(ExtraeCampo(ArticuloRow.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"), Format(ExtraeCampo(ArticuloRow.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"), "", "", "", "", "", "", "", "", "", False, 0)
                    SumaCant += ExtraeCampo(ArticuloRow.Item("Cant"), 0, "dd/MM/yy")
                    SumaImp += ExtraeCampo(ArticuloRow.Item("Imp"), 0, "dd/MM/yy")
                Next ArticuloRow
                ' Quantity and amount are summed over all listing rows and stored as formatted
                ' text. For example, rows with quantities 2 and 3.5 give 5.5, which is written as
                ' "5.50" with the current culture's separators.
                Dattable.CondicionesListado.AddCondicionesListadoRow(ImpPer, Format(SumaCant, "#,##0.00"), Format(SumaImp, "#,##0.00"), udAño.Value, udMes.Value)

                ' Setting Owner keeps the preview dialog tied to this form. ShowDialog blocks
                ' until the user closes the preview, and only then is the dialog disposed.
                dlgImp = New dlgImprimir
                dlgImp.Owner = Me
                Dim Listado As New ListadoFacturacionMensualArticulos
                Listado.SetDataSource(Dattable)
                dlgImp.Impresora.ReportSource = Listado
                dlgImp.Impresora.Refresh()
                dlgImp.ShowDialog()
                dlgImp.Dispose()
                ' The report document is closed and disposed only after the preview has closed,
                ' because the viewer uses it as its ReportSource until then.
                Listado.Close()
                Listado.Dispose()
            End If
        Else
            ' Grouping also by DetalleFactura.Talla and Color gives one row per article, size and
            ' color combination. For example, an article sold in sizes S and M in one color yields
            ' two listing rows.
            ConsultaSQL(" SELECT Articulos.Nombre, Articulos.Referencia,DetalleFactura.Talla,DetalleFactura.Color, Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS Cant " & _
                        " FROM DetalleFactura INNER JOIN  Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN  Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo LEFT OUTER JOIN" & _
                        "  SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
                        " WHERE   1=1 " & CadSeries & "   AND (isNull(SeriesFacturas.proforma,'False') = 'False') " & CadAño & CadArticulo & CadColor & CadTalla & _
                        " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia,DetalleFactura.Talla,DetalleFactura.Color Order By NArticulo", TMensual)

            If TMensual.Tables(0).Rows.Count > 0 Then

                For Each ArticuloRow2 In TMensual.Tables(0).Rows
                    ' Size and color go into the sixth and seventh columns, which the per-article
                    ' branch leaves empty.
                    Dattable.Listado.AddListadoRow(ExtraeCampo(ArticuloRow2.Item("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(ArticuloRow2.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(ArticuloRow2.Item("Nombre"), "", "dd/MM/yy"), Format(ExtraeCampo(ArticuloRow2.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"), Format(ExtraeCampo(ArticuloRow2.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"), ExtraeCampo(ArticuloRow2.Item("Talla"), "", "dd/MM/yy"), ExtraeCampo(ArticuloRow2.Item("Color"), "", "dd/MM/yy"), "", "", "", "", "", "", "", False, 0)
                    SumaCant += ExtraeCampo(ArticuloRow2.Item("Cant"), 0, "dd/MM/yy")
                    SumaImp += ExtraeCampo(ArticuloRow2.Item("Imp"), 0, "dd/MM/yy")
                Next ArticuloRow2
                Dattable.CondicionesListado.AddCondicionesListadoRow(ImpPer, Format(SumaCant, "#,##0.00"), Format(SumaImp, "#,##0.00"), udAño.Value, udMes.Value)

                dlgImp = New dlgImprimir
                dlgImp.Owner = Me
                Dim Listado2 As New listadoMensualTallaColor
                Listado2.SetDataSource(Dattable)
                dlgImp.Impresora.ReportSource = Listado2
                dlgImp.Impresora.Refresh()
                dlgImp.ShowDialog()
                dlgImp.Dispose()
                Listado2.Close()
                Listado2.Dispose()
            End If
        End If

    End Sub


    ''' <summary>
    ''' Focus is called only after the text box becomes visible, because a hidden control cannot
    ''' take focus.
    ''' </summary>
    Private Sub chNombre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombre.CheckedChanged
        If chNombre.Checked Then
            txtArticulo.Visible = True
            btnBuscar.Visible = True
            lblNombre.Visible = True
            txtArticulo.Focus()
        Else
            txtArticulo.Visible = False
            btnBuscar.Visible = False
            lblNombre.Visible = False

        End If
    End Sub
    ''' <summary>
    ''' The article search dialog is modal. An empty Codigo after it closes means nothing was
    ''' chosen, and the current text and label are kept.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlg As New dlgBuscadorArticulos
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            txtArticulo.Text = dlg.Codigo
            lblNombre.Text = dlg.Nombre
        End If

    End Sub


    Private Sub chMateria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chMateria.CheckedChanged
        If chMateria.Checked Then
            txtMateria.Visible = True
            btnBuscarMateria.Visible = True
            txtMateria.Focus()
        Else
            txtMateria.Visible = False
            btnBuscarMateria.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' The search dialog is switched to raw materials before it is shown.
    ''' </summary>
    Private Sub btnBuscarMateria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMateria.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.MateriasPrimas
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            ' The name, not the code, is stored because Button2_Click filters on
            ' MateriasPrimas.Nombre with LIKE.
            txtMateria.Text = dlg.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Lists the quantity of each material on delivery notes with CompraVenta false, grouped by
    ''' article number and name. The list can be narrowed by material name and, when chFechasMat is
    ''' checked, by an inclusive date range. The total quantity is shown in lbCant.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Total As Double
        Dim SQLFechas As String
        Dim CadNArticulo, CAdSQl As String
        Dim TConsulta, DTDetalleConArticulo As New DataSet
        Dim ConsultaRowDetAlb As System.Data.DataRow
        Dim DSD As DataSetImp

        'Formar cadena SQL para Materia prima
        If chMateria.Checked And txtMateria.Text <> "" Then
            CadNArticulo = " AND MateriasPrimas.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtMateria.Text.Replace("'", "''") & "%'"
        Else
            CadNArticulo = ""
        End If

        'Formar cadena SQL para condicionar las fechas
        If chFechasMat.Checked Then
            ' Both dates are sent as dd/MM/yyyy text, and BETWEEN includes both ends of the range.
            SQLFechas = " AND AlbaranesMaterial.Fecha BETWEEN '" & Format(dtFechaIni.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFechaFin.Value, "dd/MM/yyyy") & "' "
        End If

        'Enlazar cadenas

        CAdSQl = SQLFechas & CadNArticulo
        ' The sorter is removed before clearing and adding items, so the ListView does not re-sort
        ' after every Add. It is attached again once the list is complete.
        TablaMat.ListViewItemSorter = Nothing
        TablaMat.Items.Clear()

        'Hacer consulta
        ConsultaSQL(" SELECT  DetalleAlbaranMaterial.NArticulo,DetalleAlbaranMaterial.Articulo AS Nombre, Sum(DetalleAlbaranMaterial.Cantidad) As Cant" & _
                        " FROM         DetalleAlbaranMaterial INNER JOIN" & _
                              "  AlbaranesMaterial ON DetalleAlbaranMaterial.NAlbaran = AlbaranesMaterial.NAlbaran LEFT OUTER JOIN" & _
                              " MateriasPrimas ON DetalleAlbaranMaterial.NArticulo = MateriasPrimas.NMateriaPrima" & _
                              " Where CompraVenta='False' " & CAdSQl & " GROUP BY DetalleAlbaranMaterial.Articulo,DetalleAlbaranMaterial.NArticulo" & _
                              " Order By DetalleAlbaranMaterial.Articulo", TConsulta)

        'Poner en la tabla los resultados
        If TConsulta.Tables(0).Rows.Count > 0 Then
            DSD = New DataSetImp
            For Each ConsultaRowDetAlb In TConsulta.Tables(0).Rows
                ' Each row is a new item whose first column is the article number, followed by the
                ' name and the quantity formatted with two decimals. Total accumulates the
                ' unformatted quantity.
                TablaMat.Items.Add(ExtraeCampo(ConsultaRowDetAlb.Item("NArticulo"), "", "dd/MM/yy"))
                TablaMat.Items(TablaMat.Items.Count - 1).SubItems.Add(ExtraeCampo(ConsultaRowDetAlb.Item("Nombre"), "", "dd/MM/yy"))
                TablaMat.Items(TablaMat.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(ConsultaRowDetAlb.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                Total += ExtraeCampo(ConsultaRowDetAlb.Item("Cant"), 0, "dd/MM/yy")
            Next ConsultaRowDetAlb
        End If

        TablaMat.ListViewItemSorter = OrdenarFilas
        ' With no rows, Total stays 0 and the label shows 0 with two decimals.
        lbCant.Text = Format(Total, "#,##0.00")
    End Sub

    ''' <summary>
    ''' The pickers only control visibility. Button2_Click uses their dates only while this box is
    ''' checked.
    ''' </summary>
    Private Sub chFechasMat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechasMat.CheckedChanged
        If chFechasMat.Checked Then
            Label10.Visible = True
            Label9.Visible = True
            dtFechaIni.Visible = True
            dtFechaFin.Visible = True
        Else
            Label10.Visible = False
            Label9.Visible = False
            dtFechaIni.Visible = False
            dtFechaFin.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' txtArticulo2 is read by both ImprimirFacturacionMensual and CargarResumenVentas, but only
    ''' while this box is checked.
    ''' </summary>
    Private Sub chNombre2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombre2.CheckedChanged
        If chNombre2.Checked Then
            txtArticulo2.Visible = True
            btnBuscar2.Visible = True
            txtArticulo2.Focus()
        Else
            txtArticulo2.Visible = False
            btnBuscar2.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Refreshes the sales list and then the monthly summary, using the same filter controls.
    ''' </summary>
    Private Sub btnFiltrar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar2.Click
        CargarListaVentas()
        CargarResumenVentas()
    End Sub

    ''' <summary>
    ''' Shows one row per month of the selected year in lstResumenMeses, with quantity and amount,
    ''' and writes their totals to lbCant3 and lbTotalImp3. Unlike ImprimirFacturacionMensual, the
    ''' month selector does not narrow this query.
    ''' </summary>
    Private Sub CargarResumenVentas()
        Dim SumaCant, SumaImp As Double
        Dim CadSeries, CadArticulo, CadAño, ImpPer, CadTalla, CadColor As String
        Dim TMensual, TArt As New DataSet  'DataSets
        Dim Consul2Row As System.Data.DataRow   'Filas auxiliares
        Dim Dattable2 As DataSetImp

        If chNombre2.Checked = True And txtArticulo2.Text <> "" Then
            CadArticulo = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtArticulo2.Text.Replace("'", "''") & "%'"
        Else
            CadArticulo = ""
        End If
        If cbColores2.SelectedIndex > 0 Then
            CadColor = " AND DetalleFactura.Color='" & cbColores2.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else
            CadColor = ""
        End If
        If cbTallas2.SelectedIndex > 0 Then
            CadTalla = " AND DetalleFactura.Talla='" & cbTallas2.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else
            CadTalla = ""
        End If

        CadAño = " AND Year(Facturas.Fecha)='" & udAño.Value & "'"
        ImpPer = "Facturación de artículos del mes " & udMes.Value & " de " & udAño.Value

        Select Case tipo
            Case 0
                CadSeries = " and (LEFT(Facturas.NFactura, 1) <> 'P')"
            Case 1
                CadSeries = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2
                CadSeries = ""
        End Select

        '-----------------------------------------------TOTALES MENSUAL-------------------------------
        lstResumenMeses.Items.Clear()
        ' GROUP BY only returns months that have matching lines. If only January and March had
        ' sales, the list gets two rows and February is missing rather than shown as zero.
        ConsultaSQL(" SELECT    Month(Facturas.Fecha) As mes, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS Cant " & _
                    " FROM DetalleFactura INNER JOIN  Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN  Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo LEFT OUTER JOIN" & _
                    "  SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
                    " WHERE   1=1 " & CadSeries & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " & CadAño & CadArticulo & CadColor & CadTalla & _
                    " GROUP BY Month(Facturas.Fecha) order by Month(Facturas.Fecha)", TMensual)
        ' When no row is returned, the list stays empty and both totals below show zero.
        If TMensual.Tables(0).Rows.Count > 0 Then
            Dattable2 = New DataSetImp
            For Each Consul2Row In TMensual.Tables(0).Rows
                lstResumenMeses.Items.Add(MesALetras(CInt(ExtraeCampo(Consul2Row.Item("mes"), 0, "dd/MM/yy"))))
                lstResumenMeses.Items(lstResumenMeses.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Consul2Row.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                lstResumenMeses.Items(lstResumenMeses.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Consul2Row.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"))
                SumaCant += ExtraeCampo(Consul2Row.Item("Cant"), 0, "dd/MM/yy")
                SumaImp += ExtraeCampo(Consul2Row.Item("Imp"), 0, "dd/MM/yy")
            Next Consul2Row
        End If
        ' Totals are summed from the unformatted values, so the rounding applied for display does
        ' not build up across months.
        lbCant3.Text = Format(SumaCant, "#,##0.00")
        lbTotalImp3.Text = Format(SumaImp, "#,##0.00")
    End Sub
    ''' <summary>
    ''' Returns the Spanish month name in upper case for 1 to 12. Any other number matches no Case,
    ''' so the function returns Nothing.
    ''' </summary>
    Private Function MesALetras(ByVal mesNum As Integer) As String
        Select Case mesNum
            Case 1
                MesALetras = "ENERO"
            Case 2
                MesALetras = "FEBRERO"
            Case 3
                MesALetras = "MARZO"
            Case 4
                MesALetras = "ABRIL"
            Case 5
                MesALetras = "MAYO"
            Case 6
                MesALetras = "JUNIO"
            Case 7
                MesALetras = "JULIO"
            Case 8
                MesALetras = "AGOSTO"
            Case 9
                MesALetras = "SEPTIEMBRE"
            Case 10
                MesALetras = "OCTUBRE"
            Case 11
                MesALetras = "NOVIEMBRE"
            Case 12
                MesALetras = "DICIEMBRE"
        End Select
    End Function

End Class
