Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

#Region "Funciones"
    ''' <summary>
    ''' Looks up every due date whose NRemesa equals the given remittance number and joins in its
    ''' invoice, customer, customer bank account and issuing entity. Each row is copied into the
    ''' typed print dataset, and the Remesa report is then shown in a modal dlgImprimir owned by
    ''' this form. Single quotes in NRemesa are doubled before it is placed inside the SQL string
    ''' literal.
    ''' </summary>
    Private Sub ImprimirRemesa(ByVal NRemesa As String)
        Dim dlgImpresion As dlgImprimir
        Dim rptRemesa As Remesa
        Dim impRemesa As New DataSetImp
        Dim dsRemesa As New DataSet
        ' The outer joins keep a due date even when its customer, bank account or entity row is
        ' missing, so a due date with no account still prints, just with those columns empty.
        ConsultaSQL(" SELECT Facturas.NFactura, VencimientosFacturas.NEntidad, Entidades.Entidad + ' ' + Entidades.Oficina + ' ' + Entidades.DC + ' ' + Entidades.Cuenta AS CuentaEntidad, Clientes.NCliente, " _
               & " Clientes.Nombre AS Cliente, CuentasBancarias.Entidad + ' ' + CuentasBancarias.Oficina + ' ' + CuentasBancarias.DC + ' ' + CuentasBancarias.Cuenta AS CuentaCliente, Entidades.Nombre AS Entidad, " _
               & " VencimientosFacturas.Total, VencimientosFacturas.Fecha, VencimientosFacturas.Numero as NVencimiento, CuentasBancarias.Nombre as EntidadCliente " _
               & "FROM Facturas INNER JOIN VencimientosFacturas ON Facturas.NFactura = VencimientosFacturas.NFactura LEFT OUTER JOIN CuentasBancarias ON Facturas.NCliente = CuentasBancarias.NCliente AND Facturas.NCuenta = CuentasBancarias.NCuenta LEFT OUTER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN Entidades ON VencimientosFacturas.NEntidad = Entidades.Codigo " _
               & "WHERE NRemesa='" & Replace(NRemesa, "'", "''") & "'", dsRemesa)
        For Each rowRemesa As DataRow In dsRemesa.Tables(0).Rows
            ' Several query columns are packed into each print field. The entity becomes "NEntidad
            ' Entidad-CuentaEntidad", the customer "NCliente Cliente", and the due date key
            ' "NFactura-NVencimiento", so invoice A100 due date 2 prints as "A100-2". Total is the
            ' only field read with 0 instead of "" as its second argument.
            impRemesa.Remesa.AddRemesaRow(NRemesa, ExtraeCampo(rowRemesa.Item("NEntidad"), "", "dd/MM/yy") + "  " + ExtraeCampo(rowRemesa.Item("Entidad"), "", "dd/MM/yy") & "-" & ExtraeCampo(rowRemesa.Item("CuentaEntidad"), "", "dd/MM/yy"), ExtraeCampo(rowRemesa.Item("NCliente"), "", "dd/MM/yy") & " " & ExtraeCampo(rowRemesa.Item("Cliente"), "", "dd/MM/yy"), ExtraeCampo(rowRemesa.Item("NFactura"), "", "dd/MM/yy") & "-" & ExtraeCampo(rowRemesa.Item("NVencimiento"), "", "dd/MM/yy"), ExtraeCampo(rowRemesa.Item("Fecha"), "", "dd/MM/yy"), ExtraeCampo(rowRemesa.Item("Total"), 0, "dd/MM/yy"), ExtraeCampo(rowRemesa.Item("CuentaCliente"), "", "dd/MM/yy"))
        Next
        ' The report is built only after every row has been added, so SetDataSource binds the
        ' complete dataset. ShowDialog blocks until the preview is closed, and only then are the
        ' dialog and the report closed and disposed.
        dlgImpresion = New dlgImprimir
        dlgImpresion.Owner = Me
        rptRemesa = New Remesa
        rptRemesa.SetDataSource(impRemesa)
        dlgImpresion.Impresora.ReportSource = rptRemesa
        dlgImpresion.Impresora.Refresh()
        dlgImpresion.ShowDialog()
        dlgImpresion.Dispose()
        rptRemesa.Close()
        rptRemesa.Dispose()
    End Sub
    ''' <summary>
    ''' Sets or clears the accounted flag on every selected due date. The direction comes from the
    ''' first selected row alone: if it shows "No", all selected rows are set to '1', otherwise all
    ''' are set to '0', whatever each row's own state. Filtrar runs afterwards to refresh the grid.
    ''' </summary>
    Private Sub Contabilidad()
        Dim Contabilizado As Boolean
        Dim dsVencimiento As New DataSet
        Dim rowVencimiento As DataRow
        Dim rowGrid As DataGridViewRow
        ' With no selection there is no first row to take the direction from, so the method
        ' returns before asking anything.
        If dgVencimientos.SelectedRows.Count <= 0 Then Exit Sub
        rowVencimiento = dgVencimientos.SelectedRows.Item(0).DataBoundItem.Row
        If rowVencimiento.Item("Contabilizado") = "No" Then
            Contabilizado = True
            If MsgBox("¿Confirma marcar los vencimientos como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Else
            Contabilizado = False
            If MsgBox("¿Confirma marcar los vencimientos  como no contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If
        ' Each UPDATE targets exactly one due date through its invoice number and due-date number.
        For Each rowGrid In dgVencimientos.SelectedRows
            rowVencimiento = rowGrid.DataBoundItem.Row
            If Contabilizado = True Then
                EjecutaSQL("UPDATE VencimientosFacturas SET Contabilizado='1' WHERE NFactura='" & Replace(rowVencimiento.Item("NFactura"), "'", "''") & "' AND Numero='" & rowVencimiento.Item("NVencimiento") & "'", True)
                ' After marking, all due dates of the same invoice are read back to decide whether
                ' the whole invoice can now be archived.
                ConsultaSQL("SELECT * FROM VencimientosFacturas INNER JOIN Facturas ON Facturas.NFactura=VencimientosFacturas.NFactura WHERE Facturas.NFactura='" & Replace(rowVencimiento.Item("NFactura"), "'", "''") & "'", dsVencimiento)
                ' The invoice qualifies only if every one of its due dates has Contabilizado,
                ' Cobrado and Contabilizada true. Each is read with False as the second argument,
                ' and a single false value clears the flag.
                Dim TodosContabil As Boolean = True
                ' rowVencimiento is reused as the loop variable. After the loop it holds the last
                ' row read back, and that row belongs to the same invoice, so the archive updates
                ' below still use the right NFactura.
                For Each rowVencimiento In dsVencimiento.Tables(0).Rows
                    If Not ExtraeCampo(rowVencimiento.Item("Contabilizado"), False, "dd/MM/yy") Then TodosContabil = False
                    If Not ExtraeCampo(rowVencimiento.Item("Cobrado"), False, "dd/MM/yy") Then TodosContabil = False
                    If Not ExtraeCampo(rowVencimiento.Item("Contabilizada"), False, "dd/MM/yy") Then TodosContabil = False
                Next
                If TodosContabil Then
                    ' If the user agrees, both the invoice and every delivery note carrying that
                    ' NFactura are marked archived. Answering No changes nothing and moves on to
                    ' the next selected row, so the question can come up once per selected due
                    ' date of the same invoice.
                    If MsgBox("La factura tiene todos los vencimientos cobrados y contabilizados, ¿Desea archivarla?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        EjecutaSQL("UPDATE Facturas SET Archivado='1' WHERE NFactura='" & Replace(rowVencimiento.Item("NFactura"), "'", "''") & "'", True)
                        EjecutaSQL("UPDATE Albaranes SET Archivado='1' WHERE NFactura='" & Replace(rowVencimiento.Item("NFactura"), "'", "''") & "'", True)
                    End If
                End If
            Else
                ' Unmarking only resets the due date's flag; an invoice that was already archived
                ' stays archived.
                EjecutaSQL("UPDATE VencimientosFacturas SET Contabilizado='0' where NFactura='" & Replace(rowVencimiento.Item("NFactura"), "'", "''") & "' AND Numero='" & rowVencimiento.Item("NVencimiento") & "'", True)
            End If
        Next
        Filtrar()
    End Sub
    ''' <summary>
    ''' Reloads the grid from the database with the current Filtro while keeping the user's place.
    ''' It records the selected rows' keys and the top-left visible cell, binds a fresh
    ''' dtVencimientos, colours it, reselects rows whose keys still exist, restores the scroll
    ''' position and recomputes the totals.
    ''' </summary>
    Private Sub GeneraTabla()
        ' -1 marks "no position captured", and the restore check further down rejects it.
        Dim VencSelecc As Integer = -1
        Dim ColSelecc As Integer = -1
        Dim tabla As New DataTable
        Dim Vista As DataView
        ' The selection is saved by its (NFactura, NVencimiento) key rather than by row index,
        ' because indices shift when the reload adds, removes or reorders rows.
        tabla.Columns.Add(New DataColumn("NFactura", GetType(String)))
        tabla.Columns.Add(New DataColumn("NVencimiento", GetType(Integer)))
        If dgVencimientos.SelectedRows.Count > 0 Then
            For Each filaSeleccionada As DataGridViewRow In dgVencimientos.SelectedRows
                tabla.Rows.Add(CStr(filaSeleccionada.DataBoundItem("NFactura")), CInt(filaSeleccionada.DataBoundItem("NVencimiento")))
            Next
        End If
        If dgVencimientos.Rows.Count > 0 AndAlso dgVencimientos.FirstDisplayedCell IsNot Nothing Then
            VencSelecc = dgVencimientos.FirstDisplayedCell.RowIndex
            ColSelecc = dgVencimientos.FirstDisplayedCell.ColumnIndex
        End If
        ' Columns come from the designer and bind by name, so auto generation stays off. Clearing
        ' DataSource detaches the old table before dtVencimientos is replaced.
        dgVencimientos.AutoGenerateColumns = False
        dgVencimientos.DataSource = Nothing
        dtVencimientos = New DataTable
        ' The query turns flags into "Sí"/"No" text, with null counted as '0', and Clase codes 0–5
        ' into names; ColorearTabla compares against exactly these texts. A due date counts as
        ' returned when some DevolucionesVencimientos row matches its invoice and number. Proforma
        ' series are excluded, while invoices matching no series are kept because isnull yields 0.
        ' Filtro is appended directly after that condition, so a non-empty Filtro must begin with
        ' AND.
        ConsultaSQL("SELECT Facturas.Fecha As FechaFac, CASE ISNULL(VencimientosFacturas.Contabilizado,'0') WHEN '1' THEN 'Sí' ELSE 'No' END AS Contabilizado " _
                  & " ,VencimientosFacturas.NFactura, Facturas.Cliente, VencimientosFacturas.Numero as NVencimiento,Representantes.Nombre As Representante, " _
                  & " VencimientosFacturas.Fecha as FechaVencimiento, VencimientosFacturas.NRemesa , VencimientosFacturas.Total, VencimientosFacturas.FechaCobro, VencimientosFacturas.Cobrado, " _
                  & " VencimientosFacturas.CantidadCobrada, CASE ISNULL(Facturas.Fpago,0) WHEN 0 THEN 'Contado' ELSE FormasPago.Descripcion END AS FormaPago, CASE VencimientosFacturas.Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' WHEN 5 THEN 'Remesa Exportación' END as Clase, " _
                  & " CASE ISNULL(Devoluciones.Devuelto,'0') WHEN '1' THEN 'Sí' ELSE 'No' END AS Devuelto, VencimientosFacturas.RecibidoTalon,VencimientosFacturas.RecibidoPagare,VencimientosFacturas.NOperarioCobro, o.Nombre as OperarioCobro,VencimientosFacturas.Observaciones, CASE ISNULL(VencimientosFacturas.ContabilizadaNegociacion,'0') WHEN '1' THEN 'Sí' ELSE 'No' END AS ContabilizadaNegociacion, CASE ISNULL(VencimientosFacturas.ContabilizadoAdelanto,'0') WHEN '1' THEN 'Sí' ELSE 'No' END AS ContabilizadoAdelanto " _
                  & " FROM VencimientosFacturas INNER JOIN " _
                  & " Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura " _
                  & " LEFT OUTER JOIN Representantes ON Facturas.NRepresentante = Representantes.NRepresentante " _
                  & " LEFT OUTER JOIN FormasPago ON Facturas.CPago = FormasPago.CPago " _
                  & " LEFT OUTER JOIN Operarios o ON VencimientosFacturas.NOperarioCobro = o.NOperario " _
                  & " LEFT OUTER JOIN SeriesFacturas ON substring(Facturas.NFactura,1,1) = SeriesFacturas.Serie " _
                  & " INNER JOIN (SELECT Venc.NFactura, Venc.Numero, CAST(CASE WHEN DevolucionesVencimientos.Numero IS NULL THEN 'False' ELSE 'True' END AS bit) as Devuelto FROM VencimientosFacturas AS Venc LEFT OUTER JOIN DevolucionesVencimientos ON Venc.NFactura = DevolucionesVencimientos.NFactura AND Venc.Numero = DevolucionesVencimientos.NVto) as Devoluciones " _
                  & " ON VencimientosFacturas.NFactura=Devoluciones.NFactura AND VencimientosFacturas.Numero=Devoluciones.Numero " _
                  & " WHERE isnull(SeriesFacturas.Proforma,0)=0 " & Filtro & " ORDER BY Facturas.NFactura,VencimientosFacturas.Numero ", dtVencimientos, -1)
        dgVencimientos.DataSource = dtVencimientos
        ColorearTabla()
        ' The action buttons are only usable when the reload returned at least one due date.
        If dtVencimientos.Rows.Count > 0 Then
            btnCobrado.Enabled = True
            btnEliminar.Enabled = True
            btnContabilidad.Enabled = True
            btnRemesar.Enabled = True
            btnDevolucion.Enabled = True
        Else
            btnCobrado.Enabled = False
            btnEliminar.Enabled = False
            btnContabilidad.Enabled = False
            btnRemesar.Enabled = False
            btnDevolucion.Enabled = False
        End If
        ' The saved keys are put in a view, and each grid row sets RowFilter to its own key. A
        ' non-zero Count means that row was selected before the reload; for example, a selected
        ' A100/2 that still passes the filter is selected again, while keys now filtered out are
        ' simply dropped.
        Vista = New DataView(tabla, "", "NFactura,NVencimiento", DataViewRowState.CurrentRows)
        ' Clearing first ensures that only rows found in the saved keys end up selected.
        dgVencimientos.ClearSelection()
        If tabla.Rows.Count > 0 Then
            For Each rowGrid As DataGridViewRow In dgVencimientos.Rows
                Vista.RowFilter = "NFactura='" & Replace(rowGrid.DataBoundItem("NFactura"), "'", "''") & "' AND NVencimiento='" & rowGrid.DataBoundItem("NVencimiento") & "'"
                If Vista.Count > 0 Then rowGrid.Selected = True
            Next
        End If
        ' The old scroll position is reused only if it still fits the reloaded grid. If the top
        ' row was 40 and the new filter leaves 25 rows, the position is not restored.
        If VencSelecc < dgVencimientos.Rows.Count And VencSelecc >= 0 And ColSelecc < dgVencimientos.ColumnCount And ColSelecc >= 0 Then
            dgVencimientos.FirstDisplayedCell = dgVencimientos.Rows(VencSelecc).Cells(ColSelecc)
        End If
        CalcularTotales()
    End Sub
    ''' <summary>
    ''' Colours each row from the texts produced by the GeneraTabla query. Two fixed ARGB values are
    ''' used throughout: -5177424 marks a completed state (collected, received, accounted) and
    ''' -20304 a pending one. Yellow is used only for returned due dates.
    ''' </summary>
    Private Sub ColorearTabla()
        Dim rowVencimiento As DataRow
        Dim rowGrid As DataGridViewRow
        'Nos movemos por la tabla
        For Each rowGrid In dgVencimientos.Rows
            rowVencimiento = rowGrid.DataBoundItem.Row
            ' A row counts as collected only if it has a collection date and is not returned. A
            ' collected row that was later returned fails this test and falls to the yellow
            ' branch.
            If ExtraeCampo(rowVencimiento.Item("FechaCobro"), "", "dd/MM/yy") <> "" And ExtraeCampo(rowVencimiento.Item("Devuelto"), "No", "dd/MM/yy") = "No" Then
                rowGrid.DefaultCellStyle.BackColor = Color.FromArgb(-5177424)
                ' Among collected rows, the Clase cell is set back to the pending colour for a
                ' remittance whose due date is later than both the collection date and the current
                ' time, meaning it was collected before a due date that has not yet arrived.
                If (CDate(ExtraeCampo(rowVencimiento.Item("FechaVencimiento"), "", "dd/MM/yy")) > CDate(ExtraeCampo(rowVencimiento.Item("FechaCobro"), Now, "dd/MM/yy")) And CDate(ExtraeCampo(rowVencimiento.Item("FechaVencimiento"), "", "dd/MM/yy")) > Now) And (ExtraeCampo(rowVencimiento.Item("Clase"), "", "dd/MM/yy") = "Remesa" Or ExtraeCampo(rowVencimiento.Item("Clase"), "", "dd/MM/yy") = "Remesa Exportación") Then rowGrid.Cells(cClase.Index).Style.BackColor = Color.FromArgb(-20304)
            ElseIf ExtraeCampo(rowVencimiento.Item("Devuelto"), "No", "dd/MM/yy") = "Sí" Then
                rowGrid.DefaultCellStyle.BackColor = Color.Yellow
            Else
                ' Uncollected rows use the pending colour. A cheque or promissory note already
                ' received shows the completed colour on its Clase cell only.
                rowGrid.DefaultCellStyle.BackColor = Color.FromArgb(-20304)
                'Colores para vencimientos con recibido
                If (CBool(ExtraeCampo(rowVencimiento.Item("RecibidoTalon"), False, "dd/MM/yy")) And ExtraeCampo(rowVencimiento.Item("Clase"), "", "dd/MM/yy") = "Talón") Then rowGrid.Cells(cClase.Index).Style.BackColor = Color.FromArgb(-5177424)
                If (CBool(ExtraeCampo(rowVencimiento.Item("RecibidoPagare"), False, "dd/MM/yy")) And ExtraeCampo(rowVencimiento.Item("Clase"), "", "dd/MM/yy") = "Pagaré") Then rowGrid.Cells(cClase.Index).Style.BackColor = Color.FromArgb(-5177424)
            End If
            ' The three accounting cells are coloured independently of the row's collection state,
            ' including columns that CargaConfigContab may have hidden.
            If ExtraeCampo(rowVencimiento.Item("ContabilizadoAdelanto"), "No", "dd/MM/yy") = "Sí" Then
                rowGrid.Cells(cAdelanto.Index).Style.BackColor = Color.FromArgb(-5177424)
            Else
                rowGrid.Cells(cAdelanto.Index).Style.BackColor = Color.FromArgb(-20304)
            End If
            If ExtraeCampo(rowVencimiento.Item("ContabilizadaNegociacion"), "No", "dd/MM/yy") = "Sí" Then
                rowGrid.Cells(cNegociacion.Index).Style.BackColor = Color.FromArgb(-5177424)
            Else
                rowGrid.Cells(cNegociacion.Index).Style.BackColor = Color.FromArgb(-20304)
            End If
            If ExtraeCampo(rowVencimiento.Item("Contabilizado"), "No", "dd/MM/yy") = "Sí" Then
                rowGrid.Cells(cContabilizado.Index).Style.BackColor = Color.FromArgb(-5177424)
            Else
                rowGrid.Cells(cContabilizado.Index).Style.BackColor = Color.FromArgb(-20304)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Fills the bank list and applies the accounting configuration before the filter controls get
    ''' their initial values. Bloquear is held True while those values are set and cleared at the
    ''' end. The grid is not loaded here: DoEvents lets pending messages run, and then Timer1 is
    ''' started.
    ''' </summary>
    Private Sub dlgVencimientos2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarBancos()
        CargaConfigContab()
        Bloquear = True
        cmbTipo.SelectedIndex = 0
        cbDevueltos.SelectedIndex = 0
        ' A preset NFactura ticks the invoice filter and copies the number into its text box.
        If NFactura <> "" Then
            chNFactura.Checked = True
            txtNFactura.Text = NFactura
        End If
        If Archivado Then Text = Text & " Archivadas"
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
        Bloquear = False
    End Sub
    ''' <summary>
    ''' The TipoContabCobros value from the first ConfigContabilidad row decides which optional
    ''' accounting stages are visible, as a column and its menu item together. The values are 0 for
    ''' none, 1 for reception (adelanto) only, 2 for negotiation only and 3 for both. An empty table
    ''' or any other value leaves the designer defaults in place.
    ''' </summary>
    Private Sub CargaConfigContab()
        Dim dsConfig As New DataSet
        ConsultaSQL("SELECT * FROM ConfigContabilidad", dsConfig)
        If dsConfig.Tables(0).Rows.Count > 0 Then
            Select Case ExtraeCampo(dsConfig.Tables(0).Rows(0).Item("TipoContabCobros"), 0, "dd/MM/yy")
                Case 0
                    cAdelanto.Visible = False
                    cNegociacion.Visible = False
                    ContabilizarDescontabilizarRecepcionToolStripMenuItem.Visible = False
                    ContabilizadDescontabilizarNegociaciónToolStripMenuItem.Visible = False
                Case 1
                    cAdelanto.Visible = True
                    cNegociacion.Visible = False
                    ContabilizarDescontabilizarRecepcionToolStripMenuItem.Visible = True
                    ContabilizadDescontabilizarNegociaciónToolStripMenuItem.Visible = False
                Case 2
                    cAdelanto.Visible = False
                    cNegociacion.Visible = True
                    ContabilizarDescontabilizarRecepcionToolStripMenuItem.Visible = False
                    ContabilizadDescontabilizarNegociaciónToolStripMenuItem.Visible = True
                Case 3
                    cAdelanto.Visible = True
                    cNegociacion.Visible = True
                    ContabilizarDescontabilizarRecepcionToolStripMenuItem.Visible = True
                    ContabilizadDescontabilizarNegociaciónToolStripMenuItem.Visible = True
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Clearing the list first keeps repeated calls from duplicating entries. "&lt;NINGUNO&gt;"
    ''' always sits at index 0, so banks start at index 1, each shown as "Codigo - Nombre".
    ''' Selecting index 0 leaves no bank chosen by default.
    ''' </summary>
    Private Sub CargarBancos()
        Dim dsBanco As New DataSet
        cbBanco.Items.Clear()
        'Cargamos la tabla de bancos
        cbBanco.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT * FROM EntidadesEmisoras ORDER BY Codigo", dsBanco)
        For Each Banco As DataRow In dsBanco.Tables(0).Rows
            cbBanco.Items.Add(ExtraeCampo(Banco.Item("Codigo") + " - " + (Banco.Item("Nombre")), "", "dd/MM/yy"))
        Next
        cbBanco.SelectedIndex = 0
    End Sub
#End Region
End Class
