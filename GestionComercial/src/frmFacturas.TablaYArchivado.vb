' Lists sales invoices in a grid, either the active set or the archived set, and lets the user
' search, delete, archive, unarchive, mark as booked in the accounts, renumber and open the due
' payments of the selected invoices. RedibujaTabla does all the loading: it builds a SQL WHERE
' fragment from the filter controls and the Archivado flag, runs one query, colors the rows by how
' much has been collected and fills the total labels. VerArchivados and VerNoArchivados switch the
' Archivado flag that the query reads. Most actions end by calling InicializaTimer instead of
' redrawing directly. The CargandoDatos flag stops one load from starting while another is still
' running.
Partial Public Class frmFacturas
    Inherits System.Windows.Forms.Form

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        ' With nothing selected the click does nothing. Both prompts must be answered Yes before
        ' any row is deleted.
        If dgFacturas.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea eliminar las facturas seleccionadas?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.Yes Then
                If MsgBox("La eliminación de facturas puede dejar huecos en la facturación" & vbCrLf & "¿Desea eliminar definitivamente las facturas seleccionadas?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.Yes Then
                    For Each fila As DataGridViewRow In dgFacturas.SelectedRows
                        clsFacturaSalida.Eliminar(fila.Cells(cNFactura.Index).Value)
                    Next
                    ' Redraws immediately rather than through InicializaTimer, so the deleted rows
                    ' leave the grid at once.
                    RedibujaTabla()
                End If
            End If
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.FacturasVenta
        f.Cargar = False
        f.ShowDialog()

        ' An empty Codigo means the dialog closed without a choice, and the current view stays as
        ' it is.
        If f.Codigo <> "" Then
            With New clsFacturaSalida(f.Codigo, False)
                ' The view is switched to whichever set contains the found invoice. Switching
                ' clears the grid. Both views reload on the spot, so the rows are there to be
                ' searched.
                If .Archivado Then
                    VerArchivados()
                    RedibujaTabla()
                Else
                    VerNoArchivados()
                End If

                ' Linear scan over the reloaded grid. Only the first row whose number matches is
                ' selected and scrolled to the top. If no row matches, for example because a
                ' filter hides it, the grid is left with no selection.
                dgFacturas.ClearSelection()
                For Each _fila As DataGridViewRow In dgFacturas.Rows
                    If _fila.Cells(cNFactura.Index).Value = f.Codigo Then
                        _fila.Selected = True
                        dgFacturas.FirstDisplayedCell = _fila.Cells(0)
                        Exit For
                    End If
                Next
                dgFacturas.Focus()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Sets the Archivado flag that RedibujaTabla turns into the Archivado=1 condition. It empties
    ''' the grid and disables every button that needs a selection, but does not reload. The filter
    ''' handlers at the end of the class don't start the timer while Archivado is True, and
    ''' btnFiltrar is shown instead, so the archived list is filled only by an explicit call.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Me.Text = "Facturas Archivadas"
        btnNuevo.Enabled = False
        dgFacturas.Rows.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnContabilidad.Enabled = False
        btnCambioNFactura.Enabled = False
        btnFiltrar.Visible = True
    End Sub

    ''' <summary>
    ''' Mirror of VerArchivados for the active view. It ends by reloading at once, so the grid is
    ''' never left empty here.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False
        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Me.Text = "Facturas"
        btnNuevo.Enabled = True
        dgFacturas.Rows.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnContabilidad.Enabled = False
        btnCambioNFactura.Enabled = False
        btnFiltrar.Visible = False
        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' Archives every selected invoice by its number, then calls InicializaTimer rather than
    ''' RedibujaTabla.
    ''' </summary>
    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        If dgFacturas.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea archivar las facturas seleccionadas?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.Yes Then
                For Each fila As DataGridViewRow In dgFacturas.SelectedRows
                    clsFacturaSalida.Archivar(fila.Cells(cNFactura.Index).Value)
                Next
                InicializaTimer()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as archiving, in reverse, for the archived view where this button is visible.
    ''' </summary>
    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        If dgFacturas.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea desarchivar las facturas seleccionadas?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.Yes Then
                For Each fila As DataGridViewRow In dgFacturas.SelectedRows
                    clsFacturaSalida.Desarchivar(fila.Cells(cNFactura.Index).Value)
                Next
                InicializaTimer()
            End If
        End If
    End Sub

    Private Sub RedibujaTabla()
        Dim _consulta As String
        Dim _tabla, _tablaOrdenada As DataTable
        Dim _buscarFecha, _buscarCobrado, _buscarCodigo, _buscarArchivado As String
        Dim _buscarCliente, _buscarRepresentante, _buscarSubagente, _buscarProforma, _buscarSerieOculta, _buscarTipoCliente As String
        Dim _wv As DataView
        Dim FilaActual As DataRow
        Dim _totalVenta, _totalCobrado, _totalPendiente As Decimal
        Dim _totalBase, _totalIva As Decimal

        ' Re-entry guard: if a load is already running, the request is handed back to
        ' InicializaTimer and this call returns without touching the grid.
        If CargandoDatos Then
            InicializaTimer()
            Exit Sub
        End If
        CargandoDatos = True

        ' Every fragment below starts with " AND " so that any mix of them can be appended after
        ' "WHERE 1=1". Single quotes in user text are doubled before being placed inside the SQL
        ' literals.
        If chCliente.Checked Then
            _buscarCliente = " AND Facturas.Cliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            _buscarCliente = ""
        End If

        If chFechaInicio.Checked Then
            ' Both dates are sent as dd/MM/yyyy text and compared with BETWEEN, so both ends of
            ' the range are included.
            _buscarFecha = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            _buscarFecha = ""
        End If

        If Archivado Then
            _buscarArchivado = " AND (Facturas.Archivado =1) "
        Else
            ' A NULL Archivado counts as not archived, so older rows without the flag still appear
            ' in the active view.
            _buscarArchivado = " AND (Facturas.Archivado =0 OR Facturas.Archivado IS NULL) "
        End If

        If chCodigo.Checked Then
            _buscarCodigo = " AND Facturas.NFactura LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            _buscarCodigo = ""
        End If

        If chTipoCliente.Checked Then
            ' Unlike the other text filters, the client type must match exactly; it is not a LIKE
            ' search.
            _buscarTipoCliente = " and TiposClientes.Nombre='" & Replace(cbTipoCliente.Text, "'", "''") & "'"
        Else
            _buscarTipoCliente = ""
        End If

        If chRepresentante.Checked Then
            _buscarRepresentante = " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtRepresentante.Text, "'", "''") & "%'"
        Else
            _buscarRepresentante = ""
        End If

        If chSubagente.Checked Then
            _buscarSubagente = " AND Representantes_1.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtSubagente.Text, "'", "''") & "%'"
        Else
            _buscarSubagente = ""
        End If

        ' Tests the same collected amount as the TotalCobrado column. For example, Total 100,
        ' Cobrada 'No' and collected payments of 30 give 30, so the invoice passes with rbCobrado
        ' and fails otherwise. An invoice with Cobrada 'Sí' uses its full Total.
        If chCobradas.Checked Then
            If rbCobrado.Checked Then
                _buscarCobrado = " AND CAST(CASE Facturas.Cobrada WHEN 'Sí' THEN Facturas.Total ELSE  " & _
                                 "ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) <> 0"
            Else
                _buscarCobrado = " AND CAST(CASE Facturas.Cobrada WHEN 'Sí' THEN Facturas.Total ELSE  " & _
                                 "ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) = 0"
            End If
        Else
            _buscarCobrado = ""
        End If

        ' Proforma series are left out unless chProforma is ticked. When it is ticked the variable
        ' is never assigned, and concatenating it adds nothing to the filter.
        If Not chProforma.Checked Then _buscarProforma = " AND isnull(SeriesFacturas.Proforma,0)=0"

        If Not Aplicacion.MostrarSeriesOcultas Then
            _buscarSerieOculta = " AND isnull(SeriesFacturas.OcultarSerie,0)=0"
        Else
            _buscarSerieOculta = ""
        End If
        ' Kept in the Filtro field as well as being used in the query below.
        Filtro = _buscarFecha & _buscarArchivado & _buscarCliente & _buscarCodigo & _buscarRepresentante & _
                  _buscarSubagente & _buscarCobrado & _buscarSerieOculta & _buscarProforma & _buscarTipoCliente

        _tabla = New DataTable
        ' The series is the first character of NFactura. Vencim and Vencim1 both sum payments that
        ' are collected and not returned. Vencim2 counts collected, unreturned payments of class
        ' '2' whose due date is still in the future and later than the collection date.
        ' TotalPendiente is Total minus the collected amount. Descuento is Importe*DtoPPago/100,
        ' so 1000 at 2 gives 20. The three Color columns come back null and are filled in on the
        ' client.
        _consulta = "SELECT Facturas.NFactura,CASE isNull(Facturas.ComisionesLiquidadas, 'False') WHEN 'False' THEN 'NO' WHEN 'True' THEN 'SI' END AS Liq, " & _
                "CAST(Facturas.BaseImponible AS DECIMAL(12, 2)) AS BaseImp, Facturas.DtoPPago, CAST(Facturas.Importe * Facturas.DtoPPago / 100 AS DECIMAL(12, 2)) AS Descuento, " & _
                "CASE ISNULL(Facturas.Contabilizada,'0') WHEN '1' THEN 'Sí' ELSE 'No' end as Contabilizada, Facturas.Fecha, Facturas.Cliente, " & _
                "CAST(Facturas.ImporteIVA + Facturas.ImporteRecargo AS DECIMAL(12, 2)) AS ImporteIVA, TiposIVA.Nombre AS TipoIVA, " & _
                "CAST(Facturas.Total AS DECIMAL(12, 2)) AS Total, Facturas.Cobrada, Representantes.Nombre AS Representante, " & _
                      "CAST(CASE Facturas.Cobrada WHEN 'Sí' THEN Facturas.Total ELSE " & _
                      " ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) as TotalCobrado, " & _
                      "CAST(Facturas.Total AS DECIMAL(12, 2)) - CAST(CASE Facturas.Cobrada WHEN 'Sí' THEN Facturas.Total ELSE" & _
                      " ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) AS TotalPendiente , null as ColorFila," & _
                    "null as ColorCobrado, null as ColorContabilizado, Vencim1.Cobrado, ISNULL(Vencim2.NoVencidos,0) AS NoVencidos" & _
                " FROM Facturas LEFT OUTER JOIN Clientes ON Facturas.NCliente=Clientes.NCliente" & _
                " LEFT OUTER JOIN TiposClientes ON Clientes.NTipoCliente=TIposClientes.Codigo" & _
                " LEFT OUTER JOIN Representantes ON Facturas.NRepresentante=Representantes.NRepresentante" & _
                " LEFT OUTER JOIN Representantes AS Representantes_1 ON Clientes.NRepresentante2 = Representantes_1.NRepresentante" & _
                " LEFT OUTER JOIN TiposIVA ON Facturas.TipoIVA = TiposIVA.NIVA" & _
                " LEFT OUTER JOIN (SELECT VencimientosFacturas.NFactura,SUM(VencimientosFacturas.Total) as Total" & _
                                  " FROM VencimientosFacturas LEFT OUTER JOIN" & _
                                      " DevolucionesVencimientos ON DevolucionesVencimientos.NFactura=VencimientosFacturas.NFactura And" & _
                                                                  " DevolucionesVencimientos.NVto=VencimientosFacturas.Numero" & _
                                " WHERE  (DevolucionesVencimientos.Numero IS NULL) and " & _
                                      " VencimientosFacturas.Cobrado=1 GROUP BY VencimientosFacturas.NFactura) AS Vencim ON Facturas.NFactura = Vencim.NFactura" & _
                " LEFT OUTER JOIN SeriesFacturas ON substring(Facturas.NFactura,1,1) = SeriesFacturas.Serie " & _
                " LEFT OUTER JOIN (SELECT VencimientosFacturas.NFactura,SUM(VencimientosFacturas.Total) as Cobrado " & _
                                    " FROM VencimientosFacturas " & _
                                    " LEFT OUTER JOIN " & _
                                    " DevolucionesVencimientos ON VencimientosFacturas.NFactura = DevolucionesVencimientos.NFactura AND " & _
                                    "  VencimientosFacturas.Numero = DevolucionesVencimientos.NVto" & _
                                " WHERE  DevolucionesVencimientos.Numero IS NULL and VencimientosFacturas.Cobrado=1 " & _
                                " GROUP BY VencimientosFacturas.NFactura) as Vencim1 ON Facturas.NFactura=Vencim1.NFactura " & _
                " LEFT OUTER JOIN (SELECT Venc.NFactura,COUNT(Venc.NFactura) as NoVencidos " & _
                                    " FROM VencimientosFacturas as Venc " & _
                                    " LEFT OUTER JOIN " & _
                                    " DevolucionesVencimientos as Dev ON Venc.NFactura = Dev.NFactura AND " & _
                                    "  Venc.Numero = Dev.NVto" & _
                                " WHERE  Dev.Numero IS NULL and Venc.Cobrado=1 AND Venc.Clase='2' " & _
                                    "AND Venc.Fecha > '" & SqlFecha(Now, False) & "' AND Venc.Fecha > Venc.FechaCobro " & _
                                " GROUP BY Venc.NFactura) as Vencim2  ON Facturas.NFactura=Vencim2.NFactura" & _
                " WHERE 1=1 " & Filtro & " ORDER BY Facturas.NFactura"
        ConsultaSQL(_consulta, _tabla, -1)

        ' Compares absolute values so that negative invoices are colored like positive ones: Total
        ' -50 with -50 collected is fully paid, and 100 with 40 collected takes the partial color.
        ' A zero total with nothing collected passes the first test and is shown as paid.
        For Each FilaActual In _tabla.Rows
            If Math.Abs(ExtraeCampo(FilaActual("TotalCobrado"), 0, "dd/MM/yy")) >= Math.Abs(ExtraeCampo(FilaActual("Total"), 0, "dd/MM/yy")) Then
                FilaActual("ColorFila") = System.Drawing.Color.PaleGreen.ToArgb
            ElseIf Math.Abs(ExtraeCampo(FilaActual("TotalCobrado"), 0, "dd/MM/yy")) > 0 Then
                FilaActual("ColorFila") = System.Drawing.Color.FromArgb(-80).ToArgb
            Else
                FilaActual("ColorFila") = System.Drawing.Color.LightPink.ToArgb
            End If
        Next

        ' Re-sorts the rows by the OrdenDatos field. If OrdenDatos is empty, the DataView keeps
        ' the ORDER BY NFactura order from the query. The grid is then filled from the sorted
        ' copy, with cNFactura as the key column.
        _wv = New DataView(_tabla, "", OrdenDatos, DataViewRowState.CurrentRows)
        _tablaOrdenada = _wv.ToTable()
        ActualizarDatosTabla(_tablaOrdenada, _
                             dgFacturas, "ColorFila", _
                             cNFactura.Index, False, Nothing)

        ' Totals are summed over the same sorted table that fed the grid, so the labels always
        ' match the listed rows.
        For Each FilaActual In _tablaOrdenada.Rows
            _totalVenta += ExtraeCampo(FilaActual("Total"), 0, "dd/MM/yy")
            _totalCobrado += ExtraeCampo(FilaActual("TotalCobrado"), 0, "dd/MM/yy")
            _totalPendiente += ExtraeCampo(FilaActual("TotalPendiente"), 0, "dd/MM/yy")
            _totalBase += ExtraeCampo(FilaActual("BaseImp"), 0, "dd/MM/yy")
            _totalIva += ExtraeCampo(FilaActual("ImporteIva"), 0, "dd/MM/yy")
        Next
        ' Both branches set the color, so each cell always matches the current NoVencidos and
        ' Contabilizada values.
        For Each fila As DataGridViewRow In dgFacturas.Rows
            If CDec(fila.Cells(cNoVencidos.Index).Value) > 0 Then
                fila.Cells(cCobrado.Index).Style.BackColor = System.Drawing.Color.FromArgb(-20304)
            Else
                fila.Cells(cCobrado.Index).Style.BackColor = fila.DefaultCellStyle.BackColor
            End If
            If fila.Cells(cContabilidad.Index).Value = "Sí" Then
                fila.Cells(cContabilidad.Index).Style.BackColor = System.Drawing.Color.PaleGreen
            Else
                fila.Cells(cContabilidad.Index).Style.BackColor = System.Drawing.Color.FromArgb(-20304)
            End If
        Next
        lbTotalBase.Text = Format(_totalBase, "#,##0.00")
        lbTotalIva.Text = Format(_totalIva, "#,##0.00")
        lbTotalFactura.Text = Format(_totalVenta, "#,##0.00")
        lbTotalCobFactura.Text = Format(_totalCobrado, "#,##0.00")
        lbTotalPteFactura.Text = Format(_totalPendiente, "#,##0.00")

        ' If the fill left no row selected, the buttons that act on a selection are disabled. This
        ' includes btnCambioComisiones, which the view switches never touch.
        If dgFacturas.SelectedRows.Count <= 0 Then
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
            btnContabilidad.Enabled = False
            btnCambioNFactura.Enabled = False
            btnCambioComisiones.Enabled = False
        End If

        CargandoDatos = False
    End Sub

    Private Sub btnVencimientos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVencimientos.Click
        Vencimientos()
    End Sub

    ''' <summary>
    ''' Passes the first selected invoice, or an empty number when nothing is selected, together
    ''' with the current view, then calls InicializaTimer once the dialog closes.
    ''' </summary>
    Private Sub Vencimientos()
        Dim f As New dlgVencimientos2

        f.Owner = Me
        If dgFacturas.SelectedRows.Count > 0 Then
            f.NFactura = dgFacturas.SelectedRows(0).Cells(cNFactura.Index).Value
        Else
            f.NFactura = ""
        End If
        If Archivado Then
            f.Archivado = True
        Else
            f.Archivado = False
        End If
        f.ShowDialog()
        InicializaTimer()
    End Sub

    Private Sub btnContabilidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContabilidad.Click
        Contabilidad()
    End Sub

    Private Sub Contabilidad()
        Dim _marcar As Boolean
        Dim _datos As New DataSet
        Dim _todosVencimientos As Boolean
        Dim _preguntar As Boolean

        ' Reads SelectedRows(0), so at least one row must be selected. The first selected row
        ' decides the direction for the whole selection, and mixed selections are all set the same
        ' way.
        If dgFacturas.SelectedRows(0).Cells(cContabilidad.Index).Value = "No" Then
            _marcar = True
            If MsgBox("¿Confirma marcar las facturas como contabilizadas?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        Else
            _marcar = False
            If MsgBox("¿Confirma marcar las facturas como no contabilizadas?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        End If
        For Each fila As DataGridViewRow In dgFacturas.SelectedRows
            Dim _nFactura As String = Replace(Convert.ToString(fila.Cells(cNFactura.Index).Value), "'", "''")
            If _marcar Then
                EjecutaSQL("UPDATE Facturas SET Contabilizada='1' WHERE NFactura='" & _nFactura & "'", True, Nothing, Nothing)
                ConsultaSQL("SELECT * FROM VencimientosFacturas WHERE NFactura='" + _nFactura + "'", _datos)
                _todosVencimientos = True
                ' An invoice counts as complete only if every one of its due payments is both
                ' booked and collected. With no due payments the flag stays True, so the archive
                ' question is still asked.
                For Each r As DataRow In _datos.Tables(0).Rows
                    If Not ExtraeCampo(r("Contabilizado"), False, "dd/MM/yy") Then _todosVencimientos = False
                    If Not ExtraeCampo(r("Cobrado"), False, "dd/MM/yy") Then _todosVencimientos = False
                Next
                If _todosVencimientos Then
                    _preguntar = MsgBox("La factura tiene todos los vencimientos cobrados y contabilizados, ¿Desea archivarla?", _
                                        MsgBoxStyle.YesNo) = MsgBoxResult.Yes
                    If _preguntar Then
                        ' Archiving here also archives the delivery notes that carry this invoice
                        ' number. Unmarking an invoice as booked leaves Archivado unchanged.
                        EjecutaSQL("UPDATE Facturas SET Archivado='1' WHERE NFactura='" + _nFactura + "'", True, Nothing, Nothing)
                        EjecutaSQL("UPDATE Albaranes SET Archivado='1' WHERE NFactura='" + _nFactura + "'", True, Nothing, Nothing)
                    End If
                End If
            Else
                EjecutaSQL("UPDATE Facturas SET Contabilizada='0' where NFactura='" & _nFactura & "'", True, Nothing, Nothing)
            End If
        Next
        InicializaTimer()
    End Sub

    Private Sub btnCambioNFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioNFactura.Click
        CambioNFactura()
    End Sub

    ''' <summary>
    ''' Works on the first selected row only. The grid is refreshed only after the dialog reports
    ''' Ok, and only in the active view.
    ''' </summary>
    Private Sub CambioNFactura()
        If dgFacturas.SelectedRows.Count > 0 Then
            With New dlgCambioNFactura
                .Owner = Me
                .NFactura = dgFacturas.SelectedRows(0).Cells(cNFactura.Index).Value
                .Fecha = dgFacturas.SelectedRows(0).Cells(cFecha.Index).Value
                .ShowDialog()
                If .Ok Then
                    If Not Archivado Then
                        InicializaTimer()
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' The name field and its search button are shown only while the filter is ticked. As with the
    ''' other filters below, the timer is started only in the active view.
    ''' </summary>
    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            txtCliente.Visible = True
            btnBuscarCliente.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscarCliente.Visible = False
        End If
        If Not Archivado Then InicializaTimer()
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        ' Formatting is applied on every change before any refresh is requested.
        FormatoTextBox(sender, 55)
        If Not Archivado Then InicializaTimer()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivado Then InicializaTimer()
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        If Not Archivado Then InicializaTimer()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Not Archivado Then InicializaTimer()
    End Sub

End Class
