' Supplier-invoice due dates (vencimientos) are listed, filtered, coloured, marked as posted
' (contabilizado), deleted and printed. Filtrar turns the form's check boxes and fields into SQL
' fragments stored in Filtro, and GeneraTabla appends Filtro to one fixed query, rebinds
' dgVencimientos and restores the user's selection and scroll position. Contabilidad and Eliminar
' change the database and then call Filtrar so the grid is rebuilt from fresh data. ColorearTabla
' depends on the text labels the query produces for Contabilizado and Clase, so the two must
' change together.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Partial Public Class dlgVencimientosFacturasProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks every selected due date as posted or not posted. The direction comes only from the
    ''' first selected row: if that row reads "No", all selected rows are set to '1', even rows
    ''' already posted. When a due date is marked as posted, its invoice is checked, and the user
    ''' may archive it.
    ''' </summary>
    Private Sub Contabilidad()
        Dim dtPagos As New DataSet
        Dim dr As DataRow
        Dim r As DataGridViewRow
        Dim lContabilizados As Boolean
        If dgVencimientos.SelectedRows.Count > 0 Then
            dr = dgVencimientos.SelectedRows(0).DataBoundItem.Row
            If CStr(dr("Contabilizado")) = "No" Then
                lContabilizados = True
                If MsgBox("¿Confirma marcar los vencimientos como contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = vbNo Then
                    Exit Sub
                End If
            Else
                lContabilizados = False
                If MsgBox("¿Confirma marcar los vencimientos  como no contabilizados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = vbNo Then
                    Exit Sub
                End If
            End If
            ' Each selected due date is updated by its NFactura and Numero, which together
            ' identify it.
            For Each r In dgVencimientos.SelectedRows
                dr = r.DataBoundItem.Row
                If lContabilizados Then
                    EjecutaSQL("UPDATE VencimientosFacturasEntrada SET Contabilizado='1' WHERE NFactura='" & Replace(CStr(ExtraeCampo(dr("NFactura"), "", "dd/MM/yy")), "'", "''") & "' AND Numero='" & CStr(ExtraeCampo(dr("NVencimiento"), 0, "dd/MM/yy")) & "'", True, Nothing, Nothing)
                    ' Reloads the invoice's due dates joined to the invoice row. The invoice can
                    ' be archived only if every row has Contabilizado, Cobrado and the joined
                    ' Contabilizada all true.
                    ConsultaSQL("SELECT * FROM VencimientosFacturasEntrada INNER JOIN FacturasEntrada ON FacturasEntrada.NFactura=VencimientosFacturasEntrada.NFactura WHERE FacturasEntrada.NFactura='" & Replace(CStr(ExtraeCampo(dr("NFactura"), "", "dd/MM/yy")), "'", "''") & "'", dtPagos)
                    Dim bTodoCobrado As Boolean = True
                    ' The loop reuses dr, so afterwards dr is the last row read for this invoice.
                    ' The archive updates below take NFactura from that row, which holds the same
                    ' invoice number.
                    For Each dr In dtPagos.Tables(0).Rows
                        If Not ExtraeCampo(dr("Contabilizado"), False, "dd/MM/yy") Then
                            bTodoCobrado = False
                        End If
                        If Not ExtraeCampo(dr("Cobrado"), False, "dd/MM/yy") Then
                            bTodoCobrado = False
                        End If
                        If Not ExtraeCampo(dr("Contabilizada"), False, "dd/MM/yy") Then
                            bTodoCobrado = False
                        End If
                    Next
                    If bTodoCobrado Then
                        If MsgBox("La factura tiene todos los vencimientos cobrados y contabilizados, ¿Desea archivarla?", MsgBoxStyle.YesNo) = vbYes Then
                            EjecutaSQL("UPDATE FacturasEntrada SET Archivado='1' WHERE NFactura='" & Replace(CStr(ExtraeCampo(dr("NFactura"), "", "dd/MM/yy")), "'", "''") & "'", True, Nothing, Nothing)
                            EjecutaSQL("UPDATE AlbaranesEntrada SET Archivado='1' WHERE NFactura='" & Replace(CStr(ExtraeCampo(dr("NFactura"), "", "dd/MM/yy")), "'", "''") & "'", True, Nothing, Nothing)
                        End If
                    End If
                Else
                    EjecutaSQL("UPDATE VencimientosFacturasEntrada SET Contabilizado='0' where NFactura='" & Replace(CStr(ExtraeCampo(dr("NFactura"), "", "dd/MM/yy")), "'", "''") & "' AND Numero='" & CStr(ExtraeCampo(dr("NVencimiento"), 0, "dd/MM/yy")) & "'", True, Nothing, Nothing)
                End If
            Next
            ' Rebuilds the grid so the new posted state and colours show.
            Filtrar()
        End If
    End Sub

    ''' <summary>
    ''' Requeries with the current Filtro and rebinds the grid, keeping the selection and scroll
    ''' position across the rebuild. Selected rows are stored as (NFactura, NVencimiento) pairs,
    ''' because row indexes change when the table is replaced.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Fila As Integer = -1, Columna As Integer = -1
        Dim Seleccion As New DataTable
        Seleccion.Columns.Add(New DataColumn("NFactura", GetType(String)))
        Seleccion.Columns.Add(New DataColumn("NVencimiento", GetType(Integer)))
        If dgVencimientos.SelectedRows.Count > 0 Then
            For Each r As DataGridViewRow In dgVencimientos.SelectedRows
                Seleccion.Rows.Add(CStr(r.DataBoundItem("NFactura")), CInt(r.DataBoundItem("NVencimiento")))
            Next
        End If
        ' Scroll position is saved here. -1 means there is nothing to restore. Under Mono a grid not yet shown
        ' (the filter set in Load) has no displayed cell, so there is nothing to keep either.
        If dgVencimientos.Rows.Count > 0 AndAlso dgVencimientos.FirstDisplayedCell IsNot Nothing Then
            Fila = dgVencimientos.FirstDisplayedCell.RowIndex
            Columna = dgVencimientos.FirstDisplayedCell.ColumnIndex
        End If
        ' Only the designer's columns are shown. ColorearTabla finds cells through cClase and
        ' cContabilizado, so extra generated columns are not wanted.
        dgVencimientos.AutoGenerateColumns = False
        dgVencimientos.DataSource = Nothing
        dtVencimientos = New DataTable
        ' WHERE 1=1 lets each Filtro fragment begin with " AND". Contabilizado is returned as
        ' 'Sí'/'No', with NULL read as 'No', and Clase codes 0–5 as names. Contabilidad and
        ' ColorearTabla compare against these exact strings.
        ConsultaSQL("SELECT VencimientosFacturasEntrada.NRemesa,VencimientosFacturasEntrada.RecibidoTalon,VencimientosFacturasEntrada.RecibidoPagare,VencimientosFacturasEntrada.FechaRecepcionTalon,VencimientosFacturasEntrada.FechaRecepcionPagare,VencimientosFacturasEntrada.ID, CASE ISNULL(VencimientosFacturasEntrada.Contabilizado,'0') WHEN '1' THEN 'Sí' ELSE 'No' END AS Contabilizado ,VencimientosFacturasEntrada.NFactura, Proveedores.Nombre AS Proveedor, VencimientosFacturasEntrada.Numero as NVencimiento,  VencimientosFacturasEntrada.Fecha as FechaVencimiento, VencimientosFacturasEntrada.Total, VencimientosFacturasEntrada.FechaCobro, VencimientosFacturasEntrada.Cobrado,  VencimientosFacturasEntrada.CantidadCobrada, CASE FacturasEntrada.Fpago WHEN 0 THEN 'Contado' ELSE FormasPago.Descripcion END AS FormaPago, CASE VencimientosFacturasEntrada.Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' WHEN 5 THEN 'Remesa Exportación' END as Clase  FROM VencimientosFacturasEntrada INNER JOIN FacturasEntrada ON VencimientosFacturasEntrada.NFactura = FacturasEntrada.NFactura INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor LEFT OUTER JOIN FormasPago ON FacturasEntrada.CPago = FormasPago.CPago WHERE 1=1 " & Filtro & "ORDER BY FacturasEntrada.NFactura,VencimientosFacturasEntrada.Numero ", dtVencimientos, -1)

        dgVencimientos.DataSource = dtVencimientos
        ColorearTabla()
        ' With an empty result, the action buttons are disabled, so their handlers never see an
        ' empty grid.
        If dtVencimientos.Rows.Count > 0 Then
            btnCobrado.Enabled = True
            btnEliminar.Enabled = True
            btnContabilizado.Enabled = True
            btnRemesar.Enabled = True
        Else
            btnCobrado.Enabled = False
            btnEliminar.Enabled = False
            btnContabilizado.Enabled = False
            btnRemesar.Enabled = False
        End If
        ' The DataView's RowFilter is changed for each grid row. A non-zero count means that row
        ' was selected before the rebuild.
        Dim dv As New DataView(Seleccion, "", "NFactura,NVencimiento", DataViewRowState.CurrentRows)
        ' Clears any selection made by binding, so only restored rows stay selected.
        dgVencimientos.ClearSelection()
        If Seleccion.Rows.Count > 0 Then
            For Each r As DataGridViewRow In dgVencimientos.Rows
                dv.RowFilter = "NFactura='" & Replace(CStr(r.DataBoundItem("NFactura")), "'", "''") & "' AND NVencimiento='" & CStr(r.DataBoundItem("NVencimiento")) & "'"
                If dv.Count > 0 Then
                    r.Selected = True
                End If
            Next
        End If
        ' Scroll is restored only if the saved cell still exists. For example, if row 40 was at
        ' the top and the new result has 30 rows, 40 < 30 fails and the grid stays at the top.
        If Fila < dgVencimientos.Rows.Count And Fila >= 0 And Columna < dgVencimientos.ColumnCount And Columna >= 0 Then dgVencimientos.FirstDisplayedCell = dgVencimientos.Rows(Fila).Cells(Columna)
        CalcularTotales()
    End Sub
    ''' <summary>
    ''' Colours rows by whether they are paid, and the Clase and Contabilizado cells by their state.
    ''' The two ARGB values are used as opposites: one for done or received, the other for pending.
    ''' </summary>
    Private Sub ColorearTabla()
        Dim drV As DataRow
        For Each r As DataGridViewRow In dgVencimientos.Rows
            drV = r.DataBoundItem.Row
            If ExtraeCampo(drV("FechaCobro"), "", "dd/MM/yy") <> "" Then
                r.DefaultCellStyle.BackColor = Color.FromArgb(-5177424)
                ' A paid remittance whose due date is still later than both its collection date
                ' and now gets its Clase cell marked. For example, due in 30 days, collected
                ' today, Clase "Remesa".
                If CDate(ExtraeCampo(drV("FechaVencimiento"), "", "dd/MM/yy")) > CDate(ExtraeCampo(drV("FechaCobro"), Now, "dd/MM/yy")) And CDate(ExtraeCampo(drV("FechaVencimiento"), "", "dd/MM/yy")) > Now And (ExtraeCampo(drV("Clase"), "", "dd/MM/yy") = "Remesa" Or ExtraeCampo(drV("Clase"), "", "dd/MM/yy") = "Remesa Exportación") Then
                    r.Cells(cClase.Index).Style.BackColor = Color.FromArgb(-20304)
                End If
            Else
                r.DefaultCellStyle.BackColor = Color.FromArgb(-20304)
                ' For an unpaid cheque or promissory note that has already been received, the
                ' Clase cell gets the "done" colour, while the rest of the row stays pending.
                If CBool(ExtraeCampo(drV("RecibidoTalon"), False, "dd/MM/yy")) And ExtraeCampo(drV("Clase"), "", "dd/MM/yy") = "Talón" Then
                    r.Cells(cClase.Index).Style.BackColor = Color.FromArgb(-5177424)
                End If
                If CBool(ExtraeCampo(drV("RecibidoPagare"), False, "dd/MM/yy")) And ExtraeCampo(drV("Clase"), "", "dd/MM/yy") = "Pagaré" Then
                    r.Cells(cClase.Index).Style.BackColor = Color.FromArgb(-5177424)
                End If
            End If
            If ExtraeCampo(drV("Contabilizado"), "No", "dd/MM/yy") = "Sí" Then
                r.Cells(cContabilizado.Index).Style.BackColor = Color.FromArgb(-5177424)
            Else
                r.Cells(cContabilizado.Index).Style.BackColor = Color.FromArgb(-20304)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Bloquear stays raised while the controls are set up. The query is not run here: pending
    ''' messages are processed, then Timer1 is started.
    ''' </summary>
    Private Sub dlgVencimientosFacturasProveedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear = True
        ' SelectedIndex doubles as the Clase code in Filtrar, so item order must match codes 0–5
        ' of the query's CASE.
        cmbTipo.SelectedIndex = 0
        ' When an invoice number was given, the invoice filter starts checked with that number.
        If NFactura <> "" Then
            chNFactura.Checked = True
            txtNFactura.Text = NFactura
        End If
        If Archivado Then
            Text = Text & " Archivadas"
        End If
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
        Bloquear = False
    End Sub

    ''' <summary>
    ''' Builds Filtro from the checked criteria, each fragment starting with " AND", then
    ''' regenerates the grid. The P-prefix filter and the archive filter are always added.
    ''' </summary>
    Private Sub Filtrar()
        Dim sFiltroCliente As String, sFiltroNFactura As String, sFiltroFechas As String, sFiltroCobrados As String, sFiltroTipo As String
        Dim sMostrar As String
        If chCliente.Checked Then
            ' txtNCliente is compared to the invoice's NProveedor. Quotes are doubled so the value
            ' stays inside the SQL literal.
            sFiltroCliente = " AND FacturasEntrada.NProveedor='" & Replace(txtNCliente.Text, "'", "''") & "'"
        Else
            sFiltroCliente = ""
        End If
        If chFecha.Checked Then
            ' Dates are sent as dd/MM/yyyy text literals, and BETWEEN includes both end dates.
            sFiltroFechas = " AND VencimientosFacturasEntrada.Fecha BETWEEN '" & Format(dtInicioDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtInicioFin.Value, "dd/MM/yyyy") & "' "
        Else
            sFiltroFechas = ""
        End If
        If chNFactura.Checked Then
            ' Partial match: "12" finds any invoice number containing 12.
            sFiltroNFactura = " AND FacturasEntrada.NFactura LIKE '%" & Replace(txtNFactura.Text, "'", "''") & "%' "
        Else
            sFiltroNFactura = ""
        End If
        If chTipo.Checked Then
            sFiltroTipo = " AND VencimientosFacturasEntrada.Clase ='" & cmbTipo.SelectedIndex & "' "
            If PanelPagareAlaOrden.Visible And cbPagareAlaOrden.SelectedIndex > 0 Then
                ' Index 1 means '1', and any later index means '0'. Index 0 adds no condition.
                ' NULL counts as '1'.
                sFiltroTipo = sFiltroTipo & " AND ISNULL(VencimientosFacturasEntrada.PagareAlaOrden,'1') ='" & IIf(cbPagareAlaOrden.SelectedIndex = 1, "1", "0") & "' "
            End If
        Else
            sFiltroTipo = ""
        End If

        ' verB chooses between invoices whose number starts with P and all others. The two sets
        ' never appear together.
        If Not verB Then
            sMostrar = " AND FacturasEntrada.NFactura NOT LIKE 'P%' "
        Else
            sMostrar = " AND FacturasEntrada.NFactura LIKE 'P%' "
        End If

        If chCobrados.Checked Then
            If opCobrados.Checked Then
                sFiltroCobrados = " AND VencimientosFacturasEntrada.Cobrado=1 "
            Else
                ' Unpaid includes NULL Cobrado as well as 0.
                sFiltroCobrados = " AND (VencimientosFacturasEntrada.Cobrado=0 OR VencimientosFacturasEntrada.Cobrado IS NULL) "
            End If
        Else
            sFiltroCobrados = ""
        End If
        Dim sFiltroarchivadas As String
        If Archivado Then
            sFiltroarchivadas = " AND (FacturasEntrada.Archivado=1)"
        Else
            sFiltroarchivadas = " AND (FacturasEntrada.Archivado IS NULL OR FacturasEntrada.Archivado =0)"
        End If

        Filtro = sFiltroCliente & sFiltroFechas & sFiltroNFactura & sFiltroTipo & sMostrar & sFiltroCobrados & sFiltroarchivadas
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Deletes only the first selected due date, then recomputes the invoice's Cobrada from what
    ''' remains. It is 'Si' when every remaining due date is paid or none remain. For example, with
    ''' three due dates, deleting the only unpaid one gives 'Si'.
    ''' </summary>
    Private Sub Eliminar()
        Dim dtPagos As New DataSet
        Dim bRes, lCobrado As Boolean
        Dim drPago, dr As DataRow
        If dgVencimientos.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        dr = dgVencimientos.SelectedRows(0).DataBoundItem.Row
        bRes = True
        If MsgBox("¿Esta seguro de eliminar el vencimiento seleccionado?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            EjecutaSQL("DELETE FROM VencimientosFacturasEntrada WHERE NFactura='" & Replace(CStr(dr("NFactura")), "'", "''") & "' AND Numero='" & CStr(dr("NVencimiento")) & "'", True, Nothing, Nothing)
            ConsultaSQL("SELECT VencimientosFacturasEntrada.Cobrado FROM VencimientosFacturasEntrada INNER JOIN FacturasEntrada ON VencimientosFacturasEntrada.NFactura = FacturasEntrada.NFactura WHERE FacturasEntrada.NFactura='" & Replace(CStr(dr("NFactura")), "'", "''") & "'", dtPagos)
            ' No remaining due dates means nothing is left to collect, so the invoice counts as
            ' collected.
            If dtPagos.Tables(0).Rows.Count > 0 Then
                For Each drPago In dtPagos.Tables(0).Rows
                    lCobrado = ExtraeCampo(drPago("Cobrado"), False, "dd/MM/yy")
                    If Not lCobrado Then
                        bRes = False
                        Exit For
                    End If
                Next
                If bRes Then
                    EjecutaSQL("UPDATE FacturasEntrada SET Cobrada='Si' WHERE NFactura='" & Replace(CStr(dr("NFactura")), "'", "''") & "'", True, Nothing, Nothing)
                Else
                    EjecutaSQL("UPDATE FacturasEntrada SET Cobrada='No' WHERE NFactura='" & Replace(CStr(dr("NFactura")), "'", "''") & "'", True, Nothing, Nothing)
                End If
            Else
                EjecutaSQL("UPDATE FacturasEntrada SET Cobrada='Si' WHERE NFactura='" & Replace(CStr(dr("NFactura")), "'", "''") & "'", True, Nothing, Nothing)
            End If
            Filtrar()
        End If
    End Sub
    ''' <summary>
    ''' Copies the rows of dtVencimientos.DefaultView into the report's typed dataset, following
    ''' that view's order, and the three total labels into TotalVencim. Then it shows the report in
    ''' dlgImprimir.
    ''' </summary>
    Private Sub Imprimir()
        Dim ldts As New DataSet1
        Try
            For Each cr As DataRowView In dtVencimientos.DefaultView
                ' Cobrado fills two report fields as "Sí"/"No". Fields this listing does not use
                ' get empty strings.
                ldts.Vencimientos3.AddVencimientos3Row(cr("NFactura"), "", ExtraeCampo(cr("Proveedor"), "", "dd/MM/yy"), ExtraeCampo(cr("NVencimiento"), "", "dd/MM/yy"), ExtraeCampo(cr("FechaVencimiento"), "", "dd/MM/yy"), ExtraeCampo(cr("Total"), 0, "dd/MM/yy"), IIf(ExtraeCampo(cr("Cobrado"), False, "dd/MM/yy") = True, "Sí", "No"), ExtraeCampo(cr("FechaCobro"), "", "dd/MM/yy"), "", IIf(ExtraeCampo(cr("Cobrado"), False, "dd/MM/yy") = True, "Sí", "No"), "", "", "", "", "")
            Next
            ' Totals are read back from the label text rather than recomputed from the rows.
            ldts.TotalVencim.AddTotalVencimRow(TextoNumerico(lblTotalCobrado.Text, "0", -1, False), TextoNumerico(lblTotalNoCobrado.Text, "0", -1, False), TextoNumerico(lblTotal.Text, "0", -1, False))
        Catch ex As Exception
            ' On a load error the message is shown, but the report still opens with any rows added
            ' before the failure.
            MsgBox("Error cargando datos en el listado", MsgBoxStyle.Critical)
        End Try
        Dim dlg As New dlgImprimir()
        dlg.Owner = Me
        Dim lista As New ListaVencimientos()
        lista.SetDataSource(ldts)
        dlg.Impresora.ReportSource = lista
        dlg.Impresora.Refresh()
        dlg.ShowDialog()
        ' The dialog and report are released once the modal dialog closes.
        dlg.Dispose()
        lista.Close()
        lista.Dispose()
    End Sub
End Class
