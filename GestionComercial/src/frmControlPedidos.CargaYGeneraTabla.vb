' Drives the order-control screen, which lists customer sales orders in a grid and acts on the
' selected ones. Load adjusts the layout for the installed modules, permissions and settings,
' fills the tariff and status combos, and sets up the header menus. Each activation starts Timer1,
' whose tick calls GeneraTabla once. GeneraTabla builds a SQL filter from the filter controls,
' loads and sorts the orders, fills the grid and the totals. The create, view, delete,
' invoice-note, archive and unarchive actions all start from the grid selection, and the ones that
' change data end by calling GeneraTabla again.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Drawing
Imports System.io

Partial Public Class frmControlPedidos
    Inherits System.Windows.Forms.Form

#Region "Cerrar"
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Reloading is deferred to Timer1 rather than done here, so the grid refresh runs after
    ''' activation finishes. Briefly setting TopMost with DoEvents in between brings the window to
    ''' the front without leaving it pinned above others.
    ''' </summary>
    Private Sub frmControlPedidos_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
        txtCodigo.Text = ""
        txtCodigo.Focus()
        Me.TopMost = True
        Application.DoEvents()
        Me.TopMost = False


    End Sub

#Region "Atajos de Teclado "
    ''' <summary>
    ''' The F2, F3 and F5 shortcuts call the action methods directly, but only when the matching
    ''' toolbar button is both enabled and visible. A key therefore obeys the same permission and
    ''' module visibility that AplicarPermisos and ConfiguracionVersionModulos apply to the buttons.
    ''' </summary>
    Private Sub frmControlPedidos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btn As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2
                btn = btnNuevo
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then
                        Me.Nuevo()
                    End If
                End If

            Case Keys.F3
                btn = btnVer
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then
                        Me.Ver()
                    End If
                End If

            Case Keys.F10
                btn = btnAlbaranar
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then
                        btn.PerformClick()
                    End If
                End If

            Case Keys.Escape
                btn = btnCerrar
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then
                        btnCerrar.PerformClick()
                    End If
                End If

            Case Keys.F5
                btn = btnEliminar
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then
                        Me.Eliminar()
                    End If
                End If

            Case Keys.Enter
                SendEnter(Me)

            ' When this case matches, the hidden-series setting is flipped and the grid is
            ' rebuilt, because GeneraTabla reads that setting when it builds FiltroSeries.
            Case Keys.N And e.Control And e.Alt
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                Me.GeneraTabla()
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' All columns share one context menu on their header cells. Only columns with a non-empty
    ''' header and an index above 1 get a menu item, checked according to the column's current
    ''' visibility, so the first two columns cannot be toggled from it.
    ''' </summary>
    Private Sub CargarConfiguracionTabla()
        Dim mnuTabla As New ContextMenuStrip
        Dim mnuColumnas As ToolStripMenuItem

        For Each col As DataGridViewColumn In Tabla.Columns
            col.HeaderCell.ContextMenuStrip = mnuTabla
            If Not col.HeaderText = "" And col.Index > 1 Then
                mnuColumnas = New ToolStripMenuItem
                mnuColumnas.Text = col.HeaderText
                mnuColumnas.Checked = col.Visible
                mnuTabla.Items.Add(mnuColumnas)
            End If
        Next

        ' The click handler is attached after every item has been added, and it is the same
        ' handler for every item.
        AddHandler mnuTabla.ItemClicked, AddressOf Module1.MostrarOcultarColumna
    End Sub


    ''' <summary>
    ''' ConfiguracionVersionModulos runs first, so later steps see the columns and buttons it has
    ''' already hidden. The cargado flag is False only while the status combo is being filled.
    ''' </summary>
    Private Sub frmControlPedidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfiguracionVersionModulos()
        CargarComboTarifas()
        CargarConfiguracionGeneral()

        AplicarPermisos()
        CargarConfiguracionTabla()

        Me.AsociarDatasetTabla()
        cargado = False
        CargaComboEstado()
        cargado = True
        txtCodigo.Text = ""
        txtCodigo.Focus()
    End Sub

    ''' <summary>
    ''' Index 0 is the "all tariffs" entry. Each entry after it has the form Referencia &amp; " - "
    ''' &amp; Nombre. GeneraTabla depends on that format, because it takes the reference from the
    ''' text before the first " - ". Deactivated tariffs are left out, and the default tariff is
    ''' listed first.
    ''' </summary>
    Private Sub CargarComboTarifas()
        Dim dt As New DataSet
        cbTarifa.Items.Clear()
        cbTarifa.Items.Add("< Todas las Tarifas >")
        ConsultaSQL("SELECT Nombre,Referencia FROM Tarifas WHERE ISNULL(Desactivada,'0')='0' ORDER BY Defecto DESC, Referencia", dt)

        For Each dr As DataRow In dt.Tables(0).Rows
            cbTarifa.Items.Add(ExtraeCampo(dr("Referencia"), "", "dd/MM/yy") & " - " & ExtraeCampo(dr("Nombre"), "", "dd/MM/yy"))
        Next
        cbTarifa.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' When the representatives module is off, its label, textbox, search button and grid column
    ''' are hidden. The representatives build also hides the pending, available and availability
    ''' columns, several toolbar buttons, and resizes the filter group with the Filtrar button moved
    ''' to fit.
    ''' </summary>
    Private Sub ConfiguracionVersionModulos()
        If Not moduloRepresentantes Then
            lbLabelRepresentante.Visible = False
            txtRepresentante.Visible = False
            btnBuscarRepresentante.Visible = False
            Tabla.Columns(cRepresentante.Index).Visible = False
        End If
        If Not moduloEDI Then
            btnPedidosEDI.Visible = False
        Else
            btnPedidosEDI.Visible = True
        End If

        If VersionRepresentantes Then
            cImportePendiente.Visible = False
            cImpDisp.Visible = False
            cDisponible.Visible = False
            ToolStripSeparator2.Visible = False
            gbFiltro.Size = New Size(1000, 117)
            btnFiltrar.Location = New System.Drawing.Point(486, 89)
            btnImportarPedidosPDA.Visible = False
            btnExportarPedido.Visible = True
            btnImprimirMateriasPrimas.Visible = False
            btnActualizarPreciosYComisionesPedidos.Visible = False
            btnImprimirEtiq.Visible = False
            btnCambiarEstado.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The availability tools and the priority panel appear only when both the stock-availability
    ''' setting and the order-priority setting are on. Otherwise the normal panel is shown in its
    ''' place.
    ''' </summary>
    Private Sub CargarConfiguracionGeneral()
        If Aplicacion.CargarStockDisponibleAlbaranarPedidos And Aplicacion.ControlarPrioridadPedidos Then
            tsAnalizarDisponibilidad.Visible = True
            PanelImporteDisponible.Visible = True
            lbUltimoAnalisis.Text = "Último Analisis:" & vbCrLf & clsPedidoSalida.FechaUltimoAnalisisDisponibilidad().ToString("dd/MM/yyyy HH:mm:ss")

            pPrioridad.Visible = True
            pNormal.Visible = False
        Else
            pPrioridad.Visible = False
            pNormal.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The purchase-orders button needs the supplier-orders permission. When the production module
    ''' is installed it also needs the production permission. For example, with the supplier
    ''' permission granted and the production module off, the button shows no matter what the
    ''' production permission is. The separator follows the button's visibility.
    ''' </summary>
    Public Sub AplicarPermisos()
        btnAlbaranar.Visible = ValidarPermiso("ALBARANES CLIENTES", "", False)
        btnPrepararPedidos.Visible = ValidarPermiso("PREPARACION PEDIDOS CLIENTES", "", False)
        btnGenerarPedidosCompraYOrdenes.Visible = ValidarPermiso("PEDIDOS PROVEEDOR", "", False) And (ValidarPermiso("MODULO PRODUCCION", "", False) Or Not moduloProduccion)
        Separador1.Visible = btnGenerarPedidosCompraYOrdenes.Visible
    End Sub

