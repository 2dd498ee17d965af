Partial Public Class dlgVencimientosFacturasProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Edits one due date through dlgCobrarVencimientoFacturaRecibida. The selected grid row seeds
    ''' the dialog, and non-cash types also load their stored cheque or note details. On OK the
    ''' stored row is rewritten in full, any unpaid remainder is added as a new due date, and the
    ''' invoice is archived once every due date is booked and paid. Only the first selected row is
    ''' used.
    ''' </summary>
    Private Sub Cobrado()
        Dim ds As New DataSet
        If dgVencimientos.SelectedRows.Count = 0 Then Exit Sub
        Dim NVto As Integer
        Dim dr As DataRow = dgVencimientos.SelectedRows(0).DataBoundItem.Row
        ' Contabilizado holds the 'Sí'/'No' text that GeneraTabla builds, so booked due dates are
        ' refused before the dialog opens.
        If dr("Contabilizado") = "Sí" Then
            MsgBox("No se pueden modificar vencimientos contabilizados", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim dlg As New dlgCobrarVencimientoFacturaRecibida
        dlg.Owner = Me
        ' Maps the Clase text back to the 0–5 code used by the CASE in GeneraTabla. An unknown
        ' text leaves the dialog's default Tipo.
        If dr("Clase") = "Talón" Then
            dlg.Tipo = 0
        ElseIf dr("Clase") = "Pagaré" Then
            dlg.Tipo = 1
        ElseIf dr("Clase") = "Remesa" Then
            dlg.Tipo = 2
        ElseIf dr("Clase") = "Contado" Then
            dlg.Tipo = 3
        ElseIf dr("Clase") = "Transferencia" Then
            dlg.Tipo = 4
        ElseIf dr("Clase") = "Remesa Exportación" Then
            dlg.Tipo = 5
        End If
        dlg.FechaVto = ExtraeCampo(dr("FechaVencimiento"))
        dlg.ImporteVto = ExtraeCampo(dr("Total"), 0)
        dlg.CantidadCobrada = ExtraeCampo(dr("CantidadCobrada"), 0)
        dlg.FechaCobro = ExtraeCampo(dr("FechaCobro"))
        ' Every type except Contado (3) reads document, entity and dates from the stored due date,
        ' found by invoice and due-date number.
        If dlg.Tipo = 0 Or dlg.Tipo = 1 Or dlg.Tipo = 2 Or dlg.Tipo = 4 Or dlg.Tipo = 5 Then
            ConsultaSQL("SELECT * FROM VencimientosFacturasEntrada WHERE NFactura='" & Replace(ExtraeCampo(dr("NFactura")), "'", "''") & "' AND numero='" & Replace(ExtraeCampo(dr("NVencimiento"), 0), "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                dlg.Documento = ExtraeCampo(ds.Tables(0).Rows(0)("Documento"))
                dlg.NEntidad = ExtraeCampo(ds.Tables(0).Rows(0)("NEntidad"))
                ' The stored due date replaces the grid's value and falls back to today. It is
                ' then the default for the cheque and note due dates just below.
                dlg.FechaVto = ExtraeCampo(ds.Tables(0).Rows(0)("Fecha"), Now.ToString("dd/MM/yyyy"))
                ' A receipt date is loaded only when its Recibido flag is set. An unset flag
                ' leaves the dialog's receipt date as it was.
                If ExtraeCampo(ds.Tables(0).Rows(0)("RecibidoTalon"), False) Then dlg.FechaRecepcionTalon = ExtraeCampo(ds.Tables(0).Rows(0)("FechaRecepcionTalon"))
                dlg.FechaVtoTalon = ExtraeCampo(ds.Tables(0).Rows(0)("FechaVtoTalon"), dlg.FechaVto)
                If ExtraeCampo(ds.Tables(0).Rows(0)("RecibidoPagare"), False) Then dlg.FechaRecepcionPagare = ExtraeCampo(ds.Tables(0).Rows(0)("FechaRecepcionPagare"))
                dlg.FechaVtoPagare = ExtraeCampo(ds.Tables(0).Rows(0)("FechaVtoPagare"), dlg.FechaVto)
                dlg.ckPagareAlaOrden.Checked = ExtraeCampo(ds.Tables(0).Rows(0)("PagareAlaORden"), True)

            End If
        Else
            dlg.Documento = ""
            dlg.NEntidad = ""
        End If

        ' For a due date with no payment date, the entity is taken from the invoice's NCuenta.
        ' This replaces whatever the stored due date held.
        If dlg.FechaCobro = "" Then
            ConsultaSQL("SELECT * FROM FacturasEntrada WHERE NFactura='" & Replace(ExtraeCampo(dr("NFactura")), "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                dlg.NEntidad = ExtraeCampo(ds.Tables(0).Rows(0)("NCuenta"))
            End If
        End If

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim sFechaCobro As String
            Dim sFechaRecepcionPagare As String
            Dim sFechaRecepcionTalon As String

            ' An empty payment date becomes SQL NULL. Any other date is reformatted as day-first
            ' text with a two-digit year.
            If dlg.FechaCobro <> "" Then
                sFechaCobro = "'" & Format(CDate(dlg.FechaCobro), "dd/MM/yy") & "'"
            Else
                sFechaCobro = " NULL "
            End If
            ' A receipt date is kept only for the type chosen in the dialog's combo, so switching
            ' from Pagaré to Talón writes NULL for the note receipt date.
            If dlg.cmbTipo.Text = "Pagaré" And dlg.FechaRecepcionPagare <> "" Then
                sFechaRecepcionPagare = "'" & Format(CDate(dlg.FechaRecepcionPagare), "dd/MM/yy") & "'"
            Else
                sFechaRecepcionPagare = " NULL "
            End If
            If dlg.cmbTipo.Text = "Talón" And dlg.FechaRecepcionTalon <> "" Then
                sFechaRecepcionTalon = "'" & Format(CDate(dlg.FechaRecepcionTalon), "dd/MM/yy") & "'"
            Else
                sFechaRecepcionTalon = " NULL "
            End If
            ' Every column is rewritten here, unlike in CobrarVarios. An unpaid row keeps
            ' ImporteVto as its Total, while a paid row takes the amount actually paid as Total,
            ' so a partial payment shrinks this due date. Decimal commas are turned into points
            ' for SQL.
            EjecutaSQL("UPDATE VencimientosFacturasEntrada SET NEntidad='" & Replace(dlg.NEntidad, "'", "''") & "', " & _
                       "Cobrado='" & IIf(dlg.FechaCobro = "", 0, 1) & "', " & _
                       "Total='" & Replace(IIf(dlg.FechaCobro = "", dlg.ImporteVto, dlg.CantidadCobrada), ",", ".") & "', " & _
                       "Fecha='" & Replace(dlg.FechaVto, "'", "''") & "' ," & _
                       "FechaCobro=" & sFechaCobro & ", " & _
                       "RecibidoPagare='" & IIf(dlg.FechaRecepcionPagare = "", "0", "1") & "'," & _
                       "FechaRecepcionPagare=" & sFechaRecepcionPagare & "," & _
                       "FechaVtoPagare='" & Replace(dlg.FechaVtoPagare, "'", "''") & "'," & _
                       "RecibidoTalon='" & IIf(dlg.FechaRecepcionTalon = "", "0", "1") & "'," & _
                       "FechaRecepcionTalon=" & sFechaRecepcionTalon & "," & _
                       "FechaVtoTalon='" & Replace(dlg.FechaVtoTalon, "'", "''") & "'," & _
                       "CantidadCobrada='" & Replace(Replace(dlg.CantidadCobrada, ",", "."), "'", "''") & "', " & _
                       "Clase='" & dlg.Tipo & "', " & _
                       "Documento='" & Replace(dlg.Documento, "'", "''") & "', " & _
                       "PagareAlaOrden='" & IIf(dlg.ckPagareAlaOrden.Checked, "1", "0") & "'" & _
                       "WHERE NFactura='" & Replace(ExtraeCampo(dr("NFactura")), "'", "''") & "' AND Numero='" & Replace(ExtraeCampo(dr("NVencimiento"), 0), "'", "''") & "'")

            ' The unpaid part of a partial payment becomes a new due date, numbered one above the
            ' invoice's highest existing number. For example, a due date of 1000 paid with 600 is
            ' rewritten as 600, and a new due date of 400 is added with CantidadCobrada 0.
            If dlg.Cobrado = False And dlg.FechaCobro <> "" And dlg.ImporteVto - dlg.CantidadCobrada <> 0 Then
                ConsultaSQL("SELECT ISNULL(MAX(Numero),0)+1 as Num FROM VencimientosFacturasEntrada WHERE NFactura='" & Replace(ExtraeCampo(dr("NFactura")), "'", "''") & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then NVto = ds.Tables(0).Rows(0)("Num")
                EjecutaSQL("INSERT INTO VencimientosFacturasEntrada (NFactura,Numero,Fecha,Total,CantidadCobrada,Clase,Documento,NEntidad) VALUES ('" & Replace(ExtraeCampo(dr("NFactura")), "'", "''") & "','" & NVto & "','" & Replace(dlg.FechaVto, "'", "''") & "','" & Replace(dlg.ImporteVto - dlg.CantidadCobrada, ",", ".") & "','0','" & dlg.Tipo & "','" & Replace(dlg.Documento, "'", "''") & "','" & Replace(dlg.NEntidad, "'", "''") & "')")

            End If
            ' Archiving needs every due date of the invoice booked and paid. Unlike Contabilidad,
            ' the invoice's own booking flag is not checked and no confirmation is asked. The loop
            ' reuses dr, so the archive update takes NFactura from the last stored due date, which
            ' belongs to the same invoice. If no rows come back, noArchivar stays True and dr is
            ' still the grid row.
            ConsultaSQL("SELECT * FROM VencimientosFacturasEntrada WHERE NFactura='" & Replace(ExtraeCampo(dr("NFactura")), "'", "''") & "'", ds)
            Dim noArchivar As Boolean = True
            For Each dr In ds.Tables(0).Rows
                If Not ExtraeCampo(dr("Contabilizado"), False) Then noArchivar = False
                If Not ExtraeCampo(dr("Cobrado"), False) Then noArchivar = False
            Next
            If noArchivar Then EjecutaSQL("UPDATE FacturasEntrada SET Archivado='1' WHERE NFactura='" & Replace(ExtraeCampo(dr("NFactura")), "'", "''") & "'")
            'Cambia a 1 el Archivado en la tabla FacturasEntrada

            Filtrar()

        End If
    End Sub

    ''' <summary>
    ''' Ctrl+Alt+N toggles verB, which switches Filtrar between invoices numbered with a leading P
    ''' and all the others. The trailing quote mark in the title is the only visible sign of the
    ''' switch.
    ''' </summary>
    Private Sub dlgVencimientosFacturasProveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control And e.Alt And e.KeyCode = Keys.N And Not verB Then
            verB = True
            Me.Text = "Vencimientos '"
            Filtrar()
        ElseIf e.Control And e.Alt And e.KeyCode = Keys.N And verB Then
            verB = False
            Me.Text = "Vencimientos"
            Filtrar()
        End If

        ' Function keys trigger the toolbar buttons and menu items through PerformClick, so each
        ' key runs the same handler as a click.
        Select Case e.KeyCode
            Case Keys.F5
                btnEliminar.PerformClick()
            Case Keys.F6
                miImprimirListadoVencimientos.PerformClick()
            Case Keys.F7
                miImprimirPagaresNorma68.PerformClick()
            Case Keys.F8
                btnCobrado.PerformClick()
            Case Keys.F9
                btnContabilizado.PerformClick()
            Case Keys.F10
                btnRemesar.PerformClick()
            Case Keys.Escape
                Me.Close()
            ' Enter is passed to SendEnter, except in the notes box and the table, where Enter
            ' keeps its own meaning.
            Case Keys.Enter
                If Me.ActiveControl.Name = "txtObservaciones" Or Me.ActiveControl.Name = "Tabla" Then Exit Sub
                SendEnter(Me)
        End Select

    End Sub
    ''' <summary>
    ''' Totals are computed from the bound DataTable rather than the grid rows. A due date counts as
    ''' paid when FechaCobro is set, whatever Cobrado holds. Compute returns DBNull when no row
    ''' matches, and the 0 passed to ExtraeCampo covers that case.
    ''' </summary>
    Private Sub CalcularTotales()
        lblTotalCobrado.Text = CDec(ExtraeCampo(dtVencimientos.Compute("SUM(Total)", "NOT FechaCobro IS NULL "), 0)).ToString("N2")
        lblTotalNoCobrado.Text = CDec(ExtraeCampo(dtVencimientos.Compute("SUM(Total)", "FechaCobro IS NULL "), 0)).ToString("N2")

        lblTotal.Text = CDec(ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0)).ToString("N2")

    End Sub

    ''' <summary>
    ''' Each filter checkbox shows or hides its own inputs and refilters at once, so unchecking it
    ''' drops that condition straight away.
    ''' </summary>
    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked = True Then
            txtNCliente.Visible = True
            lblNombre.Visible = True
            btnBuscarCliente.Visible = True
            txtNCliente.Focus()
        Else
            txtNCliente.Visible = False
            lblNombre.Visible = False
            btnBuscarCliente.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub chFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFecha.CheckedChanged
        If chFecha.Checked = True Then
            dtInicioDesde.Visible = True
            dtInicioFin.Visible = True
            Label1.Visible = True
            Label3.Visible = True
            dtInicioDesde.Focus()
        Else
            dtInicioDesde.Visible = False
            dtInicioFin.Visible = False
            Label1.Visible = False
            Label3.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub chNFactura_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNFactura.CheckedChanged
        If chNFactura.Checked = True Then
            txtNFactura.Visible = True
            txtNFactura.Focus()
        Else
            txtNFactura.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub chTipo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTipo.CheckedChanged
        If chTipo.Checked = True Then
            PanelClase.Visible = True
        Else
            PanelClase.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub dtInicioDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtInicioDesde.ValueChanged
        Filtrar()
    End Sub

    Private Sub dtInicioFin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtInicioFin.ValueChanged
        Filtrar()
    End Sub

    ''' <summary>
    ''' Every keystroke in the invoice box refilters and runs the database query again.
    ''' </summary>
    Private Sub txtNFactura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNFactura.TextChanged
        FormatoTextBox(sender, 55)
        Filtrar()
    End Sub

    Private Sub opRemesados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Filtrar()
    End Sub

    Private Sub opSinRemesar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Filtrar()
    End Sub

    Private Sub opTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Filtrar()
    End Sub

    ''' <summary>
    ''' Looks up a supplier by the code typed in. It tries an exact match first, then the code
    ''' left-padded with zeros to six characters, then any code ending in the text. For example,
    ''' "42" tries '42', then '000042', then LIKE '%42'. Only a single match is accepted, and none
    ''' or several clear the box. Enter on an empty box opens the search dialog instead.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        Dim ds As New DataSet
        If e.KeyCode = Keys.Enter And txtNCliente.Text <> "" Then
            Dim SQLProveedor As String = "SELECT * FROM Proveedores WHERE NProveedor "
            Dim CodigoBuscado As String = Replace(Trim(txtNCliente.Text), "'", "''")
            ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado & "'", ds)
            If ds.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado.PadLeft(6, "0"c) & "'", ds)
            If ds.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor & "LIKE '%" & CodigoBuscado & "'", ds)
            If ds.Tables(0).Rows.Count = 1 Then
                txtNCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("NProveedor"))
                lblNombre.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"))
                Filtrar()
            Else
                txtNCliente.Text = ""
                txtNCliente.Focus()
            End If
        ElseIf e.KeyCode = Keys.Enter And txtNCliente.Text = "" Then
            btnBuscarCliente.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' An empty Codigo after the search dialog closes means nothing was chosen, so the filter is
    ''' left unchanged.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        dlg.Cargar = True
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            txtNCliente.Text = dlg.Codigo
            lblNombre.Text = dlg.Nombre
            Filtrar()
        End If
    End Sub

    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Bloquear Then Exit Sub
        Filtrar()
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cobrado()
    End Sub

    Private Sub btnSeleccionarTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodo.Click
        dgVencimientos.SelectAll()
    End Sub

    Private Sub chCobrados_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCobrados.CheckedChanged
        If chCobrados.Checked = True Then

            opCobrados.Visible = True
            opNoCobrados.Visible = True
            opCobrados.Focus()

        Else
            opCobrados.Visible = False
            opNoCobrados.Visible = False
        End If

        Filtrar()
    End Sub

    Private Sub opCobrados_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opCobrados.CheckedChanged
        ' Bloquear is set while Load prepares the controls, so this handler does not refilter
        ' during setup.
        If Bloquear Then Exit Sub
        Filtrar()
    End Sub

    Private Sub opNoCobrados_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opNoCobrados.CheckedChanged
        Filtrar()
    End Sub

    Private Sub dlgVencimientosFacturasProveedor_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    ''' <summary>
    ''' Load starts this timer so the first query runs after the form has appeared. Stopping the
    ''' timer first makes it fire only once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        Filtrar()
    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub miImprimirListadoVencimientos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miImprimirListadoVencimientos.Click
        Imprimir()
    End Sub

    ''' <summary>
    ''' One selected row opens the full single-row edit. Several rows go to CobrarVarios, which
    ''' writes only the changed fields to each of them. With no selection, nothing happens.
    ''' </summary>
    Private Sub btnCobrado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCobrado.Click
        If dgVencimientos.SelectedRows.Count = 1 Then
            Cobrado()
        ElseIf dgVencimientos.SelectedRows.Count > 1 Then
            CobrarVarios()
        End If

    End Sub
End Class
