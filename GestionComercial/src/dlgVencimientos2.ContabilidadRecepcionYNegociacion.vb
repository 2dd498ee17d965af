' Toggles accounting flags on the due-date rows selected in the grid and wires several grid
' events. ContabilidadRecepcion and ContabilidadNegociacion each read the current flag from the
' first selected row and ask for confirmation. They then write the opposite value to every
' selected row in VencimientosFacturas and call Filtrar once at the end. Double-clicking a data
' row hands off to btnCobrado, a selection change to CalcularSeleccionados, and a sort to
' ColorearTabla.
Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    Private Sub ContabilidadRecepcion()
        ' With nothing selected there is nothing to toggle; this check also protects the
        ' SelectedRows(0) access below.
        If Me.dgVencimientos.SelectedRows.Count <= 0 Then
            Exit Sub
        End If
        Dim CambiarA As Boolean
        Dim reg As DataRow = dgVencimientos.SelectedRows(0).DataBoundItem.Row

        ' The direction comes only from the first selected row. If its ContabilizadoAdelanto value
        ' compares equal to "No", every selected row is set to '1', otherwise every row to '0'. A
        ' mixed selection ends up all one value, e.g. first row "No" and second already marked
        ' means both become '1'.
        If ExtraeCampo(reg.Item("ContabilizadoAdelanto"), "No", "dd/MM/yy") = "No" Then
            CambiarA = True
            If MsgBox("¿Confirma marcar la recepción de vencimientos como contabilizados?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                Exit Sub
            End If
        Else
            CambiarA = False

            If MsgBox("¿Confirma marcar la recepción de vencimientos como no contabilizados?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' Each selected row gets its own UPDATE keyed by invoice number and due-date number.
        ' Single quotes inside NFactura are doubled so the SQL literal is not cut short.
        For Each fila As DataGridViewRow In dgVencimientos.SelectedRows
            reg = fila.DataBoundItem.Row
            If CambiarA Then
                EjecutaSQL("UPDATE VencimientosFacturas SET ContabilizadoAdelanto='1' WHERE NFactura='" & Replace(CStr(ExtraeCampo(reg.Item("NFactura"), "", "dd/MM/yy")), "'", "''") & "' AND Numero='" & CStr(ExtraeCampo(reg.Item("NVencimiento"), 0, "dd/MM/yy")) & "'", True, Nothing, Nothing)
            Else
                EjecutaSQL("UPDATE VencimientosFacturas SET ContabilizadoAdelanto='0' where NFactura='" & Replace(CStr(ExtraeCampo(reg.Item("NFactura"), "", "dd/MM/yy")), "'", "''") & "' AND Numero='" & CStr(ExtraeCampo(reg.Item("NVencimiento"), 0, "dd/MM/yy")) & "'", True, Nothing, Nothing)
            End If
        Next
        ' Called once after the loop, not per row, so it sees all the updates.
        Filtrar()
    End Sub

    Private Sub ContabilidadNegociacion()
        If Me.dgVencimientos.SelectedRows.Count <= 0 Then
            Exit Sub
        End If
        Dim CambiarA As Boolean
        Dim reg As DataRow = dgVencimientos.SelectedRows(0).DataBoundItem.Row

        ' Same first-row rule as the reception toggle, applied to ContabilizadaNegociacion.
        If ExtraeCampo(reg.Item("ContabilizadaNegociacion"), "No", "dd/MM/yy") = "No" Then
            CambiarA = True
            If MsgBox("¿Confirma marcar la negociación de vencimientos como contabilizados?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                Exit Sub
            End If
        Else
            CambiarA = False

            If MsgBox("¿Confirma marcar la negociación de vencimientos como no contabilizados?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        For Each fila As DataGridViewRow In dgVencimientos.SelectedRows
            reg = fila.DataBoundItem.Row
            If CambiarA Then
                ' Uses the same per-row key and quote doubling as the reception updates, but
                ' writes the negotiation column.
                EjecutaSQL("UPDATE VencimientosFacturas SET ContabilizadaNegociacion='1' WHERE NFactura='" & Replace(CStr(ExtraeCampo(reg.Item("NFactura"), "", "dd/MM/yy")), "'", "''") & "' AND Numero='" & CStr(ExtraeCampo(reg.Item("NVencimiento"), 0, "dd/MM/yy")) & "'", True, Nothing, Nothing)
            Else
                EjecutaSQL("UPDATE VencimientosFacturas SET ContabilizadaNegociacion='0' where NFactura='" & Replace(CStr(ExtraeCampo(reg.Item("NFactura"), "", "dd/MM/yy")), "'", "''") & "' AND Numero='" & CStr(ExtraeCampo(reg.Item("NVencimiento"), 0, "dd/MM/yy")) & "'", True, Nothing, Nothing)
            End If
        Next
        Filtrar()
    End Sub

    Private Sub ContabilizadDescontabilizarNegociaciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContabilizadDescontabilizarNegociaciónToolStripMenuItem.Click
        ContabilidadNegociacion()
    End Sub

    Private Sub dgVencimientos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellContentClick

    End Sub

    Private Sub dgVencimientos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellDoubleClick
        ' A header cell gives RowIndex -1, so only double-clicks on data rows trigger btnCobrado.
        If e.RowIndex >= 0 Then btnCobrado.PerformClick()
    End Sub

    Private Sub dgVencimientos_ColumnSortModeChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dgVencimientos.ColumnSortModeChanged
    End Sub

    Private Sub dgVencimientos_SelectionChanged(sender As Object, e As EventArgs) Handles dgVencimientos.SelectionChanged
        ' Runs on every selection change, including ones made in code.
        CalcularSeleccionados()
    End Sub

    Private Sub dgVencimientos_Sorted(sender As Object, e As EventArgs) Handles dgVencimientos.Sorted
        ' Colouring is reapplied after a sort because the rows have moved.
        ColorearTabla()
    End Sub
End Class
