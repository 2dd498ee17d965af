' Builds and prints invoiced-sales and raw-material consumption reports from the statistics
' dialog. The print button picks a routine by the name of the selected tab. Each routine turns the
' dialog's filter controls into SQL fragments appended to a fixed query, runs it through
' ConsultaSQL, and copies each result row into the Listado table of a new DataSetImp while adding
' up totals. It then adds one CondicionesListado row holding the heading and totals, and shows the
' bound Crystal report in a modal dlgImprimir. Every run builds a fresh DataSet, report and
' dialog, so nothing carries over between prints.
Imports Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its Text, not the article text box, supplies the pattern for the article-name filter in
    ''' ImprimirFacturacion.
    ''' </summary>
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the family-name fragment, matched anywhere in Familias.Nombre when chFamilia is
    ''' checked.
    ''' </summary>
    Friend WithEvents txtFamilia As System.Windows.Forms.TextBox
    Friend WithEvents chFamilia As System.Windows.Forms.CheckBox

#Region "Facturacion"

    ''' <summary>
    ''' Prints invoiced quantity, amount and profit per article, or per article, size and colour
    ''' when chTallasColores is checked. Both branches share the same filters and totals but fill
    ''' different Listado column positions and use different report classes.
    ''' </summary>
    Private Sub ImprimirFacturacion()
        ' Doubles start at 0, so the totals need no reset. They run over the rows returned by one
        ' query only.
        Dim sumCant As Double
        Dim sumImp As Double
        Dim sumBen As Double
        Dim where As String
        Dim condFecha As String
        Dim condRef As String
        Dim condColor As String
        Dim condTalla As String
        Dim condFamilia As String
        Dim condSerie As String
        Dim dsArticulos As New DataSet
        ' Each condition string is either empty or starts with " AND ". This lets them be chained
        ' after "WHERE 1=1" in any combination. Doubling single quotes keeps a value such as D'Or
        ' inside the SQL literal as D''Or.
        If chNombre.Checked And txtArticulo.Text <> "" Then
            ' The CI_AI collation makes the LIKE match ignore case and accents, and the
            ' surrounding % signs match the text anywhere in the name.
            condRef = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(lblNombre.Text, "'", "''") & "%'"
        Else
            condRef = ""
        End If
        ' Index 0 means no colour filter. Otherwise the combo text is split at its first "-" only,
        ' so "3 - Azul-Marino" yields "Azul-Marino" after Trim.
        If cbColores.SelectedIndex > 0 Then
            condColor = " AND DetalleFactura.Color='" & Replace(cbColores.Text.Split(New Char() {"-"c}, 2)(1).Trim, "'", "''") & "' "
        Else
            condColor = ""
        End If
        If cbTallas.SelectedIndex > 0 Then
            condTalla = " AND DetalleFactura.Talla='" & Replace(cbTallas.Text.Split(New Char() {"-"c}, 2)(1).Trim, "'", "''") & "' "
        Else
            condTalla = ""
        End If
        If chFamilia.Checked Then
            condFamilia = " AND Familias.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtFamilia.Text, "'", "''") & "%'"
        Else
            condFamilia = ""
        End If

        ' 0 drops invoices whose number starts with P, 1 keeps only those, and 2 keeps all. Any
        ' other value leaves condSerie as Nothing, which concatenates as an empty string and so
        ' also keeps all.
        Select Case tipo
            Case 0
                condSerie = " and (LEFT(Facturas.NFactura, 1) <> 'P')"
            Case 1
                condSerie = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2
                condSerie = ""
        End Select
        ' When unchecked, condFecha stays Nothing and adds nothing to the query. BETWEEN includes
        ' both end days, and the dates are sent as dd/MM/yyyy text.
        If chFecha.Checked Then
            condFecha = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
            where = "Facturación de artículos entre " & Format(dtDesde.Value, "dd/MM/yyyy") & " y " & Format(dtHasta.Value, "dd/MM/yyyy")
        Else
            where = "Facturación de artículos"

        End If

        If Not chTallasColores.Checked Then

            ' The cost is the average PrecioCoste of the joined cost rows times the total
            ' quantity. Example: quantities 2, 3 and 5 at an average cost of 4 give 10 × 4 = 40;
            ' with Imp = 100 the profit is 60. Lines with no matching size and colour in
            ' PreciosCosteArticulos cost 0, so their whole amount counts as profit.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia,Articulos.Referencia2, Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS Cant " & _
                         ",AVG(IsNull(PreciosCosteArticulos.PrecioCoste,0))*ISNULL(SUM(DetalleFactura.Cantidad), 0) AS ImporteCoste " & _
                         " FROM DetalleFactura INNER JOIN " & _
                 " Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN " & _
                 " Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo LEFT OUTER JOIN " & _
                 " SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
                 " LEFT OUTER JOIN " & _
                 " Familias ON Articulos.NFamilia = Familias.NFamilia " & _
                 " LEFT OUTER JOIN " & _
                         " PreciosCosteArticulos ON PreciosCosteArticulos.NArticulo=DetalleFactura.NArticulo And PreciosCosteArticulos.Talla=DetalleFactura.Talla and PreciosCosteArticulos.Color=DetalleFactura.Color " & _
                            " WHERE   1=1 " & condSerie & " AND (isNull(SeriesFacturas.proforma,'False') = 'False') " & condFecha & condRef & condColor & condTalla & condFamilia & _
                            " GROUP BY Articulos.NArticulo,Articulos.Referencia2, Articulos.Nombre, Articulos.Referencia Order By NArticulo", dsArticulos)
            ' With no matching rows nothing is printed and no message is shown.
            If dsArticulos.Tables(0).Rows.Count > 0 Then
                Dim Impresion As New DataSetImp
                For Each fila As DataRow In dsArticulos.Tables(0).Rows

                    ' The 6th and 7th arguments here are Referencia2 and profit (Imp minus
                    ' ImporteCoste). The report listadoFacturacionArticulo reads them from those
                    ' positions.
                    Impresion.Listado.AddListadoRow(ExtraeCampo(fila("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(fila("Referencia"), "", "dd/MM/yy"), ExtraeCampo(fila("Nombre"), "", "dd/MM/yy"), Format(ExtraeCampo(fila("Cant"), 0, "dd/MM/yy"), "#,##0.00"), Format(ExtraeCampo(fila("Imp"), 0, "dd/MM/yy"), "#,##0.00"), ExtraeCampo(fila("Referencia2"), "", "dd/MM/yy"), Format((ExtraeCampo(fila("Imp"), 0, "dd/MM/yy") - ExtraeCampo(fila("ImporteCoste"), 0, "dd/MM/yy")), "#,##0.00"), "", "", "", "", "", "", "", False, 0)
                    sumCant = sumCant + ExtraeCampo(fila("Cant"), 0, "dd/MM/yy")
                    sumImp = sumImp + ExtraeCampo(fila("Imp"), 0, "dd/MM/yy")
                    ' Uses the same difference as the printed profit column, so the footer total
                    ' equals the sum of the unformatted row profits.
                    sumBen = sumBen + ExtraeCampo(fila("Imp"), 0, "dd/MM/yy") - ExtraeCampo(fila("ImporteCoste"), 0, "dd/MM/yy")
                Next

                ' The first argument is the heading text built above, followed by the formatted
                ' quantity, amount and profit totals.
                Impresion.CondicionesListado.AddCondicionesListadoRow(where, Format(sumCant, "#,##0.00"), Format(sumImp, "#,##0.00"), Format(sumBen, "#,##0.00"), "")

                Dim fichimp As New dlgImprimir
                fichimp.Owner = Me
                Dim listado As New listadoFacturacionArticulo
                listado.SetDataSource(Impresion)
                ' The report must be bound to its data before being assigned and refreshed.
                ' Otherwise the viewer would render it with no rows.
                fichimp.Impresora.ReportSource = listado
                fichimp.Impresora.Refresh()
                fichimp.ShowDialog()
            End If
        Else

            ' Same joins and filters as the per-article query, but grouping also by
            ' DetalleFactura.Talla and Color. One article therefore yields one row per size and
            ' colour pair sold.
            ConsultaSQL(" SELECT Articulos.Nombre,Articulos.Referencia2, Articulos.Referencia,DetalleFactura.Talla,DetalleFactura.Color, Articulos.NArticulo, ISNULL(SUM(DetalleFactura.Importe), 0) AS Imp, ISNULL(SUM(DetalleFactura.Cantidad), 0)  AS Cant " & _
                         ",AVG(IsNull(PreciosCosteArticulos.PrecioCoste,0))*ISNULL(SUM(DetalleFactura.Cantidad), 0) AS ImporteCoste " & _
                         " FROM DetalleFactura INNER JOIN " & _
                 " Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN " & _
                 " Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo LEFT OUTER JOIN " & _
                 " SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
                 " LEFT OUTER JOIN " & _
                 " Familias ON Articulos.NFamilia = Familias.NFamilia " & _
                 " LEFT OUTER JOIN " & _
                         " PreciosCosteArticulos ON PreciosCosteArticulos.NArticulo=DetalleFactura.NArticulo And PreciosCosteArticulos.Talla=DetalleFactura.Talla and PreciosCosteArticulos.Color=DetalleFactura.Color " & _
                            " WHERE   1=1 " & condSerie & "   AND (isNull(SeriesFacturas.proforma,'False') = 'False') " & condFecha & condRef & condColor & condTalla & condFamilia & _
                            " GROUP BY Articulos.NArticulo,Articulos.Referencia2, Articulos.Nombre, Articulos.Referencia,DetalleFactura.Talla,DetalleFactura.Color Order By NArticulo", dsArticulos)
            If dsArticulos.Tables(0).Rows.Count > 0 Then
                Dim Impresion As New DataSetImp
                For Each fila As DataRow In dsArticulos.Tables(0).Rows

                    ' In this layout Talla and Color take the 6th and 7th positions, which pushes
                    ' Referencia2 to the 8th and profit to the 9th, as expected by
                    ' listadoFacturasTallaColor.
                    Impresion.Listado.AddListadoRow(ExtraeCampo(fila("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(fila("Referencia"), "", "dd/MM/yy"), ExtraeCampo(fila("Nombre"), "", "dd/MM/yy"), Format(ExtraeCampo(fila("Cant"), 0, "dd/MM/yy"), "#,##0.00"), Format(ExtraeCampo(fila("Imp"), 0, "dd/MM/yy"), "#,##0.00"), ExtraeCampo(fila("Talla"), "", "dd/MM/yy"), ExtraeCampo(fila("Color"), "", "dd/MM/yy"), ExtraeCampo(fila("Referencia2"), "", "dd/MM/yy"), Format((ExtraeCampo(fila("Imp"), 0, "dd/MM/yy") - ExtraeCampo(fila("ImporteCoste"), 0, "dd/MM/yy")), "#,##0.00"), "", "", "", "", "", False, 0)
                    sumCant = sumCant + ExtraeCampo(fila("Cant"), 0, "dd/MM/yy")
                    sumImp = sumImp + ExtraeCampo(fila("Imp"), 0, "dd/MM/yy")
                    sumBen = sumBen + ExtraeCampo(fila("Imp"), 0, "dd/MM/yy") - ExtraeCampo(fila("ImporteCoste"), 0, "dd/MM/yy")
                Next

                Impresion.CondicionesListado.AddCondicionesListadoRow(where, Format(sumCant, "#,##0.00"), Format(sumImp, "#,##0.00"), Format(sumBen, "#,##0.00"), "")

                Dim fichimp As New dlgImprimir
                fichimp.Owner = Me
                Dim listado As New listadoFacturasTallaColor
                listado.SetDataSource(Impresion)
                fichimp.Impresora.ReportSource = listado
                fichimp.Impresora.Refresh()
                fichimp.ShowDialog()
            End If
        End If
    End Sub
#End Region
#Region "Materia Prima"
    ''' <summary>
    ''' Prints the quantity of each raw material consumed, grouped by the article number and name
    ''' stored on the delivery-note lines.
    ''' </summary>
    Private Sub ImprimirConsumosMP()
        Dim sumCant As Double
        Dim where As String
        Dim condFecha As String
        Dim condRef As String
        Dim titulo As String
        Dim filtro As String
        Dim ds As New DataSet
        ' where here carries a "Consumos de ..." line placed in the third column of
        ' CondicionesListado, not a SQL clause.
        If chMateria.Checked And txtMateria.Text <> "" Then
            condRef = " AND MateriasPrimas.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtMateria.Text, "'", "''") & "%'"
            where = "Consumos de " & txtMateria.Text
        Else
            condRef = ""
            where = ""
        End If

        If chFechasMat.Checked Then
            condFecha = " AND AlbaranesMaterial.Fecha BETWEEN '" & Format(dtFechaIni.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFechaFin.Value, "dd/MM/yyyy") & "' "
            titulo = "Consumos de materias primas entre " & Format(dtFechaIni.Value, "dd/MM/yyyy") & " y " & Format(dtFechaFin.Value, "dd/MM/yyyy")
        Else
            titulo = "Consumos de materias primas"
        End If

        ' When dates are unchecked, condFecha is Nothing and filtro reduces to condRef alone.
        filtro = condFecha & condRef

        ' Only lines whose delivery note has CompraVenta='False' are counted. Because the name
        ' filter tests MateriasPrimas.Nombre through a LEFT JOIN, lines with no matching raw
        ' material drop out whenever that filter is on.
        ConsultaSQL(" SELECT  DetalleAlbaranMaterial.NArticulo,DetalleAlbaranMaterial.Articulo AS Nombre, Sum(DetalleAlbaranMaterial.Cantidad) As Cant" & _
                " FROM  DetalleAlbaranMaterial INNER JOIN " & _
                          " AlbaranesMaterial ON DetalleAlbaranMaterial.NAlbaran = AlbaranesMaterial.NAlbaran LEFT OUTER JOIN MateriasPrimas ON DetalleAlbaranMaterial.NArticulo = MateriasPrimas.NMateriaPrima Where CompraVenta='False' " & filtro & _
                          " GROUP BY DetalleAlbaranMaterial.Articulo,DetalleAlbaranMaterial.NArticulo Order By DetalleAlbaranMaterial.Articulo", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            Dim Impresion As New DataSetImp

            For Each fila As DataRow In ds.Tables(0).Rows

                ' Only the first three columns are filled, holding number, name and quantity; the
                ' rest are left empty for lstConsumosMP.
                Impresion.Listado.AddListadoRow(ExtraeCampo(fila("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(fila("Nombre"), "", "dd/MM/yy"), Format(ExtraeCampo(fila("Cant"), 0, "dd/MM/yy"), "#,##0.00"), "", "", "", "", "", "", "", "", "", "", "", False, 0)
                sumCant = sumCant + ExtraeCampo(fila("Cant"), 0, "dd/MM/yy")
            Next

            Impresion.CondicionesListado.AddCondicionesListadoRow(titulo, Format(sumCant, "#,##0.00"), where, "", "")

            Dim fichimp As New dlgImprimir
            fichimp.Owner = Me
            Dim listado As New lstConsumosMP

            listado.SetDataSource(Impresion)
            fichimp.Impresora.ReportSource = listado
            fichimp.Impresora.Refresh()
            fichimp.ShowDialog()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Routes the print to a routine by the selected tab page's Name in upper case. A tab whose
    ''' name matches no case prints nothing.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Select Case chNombreBen.TabPages(chNombreBen.SelectedIndex).Name.ToUpper

            Case "TARTICULOS"
                ImprimirFacturacion()
            Case "TARTPEDIDOS"
                ImprimirPedidos()
            Case "TCONSUMOSMAT"
                ImprimirConsumosMP()
            Case "TCONSUMOSART"
                ImprimirConsumosArticulos()
            Case "TVENTASART"
                ImprimirFacturacionMensual()
            Case "TVENTASCLI"
                ImprimirFacturacionMensualCli()
            Case "TFABRICACION"
                ImprimirFabricacion()
            Case "TBENEFICIO"
                ImprimirBeneficio()

        End Select
    End Sub

End Class
