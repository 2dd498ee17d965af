' Builds and shows a profit report per article by comparing sales with purchases. Two queries run
' against the database: one totals sales from invoice lines, honouring the invoice series,
' proforma, name, colour, size and date filters, and one totals purchases from supplier invoice
' lines with the matching filters. Each sales row is paired in memory with its purchase totals to
' get the difference and a margin percentage. The rows go into a DataSetImp that feeds a Crystal
' report in the print dialog. The chTallasColoresBen checkbox switches between per size-and-colour
' rows and per-article rows.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    Private Sub ImprimirBeneficio()

        Dim DatosListados, d2, d3 As New DataSet
        Dim Desde, Hasta, SerieAbono, colorart, tallaart, Colores, Tallas, Consulta, TituloLis As String
        ' Running totals across all printed rows for the report footer. tCoste adds up sales minus
        ' purchases per row, so it holds the overall difference rather than a cost.
        Dim tCoste, TotalImpVenta, TotalCompras As Double

        ' The name filter goes into both the sales and the purchase query. The CP850 accent- and
        ' case-insensitive collation lets "camion" match "Camión". Single quotes are doubled so
        ' the text stays inside the SQL literal.
        If chNombreB.Checked = True And txtArticuloBen.Text <> "" Then
            Consulta = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtArticuloBen.Text.Replace("'", "''") & "%'"
        Else
            Consulta = ""
        End If
        ' Index 0 of the combo means no filter. Otherwise only the part after the first hyphen is
        ' compared, so "03 - Rojo" becomes "Rojo". Colores targets sales lines and colorart
        ' targets purchase lines.
        If cbColoresBen.SelectedIndex > 0 Then
            Colores = " AND DetalleFactura.Color='" & cbColoresBen.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "'"
            colorart = " AND DetalleFacturaEntrada.Color='" & cbColoresBen.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else
            Colores = ""
            colorart = ""
        End If
        ' Uses the same split-and-trim rule as the colour combo, giving one clause for sales lines
        ' and one for purchase lines.
        If cbTallasBen.SelectedIndex > 0 Then
            Tallas = " AND DetalleFactura.Talla='" & cbTallasBen.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "'"
            tallaart = " AND DetalleFacturaEntrada.Talla='" & cbTallasBen.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else
            Tallas = ""
            tallaart = ""
        End If
        ' Desde restricts sales invoices and Hasta restricts purchase invoices, both to the same
        ' range. Because these conditions sit in WHERE on left-joined tables, an article with no
        ' invoice in the range has a null date and drops out of that query.
        If chFechaBen.Checked Then
            Desde = " AND Facturas.Fecha BETWEEN '" & Format(dtDesdeBen.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaBen.Value, "dd/MM/yyyy") & "'"
            Hasta = " AND FacturasEntrada.Fecha BETWEEN '" & Format(dtDesdeBen.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaBen.Value, "dd/MM/yyyy") & "'"
            TituloLis = "Facturación de artículos entre " & Format(dtDesdeBen.Value, "dd/MM/yyyy") & " y " & Format(dtHastaBen.Value, "dd/MM/yyyy")
        Else
            Desde = ""
            Hasta = ""
        End If
        ' tipo picks the sales series. 0 excludes invoice numbers starting with P and 1 keeps only
        ' those. 2 applies no series filter. The purchase queries never use SerieAbono.
        Select Case tipo
            Case 0
                SerieAbono = " and (LEFT(Facturas.NFactura, 1) <> 'P')"
            Case 1
                SerieAbono = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2
                SerieAbono = ""
        End Select

        ' This branch produces one row per article, size and colour taken from StockArticulos. It
        ' uses the lstBeneficiosArticuloTC report, which has size and colour columns.
        If chTallasColoresBen.Checked Then
            ' The sales query starts from stock rows, so articles without stock rows never appear.
            ' ISNULL turns a missing sale into 0. Invoices whose series has proforma set are
            ' excluded, and invoices with no row in SeriesFacturas still count.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2,StockArticulos.Talla,StockArticulos.Color, " _
                                   & "Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS ImpVenta, " _
                                   & "ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS CantVenta  " _
                                   & "FROM Articulos Inner Join StockArticulos ON StockArticulos.NArticulo=Articulos.NArticulo  " _
                                   & "LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NArticulo=StockArticulos.NArticulo " _
                                   & "and DetalleFactura.Talla=StockArticulos.Talla and DetalleFactura.Color=StockArticulos.Color " _
                                   & " LEFT OUTER JOIN Facturas ON Facturas.NFactura=DetalleFactura.NFactura " _
                                   & " LEFT OUTER JOIN SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " _
                                   & " WHERE  1=1 " & SerieAbono _
                                   & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " _
                                   & Consulta & Colores & Tallas & Desde _
                                   & " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2,StockArticulos.Talla,StockArticulos.Color " _
                                   & "Order By NArticulo", DatosListados)

            ' The purchase query groups by the size and colour of the purchase lines rather than
            ' of StockArticulos. Stock entries with no purchases end up in a group whose size and
            ' colour are null.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2,DetalleFacturaEntrada.Talla,DetalleFacturaEntrada.Color, " _
                               & "Articulos.NArticulo, ISNULL(SUM(DetalleFacturaEntrada.Importe), 0) AS ImpCompra, " _
                               & "ISNULL(SUM(DetalleFacturaEntrada.Cantidad), 0)  AS CantCompra  " _
                               & "FROM Articulos Inner Join StockArticulos ON StockArticulos.NArticulo=Articulos.NArticulo  " _
                               & "LEFT OUTER JOIN DetalleFacturaEntrada ON DetalleFacturaEntrada.NArticulo=StockArticulos.NArticulo " _
                               & "and DetalleFacturaEntrada.Talla=StockArticulos.Talla and DetalleFacturaEntrada.Color=StockArticulos.Color " _
                               & " LEFT OUTER JOIN FacturasEntrada ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura " _
                               & " WHERE  1=1 " _
                               & Consulta & colorart & tallaart & Hasta _
                               & " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2,DetalleFacturaEntrada.Talla,DetalleFacturaEntrada.Color " _
                               & "Order By NArticulo", d2)

            ' No dialog opens when the sales query returns nothing, even if there were purchases.
            If DatosListados.Tables(0).Rows.Count > 0 Then
                Dim ds As New DataSetImp
                Dim totalcompralineas, ImpVenta As Object
                Dim TotalCompra As Double
                ImpVenta = 0
                totalcompralineas = 0
                TotalCompra = 0
                For Each rw As DataRow In DatosListados.Tables(0).Rows
                    ' Finds the purchase totals for the same article, size and colour. Quotes are
                    ' doubled because the filter is a DataView expression. A group with a null
                    ' size or colour can never match this equality filter.
                    Dim ds2 As DataView = New DataView(d2.Tables(0), "Narticulo='" & ExtraeCampo(rw("NArticulo"), "", "dd/MM/yy") _
                                                                          & "' and Talla='" & CStr(ExtraeCampo(rw("Talla"), "", "dd/MM/yy")).Replace("'", "''") _
                                                                          & "' and Color='" & CStr(ExtraeCampo(rw("Color"), "", "dd/MM/yy")).Replace("'", "''") & "'", "", DataViewRowState.CurrentRows)
                    ' Only the first matching row is read. When there is no match, purchases count
                    ' as zero.
                    If ds2.ToTable.Rows.Count > 0 Then
                        totalcompralineas = ExtraeCampo(ds2.ToTable.Rows(0).Item("CantCompra"), 0, "dd/MM/yy")
                        TotalCompra = ExtraeCampo(ds2.ToTable.Rows(0).Item("ImpCompra"), 0, "dd/MM/yy")
                    Else
                        totalcompralineas = 0
                        TotalCompra = 0
                    End If

                    ' The margin is taken over the purchase amount. For example, sales of 150 and
                    ' purchases of 100 give (150/100 − 1) × 100 = 50.00. With no purchases the
                    ' margin is set to 100 instead of dividing by zero.
                    If TotalCompra <> 0 Then
                        ImpVenta = ((ExtraeCampo(rw("impVenta"), 0, "dd/MM/yy") / TotalCompra) - 1) * 100
                    Else
                        ImpVenta = 100
                    End If
                    ' The argument order is the order of the Listado columns: article number, both
                    ' references, name, purchase quantity, purchase amount, sales quantity, sales
                    ' amount, difference, margin %, size, colour, then two empty strings, False
                    ' and 0. Every number is passed already formatted as text with "#,##0.00".
                    ds.Listado.AddListadoRow(ExtraeCampo(rw("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(rw("Referencia"), "", "dd/MM/yy"), ExtraeCampo(rw("Referencia2"), "", "dd/MM/yy"), ExtraeCampo(rw("Nombre"), "", "dd/MM/yy"), _
                                             Format(totalcompralineas, "#,##0.00"), _
                                             Format(TotalCompra, "#,##0.00"), _
                                             Format(ExtraeCampo(rw("CantVenta"), 0, "dd/MM/yy"), "#,##0.00"), _
                                             Format(ExtraeCampo(rw("impVenta"), 0, "dd/MM/yy"), "#,##0.00"), Format(ExtraeCampo(rw("impVenta"), 0, "dd/MM/yy") - TotalCompra, "#,##0.00"), Format(ImpVenta, "#,##0.00"), ExtraeCampo(rw("Talla"), "", "dd/MM/yy"), ExtraeCampo(rw("Color"), "", "dd/MM/yy"), "", "", False, 0)
                    ' The totals are summed from the raw values, not from the formatted strings,
                    ' so no rounding builds up across rows.
                    TotalImpVenta += ExtraeCampo(rw("ImpVenta"), 0, "dd/MM/yy")
                    TotalCompras += TotalCompra
                    tCoste += ExtraeCampo(rw("impVenta"), 0, "dd/MM/yy") - TotalCompra
                Next
                ' The single CondicionesListado row holds the report title and the three totals.
                ' TituloLis is assigned only when the date filter is on.
                ds.CondicionesListado.AddCondicionesListadoRow(TituloLis, Format(TotalImpVenta, "#,##0.00"), _
                    Format(TotalCompras, "#,##0.00"), _
                    Format(tCoste, "#,##0.00"), "")
                ' Setting the owner ties the print dialog to this form. The report must be bound
                ' to the viewer before the dialog is shown.
                Dim ImprimirLis As New dlgImprimir
                ImprimirLis.Owner = Me
                Dim ListadoConjunto As New lstBeneficiosArticuloTC
                ListadoConjunto.SetDataSource(ds)
                ImprimirLis.Impresora.ReportSource = ListadoConjunto
                ImprimirLis.Impresora.Refresh()
                ImprimirLis.ShowDialog()
                ' ShowDialog blocks until the user closes the preview, so disposing the dialog and
                ' the report afterwards does not cut it short.
                ImprimirLis.Dispose()
                ListadoConjunto.Dispose()
            End If
        Else
            ' This branch produces one row per article. Sales are still joined through
            ' StockArticulos on size and colour, so only sales lines whose size and colour exist
            ' in stock are counted, but the grouping drops those columns.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2, " _
                                  & "Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS ImpVenta, " _
                                  & "ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS CantVenta  " _
                                  & "FROM Articulos Inner Join StockArticulos ON StockArticulos.NArticulo=Articulos.NArticulo  " _
                                  & "LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NArticulo=StockArticulos.NArticulo " _
                                  & "and DetalleFactura.Talla=StockArticulos.Talla and DetalleFactura.Color=StockArticulos.Color " _
                                  & " LEFT OUTER JOIN Facturas ON Facturas.NFactura=DetalleFactura.NFactura " _
                                  & " LEFT OUTER JOIN SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " _
                                  & " WHERE  1=1 " & SerieAbono _
                                  & "  AND (isNull(SeriesFacturas.proforma,'false') = 'False') " _
                                  & Consulta & Colores & Tallas & Desde _
                                  & " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2 " _
                                  & "Order By NArticulo", DatosListados)

            ' Purchase totals are grouped per article only, which keeps at most one row per
            ' article for the lookup below.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2, " _
                                   & "Articulos.NArticulo, ISNULL(SUM(DetalleFacturaEntrada.Importe), 0) AS ImpCompra, " _
                                   & "ISNULL(SUM(DetalleFacturaEntrada.Cantidad), 0)  AS CantCompra  " _
                                   & "FROM Articulos Inner Join StockArticulos ON StockArticulos.NArticulo=Articulos.NArticulo  " _
                                   & "LEFT OUTER JOIN DetalleFacturaEntrada ON DetalleFacturaEntrada.NArticulo=StockArticulos.NArticulo " _
                                   & "and DetalleFacturaEntrada.Talla=StockArticulos.Talla and DetalleFacturaEntrada.Color=StockArticulos.Color " _
                                   & " LEFT OUTER JOIN FacturasEntrada ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura " _
                                   & " WHERE  1=1  " _
                                   & Consulta & colorart & tallaart & Hasta _
                                   & " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia, Articulos.Referencia2 " _
                                   & "Order By NArticulo", d2)


            If DatosListados.Tables(0).Rows.Count > 0 Then
                Dim ds As New DataSetImp
                Dim totalcompralineas, ImpVenta As Object
                Dim TotalCompra As Double
                ImpVenta = 0
                totalcompralineas = 0
                TotalCompra = 0
                For Each rw As DataRow In DatosListados.Tables(0).Rows
                    ' Here the lookup matches on article number alone, because neither query
                    ' returns size or colour in this mode.
                    Dim ds2 As DataView = New DataView(d2.Tables(0), "Narticulo='" & ExtraeCampo(rw("NArticulo"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                    If ds2.ToTable.Rows.Count > 0 Then
                        totalcompralineas = ExtraeCampo(ds2.ToTable.Rows(0).Item("CantCompra"), 0, "dd/MM/yy")
                        TotalCompra = ExtraeCampo(ds2.ToTable.Rows(0).Item("ImpCompra"), 0, "dd/MM/yy")
                    Else
                        totalcompralineas = 0
                        TotalCompra = 0
                    End If
                    If TotalCompra <> 0 Then
                        ImpVenta = ((ExtraeCampo(rw("impVenta"), 0, "dd/MM/yy") / TotalCompra) - 1) * 100

                    Else
                        ImpVenta = 100
                    End If
                    ' Size and colour are passed as empty strings because the per-article report
                    ' does not show them.
                    ds.Listado.AddListadoRow(ExtraeCampo(rw("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(rw("Referencia"), "", "dd/MM/yy"), ExtraeCampo(rw("Referencia2"), "", "dd/MM/yy"), ExtraeCampo(rw("Nombre"), "", "dd/MM/yy"), _
                                             Format(totalcompralineas, "#,##0.00"), _
                                             Format(TotalCompra, "#,##0.00"), _
                                             Format(ExtraeCampo(rw("CantVenta"), 0, "dd/MM/yy"), "#,##0.00"), _
                                             Format(ExtraeCampo(rw("impVenta"), 0, "dd/MM/yy"), "#,##0.00"), Format(ExtraeCampo(rw("impVenta"), 0, "dd/MM/yy") - TotalCompra, "#,##0.00"), Format(ImpVenta, "#,##0.00"), "", "", "", "", False, 0)
                    TotalImpVenta += ExtraeCampo(rw("ImpVenta"), 0, "dd/MM/yy")
                    TotalCompras += TotalCompra
                    tCoste += ExtraeCampo(rw("impVenta"), 0, "dd/MM/yy") - TotalCompra
                Next
                ' The footer totals are built the same way as in the size-and-colour branch.
                ds.CondicionesListado.AddCondicionesListadoRow(TituloLis, Format(TotalImpVenta, "#,##0.00"), _
                    Format(TotalCompras, "#,##0.00"), _
                    Format(tCoste, "#,##0.00"), "")
                Dim ImprimirLis As New dlgImprimir
                ImprimirLis.Owner = Me
                ' lstBeneficiosArticulo is the per-article layout, without size and colour
                ' columns. It shares the DataSetImp schema with the other report.
                Dim ListadoConjunto As New lstBeneficiosArticulo
                ListadoConjunto.SetDataSource(ds)
                ImprimirLis.Impresora.ReportSource = ListadoConjunto
                ImprimirLis.Impresora.Refresh()
                ImprimirLis.ShowDialog()
                ImprimirLis.Dispose()
                ListadoConjunto.Dispose()
            End If
        End If

    End Sub
End Class
