' Sets or clears one yes/no column of the Articulos table for every row selected in dgArticulos,
' with one menu handler per direction for AExtinguir, IncluirEnIntrastat, ControlLotes,
' ExportarAWEB and EnRebajas. Each handler runs the same sequence: require a selection, ask for
' confirmation, size pbProgreso to the selection, walk the selected rows through their bound
' DataRowView, issue an UPDATE through EjecutaSQL only for rows not already in the target state,
' then call ActualizarTabla once and hide the bar. pbProgreso and dgArticulos are shared form
' state used by all of them. Clearing ControlLotes is the only case with a second step, a stock
' adjustment per cleared article.
Imports System.Data.SqlClient
Partial Public Class frmGestionArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets AExtinguir to '1' on the selected articles. If the user answers No, nothing is written
    ''' and no message is shown; the final message appears whenever the loop ran, even if every row
    ''' was skipped.
    ''' </summary>
    Private Sub miMarcarAExtinguir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miMarcarAExtinguir.Click
        Dim j As Integer

        ' SelectedRows counts only whole-row selections, so cells selected without their row fall
        ' through to the warning in the Else branch.
        If dgArticulos.SelectedRows.Count > 0 Then

            If MsgBox("¿Está seguro marcar a extinguir los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                pbProgreso.Value = 0
                ' The bar counts every selected row, skipped or updated, so it ends exactly at
                ' Maximum: with 5 rows selected and 2 already marked, 3 UPDATEs run but the bar
                ' still goes 0 to 5.
                pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                pbProgreso.Visible = True
                ' The loop runs on the UI thread, so DoEvents is what lets the shown bar repaint
                ' before and during the updates.
                Application.DoEvents()

                For Each r As DataGridViewRow In dgArticulos.SelectedRows
                    ' The grid must be bound to a DataView or DataTable for DataBoundItem to be a
                    ' DataRowView; the flag and NArticulo are read from that bound row, not from
                    ' the grid cells.
                    Dim CurrentRow As DataRowView = CType(r.DataBoundItem, DataRowView)
                    ' The flag is read from the in-memory row loaded by the last refresh, not from
                    ' the database. ExtraeCampo's result goes through CBool, and the UPDATE runs
                    ' only when that gives False, so already-marked articles are not rewritten and
                    ' keep their FechaModificacion.
                    If Not CBool(ExtraeCampo(CurrentRow("AExtinguir"), False, "dd/MM/yy")) Then
                        ' Each UPDATE stamps FechaModificacion with its own call to Now, so
                        ' articles in one batch can get slightly different times. The row is
                        ' matched by NArticulo placed between quotes in the SQL text.
                        j = EjecutaSQL("UPDATE Articulos SET AExtinguir='1', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & CStr(CurrentRow("NArticulo")) & "'", True, Nothing, Nothing)
                    End If
                    ' Incremented outside the If so skipped rows also advance the bar.
                    pbProgreso.Value = pbProgreso.Value + 1
                    Application.DoEvents()
                Next
                ' Called once after the loop, so the grid shows none of the new values until every
                ' selected row has been processed.
                Me.ActualizarTabla()
                ' Reset to 0 before hiding so the next run starts from an empty bar.
                pbProgreso.Value = 0
                pbProgreso.Visible = False
                MsgBox("Operación Realizada", MsgBoxStyle.Information)
            End If

        Else
            MsgBox("Seleccione uno o mas artículos para marcarlos a extinguir", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the marking handler: writes AExtinguir='0', only for rows whose current value
    ''' converts to True.
    ''' </summary>
    Private Sub miDesmarcarAExtinguir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDesmarcarAExtinguir.Click
        Dim j As Integer

        If dgArticulos.SelectedRows.Count > 0 Then

            If MsgBox("¿Está seguro de desmarcar a extinguir los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                pbProgreso.Value = 0
                pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                pbProgreso.Visible = True
                Application.DoEvents()

                For Each r As DataGridViewRow In dgArticulos.SelectedRows
                    Dim CurrentRow As DataRowView = CType(r.DataBoundItem, DataRowView)
                    ' The test is inverted compared with marking, so articles that are already
                    ' unmarked are left untouched.
                    If CBool(ExtraeCampo(CurrentRow("AExtinguir"), False, "dd/MM/yy")) Then
                        j = EjecutaSQL("UPDATE Articulos SET AExtinguir='0', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & CStr(CurrentRow("NArticulo")) & "'", True, Nothing, Nothing)
                    End If
                    pbProgreso.Value = pbProgreso.Value + 1
                    Application.DoEvents()
                Next

                Me.ActualizarTabla()
                pbProgreso.Value = 0
                pbProgreso.Visible = False
                MsgBox("Operación Realizada", MsgBoxStyle.Information)
            End If

        Else
            MsgBox("Seleccione uno o mas artículos para desmarcarlos a extinguir", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Sets IncluirEnIntrastat to '1' on the selected articles, using the same confirm, progress
    ''' and refresh sequence.
    ''' </summary>
    Private Sub miIncluirIntrastat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miIncluirIntrastat.Click
        Dim j As Integer

        If dgArticulos.SelectedRows.Count > 0 Then

            If MsgBox("¿Está seguro de incluir en intrastat los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                pbProgreso.Value = 0
                pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                pbProgreso.Visible = True
                Application.DoEvents()

                For Each r As DataGridViewRow In dgArticulos.SelectedRows
                    Dim CurrentRow As DataRowView = CType(r.DataBoundItem, DataRowView)
                    ' Rows whose IncluirEnIntrastat already converts to True are skipped.
                    If Not CBool(ExtraeCampo(CurrentRow("IncluirEnIntrastat"), False, "dd/MM/yy")) Then
                        j = EjecutaSQL("UPDATE Articulos SET IncluirEnIntrastat='1', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & CStr(CurrentRow("NArticulo")) & "'", True, Nothing, Nothing)
                    End If
                    pbProgreso.Value = pbProgreso.Value + 1
                    Application.DoEvents()
                Next

                Me.ActualizarTabla()
                pbProgreso.Value = 0
                pbProgreso.Visible = False
                MsgBox("Operación Realizada", MsgBoxStyle.Information)
            End If

        Else
            MsgBox("Seleccione uno o mas artículos para incluirlos en intrastat", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Clears IncluirEnIntrastat ('0') on the selected articles that currently have it set.
    ''' </summary>
    Private Sub miNoIncluirIntrastat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miNoIncluirIntrastat.Click
        Dim j As Integer

        If dgArticulos.SelectedRows.Count > 0 Then

            If MsgBox("¿Está seguro de no incluir en intrastat los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                pbProgreso.Value = 0
                pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                pbProgreso.Visible = True
                Application.DoEvents()

                For Each r As DataGridViewRow In dgArticulos.SelectedRows
                    Dim CurrentRow As DataRowView = CType(r.DataBoundItem, DataRowView)
                    ' Only rows whose flag converts to True reach the UPDATE.
                    If CBool(ExtraeCampo(CurrentRow("IncluirEnIntrastat"), False, "dd/MM/yy")) Then
                        j = EjecutaSQL("UPDATE Articulos SET IncluirEnIntrastat='0', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & CStr(CurrentRow("NArticulo")) & "'", True, Nothing, Nothing)
                    End If
                    pbProgreso.Value = pbProgreso.Value + 1
                    Application.DoEvents()
                Next

                Me.ActualizarTabla()
                pbProgreso.Value = 0
                pbProgreso.Visible = False
                MsgBox("Operación Realizada", MsgBoxStyle.Information)
            End If

        Else
            MsgBox("Seleccione uno o mas artículos para no incluirlos en intrastat", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Turns on ControlLotes for the selected articles. Unlike the deactivation handler, it makes
    ''' no stock call.
    ''' </summary>
    Private Sub miActivarControlLotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miActivarControlLotes.Click
        Dim j As Integer

        If dgArticulos.SelectedRows.Count > 0 Then

            If MsgBox("¿Está seguro de activar el control de lotes en los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                pbProgreso.Value = 0
                pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                pbProgreso.Visible = True
                Application.DoEvents()

                For Each r As DataGridViewRow In dgArticulos.SelectedRows
                    Dim CurrentRow As DataRowView = CType(r.DataBoundItem, DataRowView)
                    ' Articles that already have lot control are skipped.
                    If Not CBool(ExtraeCampo(CurrentRow("ControlLotes"), False, "dd/MM/yy")) Then
                        j = EjecutaSQL("UPDATE Articulos SET ControlLotes='1', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & CStr(CurrentRow("NArticulo")) & "'", True, Nothing, Nothing)
                    End If
                    pbProgreso.Value = pbProgreso.Value + 1
                    Application.DoEvents()
                Next

                Me.ActualizarTabla()
                pbProgreso.Value = 0
                pbProgreso.Visible = False
                MsgBox("Operación Realizada", MsgBoxStyle.Information)
            End If

        Else
            MsgBox("Seleccione uno o mas artículos para activar el control de lotes", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Turns off ControlLotes and, for each article actually changed, calls a stock adjustment in
    ''' clsDatosArticulo.
    ''' </summary>
    Private Sub miDesactivarControlLotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDesactivarControlLotes.Click
        Dim j As Integer

        If dgArticulos.SelectedRows.Count > 0 Then

            If MsgBox("¿Está seguro de desactivar el control de lotes en los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                pbProgreso.Value = 0
                pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                pbProgreso.Visible = True
                Application.DoEvents()

                For Each r As DataGridViewRow In dgArticulos.SelectedRows
                    Dim CurrentRow As DataRowView = CType(r.DataBoundItem, DataRowView)
                    ' Only articles with lot control enabled enter this block, so the stock
                    ' adjustment below never runs for articles that already lacked it.
                    If CBool(ExtraeCampo(CurrentRow("ControlLotes"), False, "dd/MM/yy")) Then
                        j = EjecutaSQL("UPDATE Articulos SET ControlLotes='0', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & CStr(CurrentRow("NArticulo")) & "'", True, Nothing, Nothing)
                        ' Runs right after that article's UPDATE, one article at a time. It needs
                        ' NArticulo as an Integer, so CInt must succeed on the key that the UPDATE
                        ' used as quoted text.
                        clsDatosArticulo.AjusteStockDesactivacionControlLotes(CInt(CurrentRow("NArticulo")))
                    End If
                    pbProgreso.Value = pbProgreso.Value + 1
                    Application.DoEvents()
                Next

                Me.ActualizarTabla()
                pbProgreso.Value = 0
                pbProgreso.Visible = False
                MsgBox("Operación Realizada", MsgBoxStyle.Information)
            End If

        Else
            MsgBox("Seleccione uno o mas artículos para desactivar el control de lotes", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Sets ExportarAWEB to '1' on the selected articles.
    ''' </summary>
    Private Sub miExportarWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miExportarWeb.Click
        Dim j As Integer

        If dgArticulos.SelectedRows.Count > 0 Then

            If MsgBox("¿Está seguro de incluir en exportacion web a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                pbProgreso.Value = 0
                pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                pbProgreso.Visible = True
                Application.DoEvents()

                For Each r As DataGridViewRow In dgArticulos.SelectedRows
                    Dim CurrentRow As DataRowView = CType(r.DataBoundItem, DataRowView)
                    ' Articles already set for export are skipped.
                    If Not CBool(ExtraeCampo(CurrentRow("ExportarAWEB"), False, "dd/MM/yy")) Then
                        j = EjecutaSQL("UPDATE Articulos SET ExportarAWEB='1', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & CStr(CurrentRow("NArticulo")) & "'", True, Nothing, Nothing)
                    End If
                    pbProgreso.Value = pbProgreso.Value + 1
                    Application.DoEvents()
                Next

                Me.ActualizarTabla()
                pbProgreso.Value = 0
                pbProgreso.Visible = False
                MsgBox("Operación Realizada", MsgBoxStyle.Information)
            End If

        Else
            MsgBox("Seleccione uno o mas artículos para incluir en exportacion web", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Clears ExportarAWEB ('0') on the selected articles that currently have it set.
    ''' </summary>
    Private Sub miNoExportarWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miNoExportarWeb.Click
        Dim j As Integer

        If dgArticulos.SelectedRows.Count > 0 Then

            If MsgBox("¿Está seguro de no incluir en exportacion web a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                pbProgreso.Value = 0
                pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                pbProgreso.Visible = True
                Application.DoEvents()

                For Each r As DataGridViewRow In dgArticulos.SelectedRows
                    Dim CurrentRow As DataRowView = CType(r.DataBoundItem, DataRowView)
                    ' Only rows whose ExportarAWEB converts to True are written.
                    If CBool(ExtraeCampo(CurrentRow("ExportarAWEB"), False, "dd/MM/yy")) Then
                        j = EjecutaSQL("UPDATE Articulos SET ExportarAWEB='0', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & CStr(CurrentRow("NArticulo")) & "'", True, Nothing, Nothing)
                    End If
                    pbProgreso.Value = pbProgreso.Value + 1
                    Application.DoEvents()
                Next

                Me.ActualizarTabla()
                pbProgreso.Value = 0
                pbProgreso.Visible = False
                MsgBox("Operación Realizada", MsgBoxStyle.Information)
            End If

        Else
            MsgBox("Seleccione uno o mas artículos para no incluir en exportacion web", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Sets EnRebajas to '1' on the selected articles.
    ''' </summary>
    Private Sub miActivarRebajas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miActivarRebajas.Click
        Dim j As Integer

        If dgArticulos.SelectedRows.Count > 0 Then

            If MsgBox("¿Está seguro de activar rebajas a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                pbProgreso.Value = 0
                pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                pbProgreso.Visible = True
                Application.DoEvents()

                For Each r As DataGridViewRow In dgArticulos.SelectedRows
                    Dim CurrentRow As DataRowView = CType(r.DataBoundItem, DataRowView)
                    ' Articles already in rebajas are skipped, so their FechaModificacion stays as
                    ' it was.
                    If Not CBool(ExtraeCampo(CurrentRow("EnRebajas"), False, "dd/MM/yy")) Then
                        j = EjecutaSQL("UPDATE Articulos SET EnRebajas='1', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & CStr(CurrentRow("NArticulo")) & "'", True, Nothing, Nothing)
                    End If
                    pbProgreso.Value = pbProgreso.Value + 1
                    Application.DoEvents()
                Next

                Me.ActualizarTabla()
                pbProgreso.Value = 0
                pbProgreso.Visible = False
                MsgBox("Operación Realizada", MsgBoxStyle.Information)
            End If

        Else
            MsgBox("Seleccione uno o mas artículos para activar rebajas", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Clears EnRebajas ('0') on the selected articles that currently have it set.
    ''' </summary>
    Private Sub miDesactivarRebajas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDesactivarRebajas.Click
        Dim j As Integer

        If dgArticulos.SelectedRows.Count > 0 Then

            If MsgBox("¿Está seguro de desactivar rebajas a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                pbProgreso.Value = 0
                pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                pbProgreso.Visible = True
                Application.DoEvents()

                For Each r As DataGridViewRow In dgArticulos.SelectedRows
                    Dim CurrentRow As DataRowView = CType(r.DataBoundItem, DataRowView)
                    ' The inverted test means the UPDATE runs only where EnRebajas converts to
                    ' True.
                    If CBool(ExtraeCampo(CurrentRow("EnRebajas"), False, "dd/MM/yy")) Then
                        j = EjecutaSQL("UPDATE Articulos SET EnRebajas='0', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & CStr(CurrentRow("NArticulo")) & "'", True, Nothing, Nothing)
                    End If
                    pbProgreso.Value = pbProgreso.Value + 1
                    Application.DoEvents()
                Next

                Me.ActualizarTabla()
                pbProgreso.Value = 0
                pbProgreso.Visible = False
                MsgBox("Operación Realizada", MsgBoxStyle.Information)
            End If

        Else
            ' Shown only when no whole rows are selected; no confirmation or progress bar appears.
            MsgBox("Seleccione uno o mas artículos para desactivar rebajas", MsgBoxStyle.Exclamation)
        End If
    End Sub

End Class
