' Records a single collection against several selected supplier-invoice due dates in the
' dgVencimientos grid, and wires two buttons to Contabilidad and Remesar. CobrarVarios rejects the
' batch if any selected row has an NRemesa value and totals the rows. It then fills a
' dlgCobrarVencimientoFacturaRecibida dialog from the first selected row and its
' VencimientosFacturasEntrada record, and snapshots those values. After OK it sends one UPDATE per
' selected row, containing only the columns whose dialog values differ from the snapshot, and then
' calls Filtrar.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class dlgVencimientosFacturasProveedor
    Inherits System.Windows.Forms.Form

    Private Sub btnContabilizado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContabilizado.Click
        Contabilidad()
    End Sub

    Private Sub btnRemesar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemesar.Click
        Remesar()
    End Sub

    ''' <summary>
    ''' Needs at least one selected row, because SelectedRows(0) is read after the loop. Nothing is
    ''' written unless the dialog returns OK.
    ''' </summary>
    Private Sub CobrarVarios()
        Dim Importe As Double

        For Each fila As DataGridViewRow In dgVencimientos.SelectedRows
            Dim MiRow As DataRow = fila.DataBoundItem.Row
            ' A single row whose NRemesa resolves to anything other than the "No" fallback aborts
            ' the whole batch before the dialog opens.
            If ExtraeCampo(MiRow("NRemesa"), "No", "dd/MM/yy") <> "No" Then
                MsgBox("Los vencimientos no pueden estar devueltos", MsgBoxStyle.Information)
                Exit Sub
            Else
                ' Importe is the sum of all selected totals, so rows of 100 and 50 give a dialog
                ' amount of 150.
                Importe += CDec(ExtraeCampo(MiRow("Total"), 0, "dd/MM/yy"))
            End If
        Next

        ' The first selected row is the template for the type, dates, amounts and document shown
        ' in the dialog, even though every selected row is updated later.
        Dim row As DataRow = dgVencimientos.SelectedRows(0).DataBoundItem.Row
        Dim Cobrar As New dlgCobrarVencimientoFacturaRecibida
        Cobrar.Owner = Me

        ' Maps the Clase text to Formas_Cobro. Text matching none of these branches leaves Tipo at
        ' whatever value the dialog already holds.
        If ExtraeCampo(row("Clase"), "", "dd/MM/yy") = "Talón" Then
            Cobrar.Tipo = dlgCobrarVencimientoFacturaRecibida.Formas_Cobro.Talon
        ElseIf ExtraeCampo(row("Clase"), "", "dd/MM/yy") = "Pagaré" Then
            Cobrar.Tipo = dlgCobrarVencimientoFacturaRecibida.Formas_Cobro.Pagare
        ElseIf ExtraeCampo(row("Clase"), "", "dd/MM/yy") = "Remesa" Then
            Cobrar.Tipo = dlgCobrarVencimientoFacturaRecibida.Formas_Cobro.Remesa
        ElseIf ExtraeCampo(row("Clase"), "", "dd/MM/yy") = "Contado" Then
            Cobrar.Tipo = dlgCobrarVencimientoFacturaRecibida.Formas_Cobro.Contado
        ElseIf ExtraeCampo(row("Clase"), "", "dd/MM/yy") = "Transferencia" Then
            Cobrar.Tipo = dlgCobrarVencimientoFacturaRecibida.Formas_Cobro.Transferencia
        ElseIf ExtraeCampo(row("Clase"), "", "dd/MM/yy") = "Remesa Exportación" Then
            Cobrar.Tipo = dlgCobrarVencimientoFacturaRecibida.Formas_Cobro.Remesa_Exportación
        End If
        ' Snapshot taken before editing, so the UPDATE only writes Clase if the user changes the
        ' type.
        Dim tipoanterior As Integer = Cobrar.Tipo
        Dim FechaVtoAnterior As String = ExtraeCampo(row("FechaVencimiento"), "", "dd/MM/yy")
        Cobrar.FechaVto = FechaVtoAnterior
        Cobrar.ImporteVto = Importe

        Cobrar.CantidadCobrada = CDbl(ExtraeCampo(row("CantidadCobrada"), 0, "dd/MM/yy"))
        Dim FechaCobroAnterior As String = ExtraeCampo(row("FechaCobro"), "", "dd/MM/yy")
        Cobrar.FechaCobro = FechaCobroAnterior

        ' Every type except Contado (and any unmatched text) loads the first row's stored record,
        ' keyed by NFactura and numero.
        If Cobrar.Tipo = dlgCobrarVencimientoFacturaRecibida.Formas_Cobro.Talon Or Cobrar.Tipo = dlgCobrarVencimientoFacturaRecibida.Formas_Cobro.Pagare Or Cobrar.Tipo = dlgCobrarVencimientoFacturaRecibida.Formas_Cobro.Remesa Or Cobrar.Tipo = dlgCobrarVencimientoFacturaRecibida.Formas_Cobro.Transferencia Or Cobrar.Tipo = dlgCobrarVencimientoFacturaRecibida.Formas_Cobro.Remesa_Exportación Then
            Dim ds As New DataSet
            ConsultaSQL("SELECT * FROM VencimientosFacturasEntrada WHERE NFactura='" & CStr(ExtraeCampo(row("NFactura"), "", "dd/MM/yy")).Replace("'", "''") & "' AND numero='" & CStr(ExtraeCampo(row("NVencimiento"), 0, "dd/MM/yy")).Replace("'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Cobrar.Documento = ExtraeCampo(ds.Tables(0).Rows(0).Item("Documento"), "", "dd/MM/yy")
                Cobrar.NEntidad = ExtraeCampo(ds.Tables(0).Rows(0).Item("NEntidad"), "", "dd/MM/yy")
                ' FechaVto is replaced by the record's Fecha, falling back to today's date in
                ' dd/MM/yy.
                Cobrar.FechaVto = ExtraeCampo(ds.Tables(0).Rows(0).Item("Fecha"), Now.ToString("dd/MM/yy"), "dd/MM/yy")
                ' Reception dates are loaded only when the matching Recibido flag is set.
                ' Otherwise they keep the dialog's default.
                If ExtraeCampo(ds.Tables(0).Rows(0).Item("RecibidoTalon"), False, "dd/MM/yy") Then
                    Cobrar.FechaRecepcionTalon = ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaRecepcionTalon"), "", "dd/MM/yy")
                End If
                ' When no cheque due date is stored, the due date just loaded is used instead. The
                ' same fallback is applied to the pagaré date below.
                Cobrar.FechaVtoTalon = ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaVtoTalon"), Cobrar.FechaVto, "dd/MM/yy")

                If ExtraeCampo(ds.Tables(0).Rows(0).Item("RecibidoPagare"), False, "dd/MM/yy") Then
                    Cobrar.FechaRecepcionPagare = ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaRecepcionPagare"), "", "dd/MM/yy")
                End If
                Cobrar.FechaVtoPagare = ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaVtoPagare"), Cobrar.FechaVto, "dd/MM/yy")
                Cobrar.ckPagareAlaOrden.Checked = ExtraeCampo(ds.Tables(0).Rows(0).Item("PagareAlaORden"), True, "dd/MM/yy")
            End If
        Else
            Cobrar.Documento = ""
            Cobrar.NEntidad = ""
        End If
        ' These snapshots hold the values as seeded, not as edited, and every IIf in the UPDATE
        ' compares against them.
        Dim DocumentoAnterior As String = Cobrar.Documento
        Dim NEntidadAnterior As String = Cobrar.NEntidad
        Dim FechaVtoTalonAnterior As String = Cobrar.FechaVtoTalon
        Dim FechaRecepcionTalonAnterior As String = Cobrar.FechaRecepcionTalon
        Dim FechaVtoPagareAnterior As String = Cobrar.FechaVtoPagare
        Dim FechaRecepcionPagareAnterior As String = Cobrar.FechaRecepcionPagare
        Dim PagareALaOrdenAnterior As Boolean = Cobrar.ckPagareAlaOrden.Checked
        ' Partial collection is switched off. The UPDATE only ever sets CantidadCobrada to Total
        ' or 0.
        Cobrar.opCobroParcial.Enabled = False
        If Cobrar.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim sql_Fecha_Cobro As String
            ' Date literals are built once for all rows. An empty date becomes SQL NULL.
            If Cobrar.FechaCobro <> "" Then
                sql_Fecha_Cobro = "'" & Format(CDate(Cobrar.FechaCobro), "dd/MM/yy") & "'"
            Else
                sql_Fecha_Cobro = " NULL "
            End If

            Dim sql_Fecha_Pagare As String
            ' A pagaré reception date is written as a date only while the dialog's type combo
            ' reads Pagaré. Under any other type it is written as NULL, even if a date was
            ' entered.
            If Cobrar.cmbTipo.Text = "Pagaré" And Cobrar.FechaRecepcionPagare <> "" Then
                sql_Fecha_Pagare = "'" & Format(CDate(Cobrar.FechaRecepcionPagare), "dd/MM/yy") & "'"
            Else
                sql_Fecha_Pagare = " NULL "
            End If

            Dim sql_Fecha_Talon As String
            If Cobrar.cmbTipo.Text = "Talón" And Cobrar.FechaRecepcionTalon <> "" Then
                sql_Fecha_Talon = "'" & Format(CDate(Cobrar.FechaRecepcionTalon), "dd/MM/yy") & "'"
            Else
                sql_Fecha_Talon = " NULL "
            End If

            ' The same SET list goes to every selected row, because each clause depends on dialog
            ' changes and not on that row's own values. Clearing FechaCobro, for example, sets
            ' FechaCobro NULL, Cobrado '0' and CantidadCobrada 0 on all of them. The final
            ' NFactura=NFactura absorbs the trailing comma, so the statement stays valid when
            ' nothing changed.
            For Each fila As DataGridViewRow In dgVencimientos.SelectedRows
                Dim MiRow As DataRow = fila.DataBoundItem.Row
                EjecutaSQL("UPDATE VencimientosFacturasEntrada SET " & _
                    (IIf(FechaCobroAnterior <> Cobrar.FechaCobro, " FechaCobro=" & sql_Fecha_Cobro & ",", "")) & _
                    (IIf(FechaCobroAnterior <> Cobrar.FechaCobro, " Cobrado='" & (IIf(Cobrar.FechaCobro = "", 0, 1)) & "',", "")) & _
                    (IIf(FechaCobroAnterior <> Cobrar.FechaCobro, (IIf(Cobrar.FechaCobro = "", " CantidadCobrada=0,", " CantidadCobrada=Total,")), "")) & _
                    (IIf(NEntidadAnterior <> Cobrar.NEntidad, " NEntidad='" & Cobrar.NEntidad.Replace("'", "''") & "',", "")) & _
                    (IIf(FechaRecepcionPagareAnterior <> Cobrar.FechaRecepcionPagare, " RecibidoPagare='" & (IIf(Cobrar.FechaRecepcionPagare = "", "0", "1")) & "',", "")) & _
                    (IIf(FechaRecepcionPagareAnterior <> Cobrar.FechaRecepcionPagare, " FechaRecepcionPagare=" & sql_Fecha_Pagare & ",", "")) & _
                    (IIf(FechaVtoPagareAnterior <> Cobrar.FechaVtoPagare Or FechaRecepcionPagareAnterior <> Cobrar.FechaRecepcionPagare, " FechaVtoPagare='" & Cobrar.FechaVtoPagare.Replace("'", "''") & "',", "")) & _
                    (IIf(FechaRecepcionTalonAnterior <> Cobrar.FechaRecepcionTalon, " RecibidoTalon='" & (IIf(Cobrar.FechaRecepcionTalon = "", "0", "1")) & "',", "")) & _
                    (IIf(FechaRecepcionTalonAnterior <> Cobrar.FechaRecepcionTalon, " FechaRecepcionTalon=" & sql_Fecha_Talon & ",", "")) & _
                    (IIf(FechaVtoTalonAnterior <> Cobrar.FechaVtoTalon Or FechaRecepcionTalonAnterior <> Cobrar.FechaRecepcionTalon, " FechaVtoTalon='" & Cobrar.FechaVtoTalon.Replace("'", "''") & "',", "")) & _
                    (IIf(tipoanterior <> Cobrar.Tipo, " Clase='" & Cobrar.Tipo & "',", "")) & _
                    (IIf(DocumentoAnterior <> Cobrar.Documento, " Documento='" & Cobrar.Documento.Replace("'", "''") & "',", "")) & _
                    (IIf(PagareALaOrdenAnterior <> Cobrar.ckPagareAlaOrden.Checked, " PagareAlaOrden='" & (IIf(Cobrar.ckPagareAlaOrden.Checked, "1", "0")) & "',", "")) & _
                     " NFactura=NFactura" & _
                    " WHERE NFactura='" & CStr(ExtraeCampo(MiRow("NFactura"), "", "dd/MM/yy")).Replace("'", "''") & "' AND Numero='" & CStr(ExtraeCampo(MiRow("NVencimiento"), 0, "dd/MM/yy")).Replace("'", "''") & "'", True, Nothing, Nothing)
            Next
            ' Runs once, after every selected row has been updated, and only on the OK path.
            Filtrar()
        End If
    End Sub

End Class
