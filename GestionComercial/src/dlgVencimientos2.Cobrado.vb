' Records the collection of a due-date row of an invoice. Cobrado opens dlgCobrarVencimiento with
' values from the selected grid row and from VencimientosFacturas, then writes the edited values
' back. When only part of the amount is collected, it adds a new row for the rest, and it archives
' the invoice once every due row is settled. The other members handle keyboard shortcuts, totals
' over dtVencimientos and the selected grid rows, and the filter check boxes. Those check boxes
' show or hide their inputs and then call inicializeTimer, as Cobrado does after saving.
Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    Private Sub Cobrado()
        Dim dtVencimientoComparar As New DataSet
        Dim FCobro As String
        Dim FRecepcionPagare As String
        Dim FRecepcionTalon As String
        Dim R As DataRow
        Dim numero As Integer
        Dim procedeDev As Boolean
        Dim vtoDev As String
        Dim facturaArchivada As Boolean

        ' Only the first selected row is processed; with no selection nothing happens.
        If dgVencimientos.SelectedRows.Count = 0 Then Exit Sub

        ' The grid items expose .Row, so R is the underlying DataRow; R is reused later as the
        ' loop variable of the archiving check.
        R = dgVencimientos.SelectedRows(0).DataBoundItem.Row

        ' Rows whose Contabilizado text is "Sí" are locked against editing.
        If R("Contabilizado") = "Sí" Then
            MsgBox("No se pueden modificar vencimientos contabilizados", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim dlgFPago As New dlgCobrarVencimiento

        dlgFPago.Owner = Me


        ' Maps the Clase text to the dialog's Tipo code (Talón 0, Pagaré 1, Remesa 2, Contado 3,
        ' Transferencia 4, Remesa Exportación 5). Any other text leaves Tipo as the dialog set it.
        ' The numeric Tipo is what the UPDATE and INSERT below write into Clase.
        If R("Clase") = "Talón" Then
            dlgFPago.Tipo = 0
        ElseIf R("Clase") = "Pagaré" Then
            dlgFPago.Tipo = 1
        ElseIf R("Clase") = "Remesa" Then
            dlgFPago.Tipo = 2
        ElseIf R("Clase") = "Contado" Then
            dlgFPago.Tipo = 3
        ElseIf R("Clase") = "Transferencia" Then
            dlgFPago.Tipo = 4
        ElseIf R("Clase") = "Remesa Exportación" Then
            dlgFPago.Tipo = 5
        End If

        dlgFPago.FechaVto = ExtraeCampo(R("FechaVencimiento"), "", "dd/MM/yy")
        dlgFPago.ImporteVto = ExtraeCampo(R("Total"), 0, "dd/MM/yy")
        dlgFPago.CantidadCobrada = ExtraeCampo(R("CantidadCobrada"), 0, "dd/MM/yy")
        dlgFPago.FechaCobro = ExtraeCampo(R("FechaCobro"), "", "dd/MM/yy")
        dlgFPago.NOperarioCobro = ExtraeCampo(R("NOperarioCobro"), 0, "dd/MM/yy")
        dlgFPago.Observaciones = ExtraeCampo(R("Observaciones"), "", "dd/MM/yy")

        ' With no operator recorded, Talón, Pagaré and Contado take the operator linked to the
        ' invoice's representative through Operarios. If no such operator exists, or for any other
        ' type, NOperarioActual is used.
        If dlgFPago.NOperarioCobro = 0 Then
            Dim dtRepresentante As New DataTable

            Select Case dlgFPago.Tipo
                Case 0, 1, 3
                    ConsultaSQL("SELECT o.NOperario FROM Facturas f " & _
                                "INNER JOIN Operarios o ON f.NRepresentante=o.NRepresentante " & _
                                "WHERE f.NFactura='" & SqlStr(ExtraeCampo(R("NFactura"), "", "dd/MM/yy")) & "'", dtRepresentante, -1)
                    If dtRepresentante.Rows.Count > 0 Then
                        dlgFPago.NOperarioCobro = ExtraeCampo(dtRepresentante.Rows(0).Item("NOperario"), 0, "dd/MM/yy")
                    Else
                        dlgFPago.NOperarioCobro = TextoNumerico(NOperarioActual, "0", -1, False)
                    End If
                Case Else
                    dlgFPago.NOperarioCobro = TextoNumerico(NOperarioActual, "0", -1, False)
            End Select

        End If

        ' For every type except Contado, the stored due row supplies the document, bank, talón and
        ' pagaré data, and its Fecha replaces the FechaVto taken from the grid. The receipt dates
        ' are copied only when their Recibido flag is set. The talón and pagaré due dates are
        ' given FechaVto as ExtraeCampo's second argument.
        If dlgFPago.Tipo = 0 Or dlgFPago.Tipo = 1 Or dlgFPago.Tipo = 2 Or dlgFPago.Tipo = 4 Or dlgFPago.Tipo = 5 Then
            ConsultaSQL("SELECT * FROM VencimientosFacturas WHERE NFactura='" & SqlStr(ExtraeCampo(R("NFactura"), "", "dd/MM/yy")) & "' AND numero='" & ExtraeCampo(R("NVencimiento"), 0, "dd/MM/yy") & "'", dtVencimientoComparar)
            If dtVencimientoComparar.Tables(0).Rows.Count > 0 Then
                dlgFPago.Documento = ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("Documento"), "", "dd/MM/yy")

                dlgFPago.NEntidad = ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("NEntidad"), "", "dd/MM/yy")
                dlgFPago.BancoEmisor = ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("BancoEmisor"), "", "dd/MM/yy")

                dlgFPago.FechaVto = ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("Fecha"), Now.ToString("dd/MM/yyyy"), "dd/MM/yy")

                If ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("RecibidoTalon"), False, "dd/MM/yy") Then _
                dlgFPago.FechaRecepcionTalon = ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("FechaRecepcionTalon"), "", "dd/MM/yy")

                dlgFPago.FechaVtoTalon = ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("FechaVtoTalon"), dlgFPago.FechaVto, "dd/MM/yy")

                If ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("RecibidoPagare"), False, "dd/MM/yy") Then _
                dlgFPago.FechaRecepcionPagare = ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("FechaRecepcionPagare"), "", "dd/MM/yy")

                dlgFPago.FechaVtoPagare = ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("FechaVtoPagare"), dlgFPago.FechaVto, "dd/MM/yy")

                dlgFPago.ckPagareAlaOrden.Checked = ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("PagareAlaORden"), True, "dd/MM/yy")

                procedeDev = ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("procedeDev"), False, "dd/MM/yy")

                vtoDev = ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("VtoDev"), "", "dd/MM/yy")
            End If
        Else
            ' For Contado, only the return fields are read, and the document and bank fields are
            ' blanked so that the UPDATE clears them.
            ConsultaSQL("SELECT * FROM VencimientosFacturas WHERE NFactura='" & SqlStr(ExtraeCampo(R("NFactura"), "", "dd/MM/yy")) & "' AND numero='" & ExtraeCampo(R("NVencimiento"), 0, "dd/MM/yy") & "'", dtVencimientoComparar)

            If dtVencimientoComparar.Tables(0).Rows.Count > 0 Then
                procedeDev = ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("procedeDev"), False, "dd/MM/yy")
                vtoDev = ExtraeCampo(dtVencimientoComparar.Tables(0).Rows(0)("VtoDev"), "", "dd/MM/yy")
            End If

            dlgFPago.Documento = ""
            dlgFPago.NEntidad = ""
            dlgFPago.BancoEmisor = ""
        End If

        ' Modal; nothing is saved unless the dialog's ok flag is set afterwards.
        dlgFPago.ShowDialog()

        If dlgFPago.ok Then
            ' Each date becomes either a quoted dd/MM/yy literal or the bare NULL keyword, which
            ' is why these pieces are concatenated below without surrounding quotes. A receipt
            ' date is kept only when cmbTipo shows the matching type.
            If dlgFPago.FechaCobro <> "" Then
                FCobro = "'" & Format(CDate(dlgFPago.FechaCobro), "dd/MM/yy") & "'"
            Else
                FCobro = " NULL "
            End If
            If dlgFPago.cmbTipo.Text = "Pagaré" And dlgFPago.FechaRecepcionPagare <> "" Then
                FRecepcionPagare = "'" & Format(CDate(dlgFPago.FechaRecepcionPagare), "dd/MM/yy") & "'"
            Else
                FRecepcionPagare = " NULL "
            End If
            If dlgFPago.cmbTipo.Text = "Talón" And dlgFPago.FechaRecepcionTalon <> "" Then
                FRecepcionTalon = "'" & Format(CDate(dlgFPago.FechaRecepcionTalon), "dd/MM/yy") & "'"
            Else
                FRecepcionTalon = " NULL "
            End If

            ' Rewrites the due row keyed by NFactura and Numero. Cobrado is 1 exactly when a
            ' collection date exists, and Total becomes CantidadCobrada when collected, otherwise
            ' ImporteVto. Decimal commas are swapped for dots, so 1250,50 is sent as 1250.50.
            EjecutaSQL("UPDATE VencimientosFacturas SET  " & _
                       "BancoEmisor='" & SqlStr(dlgFPago.BancoEmisor) & "'," & _
                       " NEntidad='" & SqlStr(dlgFPago.NEntidad) & "', Cobrado='" & IIf(dlgFPago.FechaCobro = "", 0, 1) & "', " & _
                       "Total='" & Replace(IIf(dlgFPago.FechaCobro = "", dlgFPago.ImporteVto, dlgFPago.CantidadCobrada), ",", ".") & "', " & _
                       "Fecha='" & SqlStr(dlgFPago.FechaVto) & "' , " & _
                       "FechaCobro=" & FCobro & "," & _
                       " RecibidoPagare='" & IIf(dlgFPago.FechaRecepcionPagare = "", "0", "1") & "'," & _
                       " FechaRecepcionPagare=" & FRecepcionPagare & "," & _
                       " FechaVtoPagare='" & SqlStr(dlgFPago.FechaVtoPagare) & "'," & _
                       " RecibidoTalon='" & IIf(dlgFPago.FechaRecepcionTalon = "", "0", "1") & "'," & _
                       " FechaRecepcionTalon=" & FRecepcionTalon & "," & _
                       " FechaVtoTalon='" & SqlStr(dlgFPago.FechaVtoTalon) & "'," & _
                       " CantidadCobrada='" & Replace(dlgFPago.CantidadCobrada, ",", ".") & "', " & _
                       "Clase='" & dlgFPago.Tipo & "', Documento='" & SqlStr(dlgFPago.Documento) & "'," & _
                       " PagareAlaOrden='" & IIf(dlgFPago.ckPagareAlaOrden.Checked, "1", "0") & "'," & _
                       " NOperarioCobro='" & dlgFPago.NOperarioCobro & "'," & _
                       " Observaciones='" & SqlStr(dlgFPago.Observaciones) & "'" & _
                      " WHERE NFactura='" & SqlStr(ExtraeCampo(R("NFactura"), "", "dd/MM/yy")) & "' AND Numero='" & ExtraeCampo(R("NVencimiento"), "", "dd/MM/yy") & "'", True, Nothing, Nothing)

            ' Removing the collection date also detaches the row from any remittance (NRemesa).
            If dlgFPago.FechaCobro = "" Then
                EjecutaSQL("UPDATE VencimientosFacturas SET NRemesa=null WHERE NFactura='" & SqlStr(ExtraeCampo(R("NFactura"), "", "dd/MM/yy")) & "' AND Numero='" & ExtraeCampo(R("NVencimiento"), 0, "dd/MM/yy") & "'", True, Nothing, Nothing)
            End If

            ' Partial collection applies when the dialog's Cobrado is false, a collection date is
            ' set and the amounts differ. The difference becomes a new row: ImporteVto 1000 with
            ' 600 collected gives a new Total of 400 and CantidadCobrada 0. The UPDATE above
            ' already set this row's Total to 600, so the two rows still add up to 1000.
            If Not dlgFPago.Cobrado And Not dlgFPago.FechaCobro = "" And dlgFPago.ImporteVto - dlgFPago.CantidadCobrada <> 0 Then 'Si no estaba cobrado
                ' The new Numero is the invoice's highest Numero plus one (existing 1..3 gives 4),
                ' or 1 if the invoice has no rows.
                ConsultaSQL("SELECT ISNULL(MAX(Numero),0)+1 as Num FROM VencimientosFacturas WHERE NFactura='" & SqlStr(ExtraeCampo(R("NFactura"), "", "dd/MM/yy")) & "'", dtVencimientoComparar)
                If dtVencimientoComparar.Tables(0).Rows.Count > 0 Then
                    numero = dtVencimientoComparar.Tables(0).Rows(0)("Num")
                End If

                ' The new row inherits the type, document, bank, ProcedeDev and VtoDev of the
                ' edited row, with GastosPasados set True.
                EjecutaSQL("INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,Total,CantidadCobrada,Clase,Documento,NEntidad," _
                           & "ProcedeDev,VtoDev,GastosPasados) VALUES (" _
                           & "'" & SqlStr(ExtraeCampo(R("NFactura"), "", "dd/MM/yy")) & "'," _
                           & "'" & numero & "'," _
                           & "'" & SqlStr(dlgFPago.FechaVto) & "'," _
                           & "'" & Replace(dlgFPago.ImporteVto - dlgFPago.CantidadCobrada, ",", ".") & "'," _
                           & "'0'," _
                           & "'" & dlgFPago.Tipo & "'," _
                           & "'" & SqlStr(dlgFPago.Documento) & "'," _
                           & "'" & SqlStr(dlgFPago.NEntidad) & "'," _
                           & "'" & IIf(procedeDev, "True", "False") & "'," _
                           & "'" & SqlStr(vtoDev) & "'," _
                           & "'True')", True, Nothing, Nothing)

            End If

            ' Joins every due row of the invoice with the invoice itself, so each row carries both
            ' the due row's flags and the invoice's Contabilizada.
            ConsultaSQL("SELECT * FROM VencimientosFacturas INNER JOIN Facturas ON Facturas.NFactura=VencimientosFacturas.NFactura WHERE Facturas.NFactura='" & SqlStr(ExtraeCampo(R("NFactura"), "", "dd/MM/yy")) & "'", dtVencimientoComparar)
            ' Starts True, and any row that is not Contabilizado, not Cobrado, or whose invoice is
            ' not Contabilizada sets it to False.
            facturaArchivada = True
            ' R is reassigned here; every joined row has the same NFactura, so the archive updates
            ' below still target the edited invoice.
            For Each R In dtVencimientoComparar.Tables(0).Rows
                If Not ExtraeCampo(R("Contabilizado"), False, "dd/MM/yy") Then
                    facturaArchivada = False
                End If
                If Not ExtraeCampo(R("Cobrado"), False, "dd/MM/yy") Then
                    facturaArchivada = False
                End If
                If Not ExtraeCampo(R("Contabilizada"), False, "dd/MM/yy") Then
                    facturaArchivada = False
                End If
            Next

            If facturaArchivada Then
                ' Archives both the invoice and its delivery notes (Albaranes).
                EjecutaSQL("UPDATE Facturas SET Archivado='1' WHERE NFactura='" & SqlStr(ExtraeCampo(R("NFactura"), "", "dd/MM/yy")) & "'", True, Nothing, Nothing)
                EjecutaSQL("UPDATE Albaranes SET Archivado='1' WHERE NFactura='" & SqlStr(ExtraeCampo(R("NFactura"), "", "dd/MM/yy")) & "'", True, Nothing, Nothing)
            End If

            Call inicializeTimer()

        End If
    End Sub


    ''' <summary>
    ''' F5 and F8 act only while their buttons are enabled, so the shortcuts follow the same
    ''' availability as the buttons.
    ''' </summary>
    Private Sub dlgVencimientos2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                If btnEliminar.Enabled Then Call Eliminar()
            Case (Keys.F8)
                If btnCobrado.Enabled Then Call Cobrado()
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
                ' Enter is left alone in txtObservaciones and in the control named Tabla;
                ' elsewhere SendEnter(Me) handles it.
                If Me.ActiveControl.Name = "txtObservaciones" Or Me.ActiveControl.Name = "Tabla" Then Exit Sub
                SendEnter(Me)
            ' True converts to -1 (all bits set) in the And, so this case value equals Keys.N only
            ' while both Ctrl and Alt are held; otherwise it evaluates to 0.
            Case Keys.N And e.Control And e.Alt
                ' Toggles the global MostrarSeriesOcultas flag and then reapplies the filter with
                ' Filtrar.
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If

                Call Filtrar()

        End Select

    End Sub

    Private Sub CalcularTotales()
        ' Collected means FechaCobro is not NULL. When no row matches, Compute returns DBNull,
        ' which is passed to ExtraeCampo with 0 before CDec. The three labels use N2, so 1234.5
        ' shows as 1,234.50 under an English culture.
        lblTotalCobrado.Text = CDec(ExtraeCampo(dtVencimientos.Compute("SUM(Total)", "NOT FechaCobro IS NULL "), 0, "dd/MM/yy")).ToString("N2")
        lblTotalNoCobrado.Text = CDec(ExtraeCampo(dtVencimientos.Compute("SUM(Total)", "FechaCobro IS NULL "), 0, "dd/MM/yy")).ToString("N2")
        lblTotal.Text = CDec(ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0, "dd/MM/yy")).ToString("N2")
    End Sub

    ''' <summary>
    ''' Adds Total over all selected grid rows, so rows of 100.00 and 250.50 show 350.50.
    ''' </summary>
    Private Sub CalcularSeleccionados()
        Dim R As DataRow
        Dim Total As Decimal = 0
        For Each GR As DataGridViewRow In dgVencimientos.SelectedRows
            R = GR.DataBoundItem.Row
            Total += CDec(ExtraeCampo(R("Total"), 0, "dd/MM/yy"))
        Next
        lbTotalSeleccionado.Text = Total.ToString("N2")

    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        ' The client inputs are visible only while the filter is checked, and focus moves to the
        ' client number when it is turned on.
        If chCliente.Checked Then
            txtNCliente.Visible = True
            lblNombre.Visible = True
            btnBuscarCliente.Visible = True

            txtNCliente.Focus()

        Else

            txtNCliente.Visible = False
            lblNombre.Visible = False
            btnBuscarCliente.Visible = False
        End If

        ' Runs whether the box was checked or cleared.
        Call inicializeTimer()
    End Sub

    Private Sub chFechaVencimiento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaVencimiento.CheckedChanged
        ' The date range and its two labels are shown only while the filter is checked.
        If chFechaVencimiento.Checked Then
            dtVencimientoDesde.Visible = True
            dtVencimientoHasta.Visible = True
            Label1.Visible = True
            Label3.Visible = True
            dtVencimientoDesde.Focus()

        Else
            dtVencimientoDesde.Visible = False
            dtVencimientoHasta.Visible = False

            Label1.Visible = False
            Label3.Visible = False
        End If

        ' Runs whether the box was checked or cleared.
        Call inicializeTimer()
    End Sub

End Class
