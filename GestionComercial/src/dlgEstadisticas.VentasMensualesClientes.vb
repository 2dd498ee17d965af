' Fills two list views of invoice totals and prints one of them: a per-month summary for a chosen
' year, and a per-client breakdown for a chosen month. Both loaders build the same WHERE fragments
' from the same check boxes, text boxes and combos, plus the form-level `tipo` value. Each runs
' one grouped query through ModuloComun.ConsultaSQL, then writes the rows and their running totals
' into labels. The print handler reads the already-filled TablaResumen2 rather than querying
' again, so CargarResumenVentas2 must have run with the current filters before printing.
Imports Advantech.Adam
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

#Region "Tab Resumen por meses"

    ''' <summary>
    ''' Builds one list row per month that has matching invoices in udAño2's year. Totals start at
    ''' zero, so with no matches the three labels show 0.00.
    ''' </summary>
    Private Sub CargarResumenVentas2()
        Dim TConsulta As New DataSet
        Dim Stm As String
        Dim StmP As String
        Dim TipoTxt As String
        Dim NomTxt As String
        Dim RepTxt As String
        Dim SubTxt As String

        If Me.chCliente2.Checked Then
            ' Single quotes are doubled so the typed text stays inside the SQL literal. The %
            ' wrappers make it a substring match, and the CI_AI collation makes it ignore case and
            ' accents.
            NomTxt = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE " & Chr(39) & "%" + Replace(Me.txtNombre2.Text, "'", "''") + "%" & Chr(39)
        Else
            NomTxt = ""
        End If

        If Me.chRepresentante2.Checked Then
            RepTxt = " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE " & Chr(39) & "%" + Replace(Me.txtRepresentante2.Text, "'", "''") + "%" & Chr(39)
        Else
            RepTxt = ""
        End If


        If Me.chSubagente.Checked Then
            ' Filters on Representantes_1, the alias joined through the client's NRepresentante2.
            ' RepTxt instead filters on the representative stored on the invoice itself.
            SubTxt = " AND Representantes_1.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE " & Chr(39) & "%" + Replace(Me.txtSubagente.Text, "'", "''") + "%" & Chr(39)
        Else
            SubTxt = ""
        End If
        ' Picks invoices by the first character of NFactura: 0 excludes series 'P', 1 keeps only
        ' 'P', and 2 keeps both. Any other value leaves TipoTxt Nothing, which concatenates as an
        ' empty string, so it behaves like 2.
        Select Case tipo
            Case 0
                TipoTxt = " and (LEFT(Facturas.NFactura, 1) <> 'P')"
            Case 1
                TipoTxt = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2
                TipoTxt = ""
        End Select
        ' Each combo's text ends with a code, and Right takes its last 3, 2 or 5 characters. Index
        ' 0 means no filter for that level. If the country is not selected, StmP is still Nothing,
        ' and the later concatenations treat it as empty.
        If Me.chPoblacion2.Checked Then
            If Me.cbPais2.SelectedIndex > 0 Then
                StmP = " AND Clientes.NPais ='" & Replace(Microsoft.VisualBasic.Right(Me.cbPais2.Text, 3), "'", "''") & "' "
            End If

            If Me.cbProvincia2.SelectedIndex > 0 Then
                StmP = StmP + " AND Clientes.NProvincia ='" & Replace(Microsoft.VisualBasic.Right(Me.cbProvincia2.Text, 2), "'", "''") & "' "
            End If

            If Me.cbPoblacion2.SelectedIndex > 0 Then
                StmP = StmP + " AND Clientes.NPoblacion ='" & Replace(Microsoft.VisualBasic.Right(Me.cbPoblacion2.Text, 5), "'", "''") & "' "
            End If

        Else
            StmP = ""
        End If

        ' The year is compared against a quoted string, which relies on SQL Server converting it
        ' implicitly to a number.
        Stm = " AND Year(Facturas.Fecha)='" & Me.udAño2.Value & "' " + NomTxt + RepTxt + SubTxt + StmP

        Me.TablaResumen2.Items.Clear()

        Dim totalFac As Double
        Dim totalIva As Double
        Dim totalImp As Double

        ' BaseImp is the base minus its prompt-payment discount percentage plus freight, with null
        ' freight counted as 0. For example, base 1000, DtoPPago 2 and Portes 15 give 1000 - 20 +
        ' 15 = 995. Proforma series are excluded, and an invoice whose series has no
        ' SeriesFacturas row counts as non-proforma through isNull. The inner join drops invoices
        ' with no matching client.
        Call ModuloComun.ConsultaSQL(" SELECT     Month(Facturas.Fecha) As mes, " & _
          " Sum(Facturas.BaseImponible- Facturas.BaseImponible*Facturas.DtoPPago/100+isNull(facturas.Portes,0)) As BaseImp ," & _
          "Sum(Facturas.Total) As totImp ," & _
          "SUM(Facturas.ImporteIva) AS TotIva " & _
          " FROM Facturas  " & _
          "INNER JOIN  Clientes ON Facturas.NCliente = Clientes.NCliente " & _
          "LEFT OUTER JOIN Representantes AS Representantes_1 On Clientes.NRepresentante2=Representantes_1.NRepresentante " & _
          " LEFT OUTER JOIN Representantes ON Facturas.NRepresentante = Representantes.NRepresentante  " & _
          " LEFT OUTER JOIN " & _
          " SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
          " Where " & _
          " (isNull(SeriesFacturas.proforma,'false') = 'False') " & _
          " " & TipoTxt & Stm & " GROUP BY  " & _
          " Month(Facturas.Fecha) ORDER BY Month(Facturas.Fecha)", TConsulta)

        If TConsulta.Tables(0).Rows.Count > 0 Then

            Dim Consulta As DataRow


            ' The query orders by month, so months come back in calendar order.
            For Each Consulta In TConsulta.Tables(0).Rows

                Me.TablaResumen2.Items.Add(MesALetras(CInt(ExtraeCampo(Consulta("mes"), 0, "dd/MM/yy"))))
                Me.TablaResumen2.Items(Me.TablaResumen2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Consulta("BaseImp"), 0, "dd/MM/yy"), "#,##0.00"))
                Me.TablaResumen2.Items(Me.TablaResumen2.Items.Count - 1).SubItems.Add(Format(CDbl(ExtraeCampo(Consulta("TotIva"), 0, "dd/MM/yy")), "#,##0.00"))
                Me.TablaResumen2.Items(Me.TablaResumen2.Items.Count - 1).SubItems.Add(Format(CDbl(ExtraeCampo(Consulta("totImp"), 0, "dd/MM/yy")), "#,##0.00"))

                ' Totals are summed from the raw row values, not the formatted text, so display
                ' rounding does not accumulate across months.
                totalFac += ExtraeCampo(Consulta("BaseImp"), 0, "dd/MM/yy")
                totalIva += ExtraeCampo(Consulta("TotIva"), 0, "dd/MM/yy")
                totalImp += ExtraeCampo(Consulta("totImp"), 0, "dd/MM/yy")
            Next

        End If

        Me.lbTotBase2.Text = Format(totalFac, "#,##0.00")
        Me.lbTotIva2.Text = Format(totalIva, "#,##0.00")
        Me.lbTotImp2.Text = Format(totalImp, "#,##0.00")

    End Sub
