' Manages the invoice grid: column-header sorting, enabling action buttons by how many rows are
' selected, restarting a timer when filter controls change, and printing, PDF export or EDI
' generation for the selected invoices. Sorting writes an order expression into OrdenDatos from
' column Tag values and then calls RedibujaTabla. The filter handlers call InicializaTimer only
' while Archivado is False. Printing and PDF export both ask for layout, type and language through
' dlgTipoImpresionFact and then call clsFacturaSalida.Imprimir once per invoice, though printing
' can instead send the whole batch to an external print launcher.
Imports GestionComercial.ModuloComun
Imports System.IO

Partial Public Class frmFacturas
    Inherits System.Windows.Forms.Form


    Private Sub dgFacturas_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgFacturas.ColumnHeaderMouseClick
        ' The direction toggles on every click, whichever column is clicked: a non-empty
        ' OrdenDatos without "DESC " gives descending, and anything else gives ascending. For
        ' example, "Fecha, NFactura" followed by a click on column X gives "X DESC , NFactura",
        ' and the next click gives "X, NFactura". The invoice-number column's Tag is always
        ' appended as a tie-breaker.
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = dgFacturas.Columns(e.ColumnIndex).Tag & " DESC , " & dgFacturas.Columns(Me.cNFactura.Index).Tag
        Else
            OrdenDatos = dgFacturas.Columns(e.ColumnIndex).Tag & ", " & dgFacturas.Columns(Me.cNFactura.Index).Tag
        End If
        ' Redraws the grid after OrdenDatos changes so the new order is used.
        RedibujaTabla()
    End Sub

    Private Sub dgFacturas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgFacturas.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.btnVer.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' One selected row enables every action. Several rows leave only the batch actions (delete,
    ''' archive, unarchive, accounting) enabled. No selection disables them all.
    ''' </summary>
    Private Sub dgFacturas_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgFacturas.SelectionChanged
        If dgFacturas.SelectedRows.Count = 1 Then
            btnVer.Enabled = True
            btnModificarRepresentante.Enabled = True
            btnEliminar.Enabled = True
            btnArchivar.Enabled = True
            btnDesarchivar.Enabled = True
            btnContabilidad.Enabled = True
            btnCambioNFactura.Enabled = True
            btnCambioComisiones.Enabled = True
        ElseIf dgFacturas.SelectedRows.Count > 1 Then
            btnVer.Enabled = False
            btnModificarRepresentante.Enabled = False
            btnCambioNFactura.Enabled = False
            btnCambioComisiones.Enabled = False
            btnEliminar.Enabled = True
            btnArchivar.Enabled = True
            btnDesarchivar.Enabled = True
            btnContabilidad.Enabled = True
            btnContabilidad.Enabled = True
        Else
            btnModificarRepresentante.Enabled = False
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
            btnContabilidad.Enabled = False
            btnCambioNFactura.Enabled = False
            btnCambioComisiones.Enabled = False
        End If
    End Sub

    Private Sub chProforma_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chProforma.CheckedChanged
        ' Filter changes restart the timer only when Archivado is False.
        If Archivado = False Then
            InicializaTimer()
        End If
    End Sub

    Private Sub chTipoCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chTipoCliente.CheckedChanged
        If chTipoCliente.Checked = True Then
            Me.cbTipoCliente.Visible = True
        Else
            Me.cbTipoCliente.Visible = False
        End If
        If Archivado = False Then
            InicializaTimer()
        End If
    End Sub

    Private Sub cbTipoCliente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoCliente.SelectedIndexChanged
        If Archivado = False Then
            InicializaTimer()
        End If
    End Sub

    Private Sub ImprimirLasFacturasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirLasFacturasToolStripMenuItem.Click
        If dgFacturas.SelectedRows.Count > 0 Then
            Dim dlgTipoImpresion As New dlgTipoImpresionFact
            If dlgTipoImpresion.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim pdPrintDialog As New PrintDialog
                pdPrintDialog.PrinterSettings = New Printing.PrinterSettings
                If pdPrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The selected numbers go into a scratch table so the DataView can sort them
                    ' by NFactura. Without it, invoices would print in the grid's selection order.
                    Dim dataFacturas As New dsAplicacion.FacturasDataTable
                    For Each fila As DataGridViewRow In dgFacturas.SelectedRows
                        dataFacturas.AddFacturasRow(CStr(fila.Cells(cNFactura.Index).Value))
                    Next fila
                    Dim dvFacturas As New DataView(dataFacturas, "", "NFactura", DataViewRowState.CurrentRows)
                    'imprimir facturas
                    If clsDiseñosImpresion.ImpresionExterna(dlgTipoImpresion.NDiseño, clsDiseñosImpresion.TiposImpresiones.Factura) Then
                        Dim impExterna As New ImpresionExterna
                        ' The print dialog's printer name, copies, collation and page range are
                        ' passed to the external job.
                        impExterna.Parametros.AddParametrosRow(9, CInt(dlgTipoImpresion.NDiseño), True, False, pdPrintDialog.PrinterSettings.PrinterName, pdPrintDialog.PrinterSettings.Copies, pdPrintDialog.PrinterSettings.Collate, pdPrintDialog.PrinterSettings.FromPage, pdPrintDialog.PrinterSettings.ToPage)
                        For Each drv As DataRowView In dvFacturas
                            impExterna.Documentos.AddDocumentosRow(CStr(drv("NFactura")))
                        Next
                        clsDiseñosImpresion.LanzarImpresionExterna(impExterna)
                    Else
                        For Each drv As DataRowView In dvFacturas
                            ' An empty design number is sent as "0". Each invoice uses the printer
                            ' settings chosen in the dialog.
                            Call clsFacturaSalida.Imprimir(CStr(drv("NFactura")), dlgTipoImpresion.TipoImpresion, dlgTipoImpresion.IdiomaImpresion, CStr(IIf(dlgTipoImpresion.NDiseño = "", "0", dlgTipoImpresion.NDiseño)), False, False, pdPrintDialog.PrinterSettings, False, False, "")
                        Next drv
                    End If
                End If
                ' Both dialogs are disposed whatever the user chose, so their resources are freed
                ' on cancel too.
                pdPrintDialog.Dispose()
            End If
            dlgTipoImpresion.Dispose()
        Else
            MsgBox("Seleccione una o mas facturas a imprimir.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub ExportarComoPDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarComoPDFToolStripMenuItem.Click
        If dgFacturas.SelectedRows.Count > 0 Then
            ' The dialog's result is not checked. Only Directory.Exists decides whether export
            ' goes on, so a cancel still proceeds if an earlier selected path exists.
            buscarDirectorio.ShowDialog()
            Dim ruta As String
            If Directory.Exists(buscarDirectorio.SelectedPath) Then
                ruta = buscarDirectorio.SelectedPath
            Else
                MsgBox("Seleccione un directorio valido para la exportación.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim dlgTipoImpresion As New dlgTipoImpresionFact
            If dlgTipoImpresion.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Unlike printing, export follows the grid's selection order. It passes Nothing
                ' for printer settings and gives the folder as the output target.
                For Each fila As DataGridViewRow In dgFacturas.SelectedRows
                    Call clsFacturaSalida.Imprimir(CStr(fila.Cells(cNFactura.Index).Value), dlgTipoImpresion.TipoImpresion, dlgTipoImpresion.IdiomaImpresion, CStr(IIf(dlgTipoImpresion.NDiseño = "", "0", dlgTipoImpresion.NDiseño)), False, False, Nothing, False, True, ruta)
                Next fila
                MsgBox("Exportación realizada correctamente.", MsgBoxStyle.Information)
            End If
            dlgTipoImpresion.Dispose()
        End If
    End Sub

    Private Sub btnPedidosEDI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPedidosEDI.Click

        Dim datSQL As New DataTable
        'Miramos si tiene la configuracion EDI
        Call ConsultaSQL("Select * from ConfiguracionEDI", datSQL, -1)
        Dim rutaEDI As String = Nothing
        If datSQL.Rows.Count > 0 Then
            ' A missing configuration row leaves rutaEDI as Nothing. An empty field becomes "". In
            ' both cases Directory.Exists returns False and the warning is shown.
            rutaEDI = CStr(ExtraeCampo(datSQL.Rows(0).Item("RutaFacturasSalida"), "", "dd/MM/yy"))
        End If
        If Not Directory.Exists(rutaEDI) Then
            MsgBox("Debe indicar la ruta para la exportación de facturas.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        For Each oFila As DataGridViewRow In dgFacturas.SelectedRows
            ' Rows are read by the column's Name rather than its Index. The EDI folder is not
            ' passed here; it is only checked above and opened below.
            clsFacturaSalida.GenerarFacturaEDI(CStr(oFila.Cells(cNFactura.Name).Value))
        Next
        If MsgBox("Facturas generadas correctamente. ¿Desea abrir la carpeta de facturas EDI?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Starting a process with a folder path opens that folder in the system shell.
            System.Diagnostics.Process.Start(rutaEDI)
        End If
    End Sub
End Class
