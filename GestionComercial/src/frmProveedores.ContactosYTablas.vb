' Manages the supplier form's contact list and its order, delivery-note and invoice tabs. Contacts
' are edited in place in the ListaContactos list view through the contact dialog, and a
' name-uniqueness check runs before any row is written. Filter controls on each tab do not query
' directly. They restart that tab's timer through IniciaTimer, and the timer's Tick stops it and
' rebuilds the table once, so a burst of filter changes produces a single query.
' GeneraTablaAlbaranes and GeneraTablaFacturas build SQL conditions from the checkboxes and date
' pickers, fill their list views for the supplier code in txtCodigo, and write column totals to
' labels, while the view buttons open detail forms for the selected row through
' Principal.AbrirForm.
Partial Public Class frmProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the first selected contact's columns into the dialog (1 name, 2 department, 3 phones,
    ''' 4 fax, 5 email; column 0 is the code). The values are written back only when the dialog
    ''' returns Ok and no other row has the same name. With no selection nothing happens.
    ''' </summary>
    Private Sub btnModificarContacto_Click(sender As System.Object, e As System.EventArgs) Handles btnModificarContacto.Click
        Dim dlgAnadirContacto As dlgAñadirContacto, CodigoNuevo As String
        Dim Repetido As Boolean

        If ListaContactos.SelectedItems.Count > 0 Then
            dlgAnadirContacto = New dlgAñadirContacto
            dlgAnadirContacto.Nombre = ListaContactos.SelectedItems(0).SubItems(1).Text
            dlgAnadirContacto.Dpto = ListaContactos.SelectedItems(0).SubItems(2).Text
            dlgAnadirContacto.Telefonos = ListaContactos.SelectedItems(0).SubItems(3).Text
            dlgAnadirContacto.Fax = ListaContactos.SelectedItems(0).SubItems(4).Text
            dlgAnadirContacto.EMail = ListaContactos.SelectedItems(0).SubItems(5).Text
            dlgAnadirContacto.Owner = Me
            dlgAnadirContacto.ShowDialog()
            If dlgAnadirContacto.Ok Then
                If ListaContactos.Items.Count = 0 Then
                    CodigoNuevo = "01"
                Else
                    CodigoNuevo = Format(CDbl(ListaContactos.Items(ListaContactos.Items.Count - 1).Text) + 1, "00")
                End If
                Repetido = False
                For f1 = 0 To ListaContactos.Items.Count - 1
                    ' Rows are told apart by their code in column 0, so the row being edited may
                    ' keep its own name. For example, renaming contact 02 to a name already held
                    ' by 05 is rejected, but saving 02 with its unchanged name is accepted.
                    If ListaContactos.Items(f1).SubItems(1).Text = dlgAnadirContacto.Nombre And ListaContactos.Items(f1).Text <> ListaContactos.SelectedItems(0).Text Then
                        Repetido = True
                        Exit For
                    End If
                Next f1
                If Repetido Then
                    MsgBox("Ya existe este contacto", MsgBoxStyle.Exclamation)
                    ' Leaves before any column is touched, so a rejected edit keeps the row
                    ' exactly as it was and the dialog's input is discarded.
                    Exit Sub
                End If
                ListaContactos.SelectedItems(0).SubItems(1).Text = dlgAnadirContacto.Nombre
                ListaContactos.SelectedItems(0).SubItems(2).Text = dlgAnadirContacto.Dpto
                ListaContactos.SelectedItems(0).SubItems(3).Text = dlgAnadirContacto.Telefonos
                ListaContactos.SelectedItems(0).SubItems(4).Text = dlgAnadirContacto.Fax
                ListaContactos.SelectedItems(0).SubItems(5).Text = dlgAnadirContacto.EMail
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the dialog with empty fields and, on Ok, appends a new row after checking that the
    ''' name is not already used.
    ''' </summary>
    Private Sub btnAñadirContacto_Click(sender As System.Object, e As System.EventArgs) Handles btnAñadirContacto.Click
        Dim dlgAnadirContacto As dlgAñadirContacto, CodigoNuevo As String
        Dim Repetido As Boolean

        dlgAnadirContacto = New dlgAñadirContacto
        dlgAnadirContacto.Nombre = ""
        dlgAnadirContacto.Dpto = ""
        dlgAnadirContacto.Telefonos = ""
        dlgAnadirContacto.Fax = ""
        dlgAnadirContacto.EMail = ""
        dlgAnadirContacto.ShowDialog()
        If dlgAnadirContacto.Ok Then
            If ListaContactos.Items.Count = 0 Then
                CodigoNuevo = "01"
            Else
                ' The new code is one more than the code of the last row, padded to two digits.
                ' For example, a last code of "07" gives 7 + 1 = 8, which becomes "08". An empty
                ' list starts at "01", and 99 gives "100", because "00" sets only a minimum width.
                ' The result depends on the last row, not the highest code.
                CodigoNuevo = Format(CInt(ListaContactos.Items(ListaContactos.Items.Count - 1).Text) + 1, "00")
            End If

            Repetido = False
            For f1 = 0 To ListaContactos.Items.Count - 1
                ' This is exact string equality, so names that differ only in case or spacing are
                ' accepted as different contacts.
                If ListaContactos.Items(f1).SubItems(1).Text = dlgAnadirContacto.Nombre Then
                    Repetido = True
                    Exit For
                End If
            Next f1
            If Repetido Then
                MsgBox("Ya existe este nombre de contacto", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' The string becomes the item's Text (column 0), and the subitems added next fill
            ' columns 1 to 5 in the same order the modify handler reads them.
            ListaContactos.Items.Add(CodigoNuevo)
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(dlgAnadirContacto.Nombre)
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(dlgAnadirContacto.Dpto)
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(dlgAnadirContacto.Telefonos)
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(dlgAnadirContacto.Fax)
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(dlgAnadirContacto.EMail)
        End If
    End Sub

    Private Sub btnEliminarContacto_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminarContacto.Click

        If ListaContactos.SelectedItems.Count > 0 Then
            ' Each pass removes whatever is currently the first selected item, which also drops it
            ' from SelectedItems. The loop bound is fixed at entry, so the loop runs once per
            ' originally selected row and removes them all.
            For f1 = 0 To ListaContactos.SelectedItems.Count - 1
                ListaContactos.Items.RemoveAt(ListaContactos.SelectedItems(0).Index)
            Next f1
        End If
    End Sub

    ''' <summary>
    ''' The combo is reloaded after the dialog closes whether or not it returned Ok. The chosen name
    ''' is assigned only afterwards, so the reload cannot overwrite it.
    ''' </summary>
    Private Sub btnTiposGastos_Click(sender As System.Object, e As System.EventArgs) Handles btnTiposGastos.Click
        Dim dlgTGastos As dlgTiposGastos

        dlgTGastos = New dlgTiposGastos
        dlgTGastos.Origen = True
        dlgTGastos.Owner = Me
        dlgTGastos.ShowDialog()
        CargarComboGastos()
        If dlgTGastos.Ok Then
            cbTipoGasto.Text = dlgTGastos.Nombre
        End If
    End Sub
    ''' <summary>
    ''' Stops the timer before rebuilding, so each restart by IniciaTimer leads to exactly one
    ''' rebuild of the orders table.
    ''' </summary>
    Private Sub tmrPedidos_Tick(sender As System.Object, e As System.EventArgs) Handles tmrPedidos.Tick
        tmrPedidos.Stop()
        tmrPedidos.Enabled = False
        GeneraTablaPedidos()
    End Sub
    ''' <summary>
    ''' The date panel is shown only while date filtering is on. The refresh is scheduled in both
    ''' cases because the filter changed either way.
    ''' </summary>
    Private Sub ckAlbaranesFechas_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckAlbaranesFechas.CheckedChanged
        If ckAlbaranesFechas.Checked Then
            PanelAlbaranesFechas.Visible = True
        Else
            PanelAlbaranesFechas.Visible = False
        End If
        IniciaTimer(tmrAlbaranes)
    End Sub

    Private Sub ckPedidosFechas_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckPedidosFechas.CheckedChanged
        If ckPedidosFechas.Checked Then
            PanelPedidosFechas.Visible = True
        Else
            PanelPedidosFechas.Visible = False
        End If
        IniciaTimer(tmrPedidos)
    End Sub
    ''' <summary>
    ''' Stopping and then starting resets the countdown, so each call pushes the refresh back by a
    ''' full interval. Rapid successive changes, such as stepping through a date picker, therefore
    ''' end in one rebuild instead of several.
    ''' </summary>
    Private Sub IniciaTimer(ByRef Tmr As Timer)

        Tmr.Stop()
        Tmr.Enabled = False
        Tmr.Enabled = True
        Tmr.Start()
    End Sub
    Private Sub dtInicioPedidos_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtInicioPedidos.ValueChanged
        IniciaTimer(tmrPedidos)
    End Sub
    Private Sub dtFinPedidos_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtFinPedidos.ValueChanged
        IniciaTimer(tmrPedidos)
    End Sub
    Private Sub ckPedidosServidos_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckPedidosServidos.CheckedChanged
        IniciaTimer(tmrPedidos)
    End Sub
    Private Sub ckPedidosArchivados_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckPedidosArchivados.CheckedChanged
        IniciaTimer(tmrPedidos)
    End Sub
    Private Sub btnVerPedido_Click(sender As System.Object, e As System.EventArgs) Handles btnVerPedido.Click
        Dim DetallePedido As dlgDetallePedidoEntrada, Datos As New DataSet

        If TablaPedidos.SelectedItems.Count > 0 Then
            DetallePedido = New dlgDetallePedidoEntrada
            DetallePedido.NPedido = TablaPedidos.SelectedItems(0).Text
            ' Doubling single quotes keeps an order number containing an apostrophe inside the SQL
            ' string literal. If no row matches, Archivado keeps the dialog's own default.
            ConsultaSQL("SELECT * FROM PedidosEntrada WHERE NPedido='" & Replace(TablaPedidos.SelectedItems(0).Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                DetallePedido.Archivado = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Archivado"), False, "dd/MM/yy")
            End If
            Principal.AbrirForm(DetallePedido, "Pedido Ent. " & DetallePedido.NPedido)
        End If
    End Sub
    Private Sub tmrAlbaranes_Tick(sender As System.Object, e As System.EventArgs) Handles tmrAlbaranes.Tick
        tmrAlbaranes.Stop()
        tmrAlbaranes.Enabled = False
        GeneraTablaAlbaranes()
    End Sub
    ''' <summary>
    ''' Each unchecked filter narrows the query. Dates are limited only when date filtering is
    ''' checked. Without ckAlbaranesFacturados, only notes with no invoice number are kept. Without
    ''' ckAlbaranesArchivados, only notes whose Archivado is null or '0' are kept.
    ''' </summary>
    Private Sub GeneraTablaAlbaranes()
        Dim wAlbaran As DataRow, LineaAlbaran As ListViewItem, SumaBase As Double = 0, SumaTotal As Double = 0, Albaranes As New DataSet
        Dim Condicion As String = ""

        If ckAlbaranesFechas.Checked Then
            ' Dates are sent as day-first dd/MM/yyyy text literals, so the database must read them
            ' in that order for BETWEEN to select the intended range.
            Condicion += " AND (Fecha BETWEEN '" & dtInicioAlbaranes.Value.ToString("dd/MM/yyyy") & "' AND '" & dtFinAlbaranes.Value.ToString("dd/MM/yyyy") & "')"
        End If

        If Not ckAlbaranesFacturados.Checked Then
            ' isnull treats a NULL invoice number as empty, so both NULL and blank count as not
            ' yet invoiced.
            Condicion += " AND isnull(NFactura,'') = ''"
        End If

        If Not ckAlbaranesArchivados.Checked Then
            Condicion += " AND isnull(Archivado,'0') = '0'"
        End If
        ' Repainting is suspended from the clear until EndUpdate, so the list does not redraw for
        ' every added row.
        TablaAlbaranes.BeginUpdate()
        TablaAlbaranes.Items.Clear()
        ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NProveedor='" & Replace(txtCodigo.Text, "'", "''") & "' " & Condicion & " ORDER BY NAlbaran", Albaranes)
        If Albaranes.Tables(0).Rows.Count > 0 Then
            For Each wAlbaran In Albaranes.Tables(0).Rows
                LineaAlbaran = TablaAlbaranes.Items.Add(CStr(ExtraeCampo(wAlbaran.Item("NAlbaran"), "", "dd/MM/yy")))
                LineaAlbaran.SubItems.Add(ExtraeCampo(wAlbaran.Item("Fecha"), "", "dd/MM/yy"))
                LineaAlbaran.SubItems.Add(Format(ExtraeCampo(wAlbaran.Item("BaseImponible"), 0, "dd/MM/yy"), "0.00"))
                LineaAlbaran.SubItems.Add(Format(ExtraeCampo(wAlbaran.Item("Total"), 0, "dd/MM/yy"), "0.00"))
                LineaAlbaran.SubItems.Add(ExtraeCampo(wAlbaran.Item("NFactura"), "", "dd/MM/yy"))
                LineaAlbaran = Nothing
                ' The sums use the raw field values rather than the formatted column text. With no
                ' rows, both labels show 0.00.
                SumaBase += ExtraeCampo(wAlbaran.Item("BaseImponible"), 0, "dd/MM/yy")
                SumaTotal += ExtraeCampo(wAlbaran.Item("Total"), 0, "dd/MM/yy")
            Next

        End If
        lbAlbaranesBaseImp.Text = SumaBase.ToString("0.00")
        lbAlbaranesTotal.Text = SumaTotal.ToString("0.00")
        TablaAlbaranes.EndUpdate()
    End Sub
    Private Sub dtInicioAlbaranes_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtInicioAlbaranes.ValueChanged
        IniciaTimer(tmrAlbaranes)
    End Sub

    Private Sub dtFinAlbaranes_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtFinAlbaranes.ValueChanged
        IniciaTimer(tmrAlbaranes)
    End Sub

    Private Sub ckAlbaranesFacturados_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckAlbaranesFacturados.CheckedChanged
        IniciaTimer(tmrAlbaranes)
    End Sub

    Private Sub ckAlbaranesArchivados_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckAlbaranesArchivados.CheckedChanged
        IniciaTimer(tmrAlbaranes)
    End Sub

    ''' <summary>
    ''' Re-reads the selected note so the detail form knows whether it is archived and whether it is
    ''' invoiced. A note counts as invoiced when its NFactura is not empty.
    ''' </summary>
    Private Sub btnVerAlbaran_Click(sender As System.Object, e As System.EventArgs) Handles btnVerAlbaran.Click
        Dim DetalleAlbaran As dlgDetalleAlbaranEntrada, Datos As New DataSet

        If TablaAlbaranes.SelectedItems.Count > 0 Then
            DetalleAlbaran = New dlgDetalleAlbaranEntrada
            DetalleAlbaran.NAlbaran = TablaAlbaranes.SelectedItems(0).Text
            ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & Replace(TablaAlbaranes.SelectedItems(0).Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                DetalleAlbaran.Archivado = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Archivado"), False, "dd/MM/yy")
                DetalleAlbaran.Facturado = IIf(ExtraeCampo(Datos.Tables(0).Rows(0).Item("NFactura"), "", "dd/MM/yy") = "", False, True)
            End If
            Principal.AbrirForm(DetalleAlbaran, "Albarán Ent. " & DetalleAlbaran.NAlbaran)
        End If
    End Sub

    Private Sub tmrFacturas_Tick(sender As System.Object, e As System.EventArgs) Handles tmrFacturas.Tick
        tmrFacturas.Stop()
        tmrFacturas.Enabled = False
        GeneraTablaFacturas()
    End Sub
    ''' <summary>
    ''' Runs two queries with the same filter: the supplier's invoices, and, per invoice, the sum of
    ''' due-date amounts marked Cobrado=1. For each invoice, the amount paid is that sum when one
    ''' exists; otherwise it is the full total when Cobrada is "Sí", or 0. Pending is the total
    ''' minus the amount paid, and each row is coloured by how much has been paid.
    ''' </summary>
    Private Sub GeneraTablaFacturas()
        Dim wFactura As DataRow, SumaTotales As Double = 0, SumaTotalesCobPag As Double = 0
        Dim SumaTotalPte As Double = 0, SumaTotalBase As Double = 0, SumaTotalIva As Double = 0, TotalesPagados As New DataSet
        Dim Pagado As Double = 0, Total As Double, Cont As Integer = 0, StCampos As String, Facturas As New DataSet
        Dim Condicion As String = "", Campo() As DataColumn, Clave() As Object, wVencimiento As DataRow, Cobrada As Boolean

        If ckFacturasFechas.Checked Then
            Condicion += " AND (FacturasEntrada.Fecha BETWEEN '" & dtInicioFacturas.Value.ToString("dd/MM/yyyy") & "' AND '" & dtFinFacturas.Value.ToString("dd/MM/yyyy") & "')"
        End If

        If Not ckFacturasArchivadas.Checked Then
            Condicion += " AND isnull(FacturasEntrada.Archivado,'0') = '0'"
        End If

        ' The sorter is removed while filling so rows stay in query order, which the Items(Cont)
        ' indexing below depends on. It is reassigned at the end.
        TablaFacturas.ListViewItemSorter = Nothing
        TablaFacturas.BeginUpdate()
        StCampos = "SELECT FacturasEntrada.Descuento2,FacturasEntrada.NFactura, FacturasEntrada.Contabilizada, " & _
            "FacturasEntrada.Fecha, " & _
            " FacturasEntrada.ImporteIva,FacturasEntrada.ImporteRecargo, " & _
            " FacturasEntrada.BaseImponible,FacturasEntrada.Total, FacturasEntrada.Cobrada AS Cobrada " & _
            " FROM FacturasEntrada" & _
            " WHERE FacturasEntrada.NProveedor='" & Replace(txtCodigo.Text, "'", "''") & "' " & Condicion & _
            " ORDER BY FacturasEntrada.NFactura"

        ConsultaSQL(StCampos, Facturas)
        ' Condicion refers to FacturasEntrada columns, which the join makes available, so this
        ' query uses the same date and archive filters as the invoice list.
        ConsultaSQL("SELECT VencimientosFacturasEntrada.NFactura,SUM(VencimientosFacturasEntrada.Total) as Total " & _
                    "FROM VencimientosFacturasEntrada INNER JOIN FacturasEntrada ON FacturasEntrada.NFactura=VencimientosFacturasEntrada.NFactura " & _
                    "INNER JOIN Proveedores ON Proveedores.NProveedor=FacturasEntrada.NProveedor " & _
                    " WHERE VencimientosFacturasEntrada.Cobrado=1 " & _
                    " AND FacturasEntrada.NProveedor='" & Replace(txtCodigo.Text, "'", "''") & "' " & Condicion & _
                    " GROUP BY VencimientosFacturasEntrada.NFactura", TotalesPagados)
        ' NFactura becomes the primary key only when paid totals exist, and the Rows.Find lookup
        ' below is skipped when the table is empty.
        If TotalesPagados.Tables(0).Rows.Count > 0 Then
            ReDim Campo(1)
            Campo(0) = TotalesPagados.Tables(0).Columns(0)
            TotalesPagados.Tables(0).PrimaryKey = Campo
        End If
        Cont = 0
        TablaFacturas.Items.Clear()
        Pagado = 0
        For Each wFactura In Facturas.Tables(0).Rows
            StCampos = ExtraeCampo(wFactura.Item("NFactura"), "", "dd/MM/yy")
            ' Rounding through Format to two decimals makes the total, paid and pending values
            ' compare and subtract at cent precision. For example, 100.004 becomes 100.00.
            Total = CDbl(Format(ExtraeCampo(wFactura.Item("Total"), 0, "dd/MM/yy"), "0.00"))
            ReDim Clave(0)
            If TotalesPagados.Tables(0).Rows.Count > 0 Then
                Clave(0) = StCampos
                wVencimiento = TotalesPagados.Tables(0).Rows.Find(Clave)
            Else
                wVencimiento = Nothing
            End If
            ' For example, an invoice totalling 500.00 with paid due dates summing to 200.00 shows
            ' 200.00 paid and 300.00 pending. With no paid due dates but Cobrada set to "Sí", it
            ' shows 500.00 paid and 0.00 pending.
            If Not wVencimiento Is Nothing Then
                Pagado = CDbl(Format(ExtraeCampo(wVencimiento.Item("Total"), 0, "dd/MM/yy"), "0.00"))
            Else
                Pagado = CDbl(Format(CDbl(IIf(ExtraeCampo(wFactura.Item("Cobrada"), "", "dd/MM/yy") = "Sí", ExtraeCampo(wFactura.Item("Total"), "", "dd/MM/yy"), 0)), "0.00"))
            End If

            Cobrada = CBool(IIf(ExtraeCampo(wFactura.Item("Cobrada"), "", "dd/MM/yy") = "Sí", True, False))
            TablaFacturas.Items.Add(IIf(ExtraeCampo(wFactura.Item("Contabilizada"), False, "dd/MM/yy"), "Sí", "No"))
            TablaFacturas.Items(TablaFacturas.Items.Count - 1).SubItems.Add(ExtraeCampo(wFactura.Item("NFactura"), "", "dd/MM/yy"))
            TablaFacturas.Items(TablaFacturas.Items.Count - 1).SubItems.Add(ExtraeCampo(wFactura.Item("Fecha"), "", "dd/MM/yy"))
            TablaFacturas.Items(TablaFacturas.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(wFactura.Item("BaseImponible"), 0, "dd/MM/yy"), "0.00"))
            TablaFacturas.Items(TablaFacturas.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(wFactura.Item("Total"), "", "dd/MM/yy"), "0.00"))
            TablaFacturas.Items(TablaFacturas.Items.Count - 1).SubItems.Add(Format(Pagado, "0.00"))
            TablaFacturas.Items(TablaFacturas.Items.Count - 1).SubItems.Add(Format(Total - Pagado, "0.00"))
            ' Column 7 shows VAT plus surcharge added together, and SumaTotalIva later sums this
            ' combined figure.
            TablaFacturas.Items(TablaFacturas.Items.Count - 1).SubItems.Add(ExtraeCampo(wFactura.Item("ImporteIva"), 0, "dd/MM/yy") + ExtraeCampo(wFactura.Item("ImporteRecargo"), 0, "dd/MM/yy"))
            ' Comparing absolute values treats negative-total invoices the same way as positive
            ' ones. A row is fully paid when the paid magnitude reaches the total, partly paid
            ' when it is nonzero, and unpaid otherwise, and each case gets its own background
            ' colour.
            If Math.Abs(Pagado) >= Math.Abs(Total) Then
                TablaFacturas.Items(Cont).BackColor = Color.FromArgb(-5177424)
            ElseIf Math.Abs(Pagado) > 0 Then
                TablaFacturas.Items(Cont).BackColor = Color.FromArgb(-80)
            Else
                TablaFacturas.Items(Cont).BackColor = Color.FromArgb(-20304)
            End If
            ' The icon reflects Contabilizada, using images 24 and 25 from the list view's image
            ' list.
            If ExtraeCampo(wFactura.Item("Contabilizada"), False, "dd/MM/yy") Then
                TablaFacturas.Items(Cont).ImageIndex = 24
            Else
                TablaFacturas.Items(Cont).ImageIndex = 25
            End If
            ' The footer totals are summed from the displayed column text, converted back to
            ' numbers, so they add exactly the two-decimal values shown. Column 4 is the total, 5
            ' is paid, 6 is pending and 3 is the taxable base.
            SumaTotales += TablaFacturas.Items(Cont).SubItems(4).Text
            SumaTotalesCobPag += TablaFacturas.Items(Cont).SubItems(5).Text
            SumaTotalPte += TablaFacturas.Items(Cont).SubItems(6).Text
            SumaTotalBase += CDbl(TablaFacturas.Items(Cont).SubItems(3).Text)
            SumaTotalIva += CDbl(TablaFacturas.Items(Cont).SubItems(7).Text)
            Cont += 1
        Next
        lbTotalBaseFacturas.Text = Format(SumaTotalBase, "#,##0.00")
        lbTotalIvaFacturas.Text = Format(SumaTotalIva, "#,##0.00")
        lbTotalFacturas.Text = Format(SumaTotales, "#,##0.00")
        lbTotalCobFacturas.Text = Format(SumaTotalesCobPag, "#,##0.00")
        lbTotalPteFacturas.Text = Format(SumaTotalPte, "#,##0.00")
        TablaFacturas.EndUpdate()
        ' Reassigning the sorter reapplies the list's ordering to the finished rows.
        TablaFacturas.ListViewItemSorter = OrdenarFilasFacturas
    End Sub
    ''' <summary>
    ''' Follows the same single-shot pattern as the other tab timers: stop first, then rebuild the
    ''' purchases table once.
    ''' </summary>
    Private Sub tmrCompras_Tick(sender As System.Object, e As System.EventArgs) Handles tmrCompras.Tick
        tmrCompras.Stop()
        tmrCompras.Enabled = False
        GeneraTablaCompras()
    End Sub

End Class