#End Region

    ''' <summary>
    ''' Applies the same filters plus the month in udMes2 and groups by client. NCliente is in the
    ''' GROUP BY, so two clients with the same name and NIF still get separate rows.
    ''' </summary>
    Private Sub CargarListaVentas2()
        Dim TConsulta As New DataSet
        Dim Stm As String
        Dim StmP As String
        Dim TipoTxt As String
        Dim NomTxt As String
        Dim RepTxt As String
        Dim SubTxt As String

        If Me.chCliente2.Checked Then
            NomTxt = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE " & Chr(39) & "%" + Replace(Me.txtNombre2.Text, "'", "''") + "%" & Chr(39)
        Else
            NomTxt = ""
        End If

        If Me.chRepresentante2.Checked Then
            RepTxt = " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE " & Chr(39) & "%" + Replace(Me.txtRepresentante2.Text, "'", "''") + "%" & Chr(39)
        Else
            RepTxt = ""
        End If


        If Me.chSubagente.Checked Then
            SubTxt = " AND Representantes_1.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE " & Chr(39) & "%" + Replace(Me.txtSubagente.Text, "'", "''") + "%" & Chr(39)
        Else
            SubTxt = ""
        End If
        Select Case tipo
            Case 0
                TipoTxt = " and (LEFT(Facturas.NFactura, 1) <> 'P')"
            Case 1
                TipoTxt = " and (LEFT(Facturas.NFactura, 1) = 'P')"
            Case 2
                TipoTxt = ""
        End Select
        If Me.chPoblacion2.Checked Then
            If Me.cbPais2.SelectedIndex > 0 Then
                StmP = " AND Clientes.NPais ='" & Replace(Microsoft.VisualBasic.Right(Me.cbPais2.Text, 3), "'", "''") & "' "
            End If

            If Me.cbProvincia2.SelectedIndex > 0 Then
                StmP = StmP + " AND Clientes.NProvincia ='" & Replace(Microsoft.VisualBasic.Right(Me.cbProvincia2.Text, 2), "'", "''") & "' "
            End If

            If Me.cbPoblacion2.SelectedIndex > 0 Then
                StmP = StmP + " AND Clientes.NPoblacion ='" & Replace(Microsoft.VisualBasic.Right(Me.cbPoblacion2.Text, 5), "'", "''") & "' "
            End If

        Else
            StmP = ""
        End If

        Stm = " AND Year(Facturas.Fecha)='" & Me.udAño2.Value & "' and Month(Facturas.Fecha)='" & Me.udMes2.Value & "' " + NomTxt + RepTxt + SubTxt + StmP


        ' Detaching the sorter while clearing and adding avoids a re-sort on every Add. It is
        ' reattached once the list is filled.
        Me.Tabla3.ListViewItemSorter = Nothing
        Me.Tabla3.Items.Clear()

        Dim totalFac As Double
        Dim totalIva As Double
        Dim totalImp As Double

        Call ModuloComun.ConsultaSQL(" SELECT     Clientes.NIF," & _
            " Sum(Facturas.BaseImponible- Facturas.BaseImponible*Facturas.DtoPPago/100+isNull(facturas.Portes,0)) As BaseImp ," & _
            "Sum(Facturas.Total) As totImp ," & _
            "SUM(Facturas.ImporteIva) AS TotIva, Clientes.Nombre AS Cliente " & _
            " FROM Facturas  " & _
            "INNER JOIN  Clientes ON Facturas.NCliente = Clientes.NCliente " & _
            "LEFT OUTER JOIN Representantes AS Representantes_1 On Clientes.NRepresentante2=Representantes_1.NRepresentante " & _
            " LEFT OUTER JOIN Representantes ON Facturas.NRepresentante = Representantes.NRepresentante  " & _
            " LEFT OUTER JOIN " & _
            " SeriesFacturas ON LEFT(Facturas.NFactura, 1) = SeriesFacturas.Serie " & _
            " Where " & _
            " (isNull(SeriesFacturas.proforma,'false') = 'False') " & _
            " " & TipoTxt & Stm & " GROUP BY Facturas.NCliente, Clientes.NIF, " & _
            " Clientes.Nombre", TConsulta)

        If TConsulta.Tables(0).Rows.Count > 0 Then

            Dim Consulta As DataRow


            For Each Consulta In TConsulta.Tables(0).Rows

                Me.Tabla3.Items.Add(ExtraeCampo(Consulta("Cliente"), "", "dd/MM/yy"))
                Me.Tabla3.Items(Me.Tabla3.Items.Count - 1).SubItems.Add(Format(CDbl(ExtraeCampo(Consulta("BaseImp"), 0, "dd/MM/yy")), "#,##0.00"))
                Me.Tabla3.Items(Me.Tabla3.Items.Count - 1).SubItems.Add(Format(CDbl(ExtraeCampo(Consulta("TotIva"), 0, "dd/MM/yy")), "#,##0.00"))
                Me.Tabla3.Items(Me.Tabla3.Items.Count - 1).SubItems.Add(Format(CDbl(ExtraeCampo(Consulta("totImp"), 0, "dd/MM/yy")), "#,##0.00"))

                totalFac += ExtraeCampo(Consulta("BaseImp"), 0, "dd/MM/yy")
                totalIva += ExtraeCampo(Consulta("TotIva"), 0, "dd/MM/yy")
                totalImp += ExtraeCampo(Consulta("totImp"), 0, "dd/MM/yy")
            Next

        End If
        ' Restores column sorting only after all rows and subitems exist, so the comparer always
        ' sees complete rows.
        Me.Tabla3.ListViewItemSorter = OrdenarFilas

        Me.lbTotalBase.Text = Format(totalFac, "#,##0.00")
        Me.lbTotalIva.Text = Format(totalIva, "#,##0.00")
        Me.lbTotalFactura.Text = Format(totalImp, "#,##0.00")

    End Sub

    Private Sub udAño2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udAño2.ValueChanged
        ' Mirrors the chosen year into the label shown on the tab.
        Me.lbAño2.Text = Me.udAño2.Value
    End Sub


    ''' <summary>
    ''' Prints the monthly summary. It builds a free-text description of the active filters for the
    ''' report header, copies TablaResumen2's rows into a DataSetImp, and shows the report modally.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim titulo As String
        Dim empresa As String
        Dim Condicion As String
        Dim ds As New DataSetImp

        If Me.chCliente2.Checked Then
            Condicion += "Cliente: " & Me.txtNombre2.Text & vbCrLf
        End If
        If Me.chRepresentante2.Checked Then
            Condicion += "Facturas del representante " & Me.txtRepresentante2.Text & vbCrLf
        End If

        If Me.chSubagente.Checked Then
            Condicion += "Facturas del subagente " & Me.txtSubagente.Text & vbCrLf
        End If

        ' The title follows the same `tipo` values as the query filter. For any other value,
        ' titulo and empresa stay Nothing.
        Select Case tipo
            Case 0
                titulo = "LISTADO DE FACTURACION MENSUAL A CLIENTES"
                empresa = ModuloComun.NombreEmpresa
            Case 1
                titulo = "LISTADO DE FACTURACION MENSUAL A CLIENTE (NOTA)"
                empresa = ModuloComun.NombreEmpresa
            Case 2
                titulo = "LISTADO DE FACTURACION MENSUAL A CLIENTE (OF. y NOTA)"
                empresa = ModuloComun.NombreEmpresa
        End Select


        If Me.chPoblacion2.Checked Then
            If Me.cbPais2.SelectedIndex > 0 Then
                ' The code suffix is dropped from the displayed text by removing the last 4, 5 or
                ' 8 characters for country, province and town respectively. This leaves the
                ' readable name for the header.
                Condicion += "Pais " & Microsoft.VisualBasic.Left(Me.cbPais2.Text, Me.cbPais2.Text.Length - 4)
            End If

            If Me.cbProvincia2.SelectedIndex > 0 Then
                Condicion += " Provincia " & Microsoft.VisualBasic.Left(Me.cbProvincia2.Text, Me.cbProvincia2.Text.Length - 5)
            End If

            If Me.cbPoblacion2.SelectedIndex > 0 Then
                Condicion += " Poblacion " & Microsoft.VisualBasic.Left(Me.cbPoblacion2.Text, Me.cbPoblacion2.Text.Length - 8)
            End If

        Else
            Condicion += ""
        End If

        For Each resumen As ListViewItem In Me.TablaResumen2.Items
            ' Column order is taken from the list view: SubItems(0) is the month name, 1 the base,
            ' 2 the IVA and 3 the total. They are passed in the order the ResumenMensual row
            ' expects, with 0 as the second argument. The values arrive as already formatted
            ' strings.
            ds.ResumenMensual.AddResumenMensualRow(resumen.SubItems(0).Text, 0, resumen.SubItems(3).Text, resumen.SubItems(1).Text, resumen.SubItems(2).Text)
        Next

        ' Adds a single Condiciones2 row carrying the year, the filter text, the company name and
        ' the title. The last three columns are left empty.
        ds.Condiciones2.AddCondiciones2Row(Me.udAño2.Value, Condicion, empresa, titulo, "", "", "")

        Dim impDialogo As New dlgImprimir
        impDialogo.Owner = Me
        Dim rpt As New resumenMesesCli

        ' The report is bound to the filled dataset before it is handed to the viewer. Refresh
        ' then loads it, and ShowDialog blocks until the print dialog closes.
        rpt.SetDataSource(ds)

        impDialogo.Impresora.ReportSource = rpt
        impDialogo.Impresora.Refresh()

        impDialogo.ShowDialog()

    End Sub


End Class
