' Runs the toolbar buttons, menu items and grid events of the order-control form. Handlers switch
' between the archived and active views, print or export the selected orders, and open the
' preparation, price-update, label, PDA and EDI dialogs. Most handlers read order numbers from
' Tabla's selected rows through the cNPedido column and pass them to static clsPedidoSalida
' methods or to a dialog, then call GeneraTabla to reload the grid. Archivado, OrdenDatos and
' Filtro are form-level fields that these handlers set. Tabla_SelectionChanged keeps the
' row-dependent buttons in step with the selection.
Imports System.Windows.Forms

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports GestionComercial.cDocumento
Imports GestionComercial.clsConstantes


Imports GestionComercial.clsAlbaranSalida

Partial Public Class frmControlPedidos
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Any change to the state filter reloads the grid at once, with no separate search step.
    ''' </summary>
    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Switches to the active-order view. It clears the grid and disables the row-dependent buttons
    ''' until a new selection enables them. It shows only the toggle button that leads to the other
    ''' view, then reloads with Archivado set to False.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False
        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        Me.Text = "Pedidos"
        btnNuevo.Enabled = True
        Tabla.Rows.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        cbEstado.Enabled = True
        Me.btnArchivado.Visible = True
        Me.btnNoArchivado.Visible = False
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Switches to the archived view. Creating new orders and filtering by state are disabled here.
    ''' Unlike VerNoArchivados, it ends without calling GeneraTabla, so the grid stays cleared until
    ''' a later reload such as a column-header click.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        Me.Text = "Pedidos Archivados"
        btnNuevo.Enabled = False
        Tabla.Rows.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = True
        cbEstado.Enabled = False
        Me.btnArchivado.Visible = False
        Me.btnNoArchivado.Visible = True
    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub

    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub

    ''' <summary>
    ''' The name is copied only when the dialog returns a non-empty code, so closing the search
    ''' without choosing leaves the current text unchanged.
    ''' </summary>
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Representantes
        f.ShowDialog()

        If f.Codigo <> "" Then
            txtRepresentante.Text = f.Nombre
        End If
    End Sub

    Private Sub txtRepresentante_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRepresentante.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ImprimirLista()
    End Sub

    ''' <summary>
    ''' Builds a filter summary from every active search field, copies all grid rows into a
    ''' DataSetImp, and shows the ListaPedidosSalida report in a preview dialog. All rows are
    ''' copied, not only the selected ones, so the printout matches the current filtered grid.
    ''' </summary>
    Private Sub ImprimirLista()
        Dim f As New dlgImprimir
        Dim rpt As ListaPedidosSalida
        Dim oDS As New DataSetImp
        Dim NPedido As String, Cliente As String, EstadoClientes As String, Estado As String, FechaCreacion As String, _
            FechaFinalizacion As String, Operario As String, NPedidoCliente As String, Representante As String
        Dim fila As DataGridViewRow

        ' Each block adds "label + value + line break" when its filter is in use, and an empty
        ' string otherwise. For example, a code of 123 adds "Pedido Nº 123" on its own line.
        If txtCodigo.Text <> "" Then
            NPedido = "Pedido Nº " & txtCodigo.Text & vbCrLf
        Else
            NPedido = ""
        End If

        If txtCliente.Text <> "" Then
            Cliente = "Pedidos del cliente: " & txtCliente.Text & vbCrLf
        Else
            Cliente = ""
        End If

        If txtNPedidoCliente.Text <> "" Then
            NPedidoCliente = "Nº Pedido Cliente: " & txtNPedidoCliente.Text & vbCrLf
        Else
            NPedidoCliente = ""
        End If

        If Archivado Then
            EstadoClientes = "Pedidos Archivados" & vbCrLf
        Else
            EstadoClientes = ""
        End If

        ' Index 0 counts as "no state filter", so only the later entries of cbEstado add a line.
        If cbEstado.SelectedIndex > 0 Then
            Estado = "Pedidos en estado " & cbEstado.Text & vbCrLf
        Else
            Estado = ""
        End If

        ' The date ranges are printed as dd/MM/yyyy whatever the system's regional format is.
        If chFechaCreacion.Checked Then
            FechaCreacion = "Pedidos realizados entre " & Format(dtFechaCIni.Value, "dd/MM/yyyy") & " y " & Format(dtFechaCFin.Value, "dd/MM/yyyy") & vbCrLf
        Else
            FechaCreacion = ""
        End If

        If chFechaFinalizacion.Checked Then
            FechaFinalizacion = "Pedidos finalizados entre " & Format(dtFechaFIni.Value, "dd/MM/yyyy") & " y " & Format(dtFechaFFin.Value, "dd/MM/yyyy") & vbCrLf
        Else
            FechaFinalizacion = ""
        End If

        If txtOperario.Text <> "" Then
            Operario = "Operario: " & txtOperario.Text & vbCrLf
        Else
            Operario = ""
        End If

        If txtRepresentante.Text <> "" Then
            Representante = "Representante: " & txtRepresentante.Text & vbCrLf
        Else
            Representante = ""
        End If


        ' The concatenation order fixes the order of the header lines. With both a representative
        ' and a client set, the Representante line comes first and the client line follows. Filtro
        ' is overwritten on every print.
        Filtro = Representante & EstadoClientes & NPedido & NPedidoCliente & Cliente & Estado & FechaCreacion & FechaFinalizacion & Operario

        ' One condition row carries the title, the filter text and the two totals exactly as their
        ' labels currently display them.
        oDS.CondicionesListado.AddCondicionesListadoRow("LISTADO DE PEDIDOS", Filtro, Me.lbTotalImporte.Text, Me.lbTotalImportePendiente.Text, "")
        For Each fila In Tabla.Rows
            ' Cells are looked up by column Name, so reordering grid columns does not change the
            ' mapping. The trailing "", "", "", False, 0 fill the remaining Listado columns that
            ' this list has no data for.
            oDS.Listado.AddListadoRow(fila.Cells(cNPedido.Name).Value, fila.Cells(cNPedidoCliente.Name).Value, fila.Cells(cFecha.Name).Value, fila.Cells(cFechaEntrega.Name).Value, fila.Cells(cCliente.Name).Value, fila.Cells(cEstado.Name).Value, fila.Cells(cOperario.Name).Value, fila.Cells(cRepresentante.Name).Value, fila.Cells(cImporteTotal.Name).Value, fila.Cells(cImportePendiente.Name).Value, fila.Cells(cDisponible.Name).Value, "", "", "", False, 0)
        Next fila

        f.Owner = Me
        rpt = New ListaPedidosSalida
        ' The report is bound to the dataset before it is handed to the viewer. Once the modal
        ' dialog closes, the report is closed and disposed, so each print builds a fresh report
        ' object.
        rpt.SetDataSource(oDS)
        f.Impresora.ReportSource = rpt
        f.Impresora.Refresh()
        f.ShowDialog()
        rpt.Close()
        rpt.Dispose()

    End Sub

    Private Sub btnImprimir2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir2.Click
    End Sub

    ''' <summary>
    ''' Collects the selected order numbers and sends them to one of two cross-table printouts.
    ''' Resumen chooses between ImprimirTablaCruzadaR and ImprimirTablaCruzada. Both calls receive
    ''' the PDF export type and an empty output path.
    ''' </summary>
    Private Sub ImprimirTablaCruzadaPedidos(ByVal pedido As Boolean, ByVal Resumen As Boolean, ByVal SinValorar As Boolean)
        Dim fila As DataGridViewRow
        Dim prnDialog As New PrintDialog
        Dim ListaPedidos As New ArrayList

        prnDialog.PrinterSettings = New System.Drawing.Printing.PrinterSettings

        For Each fila In Me.Tabla.SelectedRows
            ListaPedidos.Add(fila.Cells(cNPedido.Name).Value)
        Next fila

        If Resumen Then
            clsPedidoSalida.ImprimirTablaCruzadaR(ListaPedidos, pedido, True, False, Nothing, False, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, Resumen, SinValorar, "")
        Else
            clsPedidoSalida.ImprimirTablaCruzada(ListaPedidos, pedido, True, False, Nothing, False, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, Resumen, SinValorar, "")
        End If


    End Sub

    ''' <summary>
    ''' Prints each selected order separately, using the printer the user confirms. Cancelling the
    ''' printer dialog prints nothing.
    ''' </summary>
    Private Sub Imprimir(ByVal español As Boolean, ByVal NDiseño As String, ByVal Valorado As Boolean, ByVal PendienteServir As Boolean)
        Dim prnDialog As New PrintDialog, fila As DataGridViewRow
        prnDialog.PrinterSettings = New System.Drawing.Printing.PrinterSettings

        If prnDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

            For Each fila In Me.Tabla.SelectedRows()
                clsPedidoSalida.Imprimir(fila.Cells(cNPedido.Name).Value, True, Valorado, NDiseño, False, False, prnDialog.PrinterSettings(), False, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, PendienteServir, "")
            Next fila
        End If

    End Sub

    ''' <summary>
    ''' Requires at least one selected row and an OK from dlgSeleccionPreparacion. It then copies
    ''' each selected row's number, date and client number into a Pedidos2 table and opens the
    ''' preparation form with those orders.
    ''' </summary>
    Private Sub btnPrepararPedidos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrepararPedidos.Click
        Dim f As dlgSeleccionPreparacion
        Dim dtPedidos As New dsAplicacion.Pedidos2DataTable, dtPedidos2 As New DataTable
        Dim dv As DataView, fila As DataGridViewRow
        Dim fp As frmDetallePreparacionPedidos, fp2 As frmDetallePreparacionPedidos

        If Tabla.SelectedRows.Count <= 0 Then
            MsgBox("No se ha seleccionado ningún pedido a preparar.", MsgBoxStyle.Information)
            Exit Sub
        End If

        f = New dlgSeleccionPreparacion
        f.Owner = Me
        f.ShowDialog()
        If Not f.OK Then
            Exit Sub
        End If

        For Each fila In Tabla.SelectedRows
            dtPedidos.AddPedidos2Row(fila.Cells(cNPedido.Name).Value, fila.Cells(cFecha.Name).Value, fila.Cells(cNCliente.Name).Value)
        Next fila

        ' Sorting by Fecha and then NPedido, then copying with ToTable, gives the preparation form
        ' the orders oldest first, whatever order they were selected in. For example, P20 and P15
        ' on Jan 5 and P30 on Jan 2 become P30, P15, P20.
        dv = New DataView(dtPedidos, "", "Fecha, NPedido", DataViewRowState.CurrentRows)
        dtPedidos2 = dv.ToTable


        ' A new preparation is opened with an empty NPreparacionCargar. Otherwise the number
        ' chosen in the dialog is loaded and also used in the tab title.
        If f.NuevaPreparacion Then
            If dtPedidos2.Rows.Count > 0 Then
                fp = New frmDetallePreparacionPedidos()
                fp.NPreparacionCargar = ""
                fp.dtPedidos = dtPedidos2
                Principal.AbrirForm(fp, "Nueva Preparación de Pedidos")
            End If

        Else

            If dtPedidos2.Rows.Count > 0 Then
                fp2 = New frmDetallePreparacionPedidos()
                fp2.NPreparacionCargar = f.NPreparacion
                fp2.dtPedidos = dtPedidos2
                Principal.AbrirForm(fp2, "Preparación " & f.NPreparacion)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Left-clicks rebuild OrdenDatos from the clicked column's Tag, with the NPedido column's Tag
    ''' added as a tie-breaker. If the current order is non-empty and contains no "DESC ", the new
    ''' order is descending; otherwise it is ascending. The toggle therefore depends on the previous
    ''' order, not on which column was clicked. For example, "Fecha, NPedido" followed by a click on
    ''' Cliente gives "Cliente DESC , NPedido", and a following click on Fecha returns "Fecha,
    ''' NPedido". Right-clicks are ignored.
    ''' </summary>
    Private Sub Tabla_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Tabla.ColumnHeaderMouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
                OrdenDatos = Tabla.Columns(e.ColumnIndex).Tag & " DESC , " & Tabla.Columns(cNPedido.Name).Tag
            Else
                OrdenDatos = Tabla.Columns(e.ColumnIndex).Tag & ", " & Tabla.Columns(cNPedido.Name).Tag
            End If
            GeneraTabla()

        End If
    End Sub


    ''' <summary>
    ''' Double-clicking a row opens it the same way as pressing Enter.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Ver()
        End If
    End Sub

    ''' <summary>
    ''' All six row-dependent buttons follow one rule: they are enabled exactly when at least one
    ''' row is selected.
    ''' </summary>
    Private Sub Tabla_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectionChanged
        If Tabla.SelectedRows.Count > 0 Then
            btnVer.Enabled = True
            btnEliminar.Enabled = True
            btnArchivar.Enabled = True
            btnDesarchivar.Enabled = True
            btnPrepararPedidos.Enabled = True
            btnAlbaranar.Enabled = True
        Else
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
            btnPrepararPedidos.Enabled = False
            btnAlbaranar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' After a successful PDA import, reloads the grid and selects exactly the rows whose NPedido
    ''' appears in the dialog's dtPedidos. All other rows are deselected.
    ''' </summary>
    Private Sub btnImportarPedidosPDA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportarPedidosPDA.Click
        Dim f As New dlgImportarPedidosPDA
        Dim dv As DataView, fila As DataGridViewRow

        f.Owner = Me
        f.ShowDialog()

        If f.ok Then
            dv = New DataView(f.dtPedidos)

            GeneraTabla()

            For Each fila In Tabla.Rows
                ' The filter is rebuilt for each row by quoting its number. For example, A12 gives
                ' NPedido='A12', and a match count above zero marks the row as imported.
                dv.RowFilter = "NPedido='" & fila.Cells(cNPedido.Index).Value & "'"
                If dv.Count > 0 Then
                    fila.Selected = True
                Else
                    fila.Selected = False
                End If

            Next fila

            If Tabla.SelectedRows.Count > 0 Then
                ' Scrolls the grid so that a selected row appears at the top, so the imported
                ' orders are visible without searching.
                Tabla.FirstDisplayedCell = Tabla.SelectedRows(0).Cells(cNPedido.Index)
            End If

        End If
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtNPedidoCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNPedidoCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub

    ''' <summary>
    ''' Runs the full availability analysis synchronously. The button is disabled and the progress
    ''' bar shown first, and DoEvents lets the label and bar repaint before the long call blocks the
    ''' UI thread.
    ''' </summary>
    Private Sub btnAnalizarDisponibilidadPedidos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAnalizarDisponibilidadPedidos.Click
        btnAnalizarDisponibilidadPedidos.Enabled = False
        AnalizandoDisponibilidad = True
        lbProgreso.Text = "Analizando Disponibilidad..."
        BarraProgreso.Value = 0
        BarraEstado.Visible = True
        Application.DoEvents()
        ' AnalizandoDisponibilidad has just been set to True, so the first argument evaluates to
        ' False here.
        clsPedidoSalida.AnalizarDisponibilidadServirPedidos(Not AnalizandoDisponibilidad, BarraProgreso)
        AnalizandoDisponibilidad = False
        BarraEstado.Visible = False
        BarraProgreso.Value = 0
        ' After the analysis, the label shows the last-analysis timestamp read back from
        ' clsPedidoSalida, not the local clock, and the grid is reloaded to show the new
        ' availability.
        lbUltimoAnalisis.Text = "Último Analisis:" & vbCrLf & clsPedidoSalida.FechaUltimoAnalisisDisponibilidad().ToString("dd/MM/yyyy HH:mm:ss")
        btnAnalizarDisponibilidadPedidos.Enabled = True
        GeneraTabla()
    End Sub

    Private Sub btnSeleccionarTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodo.Click
        Tabla.SelectAll()
    End Sub

    Private Sub btnCopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopiar.Click
        ' Copies the selected cells in the grid's own clipboard format. The True argument keeps
        ' the data on the clipboard after the application exits.
        Dim dataObj As DataObject = Tabla.GetClipboardContent
        Clipboard.SetDataObject(dataObj, True)
    End Sub

    ''' <summary>
    ''' The context-menu items reuse the button handlers, so the menu and the toolbar behave the
    ''' same way.
    ''' </summary>
    Private Sub tsAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAbrir.Click
        btnVer.PerformClick()
    End Sub

    Private Sub tsEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsEliminar.Click
        btnEliminar.PerformClick()
    End Sub

    ''' <summary>
    ''' Re-analyses availability for each selected order, passing its number, order date and
    ''' delivery date. This happens only when Aplicacion.ControlarPrioridadPedidos is on, and the
    ''' grid is reloaded only in that case.
    ''' </summary>
    Private Sub tsAnalizarDisponibilidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAnalizarDisponibilidad.Click
        If Tabla.SelectedRows.Count > 0 Then
            If Aplicacion.ControlarPrioridadPedidos Then
                Dim fila As New DataGridViewRow
                For Each fila In Me.Tabla.SelectedRows
                    Call clsPedidoSalida.AnalizarDisponibilidadServirPedido(fila.Cells(cNPedido.Name).Value, fila.Cells(cFecha.Name).Value, fila.Cells(cFechaEntrega.Name).Value)
                Next fila

                GeneraTabla()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Wraps each selected order number in a clsPedidoSalida object and sends the whole list in a
    ''' single EnviarCorreoWeb call. Nothing happens when no row is selected.
    ''' </summary>
    Private Sub btnExportarPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarPedido.Click
        Dim pedido As clsPedidoSalida, fila As DataGridViewRow, lista As ArrayList

        If Tabla.SelectedRows.Count > 0 Then
            lista = New ArrayList
            For Each fila In Tabla.SelectedRows
                pedido = New clsPedidoSalida(fila.Cells(cNPedido.Name).Value)
                lista.Add(pedido)
            Next fila
            Call clsPedidoSalida.EnviarCorreoWeb(lista)
        End If

    End Sub

    ''' <summary>
    ''' Builds the list of selected order numbers and prints the raw-materials listing only when
    ''' that list is not empty.
    ''' </summary>
    Private Sub btnImprimirMateriasPrimas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImprimirMateriasPrimas.Click
        Dim ListaPedidos As New ArrayList, fila As DataGridViewRow

        For Each fila In Me.Tabla.SelectedRows
            ListaPedidos.Add(fila.Cells(cNPedido.Name).Value)
        Next fila

        If ListaPedidos.Count > 0 Then
            Call clsPedidoSalida.ImprimirListadoMateriasPrimas(ListaPedidos)
        End If

    End Sub

    ''' <summary>
    ''' Collects the selected orders for the price and commission update. The check runs inside the
    ''' loop, so a single SERVIDO or ARCHIVADO order aborts the whole operation, discards the rows
    ''' already added and never opens the dialog.
    ''' </summary>
    Private Sub btnActualizarPreciosYComisionesPedidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizarPreciosYComisionesPedidos.Click
        Dim f As dlgActualizarPreciosComisionesPedidos
        Dim dtPedidos As New dsAplicacion.PedidosDataTable
        Dim fila As DataGridViewRow
        If Tabla.SelectedRows.Count <= 0 Then
            MsgBox("No se ha seleccionado ningún pedido a actualizar.", MsgBoxStyle.Information)
            Exit Sub
        End If

        For Each fila In Tabla.SelectedRows
            If CStr(fila.Cells(cEstado.Name).Value) = "SERVIDO" Or CStr(fila.Cells(cEstado.Name).Value) = "ARCHIVADO" Then
                MsgBox("No se pueden actualizar precios o comisiones en pedidos ya servidos o archivados", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                dtPedidos.AddPedidosRow(fila.Cells(cNPedido.Name).Value)
            End If
        Next fila

        f = New dlgActualizarPreciosComisionesPedidos
        f.Owner = Me
        f.dtPedidos = dtPedidos
        ' The grid is reloaded only when the dialog returns OK, so cancelling leaves the displayed
        ' prices as they were.
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Adds the articles of every selected order to the label print queue, then opens the queue
    ''' dialog so the user can print them.
    ''' </summary>
    Private Sub btnImprimirEtiq_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImprimirEtiq.Click
        Dim f As dlgColaImpresionEtiquetasArticulos, fila As DataGridViewRow
        Dim pedido As clsPedidoSalida

        If Tabla.SelectedRows.Count <= 0 Then
            MsgBox("Debe seleccionar algun pedido")
            Exit Sub
        End If

        For Each fila In Tabla.SelectedRows
            pedido = New clsPedidoSalida(fila.Cells(cNPedido.Index).Value)
            pedido.AnadirArticulosColaImpresion()
        Next fila
        MsgBox("Articulos añadidos correctamente al bufer")

        f = New dlgColaImpresionEtiquetasArticulos
        f.Owner = Me
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the EDI import dialog and does not reload the grid afterwards.
    ''' </summary>
    Private Sub btnPedidosEDI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPedidosEDI.Click
        Dim f As dlgImportacionEDI
        f = New dlgImportacionEDI
        f.Owner = Me
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Moves the selected IMPORTADO orders back to PENDIENTE in two passes. The first pass rejects
    ''' the whole selection if any order number starts with "@". After confirmation, the second pass
    ''' reloads each order and changes only those whose stored state is IMPORTADO; other orders are
    ''' skipped without a message.
    ''' </summary>
    Private Sub btnCambiarEstado_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCambiarEstado.Click
        Dim fila As DataGridViewRow, pedido As clsPedidoSalida, dtPedidos As dsAplicacion.PedidosDataTable
        If Tabla.SelectedRows.Count <= 0 Then
            MsgBox("Debe seleccionar algun pedido", MsgBoxStyle.Information)
            Exit Sub
        Else
            For Each fila In Tabla.SelectedRows
                If Mid(fila.Cells(cNPedido.Index).Value, 1, 1) = "@" Then
                    MsgBox("No se puede pasar a importado el pedido " & fila.Cells(cNPedido.Index).Value, vbInformation)
                    Exit Sub
                End If
            Next

            If MsgBox("Se va a modificar el estado de los pedidos seleccionados en estado IMPORTADO a PENDIENTE. " & _
                              "Desea continuar?", MsgBoxStyle.YesNo) = vbYes Then
                For Each fila In Tabla.SelectedRows
                    pedido = New clsPedidoSalida(fila.Cells(cNPedido.Index).Value)
                    If pedido.Estado = "IMPORTADO" Then
                        pedido.CambiarEstadoEnviado("PENDIENTE")
                        ' A fresh one-row table is built for each changed order, so the
                        ' served-quantity and preparation-quantity recalculations cover only that
                        ' order. The grid is reloaded once, after the loop.
                        dtPedidos = New dsAplicacion.PedidosDataTable
                        dtPedidos.AddPedidosRow(pedido.NPedido)
                        Call clsAlbaranSalida.ActualizarCantidadesServidasPedidos(dtPedidos)
                        Call clsPreparacionPedidos.ActualizarCantidadesPreparacionPedidos(dtPedidos)
                    End If
                Next fila
                GeneraTabla()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Exports the selected orders as PDF files. This requires an OK from dlgTipoListadoPedido and
    ''' then an existing folder; an empty or non-existent path shows a warning and stops before
    ''' anything is written.
    ''' </summary>
    Private Sub ExportarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarToolStripMenuItem.Click
        Dim f As dlgTipoListadoPedido, RutaSalida As String
        Dim fila As DataGridViewRow

        If Tabla.SelectedRows.Count > 0 Then
            f = New dlgTipoListadoPedido
            f.Owner = Me
            f.ShowDialog()
            If f.ok Then

                buscarDirectorio.ShowDialog()
                If System.IO.Directory.Exists(buscarDirectorio.SelectedPath) Then
                    RutaSalida = buscarDirectorio.SelectedPath
                Else
                    MsgBox("Seleccione un directorio valido para la exportación.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' In line mode, one PDF is written per order through Imprimir, with Valorado set
                ' to Not SinValorar, Nothing as printer settings, and True where the print path
                ' passes False. Otherwise, all the numbers go to one ImprimirTablaCruzada call
                ' with the dialog's order, summary and unvalued choices.
                If f.listadoLineas Then

                    For Each fila In Tabla.SelectedRows()
                        clsPedidoSalida.Imprimir(fila.Cells(cNPedido.Name).Value, True, Not f.SinValorar, f.NDiseño, False, False, Nothing, True, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, False, RutaSalida)
                    Next
                Else
                    Dim NPedidos As New ArrayList
                    For Each fila In Tabla.SelectedRows()
                        NPedidos.Add(fila.Cells(cNPedido.Name).Value)
                    Next
                    clsPedidoSalida.ImprimirTablaCruzada(NPedidos, f.listadoPedido, True, False, Nothing, True, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, f.ImpresionResumen, f.SinValorar, RutaSalida)

                End If
            End If
        End If
    End Sub
End Class
