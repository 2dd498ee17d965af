''' <summary>
''' Lists issued invoices that match the filters enabled by the form's check boxes, shows them in
''' the Tabla grid with per-invoice colouring and running totals, and prints the same rows through a
''' report. RedibujaTabla is the centre: it turns the check boxes into SQL conditions, runs one
''' query that returns one row per IVA line, and folds those rows into dtEstadisticaFacturacion,
''' which is both the grid's data source and the data the print handler copies. OrdenDatos, set by
''' clicking a column header, and tipo, cycled with Ctrl+Alt+N, are kept between redraws and read by
''' RedibujaTabla. Printing uses whatever the last redraw produced, so the table is empty until the
''' user filters at least once.
''' </summary>
Public Class frmFacturacionEmitida
    Dim Filtro As String
    Dim Filtro2 As String
    ''' <summary>
    ''' Sort expression for the DataView in RedibujaTabla, such as "Total DESC , NFactura"; empty
    ''' keeps the query's NFactura order.
    ''' </summary>
    Dim OrdenDatos As String = ""
    ''' <summary>
    ''' Rebuilt from scratch on each RedibujaTabla call; btnImprimir_Click copies its rows into the
    ''' report data set.
    ''' </summary>
    Dim dtEstadisticaFacturacion As New DataSetImp.EstFacturacionEmitidaDataTable
    ''' <summary>
    ''' Selects the series filter in RedibujaTabla: 0 keeps invoices whose series is not marked
    ''' hidden, 1 keeps only hidden series, 2 applies no series condition.
    ''' </summary>
    Dim tipo As Integer = 0 'para que salgan todas las facturas
    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub frmFacturacionEmitida_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+Alt+N steps tipo 0→1→2→0 and marks the title with one quote, two quotes or none, so
        ' the current series mode is visible before the grid is redrawn.
        If e.Control And e.Alt And e.KeyCode = Keys.N Then

            Select Case tipo
                Case 0
                    Me.Text = "Listado de Facturacion Emitida '"
                    tipo = 1
                Case 1
                    Me.Text = "Listado de Facturacion Emitida ''"
                    tipo = 2
                Case 2
                    Me.Text = "Listado de Facturacion Emitida "
                    tipo = 0
            End Select
            RedibujaTabla()
        End If
    End Sub

    Private Sub frmFacturacionEmitida_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, so the control box stays hidden whatever the designer sets.
        ControlBox = False
    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked = True Then
            txtCliente.Visible = True
            btnBuscarCliente.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscarCliente.Visible = False
        End If
    End Sub
    Private Sub chTipoCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chTipoCliente.CheckedChanged
        If chTipoCliente.Checked = True Then
            pTipoCliente.Visible = True
        Else
            pTipoCliente.Visible = False
        End If
    End Sub
    Private Sub btnBuscarCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Clientes
        dlg.Cargar = True
        dlg.ShowDialog()
        ' Only the name is copied, because the client filter is a LIKE on Clientes.Nombre and does
        ' not use the code.
        If dlg.Codigo <> "" Then txtCliente.Text = dlg.Nombre
    End Sub

    Private Sub chFechaInicio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        If chFechaInicio.Checked = True Then
            dtDesde.Visible = True
            dtHasta.Visible = True
            Label4.Visible = True
            Label2.Visible = True
            dtDesde.Focus()
        Else
            dtDesde.Visible = False
            dtHasta.Visible = False
            Label4.Visible = False
            Label2.Visible = False
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.TiposClientes
        dlg.ShowDialog()
        ' The code goes to Tag, which the filter reads, and to Text, whose emptiness decides in
        ' RedibujaTabla whether the client type filter applies at all.
        If IsNumeric(dlg.Codigo) Then
            lbNtipoCliente.Tag = dlg.Codigo
            lbNtipoCliente.Text = dlg.Codigo
            lbTipoCliente.Text = dlg.Nombre
        End If
    End Sub
    Private Sub chCodigo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked = True Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
    End Sub

    Private Sub chCobradas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCobradas.CheckedChanged
        If chCobradas.Checked = True Then
            Panel2.Visible = True
        Else
            Panel2.Visible = False
        End If
    End Sub
    Private Sub chRepresentante_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
        If chRepresentante.Checked = True Then
            txtRepresentante.Visible = True
            btnBuscarRepresentante.Visible = True
            txtRepresentante.Focus()
        Else
            txtRepresentante.Visible = False
            btnBuscarRepresentante.Visible = False
        End If
    End Sub
    Private Sub btnBuscarRepresentante_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Representantes
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then txtRepresentante.Text = dlg.Nombre
    End Sub
    Private Sub chSubagente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chSubagente.CheckedChanged
        If chSubagente.Checked = True Then
            txtSubagente.Visible = True
            btnSubagente.Visible = True
            txtSubagente.Focus()
        Else
            txtSubagente.Visible = False
            btnSubagente.Visible = False
        End If
    End Sub
    Private Sub btnSubagente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubagente.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        ' Uses the representatives search as well, since the subagent filter matches
        ' Representantes_1, the representative joined through Clientes.NRepresentante2.
        dlg.TipoBuscador = dlgBuscador.Buscadores.Representantes
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then txtSubagente.Text = dlg.Nombre
    End Sub
    Private Sub btnFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        RedibujaTabla()
    End Sub
    ''' <summary>
    ''' Each call runs the whole query again and rebuilds the grid; apart from the filter controls,
    ''' it depends on tipo and OrdenDatos, which it reads but never changes.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim FiltroSerie As String
        Dim dtGeneral As New DataTable
        Dim dvGeneral As DataView
        Dim TipoRetencion As String
        Dim TipoIVA As String
        Dim Cobradas As String
        Dim Representante As String
        Dim Subagente As String
        Dim Cliente As String
        Dim Codigo As String
        Dim Fecha As String
        Dim TipoCliente As String
        Dim Provincia As String
        Dim Pais As String

        Dim NumFac As String = ""
        Dim TotalFac As Decimal
        Dim CobradaFac As Decimal
        Dim PendienteFac As Decimal
        Dim BaseImpFac As Decimal
        Dim IvaFac As Decimal
        Dim CuotaRecargoFac As Decimal
        Dim CuotaRetencionFac As Decimal

        Dim fila As DataRowView

        If chCliente.Checked = True Then
            ' The collation makes the match ignore case and accents, and doubling quotes keeps a
            ' name such as O'Neill as the literal O''Neill inside the SQL string.
            Cliente = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            Cliente = ""
        End If
        If chFechaInicio.Checked = True Then
            ' BETWEEN includes both ends, and the dates are sent as day/month/year text with no
            ' time part.
            Fecha = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            Fecha = ""
        End If
        If chCodigo.Checked = True Then
            Codigo = " AND Facturas.NFactura LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            Codigo = ""
        End If
        If chRepresentante.Checked = True Then
            Representante = " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtRepresentante.Text, "'", "''") & "%'"
        Else : Representante = ""
        End If
        If chTipoCliente.Checked = True Then
            ' IIf evaluates both branches before choosing, so CStr(lbNtipoCliente.Tag) runs even
            ' when no type was picked; an empty label gives no condition.
            TipoCliente = IIf(lbNtipoCliente.Text <> "", " AND Clientes.NTipoCliente='" & CStr(lbNtipoCliente.Tag) & "'", "")
        Else
            TipoCliente = ""
        End If
        If chSubagente.Checked = True Then
            Subagente = " AND Representantes_1.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtSubagente.Text, "'", "''") & "%'"
        Else : Subagente = ""
        End If

        If chCobradas.Checked = True Then
            If rbCobrado.Checked = True Then
                ' Cobrado is the full Total when Cobrada is 'Sí', otherwise the sum of paid due
                ' dates from Vencim. With rbCobrado, invoice Total 100, Cobrada 'No' and 40 paid
                ' gives 40 ≠ 0 and is kept, so partly paid invoices count as collected.
                Cobradas = " AND CAST(CASE Facturas.Cobrada WHEN 'Sí' THEN Facturas.Total ELSE  ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) <> 0"
            Else
                ' The other option keeps only invoices where nothing has been collected.
                Cobradas = " AND CAST(CASE Facturas.Cobrada WHEN 'Sí' THEN Facturas.Total ELSE  ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) = 0"
            End If
        Else : Cobradas = ""
        End If

        If ckTipoIva.Checked = True Then
            ' The IVA type is matched in a subquery on NFactura rather than on the joined
            ' IvaFactura row, so a matching invoice still brings all of its IVA lines, not just
            ' the matching one.
            TipoIVA = " AND Facturas.NFactura IN (SELECT IvaFactura.NFactura FROM IvaFactura WHERE IvaFactura.TipoIva='" & cbTipoIva.SelectedValue & "')"
        End If
        If ckTipoRetencion.Checked = True Then
            TipoRetencion = " AND Facturas.TipoRetencion='" & cbTipoRetencion.SelectedValue & "'"
        End If
        If ckPais.Checked = True Then
            Pais = " AND Clientes.NPais='" & CStr(cbPais.SelectedValue) & "'"
            ' A province is applied only while the country check box is also ticked.
            If ckProvincia.Checked = True Then Provincia = " AND Clientes.NProvincia='" & CStr(cbProvincia.SelectedValue) & "'" Else Provincia = ""

        Else
            Pais = "" : Provincia = ""
        End If

        ' SeriesFacturas is joined on the first character of NFactura; an invoice with no matching
        ' series reads as 'False' through isNull and so counts as shown.
        Select Case tipo
            Case 0 'para que salgan las series de facturas que están MOSTRADAS
                FiltroSerie = " and isNull(SeriesFacturas.OcultarSerie,'False') = 'False'"
            Case 1 'para que salgan las series de facturas que están OCULTAS
                FiltroSerie = " and isNull(SeriesFacturas.OcultarSerie,'False') = 'True'"
            Case 2 'para que salgan todas las facturas independientemente de las series de facturas
                FiltroSerie = ""
        End Select
        ' Every fragment starts with AND, so their order does not change the result, and an empty
        ' fragment drops out.
        Filtro = TipoCliente & Fecha & Cliente & Codigo & Representante & Subagente & Cobradas & TipoIVA & TipoRetencion & FiltroSerie & Pais & Provincia

        'juntar con SeriesFacturas para ver si tiene en SF ocultarSerie='True'
        Dim sql As String = "SELECT Facturas.NFactura,CAST(Facturas.BaseImponible AS DECIMAL(12, 2)) AS BaseImponible, Facturas.Fecha, Facturas.NCliente, Clientes.Nombre AS NombreCliente, TiposIva.Nombre as TipoIva, CAST(IvaFactura.BaseImponible AS DECIMAL(12, 2)) as BaseImponibleIva, CAST(IvaFactura.CuotaIva AS DECIMAL(12, 2)) as CuotaIva, CAST(IvaFactura.CuotaRecargo AS DECIMAL(12, 2)) as CuotaRecargo, CAST(IvaFactura.Total AS DECIMAL(12, 2)) as TotalIva, TiposRetencion.Nombre as TipoRetencion, CAST(Facturas.ImporteRetencion AS DECIMAL(12, 2)) as CuotaRetencion, CAST(Facturas.Total AS DECIMAL(12, 2)) AS Total, Facturas.Cobrada, Facturas.NRepresentante, Representantes.Nombre AS NombreRepresentante, CAST(CASE Facturas.Cobrada WHEN 'Sí' THEN Facturas.Total ELSE  ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) as Cobrado, CAST(Facturas.Total AS DECIMAL(12, 2)) - CAST(CASE Facturas.Cobrada WHEN 'Sí' THEN Facturas.Total ELSE ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) AS Pendiente " & _
        "FROM Facturas LEFT OUTER JOIN Clientes ON Facturas.NCliente=Clientes.NCliente LEFT OUTER JOIN Representantes ON Facturas.NRepresentante=Representantes.NRepresentante LEFT OUTER JOIN Representantes AS Representantes_1 ON Clientes.NRepresentante2 = Representantes_1.NRepresentante LEFT OUTER JOIN IvaFactura ON Facturas.NFactura = IvaFactura.NFactura LEFT OUTER JOIN TiposIVA ON IvaFactura.TipoIVA = TiposIVA.NIVA LEFT OUTER JOIN TiposRetencion ON Facturas.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(Facturas.NFactura,1,1) LEFT OUTER JOIN (SELECT VencimientosFacturas.NFactura,SUM(VencimientosFacturas.Total) as Total FROM VencimientosFacturas WHERE VencimientosFacturas.Cobrado=1 GROUP BY VencimientosFacturas.NFactura) AS Vencim ON Facturas.NFactura = Vencim.NFactura " & _
        "WHERE 1=1 " & Filtro & " ORDER BY Facturas.NFactura"
        ' The LEFT JOIN to IvaFactura repeats the invoice columns once per IVA line, and ORDER BY
        ' NFactura keeps those repeats adjacent. Vencim adds up only paid due dates per invoice.
        ' ConsultaSQL is relied on to fill dtGeneral with the result.
        ConsultaSQL(sql, dtGeneral, -1)
        ' The grid is detached before the typed table is replaced, so it does not stay bound to
        ' the previous instance.
        Tabla.DataSource = Nothing

        dtEstadisticaFacturacion = New DataSetImp.EstFacturacionEmitidaDataTable

        ' OrdenDatos always ends in NFactura, and the header handler allows only invoice-level
        ' columns, so the lines of one invoice stay together after sorting. The loop below depends
        ' on that.
        dvGeneral = New DataView(dtGeneral, "", OrdenDatos, DataViewRowState.CurrentRows)

        For Each fila In dvGeneral
            ' A change of NFactura from the previous row starts a new invoice. That row gets all
            ' invoice fields and adds the invoice totals once. Later rows of the same invoice
            ' carry a blank number, zero invoice amounts and only the IVA columns. Example: an
            ' invoice with IVA lines of 21 and 5 and Total 176 gives two rows, and TotalFac grows
            ' by 176, not 352.
            If NumFac <> ExtraeCampo(fila("NFactura"), "", "dd/MM/yy") Then
                'no es la misma factura que la anterior
                NumFac = ExtraeCampo(fila("NFactura"), "", "dd/MM/yy")
                dtEstadisticaFacturacion.AddEstFacturacionEmitidaRow(NumFac, ExtraeCampo(fila("NCliente"), "", "dd/MM/yy"), ExtraeCampo(fila("NombreCliente"), "", "dd/MM/yy"), ExtraeCampo(fila("NRepresentante"), "", "dd/MM/yy"), ExtraeCampo(fila("NombreRepresentante"), "", "dd/MM/yy"), ExtraeCampo(fila("Fecha"), Now, "dd/MM/yy"), ExtraeCampo(fila("BaseImponible"), 0, "dd/MM/yy"), _
                ExtraeCampo(fila("TipoIva"), "", "dd/MM/yy"), ExtraeCampo(fila("BaseImponibleIva"), 0, "dd/MM/yy"), ExtraeCampo(fila("CuotaIva"), 0, "dd/MM/yy"), ExtraeCampo(fila("CuotaRecargo"), 0, "dd/MM/yy"), _
                ExtraeCampo(fila("TotalIva"), 0, "dd/MM/yy"), ExtraeCampo(fila("TipoRetencion"), "", "dd/MM/yy"), ExtraeCampo(fila("CuotaRetencion"), 0, "dd/MM/yy"), ExtraeCampo(fila("Total"), 0, "dd/MM/yy"), ExtraeCampo(fila("Cobrado"), 0, "dd/MM/yy"), ExtraeCampo(fila("Pendiente"), 0, "dd/MM/yy"))
                'sumar a los totales
                TotalFac += ExtraeCampo(fila("Total"), 0, "dd/MM/yy")
                CobradaFac += ExtraeCampo(fila("Cobrado"), 0, "dd/MM/yy")
                PendienteFac += ExtraeCampo(fila("Pendiente"), 0, "dd/MM/yy")
                BaseImpFac += ExtraeCampo(fila("BaseImponible"), 0, "dd/MM/yy")
                CuotaRetencionFac += ExtraeCampo(fila("CuotaRetencion"), 0, "dd/MM/yy")
            Else
                'es la misma factura
                dtEstadisticaFacturacion.AddEstFacturacionEmitidaRow("", ExtraeCampo(fila("NCliente"), "", "dd/MM/yy"), ExtraeCampo(fila("NombreCliente"), "", "dd/MM/yy"), "", "", Nothing, 0, ExtraeCampo(fila("TipoIva"), "", "dd/MM/yy"), ExtraeCampo(fila("BaseImponibleIva"), 0, "dd/MM/yy"), ExtraeCampo(fila("CuotaIva"), 0, "dd/MM/yy"), ExtraeCampo(fila("CuotaRecargo"), 0, "dd/MM/yy"), ExtraeCampo(fila("TotalIva"), 0, "dd/MM/yy"), "", 0, 0, 0, 0)
            End If
            ' IVA and surcharge are summed on every row, because each row is a separate IVA line;
            ' for the example above IvaFac grows by 26.
            IvaFac += ExtraeCampo(fila("CuotaIva"), 0, "dd/MM/yy")
            CuotaRecargoFac += ExtraeCampo(fila("CuotaRecargo"), 0, "dd/MM/yy")
        Next

        Tabla.DataSource = dtEstadisticaFacturacion

        Dim filaB As DataGridViewRow
        Dim Fila2 As DataRowView
        Dim color1 As Color = Color.White
        Dim Color2 As Color = Color.LightGreen

        ' The band colour changes only on rows that carry an invoice number, so continuation rows
        ' share their invoice's band. Starting from White, the first invoice is Gainsboro, the
        ' second White, and so on.
        For Each filaB In Tabla.Rows
            Fila2 = filaB.DataBoundItem

            If ExtraeCampo(Fila2("NFactura"), "", "dd/MM/yy") <> "" Then
                If color1.Name = Color.White.Name Then
                    color1 = Color.Gainsboro
                Else
                    color1 = Color.White
                End If
            End If
            filaB.DefaultCellStyle.BackColor = color1

            ' The Cobrado cell shows green when Cobrado ≥ Total, the partial colour when some but
            ' not all is collected, and pink when nothing is. Continuation rows keep the previous
            ' Color2, so they match their invoice. Example: Total 176, Cobrado 40 gives the
            ' partial colour.
            If Fila2("NFactura") <> "" Then
                If Fila2("Cobrado") >= Fila2("Total") Then
                    Color2 = Color.LightGreen
                ElseIf Fila2("Cobrado") <> 0 Then
                    Color2 = Color.FromArgb(-80) 'Amarillo flojo
                Else
                    Color2 = Color.LightPink
                End If
            End If
            filaB.Cells(cCobrado.Index).Style.BackColor = Color2
            ' On continuation rows the repeated client name and zero amounts are drawn in the
            ' cell's own background colour, so they cannot be seen. Cobrado uses Color2 because
            ' that cell's background is Color2.
            If Fila2("NFactura") = "" Then
                filaB.Cells(cCliente.Index).Style.ForeColor = filaB.DefaultCellStyle.BackColor
                filaB.Cells(cBaseImp.Index).Style.ForeColor = filaB.DefaultCellStyle.BackColor
                filaB.Cells(cTotal.Index).Style.ForeColor = filaB.DefaultCellStyle.BackColor
                filaB.Cells(cImporteRetencion.Index).Style.ForeColor = filaB.DefaultCellStyle.BackColor
                filaB.Cells(cCobrado.Index).Style.ForeColor = Color2
                filaB.Cells(cPendiente.Index).Style.ForeColor = filaB.DefaultCellStyle.BackColor
            Else
                ' Invoice rows set the same cells back to the row's default foreground, so every
                ' row gets an explicit colour either way.
                filaB.Cells(cCliente.Index).Style.ForeColor = filaB.DefaultCellStyle.ForeColor
                filaB.Cells(cBaseImp.Index).Style.ForeColor = filaB.DefaultCellStyle.ForeColor
                filaB.Cells(cTotal.Index).Style.ForeColor = filaB.DefaultCellStyle.ForeColor
                filaB.Cells(cImporteRetencion.Index).Style.ForeColor = filaB.DefaultCellStyle.ForeColor
                filaB.Cells(cCobrado.Index).Style.ForeColor = filaB.DefaultCellStyle.ForeColor
                filaB.Cells(cPendiente.Index).Style.ForeColor = filaB.DefaultCellStyle.ForeColor
            End If

        Next

        ' "#,##0.00" gives two decimals and group separators, for example 1234.5 → 1,234.50, with
        ' the separator characters taken from the current culture.
        lbTotalBase.Text = Format(BaseImpFac, "#,##0.00")
        lbTotalIva.Text = Format(IvaFac, "#,##0.00")
        lbTotalRecargo.Text = Format(CuotaRecargoFac, "#,##0.00")
        lbTotalRetencion.Text = Format(CuotaRetencionFac, "#,##0.00")
        lbTotalFactura.Text = Format(TotalFac, "#,##0.00")
        lbTotalCobFactura.Text = Format(CobradaFac, "#,##0.00")
        lbTotalPteFactura.Text = Format(PendienteFac, "#,##0.00")

    End Sub
    ''' <summary>
    ''' The dialog chooses the normal or the grouped report. The conditions text is read from the
    ''' controls at print time, while the rows come from dtEstadisticaFacturacion as the last
    ''' RedibujaTabla left it.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        Dim dlg As New dlgTipoImpresionEstFacturasEmitidas
        dlg.Owner = Me
        Dim rpt As Object
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim Condiciones As String
            Dim dsImp As New DataSetImp

            If chCliente.Checked = True Then
                Condiciones = "Cliente: '" & txtCliente.Text & "'" & vbNewLine
            Else
                Condiciones = "Cliente: <Todos>" & vbNewLine
            End If
            If chFechaInicio.Checked Then
                Condiciones &= "Fecha: desde '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' hasta '" & Format(dtHasta.Value, "dd/MM/yyyy") & "'" & vbNewLine
            Else : Condiciones &= "Fecha: <Todas>" & vbNewLine
            End If
            If chCodigo.Checked Then
                Condiciones &= "Nº Factura: '" & txtCodigo.Text & "'" & vbNewLine
            End If
            If chRepresentante.Checked Then
                Condiciones &= "Representante: '" & txtRepresentante.Text & "'" & vbNewLine
            End If
            If chTipoCliente.Checked Then
                Condiciones &= "Tipo de Cliente: '" & lbNtipoCliente.Text & "'" & vbNewLine
            End If
            If chSubagente.Checked Then
                Condiciones &= "Subagente: '" & txtSubagente.Text & "'" & vbNewLine
            End If
            If chCobradas.Checked Then
                If rbCobrado.Checked Then
                    Condiciones &= "Ver solo Facturas Cobradas Total o Parcialmente." & vbNewLine
                Else
                    Condiciones &= "Ver solo Facturas Pendientes de Cobrar." & vbNewLine
                End If
            End If
            If ckTipoIva.Checked = True Then
                Condiciones &= "Facturas con Tipo de Iva: '" & cbTipoIva.Text & "'" & vbNewLine
            End If
            If ckTipoRetencion.Checked = True Then
                Condiciones &= "Facturas con Tipo de Retención: '" & cbTipoRetencion.Text & "'" & vbNewLine
            End If

            ' rpt is declared As Object, so SetDataSource below is resolved at run time for either
            ' report class.
            If dlg.rbNormal.Checked Then
                rpt = New rptEstFacturacionEmitida
            Else
                rpt = New rptEstFacturacionEmitidaAgrupado
            End If
            ' The conditions are the only filled column of the single Condiciones2 row; the other
            ' six are passed empty.
            dsImp.Condiciones2.AddCondiciones2Row(Condiciones, "", "", "", "", "", "")
            ' ImportRow copies each row into the new data set, so the grid's own table is left
            ' unchanged.
            For Each filaEstFacturas As DataSetImp.EstFacturacionEmitidaRow In dtEstadisticaFacturacion
                dsImp.EstFacturacionEmitida.ImportRow(filaEstFacturas)
            Next
            rpt.SetDataSource(dsImp)
            Dim imp As dlgImprimir
            imp = New dlgImprimir
            imp.Owner = Me
            imp.Impresora.ReportSource = rpt
            imp.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' The combos are filled before the grid is configured. With AutoGenerateColumns off, only the
    ''' designer columns appear, bound by DataPropertyName. Those names also act as sort fields on
    ''' the query's DataView in the header handler, so they must match both the query aliases and
    ''' the typed table's columns.
    ''' </summary>
    Private Sub frmFacturacionEmitida_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        CargarCombos()
        CargarComboPaises()

        Tabla.AutoGenerateColumns = False
        cNFactura.DataPropertyName = "NFactura"
        cNCliente.DataPropertyName = "NCliente"
        cCliente.DataPropertyName = "NombreCliente"
        cFecha.DataPropertyName = "Fecha"
        cRepresentante.DataPropertyName = "NombreRepresentante"
        cBaseImp.DataPropertyName = "BaseImponible"
        cTipoIva.DataPropertyName = "TipoIva"
        cImporteIva.DataPropertyName = "CuotaIva"
        cImporteRecargo.DataPropertyName = "CuotaRecargo"
        cTipoRetencion.DataPropertyName = "TipoRetencion"
        cImporteRetencion.DataPropertyName = "CuotaRetencion"
        cTotal.DataPropertyName = "Total"
        cCobrado.DataPropertyName = "Cobrado"
        cPendiente.DataPropertyName = "Pendiente"
    End Sub
    Private Sub CargarCombos()
        Dim dtIVA As New dsAplicacion.IvaDataTable
        ' Predefined IVA types are sorted first, so selecting index 0 makes the predefined type
        ' the default.
        ConsultaSQL("SELECT Nombre as NombreTipoIva,NIVA as NTipoIva FROM TiposIVA ORDER BY Predefinido DESC, NIVA", dtIVA, -1)
        cbTipoIva.DataSource = dtIVA
        cbTipoIva.DisplayMember = "NombreTipoIva"
        cbTipoIva.ValueMember = "NTipoIva"
        If cbTipoIva.Items.Count > 0 Then cbTipoIva.SelectedIndex = 0

        Dim dt As New DataTable
        ConsultaSQL("SELECT * FROM TiposRetencion ORDER BY NRetencion", dt, -1)
        ' A "<NINGUNO>" row with an empty key is inserted at the top before binding, so the user
        ' can pick no retention.
        Dim fila As DataRow = dt.NewRow
        fila.Item("NRetencion") = ""
        fila.Item("Nombre") = "<NINGUNO>"
        dt.Rows.InsertAt(fila, 0)
        cbTipoRetencion.DataSource = dt
        cbTipoRetencion.DisplayMember = "Nombre"
        cbTipoRetencion.ValueMember = "NRetencion"
        If cbTipoRetencion.Items.Count > 0 Then
            Dim dtRet As New DataTable
            ' The predefined retention type is preselected when one exists; otherwise the
            ' "<NINGUNO>" row at index 0 is.
            ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", dtRet, -1)
            If dtRet.Rows.Count > 0 Then
                cbTipoRetencion.SelectedValue = ExtraeCampo(dtRet.Rows(0).Item("NRetencion"), "", "dd/MM/yy")
            Else
                cbTipoRetencion.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub Tabla_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub

    Private Sub Tabla_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellValueChanged

    End Sub

    Private Sub ckTipoRetencion_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckTipoRetencion.CheckedChanged
        If ckTipoRetencion.Checked Then
            cbTipoRetencion.Visible = True
        Else
            cbTipoRetencion.Visible = False
        End If
    End Sub

    Private Sub ckTipoIva_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckTipoIva.CheckedChanged
        If ckTipoIva.Checked Then
            cbTipoIva.Visible = True
        Else
            cbTipoIva.Visible = False
        End If
    End Sub

    Private Sub Tabla_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Tabla.ColumnHeaderMouseClick
        ' Only invoice-level columns can sort. IVA columns and the client code are refused, since
        ' sorting by them would separate the lines of one invoice.
        Select Case e.ColumnIndex
            Case cNFactura.Index, cFecha.Index, cCliente.Index, cRepresentante.Index, cBaseImp.Index, cTipoRetencion.Index, cImporteRetencion.Index, cTotal.Index, cCobrado.Index, cPendiente.Index
                'permitido
            Case Else
                Exit Sub
        End Select
        ' The direction flips on every allowed click, whatever column is clicked: empty → "Fecha,
        ' NFactura", then a click on Total → "Total DESC , NFactura", then any click → ascending
        ' again.
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = Tabla.Columns(e.ColumnIndex).DataPropertyName & " DESC , " & Tabla.Columns(cNFactura.Name).DataPropertyName
        Else
            OrdenDatos = Tabla.Columns(e.ColumnIndex).DataPropertyName & ", " & Tabla.Columns(cNFactura.Name).DataPropertyName
        End If
        RedibujaTabla()
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        ' All four filter text boxes go through the same FormatoTextBox call with 55.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtRepresentante_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRepresentante.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtSubagente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubagente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub ckPais_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckPais.CheckedChanged
        If ckPais.Checked = True Then
            PanelPais.Visible = True
        Else
            PanelPais.Visible = False
        End If

    End Sub


#Region "paises/provincias"
    Private Sub cbPais_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        ' Each new country selection reloads the provinces, so the province combo only ever lists
        ' the current country's provinces.
        CargarComboProvincias()
    End Sub

    Private Sub btnBuscarPais_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarPais.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Paises
        dlg.Cargar = True
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            cbPais.SelectedValue = dlg.Codigo
            ' Called directly as well, so provinces are reloaded even when the chosen code equals
            ' the current selection and no index change fires.
            CargarComboProvincias()
        End If
    End Sub
    Private Sub CargarComboProvincias()
        Dim dt As New DataTable
        ' An unselected country passes through ExtraeCampo with an empty fallback.
        ConsultaSQL("SELECT Nombre, Codigo FROM Provincias WHERE NPais='" & ExtraeCampo(cbPais.SelectedValue, "", "dd/MM/yy") & "' ORDER BY Nombre", dt, -1)
        cbProvincia.ValueMember = "Codigo"
        cbProvincia.DisplayMember = "Nombre"
        ' If the country has no provinces the list is empty and nothing is selected.
        cbProvincia.DataSource = dt
        If cbProvincia.Items.Count > 0 Then
            cbProvincia.SelectedIndex = 0
        End If
    End Sub
    Private Sub CargarComboPaises()
        Dim dt As New DataTable
        ' The countries are listed by name, with Codigo as the value the filters and province
        ' search use.
        ConsultaSQL("SELECT Nombre, Codigo FROM Paises ORDER BY Nombre", dt, -1)
        cbPais.ValueMember = "Codigo"
        cbPais.DisplayMember = "Nombre"
        cbPais.DataSource = dt
        If cbPais.SelectedIndex > 0 Then
            cbPais.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnBuscarProvincia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarProvincia.Click
        Dim dlg As New dlgBuscador
        ' A selected country is required. Any index from 0 up is accepted; only no selection is refused.
        If cbPais.SelectedIndex < 0 Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Provincias
        ' The country code is passed so the search can limit the provinces it offers.
        dlg.NPais = cbPais.SelectedValue
        dlg.Cargar = True
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            cbProvincia.SelectedValue = dlg.Codigo
        End If
    End Sub

    Private Sub ckProvincia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckProvincia.CheckedChanged
        ' The province panel's visibility follows its own check box, but the province condition in
        ' RedibujaTabla also needs ckPais ticked.
        If ckProvincia.Checked = True Then
            PanelProvincia.Visible = True
        Else
            PanelProvincia.Visible = False
        End If
    End Sub

    Private Sub cbProvincia_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbProvincia.SelectedIndexChanged

    End Sub
#End Region
End Class