#Region "Asociación del DataSet con la Tabla"

    ''' <summary>
    ''' Each column's Tag is set to a column name of the orders table. GeneraTabla reads other
    ''' columns of that same table, such as ColorEstadoDisponibilidad and the three amount columns,
    ''' from the table it loads.
    ''' </summary>
    Private Sub AsociarDatasetTabla()

        cNPedido.Tag = "NPedido"
        cNPedidoCliente.Tag = "NPedidoCliente"
        cEstado.Tag = "Estado"
        cFecha.Tag = "FechaPedido"
        cFechaEntrega.Tag = "FechaEntrega"
        cCliente.Tag = "Cliente"
        cNCliente.Tag = "NCliente"
        cOperario.Tag = "Operario"
        cRepresentante.Tag = "Representante"
        cImporteTotal.Tag = "ImporteTotal"
        cImportePendiente.Tag = "ImportePendiente"
        cDisponible.Tag = "EstadoDisponibilidad"
        cImpDisp.Tag = "ImporteDisponible"
    End Sub

#End Region

#Region "Rellena Combo Estado"

    Private Sub CargaComboEstado()
        If Not VersionRepresentantes Then
            cbEstado.Items.Clear()

            cbEstado.Items.Add(" - Todos - ")
            cbEstado.Items.Add("IMPORTADO")
            cbEstado.Items.Add("PENDIENTE")
            cbEstado.Items.Add("SERVIDO PARC")
            cbEstado.Items.Add("SERVIDO")

            cbEstado.SelectedIndex = 0

        Else
            cbEstado.Items.Clear()

            cbEstado.Items.Add(" - Todos - ")
            cbEstado.Items.Add("PENDIENTE")
            cbEstado.Items.Add("ENVIADO")

            cbEstado.SelectedIndex = 0
        End If
    End Sub

#End Region

#Region "Genera Tabla"
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Me.GeneraTabla()
    End Sub


    ''' <summary>
    ''' Each filter fragment is either empty or starts with " AND ", so the fragments can be joined
    ''' in any order after the base query's own conditions. Text values have their single quotes
    ''' doubled before they go into the SQL. Close is disabled for the whole reload, which also
    ''' blocks the Escape shortcut, since that checks btnCerrar.Enabled.
    ''' </summary>
    Private Sub GeneraTabla()
        If Aplicacion.CargarStockDisponibleAlbaranarPedidos And Aplicacion.ControlarPrioridadPedidos And AnalizandoDisponibilidad Then
            AnalizandoDisponibilidad = False
            Application.DoEvents()
        End If

        btnCerrar.Enabled = False
        Dim fPendiente As String
        Dim fCliente As String
        Dim fNPedido As String
        Dim fNPedidoCliente As String

        Dim fEstado As String
        Dim fFechaPedido As String
        Dim fFechaEntrega As String
        Dim FiltroOperario As String
        Dim FiltroRepresentante As String
        Dim filtrotarifa As String
        Dim FiltroSeries As String

        '' Filtro Codigo
        If txtCodigo.Text <> "" Then
            ' The LIKE '%...%' pattern with an accent-insensitive, case-insensitive collation
            ' matches anywhere in the field. For example, typing "garcia" finds "GARCÍA".
            fNPedido = " AND Pedidos.NPedido COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtCodigo.Text.Replace("'", "''") & "%'"
        Else
            fNPedido = ""
        End If

        If txtCliente.Text <> "" Then
            fCliente = " AND Pedidos.Cliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtCliente.Text.Replace("'", "''") & "%'"
        Else
            fCliente = ""
        End If

        If txtNPedidoCliente.Text <> "" Then
            fNPedidoCliente = " AND Pedidos.NPedidoCliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtNPedidoCliente.Text.Replace("'", "''") & "%'"
        Else
            fNPedidoCliente = ""
        End If


        ' Archivado picks which set is listed. In the non-archived view, a NULL Archivado counts
        ' as not archived.
        If Archivado Then
            fPendiente = " AND (Pedidos.Archivado =1) "
        Else
            fPendiente = " AND (Pedidos.Archivado =0 OR Pedidos.Archivado IS NULL) "
        End If

        ''Filtro estado

        If cbEstado.SelectedIndex > 0 Then
            fEstado = " AND Pedidos.Estado='" & cbEstado.Text.Replace("'", "''") & "'"
        Else
            fEstado = ""
        End If


        If chFechaCreacion.Checked Then
            ' The dates are sent as dd/MM/yyyy text, and BETWEEN includes both ends of the range.
            fFechaPedido = " AND Pedidos.FechaPedido BETWEEN '" & Format(dtFechaCIni.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFechaCFin.Value, "dd/MM/yyyy") & "' "

        Else
            fFechaPedido = ""
        End If


        If chFechaFinalizacion.Checked Then
            fFechaEntrega = " AND Pedidos.FechaEntrega BETWEEN '" & Format(dtFechaFIni.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFechaFFin.Value, "dd/MM/yyyy") & "' "

        Else
            fFechaEntrega = ""
        End If


        '' Filtro operario
        If txtOperario.Text <> "" Then
            ' The operator table is named through the BasePrincipal database prefix, not the
            ' current database.
            FiltroOperario = " AND " & BasePrincipal & "..Operarios.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtOperario.Text.Replace("'", "''") & "%'"
        Else
            FiltroOperario = ""
        End If

        '' Filtro Representante
        If txtRepresentante.Text <> "" Then
            FiltroRepresentante = " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtRepresentante.Text.Replace("'", "''") & "%'"
        Else
            FiltroRepresentante = ""
        End If


        'Filtro Tarifas
        If cbTarifa.SelectedIndex > 0 Then

            ' The tariff reference is the text before the first " - ". For "T01 - General", InStr
            ' returns 4 and Mid(text, 1, 3) gives "T01". That reference is then looked up to get
            ' NTarifa. If no tariff is found, no tariff filter is applied.
            Dim guion As String = InStr(cbTarifa.Text, " - ")
            Dim dt As New DataSet
            Dim NTarifa As String = ""
            Dim RefTarifa As String = Mid(cbTarifa.Text, 1, guion - 1)
            ConsultaSQL("Select NTarifa from Tarifas Where Referencia='" & RefTarifa.Replace("'", "''") & "'", dt)
            If dt.Tables(0).Rows.Count > 0 Then NTarifa = ExtraeCampo(dt.Tables(0).Rows(0)("NTarifa"), "", "dd/MM/yy")

            If NTarifa <> "" Then
                filtrotarifa = " and Pedidos.NTarifa='" & NTarifa.Replace("'", "''") & "' "
            Else
                filtrotarifa = ""
            End If
        Else
            filtrotarifa = ""
        End If

        ' When hidden series are being shown, FiltroSeries is left as Nothing, and & concatenates
        ' Nothing as an empty string.
        If Not Aplicacion.MostrarSeriesOcultas Then
            FiltroSeries = " AND isnull(SeriesPedidos.OcultarSerie,0)=0"
        End If

        Dim VerDisponibilidad As Boolean = True
        If Not (Aplicacion.CargarStockDisponibleAlbaranarPedidos And Aplicacion.ControlarPrioridadPedidos) And chVerDisponibilidad.Checked Then VerDisponibilidad = False


        Filtro = FiltroRepresentante & fPendiente & fNPedido & fNPedidoCliente & fCliente & fEstado & fFechaPedido & fFechaEntrega & FiltroOperario & FiltroSeries & filtrotarifa
        Dim TablaPedidos As DataTable = clsPedidoSalida.CargarTablaPedidos(Filtro, False, "", 60, VerDisponibilidad)
        ' The loaded rows are sorted by OrdenDatos through a DataView, and ToTable copies them
        ' into a new table in that order.
        Dim dv As New DataView(TablaPedidos, "", OrdenDatos, DataViewRowState.CurrentRows)
        Dim TablaOrdenada As DataTable = dv.ToTable

        ActualizarDatosTabla(TablaOrdenada, Tabla, "ColorFila", cNPedido.Index, False, Nothing)

        ' Row i of the grid is coloured from row i of TablaOrdenada, starting at 0. This needs the
        ' grid rows to be in the same order as the sorted table.
        Dim i As Integer
        For Each dr As DataRow In TablaOrdenada.Rows
            Tabla.Rows(i).Cells(cDisponible.Name).Style.BackColor = Color.FromArgb(dr("ColorEstadoDisponibilidad"))
            i += 1
        Next

        ' On an empty result, Compute's SUM returns DBNull, and ExtraeCampo is given 0 as its
        ' fallback. The format puts in grouping and two decimals: 1234.5 shows as 1,234.50 under a
        ' culture with comma grouping and a dot decimal.
        lbTotalImporte.Text = CDec(ExtraeCampo(TablaOrdenada.Compute("SUM(ImporteTotal)", ""), 0, "dd/MM/yy")).ToString("#,###,##0.00")
        lbTotalImportePendiente.Text = CDec(ExtraeCampo(TablaOrdenada.Compute("SUM(ImportePendiente)", ""), 0, "dd/MM/yy")).ToString("#,###,##0.00")
        lbTotalImporteDisponible.Text = CDec(ExtraeCampo(TablaOrdenada.Compute("SUM(ImporteDisponible)", ""), 0, "dd/MM/yy")).ToString("#,###,##0.00")

        btnCerrar.Enabled = True
    End Sub
#End Region

#Region "Nuevo"
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Me.Nuevo()
    End Sub

    ''' <summary>
    ''' In the demo build, a new order is refused once the Pedidos table already holds five or more
    ''' rows. The count covers all orders, archived ones included. An empty string passed as the
    ''' order number opens the detail form for a new order.
    ''' </summary>
    Private Sub Nuevo()

        If versionDemo Then
            Dim dt As New DataSet
            ConsultaSQL("Select Count(*) From Pedidos", dt)
            If dt.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(dt.Tables(0).Rows(0)(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco pedidos.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

        End If

        clsPedidoSalida.AbrirFormDetallePedido("", False)
    End Sub


#End Region

#Region "Ver"
    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Me.Ver()
    End Sub

    ''' <summary>
    ''' Only the first selected row is opened, and its number is also stored in the form's NPedido
    ''' field.
    ''' </summary>
    Private Sub Ver()
        If Tabla.SelectedRows.Count > 0 Then
            NPedido = Tabla.SelectedRows(0).Cells(cNPedido.Name).Value
            clsPedidoSalida.AbrirFormDetallePedido(NPedido, False)
        End If
    End Sub

#End Region

#Region "txtCodigo TextChanged"
    ''' <summary>
    ''' Enter runs the scan-and-invoice sequence only when the external scale reader executable
    ''' exists under the startup folder. The sequence is: filter by the typed code, select the first
    ''' row found, then invoice it. The DoEvents calls let the grid refresh and the selection settle
    ''' before the next step.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IO.File.Exists(Application.StartupPath & "\AplicacionesExternas\LectorBasculas.exe") Then
                btnFiltrar.PerformClick()
                Application.DoEvents()

                If Tabla.Rows.Count > 0 Then
                    Tabla.ClearSelection()
                    Tabla.Rows(0).Selected = True
                End If
                Application.DoEvents()

                btnAlbaranar.PerformClick()
            End If
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
#End Region

#Region "txtNombre TextChanged"
    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

#End Region

#Region "txtOperario Text Changed"
    Private Sub txtOperario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOperario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnBuscarOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Operarios
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            Me.txtOperario.Text = dlg.Nombre
        End If
    End Sub
#End Region

#Region "Toolbar"

    ''' <summary>
    ''' The timer stops itself on the first tick, so each activation reloads the grid once. It then
    ''' clears the code box so it is ready for the next entry.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        Me.GeneraTabla()
        txtCodigo.Text = ""
        txtCodigo.Focus()
    End Sub


    ''' <summary>
    ''' Every resize hides the control box again.
    ''' </summary>
    Private Sub frmControlPedidos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

#End Region

#Region "Eliminar"
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Me.Eliminar()
    End Sub

    ''' <summary>
    ''' Each selected order is deleted one at a time, and the grid is rebuilt once after all of them
    ''' are done.
    ''' </summary>
    Private Sub Eliminar()
        If Tabla.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea eliminar los pedidos seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                For Each Fila As DataGridViewRow In Tabla.SelectedRows
                    clsPedidoSalida.Eliminar(Fila.Cells(cNPedido.Name).Value)
                Next

                Me.GeneraTabla()
            End If
        End If
    End Sub


#End Region

    Private Sub chFechaCreacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaCreacion.CheckedChanged
        If chFechaCreacion.Checked Then
            pFechaPedido.Visible = True
        Else
            pFechaPedido.Visible = False
        End If
    End Sub
    Private Sub chFechaFinalizacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaFinalizacion.CheckedChanged
        If chFechaFinalizacion.Checked Then
            pFechaEntrega.Visible = True
        Else
            pFechaEntrega.Visible = False
        End If
    End Sub

#Region "Buscar Pedido Cliente"

    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Clientes
        dlg.Cargar = True
        dlg.mostrarNif = True
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            Me.txtCliente.Text = dlg.Nombre

        End If
    End Sub

#End Region

#Region "Albaranar Pedidos"
    Private Sub btnAlbaranar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlbaranar.Click
        Albaranar()
    End Sub
    ''' <summary>
    ''' Selecting more than one order triggers an extra confirmation, because the note then takes
    ''' today's date and its due dates are generated again. All selected orders must share the
    ''' Cliente shown in the grid. For example, with A, A, B selected, the loop stops at B and
    ''' nothing is invoiced. The order numbers collected in dtpedidos are handed to a new
    ''' delivery-note form, which is opened through Principal.
    ''' </summary>
    Private Sub Albaranar()
        If Tabla.SelectedRows.Count > 1 Then
            If MsgBox("Al albaranar varios pedidos, se cargará la fecha de hoy en el albarán y se generarán de nuevo los vencimientos.¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If
        Dim clienteAnterior As String
        If Tabla.SelectedRows.Count > 0 Then
            clienteAnterior = Tabla.SelectedRows(0).Cells(cCliente.Name).Value
        Else : Exit Sub
        End If


        Dim unCliente As Boolean = True
        Dim dtpedidos As New dsAplicacion.PedidosDataTable
        For Each Fila As DataGridViewRow In Tabla.SelectedRows
            dtpedidos.AddPedidosRow(Fila.Cells(cNPedido.Name).Value)
            If clienteAnterior <> Fila.Cells(cCliente.Name).Value Then
                unCliente = False
                Exit For
            End If
        Next

        If Not unCliente Then
            MsgBox("No se pueden albaranar pedidos de distintos clientes", vbExclamation)
            Exit Sub
        End If


        Dim frmAlbaran As New frmDetalleAlbaran
        frmAlbaran.Text = "Nuevo Albarán"
        frmAlbaran.NAlbaranCargar = ""
        frmAlbaran.dtPedidos = dtpedidos
        Principal.AbrirForm(frmAlbaran, "Nuevo Albarán")
    End Sub

#End Region

#Region "Archivar Pedidos"
    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub
    ''' <summary>
    ''' One UPDATE is issued per selected order, matched by NPedido with quotes doubled. The grid is
    ''' then rebuilt, which drops those rows from the non-archived view.
    ''' </summary>
    Private Sub Archivar()
        If Tabla.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea archivar los pedidos seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                For Each Fila As DataGridViewRow In Tabla.SelectedRows
                    EjecutaSQL("UPDATE PEDIDOS SET Archivado=1 WHERE NPedido='" & Convert.ToString(Fila.Cells(cNPedido.Name).Value).Replace("'", "''") & "'", True, Nothing, Nothing)
                Next

                Me.GeneraTabla()
            End If
        End If
    End Sub
#End Region

#Region "Desarchivar Pedidos"
    ''' <summary>
    ''' Unarchiving sets Archivado to 0 for each selected order, and the grid is then rebuilt.
    ''' </summary>
    Private Sub Desarchivar()
        If Tabla.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea desarchivar los albaranes seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                For Each Fila As DataGridViewRow In Tabla.SelectedRows
                    EjecutaSQL("UPDATE PEDIDOS SET Archivado=0 WHERE NPedido='" & Convert.ToString(Fila.Cells(cNPedido.Name).Value).Replace("'", "''") & "'", True, Nothing, Nothing)
                Next

                Me.GeneraTabla()
            End If
        End If
    End Sub
    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub
#End Region


End Class
