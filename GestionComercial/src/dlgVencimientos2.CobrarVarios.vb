Imports System.Data.SqlClient
Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies one collection edit to every selected due date at once. The dialog is filled from
    ''' the first selected row, with the summed Total as its amount. After OK, each row gets only
    ''' the fields whose dialog value differs from the first row's values captured before the dialog
    ''' opened.
    ''' </summary>
    Private Sub CobrarVarios()
        Dim Importe As Double
        Dim Documento, FechaCobro, Banco, NEntidad, FechaVto, FechaVtoTalon, FechaRecepcionTalon, FechaVtoPagare, FechaRecepcionPagare As String
        Dim ds As New DataSet
        Dim NOPerarioCobro As Integer
        Dim FechaVtoDev As String
        Dim EsPagareAlaOrden As Boolean = True
        Dim ProcedeDev As Boolean
        Dim TipoOrigen As Integer
        Dim Row As DataRow
        ' Any selected row with a non-null NRemesa stops the whole operation before the dialog
        ' opens, so nothing is written. The other rows add their Total to Importe. For example,
        ' Totals 250 and 150 give an Importe of 400.
        For Each Row1 As DataGridViewRow In Me.dgVencimientos.SelectedRows
            Row = Row1.DataBoundItem.Row
            If ExtraeCampo(Row.Item("NRemesa"), "No", "dd/MM/yy") <> "No" Then
                MsgBox("Los vencimientos no pueden estar devueltos", MsgBoxStyle.Information)
                Exit Sub
            End If
            Importe = Importe + Convert.ToDouble(CDec(ExtraeCampo(Row.Item("Total"), 0, "dd/MM/yy")))
        Next
        ' Row is set back to the first selected row. Only this row supplies the type, dates,
        ' operator and stored details shown in the dialog.
        Row = Me.dgVencimientos.SelectedRows(0).DataBoundItem.Row
        Dim dl As New dlgCobrarVencimiento
        dl.Owner = Me
        If ExtraeCampo(Row.Item("Clase"), "", "dd/MM/yy") = "Talón" Then
            dl.Tipo = 0
        ElseIf ExtraeCampo(Row.Item("Clase"), "", "dd/MM/yy") = "Pagaré" Then
            dl.Tipo = 1
        ElseIf ExtraeCampo(Row.Item("Clase"), "", "dd/MM/yy") = "Remesa" Then
            dl.Tipo = 2
        ElseIf ExtraeCampo(Row.Item("Clase"), "", "dd/MM/yy") = "Contado" Then
            dl.Tipo = 3
        ElseIf ExtraeCampo(Row.Item("Clase"), "", "dd/MM/yy") = "Transferencia" Then
            dl.Tipo = 4
        ElseIf ExtraeCampo(Row.Item("Clase"), "", "dd/MM/yy") = "Remesa Exportación" Then
            dl.Tipo = 5
        End If
        ' TipoOrigen keeps the type from before the dialog, so Clase is written only when the
        ' dialog returns a different code.
        TipoOrigen = dl.Tipo
        FechaVto = ExtraeCampo(Row.Item("FechaVencimiento"), "", "dd/MM/yy")
        dl.FechaVto = FechaVto
        dl.ImporteVto = Importe
        dl.CantidadCobrada = ExtraeCampo(Row.Item("CantidadCobrada"), 0, "dd/MM/yy")
        ' FechaCobro and NOPerarioCobro keep the first row's own values for the change tests after
        ' the dialog. The matching dialog properties may still be overwritten below.
        FechaCobro = ExtraeCampo(Row.Item("FechaCobro"), "", "dd/MM/yy")
        dl.FechaCobro = FechaCobro
        NOPerarioCobro = ExtraeCampo(Row.Item("NOperarioCobro"), 0, "dd/MM/yy")
        dl.NOperarioCobro = NOPerarioCobro
        FechaVtoDev = ""
        ' Observaciones starts blank. It is written only when non-empty, so accepting without
        ' typing keeps each row's existing text.
        dl.Observaciones = ""
        ' Talón, Pagaré and Contado take the operator linked to the invoice's representative, and
        ' any other type or a missing link takes the current operator. NOPerarioCobro still holds
        ' 0 here, so a defaulted operator counts as a change and is written to every row.
        If dl.NOperarioCobro = 0 Then
            Dim dtOperario As New DataTable
            Select Case dl.Tipo
                Case 0, 1, 3
                    ConsultaSQL("SELECT o.NOperario FROM Facturas f INNER JOIN Operarios o ON f.NRepresentante=o.NRepresentante WHERE f.NFactura='" & ExtraeCampo(Row.Item("NFactura"), "", "dd/MM/yy") & "'", dtOperario, -1)
                    If dtOperario.Rows.Count > 0 Then
                        dl.NOperarioCobro = ExtraeCampo(dtOperario.Rows(0).Item("NOperario"), 0, "dd/MM/yy")
                    Else
                        dl.NOperarioCobro = TextoNumerico(NOperarioActual, "0", -1, False)
                    End If
                Case 2
                    dl.NOperarioCobro = TextoNumerico(NOperarioActual, "0", -1, False)
                Case Else
                    dl.NOperarioCobro = TextoNumerico(NOperarioActual, "0", -1, False)
            End Select

        End If
        ' Stored details come from the first row's VencimientosFacturas record only. Contado
        ' blanks document, entity and bank instead. If no record is found, those dialog properties
        ' are left untouched.
        If dl.Tipo = 0 Or dl.Tipo = 1 Or dl.Tipo = 2 Or dl.Tipo = 4 Or dl.Tipo = 5 Then
            ConsultaSQL("SELECT * FROM VencimientosFacturas WHERE NFactura='" & ExtraeCampo(Row.Item("NFactura"), "", "dd/MM/yy") & "' AND numero='" & ExtraeCampo(Row.Item("NVencimiento"), 0, "dd/MM/yy") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                dl.Documento = ExtraeCampo(ds.Tables(0).Rows(0).Item("Documento"), "", "dd/MM/yy")
                dl.NEntidad = ExtraeCampo(ds.Tables(0).Rows(0).Item("NEntidad"), "", "dd/MM/yy")
                dl.BancoEmisor = ExtraeCampo(ds.Tables(0).Rows(0).Item("BancoEmisor"), "", "dd/MM/yy")
                ' A null Fecha falls back to today in dd/MM/yy format. The Talón and Pagaré due
                ' dates below use this value as their default.
                dl.FechaVto = ExtraeCampo(ds.Tables(0).Rows(0).Item("Fecha"), Now().ToString("dd/MM/yy"), "dd/MM/yy")
                If ExtraeCampo(ds.Tables(0).Rows(0).Item("RecibidoTalon"), False, "dd/MM/yy") Then
                    dl.FechaRecepcionTalon = ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaRecepcionTalon"), "", "dd/MM/yy")
                End If
                dl.FechaVtoTalon = ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaVtoTalon"), dl.FechaVto, "dd/MM/yy")
                If ExtraeCampo(ds.Tables(0).Rows(0).Item("RecibidoPagare"), False, "dd/MM/yy") Then
                    dl.FechaRecepcionPagare = ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaRecepcionPagare"), "", "dd/MM/yy")
                End If
                dl.FechaVtoPagare = ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaVtoPagare"), dl.FechaVto, "dd/MM/yy")
                dl.ckPagareAlaOrden.Checked = ExtraeCampo(ds.Tables(0).Rows(0).Item("PagareAlaORden"), True, "dd/MM/yy")
                ProcedeDev = ExtraeCampo(ds.Tables(0).Rows(0).Item("procedeDev"), False, "dd/MM/yy")
                FechaVtoDev = ExtraeCampo(ds.Tables(0).Rows(0).Item("VtoDev"), "", "dd/MM/yy")
            End If
        Else
            ConsultaSQL("SELECT * FROM VencimientosFacturas WHERE NFactura='" & ExtraeCampo(Row.Item("NFactura"), "", "dd/MM/yy") & "' AND numero='" & ExtraeCampo(Row.Item("NVencimiento"), 0, "dd/MM/yy") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ProcedeDev = ExtraeCampo(ds.Tables(0).Rows(0).Item("procedeDev"), False, "dd/MM/yy")
                FechaVtoDev = ExtraeCampo(ds.Tables(0).Rows(0).Item("VtoDev"), "", "dd/MM/yy")
            End If
            dl.Documento = "" : dl.NEntidad = "" : dl.BancoEmisor = ""
        End If

        ' These copies are taken after the dialog is filled and before it is shown. Every IIf in
        ' the update compares against them. A value the user leaves as shown is never written,
        ' even where other selected rows hold something different.
        Documento = dl.Documento : NEntidad = dl.NEntidad : Banco = dl.BancoEmisor : FechaVto = dl.FechaVto : FechaVtoTalon = dl.FechaVtoTalon : FechaRecepcionTalon = dl.FechaRecepcionTalon : FechaVtoPagare = dl.FechaVtoPagare : FechaRecepcionPagare = dl.FechaRecepcionPagare
        EsPagareAlaOrden = dl.ckPagareAlaOrden.Checked

        ' Partial collection is disabled because the amount is a sum over several rows. A new
        ' collection date sets each row's CantidadCobrada to that row's own Total.
        dl.opCobroParcial.Enabled = False
        ' Nothing is written unless the dialog returns OK, so cancelling leaves every row
        ' unchanged.
        If dl.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim Pagado As String
            ' Empty dates become NULL literals. A reception date is kept only when cmbTipo shows
            ' the matching type.
            If dl.FechaCobro <> "" Then
                Pagado = "'" & Format(CDate(dl.FechaCobro), "dd/MM/yy") & "'"
            Else
                Pagado = " NULL "
            End If
            Dim pag As String
            If dl.cmbTipo.Text = "Pagaré" And dl.FechaRecepcionPagare <> "" Then
                pag = "'" & Format(CDate(dl.FechaRecepcionPagare), "dd/MM/yy") & "'"
            Else
                pag = " NULL "
            End If
            Dim ta As String
            If dl.cmbTipo.Text = "Talón" And dl.FechaRecepcionTalon <> "" Then
                ta = "'" & Format(CDate(dl.FechaRecepcionTalon), "dd/MM/yy") & "'"
            Else
                ta = " NULL "
            End If
            ' The same SET list, built from the first row's comparisons, is applied to each
            ' selected row, keyed by its own NFactura and NVencimiento.
            For Each Row2 As DataGridViewRow In Me.dgVencimientos.SelectedRows
                Row = Row2.DataBoundItem.Row
                ' Every fragment ends with a comma. The closing no-op NFactura=NFactura absorbs
                ' the last comma and keeps the SET valid even when nothing changed. For example,
                ' entering a collection date where the first row had none writes FechaCobro,
                ' Cobrado='1' and CantidadCobrada=Total. Clearing it writes Cobrado='0' and
                ' CantidadCobrada=0. The Pagaré and Talón due dates are rewritten when either
                ' their due date or their reception date changed. No remainder row is inserted,
                ' NRemesa is not cleared and archiving is not checked.
                EjecutaSQL("UPDATE VencimientosFacturas SET " &
                IIf(FechaCobro <> dl.FechaCobro, " FechaCobro=" & Pagado & ",", "") &
                IIf(FechaCobro <> dl.FechaCobro, " Cobrado='" & IIf(dl.FechaCobro = "", 0, 1) & "',", "") &
                IIf(FechaCobro <> dl.FechaCobro, IIf(dl.FechaCobro = "", " CantidadCobrada=0,", " CantidadCobrada=Total,"), "") &
                IIf(Banco <> dl.BancoEmisor, " BancoEmisor='" & SqlStr(dl.BancoEmisor) & "',", "") &
                IIf(NEntidad <> dl.NEntidad, " NEntidad='" & SqlStr(dl.NEntidad) & "',", "") &
                IIf(FechaRecepcionPagare <> dl.FechaRecepcionPagare, " RecibidoPagare='" & IIf(dl.FechaRecepcionPagare = "", "0", "1") & "',", "") &
                IIf(FechaRecepcionPagare <> dl.FechaRecepcionPagare, " FechaRecepcionPagare=" & pag & ",", "") &
                 IIf(FechaVtoPagare <> dl.FechaVtoPagare Or FechaRecepcionPagare <> dl.FechaRecepcionPagare, " FechaVtoPagare='" & SqlStr(dl.FechaVtoPagare) & "',", "") &
                IIf(FechaRecepcionTalon <> dl.FechaRecepcionTalon, " RecibidoTalon='" & IIf(dl.FechaRecepcionTalon = "", "0", "1") & "',", "") &
                IIf(FechaRecepcionTalon <> dl.FechaRecepcionTalon, " FechaRecepcionTalon=" & ta & ",", "") &
                IIf(FechaVtoTalon <> dl.FechaVtoTalon Or FechaRecepcionTalon <> dl.FechaRecepcionTalon, " FechaVtoTalon='" & SqlStr(dl.FechaVtoTalon) & "',", "") &
                 IIf(TipoOrigen <> dl.Tipo, " Clase='" & dl.Tipo & "',", "") &
                IIf(Documento <> dl.Documento, " Documento='" & SqlStr(dl.Documento) & "',", "") &
                IIf(EsPagareAlaOrden <> dl.ckPagareAlaOrden.Checked, " PagareAlaOrden='" & IIf(dl.ckPagareAlaOrden.Checked, "1", "0") & "',", "") &
                IIf(NOPerarioCobro <> dl.NOperarioCobro, " NOperarioCobro='" & dl.NOperarioCobro & "',", "") &
                IIf(dl.Observaciones <> "", " Observaciones='" & SqlStr(dl.Observaciones) & "',", "") &
                " NFactura=NFactura WHERE NFactura='" & ExtraeCampo(Row.Item("NFactura"), "", "dd/MM/yy") & "' AND Numero='" & ExtraeCampo(Row.Item("NVencimiento"), 0, "dd/MM/yy") & "'", True, Nothing, Nothing)
            Next
            inicializeTimer()
        End If
    End Sub

    ''' <summary>
    ''' The combo is shown only while the box is ticked. Both states call inicializeTimer, so
    ''' unticking triggers it too.
    ''' </summary>
    Private Sub ckDevueltos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckDevueltos.CheckedChanged
        If ckDevueltos.Checked Then
            cbDevueltos.Visible = True
        Else
            cbDevueltos.Visible = False
        End If
        inicializeTimer()
    End Sub

    Private Sub cbDevueltos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDevueltos.SelectedIndexChanged
        ' While Bloquear is True, selection changes here do not call inicializeTimer.
        If Bloquear Then Exit Sub
        inicializeTimer()
    End Sub

    Private Sub cbPagareAlaOrden_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPagareAlaOrden.SelectedIndexChanged
        ' Guarded by Bloquear in the same way as cbDevueltos.
        If Bloquear Then Exit Sub
        inicializeTimer()
    End Sub

    ''' <summary>
    ''' This runs both when the option becomes checked and when it becomes unchecked.
    ''' </summary>
    Private Sub opTalonesPagares_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opTalonesPagares.CheckedChanged
        inicializeTimer()
    End Sub

    ''' <summary>
    ''' Both date pickers and their two labels are shown or hidden together. Focus goes to the start
    ''' date when they appear.
    ''' </summary>
    Private Sub chFechaFactura_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaFactura.CheckedChanged
        If chFechaFactura.Checked Then
            dtFacturaDesde.Visible = True : dtFacturaHasta.Visible = True : Label9.Visible = True : Label7.Visible = True : dtFacturaDesde.Focus()
        Else
            dtFacturaDesde.Visible = False : dtFacturaHasta.Visible = False : Label9.Visible = False : Label7.Visible = False
        End If
        inicializeTimer()
    End Sub

    ''' <summary>
    ''' Same pattern as chFechaFactura, applied to the collection date range.
    ''' </summary>
    Private Sub chFechaCobro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaCobro.CheckedChanged
        If chFechaCobro.Checked Then
            dtCobroDesde.Visible = True : dtCobroHasta.Visible = True : Label10.Visible = True : Label11.Visible = True : dtCobroDesde.Focus()
        Else
            dtCobroDesde.Visible = False : dtCobroHasta.Visible = False : Label10.Visible = False : Label11.Visible = False
        End If
        inicializeTimer()
    End Sub

    ''' <summary>
    ''' Value changes call inicializeTimer even while the pickers are hidden.
    ''' </summary>
    Private Sub dtFacturaHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFacturaHasta.ValueChanged
        inicializeTimer()
    End Sub

    Private Sub dtFacturaDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFacturaDesde.ValueChanged
        inicializeTimer()
    End Sub

    Private Sub dtCobroDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtCobroDesde.ValueChanged
        inicializeTimer()
    End Sub

    Private Sub dtCobroHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtCobroHasta.ValueChanged
        inicializeTimer()
    End Sub

    ''' <summary>
    ''' The bank combo is shown only while the box is ticked. Either state calls inicializeTimer.
    ''' </summary>
    Private Sub ckBanco_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckBanco.CheckedChanged
        If ckBanco.Checked Then
            cbBanco.Visible = True
        Else
            cbBanco.Visible = False
        End If
        inicializeTimer()
    End Sub

    Private Sub cbBanco_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBanco.SelectedIndexChanged
        ' Guarded by Bloquear, like the other combo filters.
        If Bloquear Then Exit Sub
        inicializeTimer()
    End Sub

    Private Sub ckIncluirTalonesPagaresRecibidos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckIncluirTalonesPagaresRecibidos.CheckedChanged
        ' Under Bloquear, neither the caption update nor inicializeTimer runs. Otherwise the
        ' caption is refreshed first.
        If Bloquear Then Exit Sub
        ActualizarTextoFechaCobro()
        inicializeTimer()
    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Enter on a filled box looks up the operator using the number normalised by TextoNumerico. If
    ''' found, the box takes the stored NOperario, the name is shown and inicializeTimer runs. If
    ''' not, the box is cleared and refocused without calling it.
    ''' </summary>
    Private Sub txtNOperarioCobro_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNOperarioCobro.KeyDown
        If e.KeyCode = Keys.Enter And txtNOperarioCobro.Text <> "" Then
            Dim dt As New DataTable
            ConsultaSQL("SELECT NOperario, Nombre FROM Operarios WHERE NOperario = '" & TextoNumerico(Me.txtNOperarioCobro.Text, "0", -1, False) & "'", dt, -1)
            If dt.Rows.Count > 0 Then
                Me.txtNOperarioCobro.Text = ExtraeCampo(dt.Rows(0).Item("NOperario"), "", "dd/MM/yy")
                Me.lbNombreOperarioCobro.Text = ExtraeCampo(dt.Rows(0).Item("Nombre"), "", "dd/MM/yy")
                inicializeTimer()
            Else
                Me.txtNOperarioCobro.Text = "" : Me.txtNOperarioCobro.Focus()
            End If
        ElseIf e.KeyCode = Keys.Enter And Me.txtNOperarioCobro.Text = "" Then
            btnBuscarOperarioCobro.PerformClick()
        End If
    End Sub

    Private Sub txtNOperarioCobro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNOperarioCobro.TextChanged

    End Sub

    ''' <summary>
    ''' The search dialog is loaded with operators before it is shown.
    ''' </summary>
    Private Sub btnBuscarOperarioCobro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperarioCobro.Click
        Dim DLG As New dlgBuscador
        DLG.Owner = Me
        DLG.TipoBuscador = dlgBuscador.Buscadores.Operarios
        DLG.Cargar = True
        DLG.ShowDialog()
        ' The filter changes only when a non-empty Codigo comes back, so closing the search
        ' without choosing leaves the box and name as they were.
        If DLG.Codigo <> "" Then
            Me.txtNOperarioCobro.Text = DLG.Codigo
            Me.lbNombreOperarioCobro.Text = DLG.Nombre
            inicializeTimer()
        End If

    End Sub

    ''' <summary>
    ''' The operator panel is shown only while ticked, with focus on the number box. Either state
    ''' calls inicializeTimer.
    ''' </summary>
    Private Sub ckOperarioCobro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckOperarioCobro.CheckedChanged
        If ckOperarioCobro.Checked Then
            PanelOperarioCobro.Visible = True
            txtNOperarioCobro.Focus()
        Else
            PanelOperarioCobro.Visible = False
        End If
        inicializeTimer()
    End Sub

    ''' <summary>
    ''' ButtonClick fires for the main part of the split button only. Its drop-down items have their
    ''' own handlers.
    ''' </summary>
    Private Sub btnContabilidad_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContabilidad.ButtonClick
        Call Contabilidad()
    End Sub

    ''' <summary>
    ''' This drop-down item runs ContabilidadRecepcion, not Contabilidad.
    ''' </summary>
    Private Sub ContabilizarDescontabilizarRecepcionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContabilizarDescontabilizarRecepcionToolStripMenuItem.Click
        ContabilidadRecepcion()
    End Sub
End Class
