''' <summary>
''' Lists incoming purchase orders in Tabla, filtered by text boxes, a status combo, three optional
''' date ranges and an archived or not-archived mode, and starts the detail, delivery-note, print,
''' archive and delete actions for the selected rows. Every filter control leads to GenerarTabla,
''' which builds an SQL condition string, loads rows through clsPedidoEntrada.CargarTablaPedidos,
''' sorts them by OrdenDatos and fills Tabla and the three total labels. Each activation starts
''' Timer1, whose single tick reloads the list and then selects any orders handed in through
''' dtPedidos. The Archivado flag and OrdenDatos are form state read on every reload; column clicks
''' change OrdenDatos and the archive buttons switch Archivado.
''' </summary>
Public Class frmPedidosEntrada
    Private Ordenacion1 As Integer
    Private Ordenacion2 As Integer
    Private Columna1 As Integer
    Private Columna2 As Integer
    Private Archivado As Boolean
    Private NPedido As String
    ''' <summary>
    ''' Sort expression given to the DataView in GenerarTabla. It starts empty, which keeps the
    ''' query order, and only Tabla_ColumnClick changes it.
    ''' </summary>
    Private OrdenDatos As String = ""
    ''' <summary>
    ''' False while Load fills the status combo, True once Load has finished.
    ''' </summary>
    Private cargado As Boolean
    ''' <summary>
    ''' SeleccionaPedidos reads its NPedido column and sets the field back to Nothing, so the
    ''' preselection happens on one activation only.
    ''' </summary>
    Public dtPedidos As DataTable 'Contiene los datos de los pedidos que se deben seleccionar al cargar la tabla.
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loading is deferred to Timer1 so it runs after activation returns, once DoEvents has
    ''' processed pending messages. Timer1_Tick stops the timer itself, so each activation reloads
    ''' the list exactly once.
    ''' </summary>
    Private Sub frmPedidosEntrada_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub frmPedidosEntrada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btn As ToolStripButton

        Select Case e.KeyCode
            Case Keys.F2
                btn = btnNuevo
                ' A shortcut acts only when its toolbar button is both enabled and visible. This
                ' ties keyboard access to the same state that row selection and archive mode set
                ' on the buttons.
                If btn IsNot Nothing Then If btn.Enabled And btn.Visible Then Nuevo()
            Case Keys.F3
                btn = btnVer
                If btn IsNot Nothing Then If btn.Enabled And btn.Visible Then Ver()
            Case Keys.Escape
                btn = btnCerrar
                If btn IsNot Nothing Then If btn.Enabled And btn.Visible Then Me.Close()
            Case Keys.F5
                btn = btnEliminar
                If btn IsNot Nothing Then If btn.Enabled And btn.Visible Then Eliminar()
            Case Keys.Enter
                SendEnter(Me)
            Case Keys.N And e.Control And e.Alt
                ' Flips the application-wide hidden-series switch and reloads at once, so
                ' GenerarTabla adds or drops the OcultarSerie condition.
                If Aplicacion.MostrarSeriesOcultas Then Aplicacion.MostrarSeriesOcultas = False Else Aplicacion.MostrarSeriesOcultas = True
                GenerarTabla()
        End Select

    End Sub

    ''' <summary>
    ''' Column tags must be set before CargaComboEstado. Setting the combo index raises
    ''' cbEstado_SelectedIndexChanged, which runs GenerarTabla during Load.
    ''' </summary>
    Private Sub frmPedidosEntrada_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AplicarPermisos()
        AsociarDatasetTabla()
        cargado = False
        CargaComboEstado()
        Me.MdiParent.Focus()
        cargado = True
    End Sub

    Public Sub AplicarPermisos()
        ' The delivery-note button is shown only when ValidarPermiso returns True for this
        ' permission name; the button state is not rechecked after Load.
        btnAlbaranar.Visible = ValidarPermiso("ALBARANES PROVEEDORES", "", False)
    End Sub

    ''' <summary>
    ''' Each Tag holds the DataTable column name for its list column, and Tabla_ColumnClick copies
    ''' it into OrdenDatos. cCliente sorts by the Proveedor column.
    ''' </summary>
    Private Sub AsociarDatasetTabla()
        cNPedido.Tag = "NPedido"
        cNPedidoProveedor.Tag = "NPedidoProveedor"
        cEstado.Tag = "Estado"
        cFechaPedido.Tag = "FechaPedido"
        cFechaEntrega.Tag = "FechaEntrega"
        cFechaEmbarque.Tag = "FechaEmbarque"
        cCliente.Tag = "Proveedor"
        cOperario.Tag = "Operario"
        cBaseImponible.Tag = "BaseImponible"
        cTipoIVA.Tag = "IVA"
        cImporteIVA.Tag = "ImporteIVA"
        cTotal.Tag = "Total"
    End Sub

    ''' <summary>
    ''' Index 0 means no status filter. GenerarTabla and ImprimirLista add a status condition only
    ''' when SelectedIndex &gt; 0, and they compare cbEstado.Text with the stored Estado value, so
    ''' these texts must match those values exactly.
    ''' </summary>
    Private Sub CargaComboEstado()
        cbEstado.Items.Clear()
        cbEstado.Items.Add(" - Todos - ")
        cbEstado.Items.Add("PENDIENTE")
        cbEstado.Items.Add("SERVIDO PARC")
        cbEstado.Items.Add("SERVIDO")
        ' Setting the index raises SelectedIndexChanged, which triggers the first GenerarTabla
        ' call from Load.
        cbEstado.SelectedIndex = 0
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        GenerarTabla()
    End Sub

    ''' <summary>
    ''' Each filter becomes either an empty string or a fragment starting with " AND ", so any
    ''' subset can be joined and passed as one condition list. For example, not archived with code
    ''' 12 gives " AND (PedidosEntrada.Archivado =0 OR PedidosEntrada.Archivado IS NULL)  AND
    ''' PedidosEntrada.NPedido … LIKE '%12%'".
    ''' </summary>
    Private Sub GenerarTabla()
        Dim Where As String
        Dim dt As DataTable
        Dim dv As DataView
        Dim NumPed As String
        Dim Cliente As String
        Dim Archivados As String
        Dim Estado As String
        Dim SqlArchivado As String
        Dim SqlEstado As String
        Dim SqlFechaPedido As String
        Dim SqlFechaEmbarque As String
        Dim SqlFechaEntrega As String
        Dim Operarios As String
        Dim SeriesOcultas As String

        ' Text filters match anywhere in the field (LIKE '%text%'), ignoring case and accents
        ' through the collation. Single quotes are doubled, so O'Brien becomes O''Brien inside the
        ' literal.
        If txtCodigo.Text <> "" Then NumPed = " AND PedidosEntrada.NPedido COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%'" Else NumPed = ""
        If txtCliente.Text <> "" Then Cliente = " AND Proveedores.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'" Else Cliente = ""
        ' The supplier order-number filter is held in SqlArchivado and tests the NPedidoCliente
        ' column.
        If txtNPedidoCliente.Text <> "" Then SqlArchivado = " AND PedidosEntrada.NPedidoCliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtNPedidoCliente.Text, "'", "''") & "%'" Else SqlArchivado = ""
        ' The archive fragment is always present; a NULL Archivado counts as not archived.
        If Archivado = True Then Archivados = " AND (PedidosEntrada.Archivado =1) " Else Archivados = " AND (PedidosEntrada.Archivado =0 OR PedidosEntrada.Archivado IS NULL) "
        If cbEstado.SelectedIndex > 0 Then SqlEstado = " AND PedidosEntrada.Estado='" & cbEstado.Text & "'" Else SqlEstado = ""
        ' Date ranges are sent as dd/MM/yyyy string literals. BETWEEN includes both end dates, and
        ' a range applies only while its check box is ticked.
        If chFechaCreacion.Checked = True Then SqlFechaPedido = " AND PedidosEntrada.FechaPedido BETWEEN '" + Format(dtFechaCIni.Value, "dd/MM/yyyy") + "' AND '" + Format(dtFechaCFin.Value, "dd/MM/yyyy") + "' " Else SqlFechaPedido = ""
        If chFechaFinalizacion.Checked = True Then SqlFechaEntrega = " AND PedidosEntrada.FechaEntrega BETWEEN '" + Format(dtFechaFIni.Value, "dd/MM/yyyy") + "' AND '" + Format(dtFechaFFin.Value, "dd/MM/yyyy") + "' " Else SqlFechaEntrega = ""
        If chFechaEmbarque.Checked = True Then SqlFechaEmbarque = " AND PedidosEntrada.FechaEmbarque BETWEEN '" + Format(dtFechaEIni.Value, "dd/MM/yyyy") + "' AND '" + Format(dtFechaEFin.Value, "dd/MM/yyyy") + "' " Else SqlFechaEmbarque = ""

        ' The Operarios table is prefixed with the database name held in BasePrincipal.
        If txtOperario.Text <> "" Then Operarios = " AND  " & BasePrincipal & "..Operarios.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtOperario.Text, "'", "''") & "%'" Else Operarios = ""


        ' Unless hidden series are switched on, rows whose series has OcultarSerie set are left
        ' out. ISNULL makes a missing flag count as 0, so those rows are shown.
        If Not Aplicacion.MostrarSeriesOcultas Then
            SeriesOcultas = " AND isnull(SeriesPedidosEntrada.OcultarSerie,0)=0"
        End If

        ' The order of the fragments does not change the result, because each one is an
        ' independent AND condition.
        Where = Archivados & NumPed & SqlArchivado & Cliente & SqlEstado & SqlFechaPedido & SqlFechaEntrega & SqlFechaEmbarque & Operarios & SeriesOcultas

        dt = clsPedidoEntrada.CargarTablaPedidos(Where)
        ' The DataView applies OrdenDatos as its sort. ToTable copies the rows in that order, so
        ' Tabla shows them sorted. The "ColorFila" column name is passed on to
        ' ActualizarDatosTabla.
        dv = New DataView(dt, "", OrdenDatos, DataViewRowState.CurrentRows)
        ActualizarDatosTabla(dv.ToTable, Tabla, "ColorFila", 0, "", 0)

        ' Totals are computed on the unsorted table, which holds the same rows. SUM over no rows
        ' yields DBNull, and ExtraeCampo is given 0 as the fallback for that case before
        ' formatting with two decimals.
        lbTotalBase.Text = Format(ExtraeCampo(dt.Compute("SUM(BaseImponible)", ""), 0, "dd/MM/yy"), "#,##0.00")
        lbTotalIva.Text = Format(ExtraeCampo(dt.Compute("SUM(ImporteIva)", ""), 0, "dd/MM/yy"), "#,##0.00")
        lbTotalFactura.Text = Format(ExtraeCampo(dt.Compute("SUM(Total)", ""), 0, "dd/MM/yy"), "#,##0.00")



    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    ''' <summary>
    ''' Opens a blank order as a maximized MDI child. The list is not refreshed here; it reloads
    ''' when this form is activated again.
    ''' </summary>
    Private Sub Nuevo()
        Dim frmPedidoEntrada As New dlgDetallePedidoEntrada()
        frmPedidoEntrada.Text = "Nuevo Pedido Ent."
        frmPedidoEntrada.NuevoPedido = True
        frmPedidoEntrada.WindowState = FormWindowState.Maximized
        frmPedidoEntrada.MdiParent = Me.ParentForm
        Principal.AbrirForm(frmPedidoEntrada, "Nuevo Pedido Ent.")
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub

    ''' <summary>
    ''' Only the first selected row is opened, identified by its item text. With no selection
    ''' nothing happens.
    ''' </summary>
    Private Sub Ver()
        If Tabla.SelectedItems.Count > 0 Then
            Dim frmPedidoEntrada As New dlgDetallePedidoEntrada()
            frmPedidoEntrada.Text = "Pedido Ent. " & Tabla.SelectedItems(0).Text
            NPedido = Tabla.SelectedItems(0).SubItems(0).Text
            frmPedidoEntrada.NPedido = Tabla.SelectedItems(0).Text
            frmPedidoEntrada.WindowState = FormWindowState.Maximized
            frmPedidoEntrada.MdiParent = Me.ParentForm
            Principal.AbrirForm(frmPedidoEntrada, "Pedido Ent. " & Tabla.SelectedItems(0).Text)
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtOperario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOperario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' The search dialog is modal. An empty Codigo means nothing was chosen, so the current text is
    ''' kept. The operator's name is copied because the filter matches on Operarios.Nombre.
    ''' </summary>
    Private Sub btnBuscarOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
        Dim frmBuscador As New dlgBuscador
        frmBuscador.Owner = Me
        frmBuscador.TipoBuscador = dlgBuscador.Buscadores.Operarios
        frmBuscador.ShowDialog()
        If frmBuscador.Codigo <> "" Then
            txtOperario.Text = frmBuscador.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Sorting toggles on the previous state, not on the clicked column. When OrdenDatos is
    ''' non-empty and has no "DESC " the new order is descending, otherwise ascending, and NPedido
    ''' is always the tie-breaker. Example: the first click on Total gives "Total, NPedido", the
    ''' next click on any column gives "X DESC , NPedido", and a third click gives ascending again.
    ''' </summary>
    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = Tabla.Columns(e.Column).Tag & " DESC , " & Tabla.Columns(cNPedido.Index).Tag
        Else
            OrdenDatos = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns(cNPedido.Index).Tag
        End If
        GenerarTabla()
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then Ver()
    End Sub

    ''' <summary>
    ''' View, delete and archive need at least one selected row; the unarchive button is not changed
    ''' here.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            btnVer.Enabled = True
            btnEliminar.Enabled = True
            btnArchivar.Enabled = True
        Else
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnArchivar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The timer is stopped first so the tick runs once. Reloading must come before
    ''' SeleccionaPedidos, which matches against the freshly filled Tabla items.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        GenerarTabla()
        SeleccionaPedidos()
    End Sub

    ''' <summary>
    ''' For each NPedido in dtPedidos, every list item whose first column equals it is selected and
    ''' scrolled into view. Focusing Tabla first makes the selection visible; orders not in the
    ''' current filter are simply not found.
    ''' </summary>
    Private Sub SeleccionaPedidos()
        If dtPedidos IsNot Nothing Then
            Tabla.Focus()
            For Each rw As DataRow In dtPedidos.Rows
                For Each itm As ListViewItem In Tabla.Items
                    If itm.SubItems(0).Text = ExtraeCampo(rw("NPedido"), "", "dd/MM/yy") Then
                        itm.Selected = True
                        itm.EnsureVisible()
                    End If

                Next
            Next
            dtPedidos = Nothing
        End If
    End Sub

    Private Sub frmPedidosEntrada_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is hidden again on every resize.
        ControlBox = False
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    ''' <summary>
    ''' After one confirmation, each selected order is deleted by its first-column number, and the
    ''' list is reloaded once at the end.
    ''' </summary>
    Private Sub Eliminar()
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea eliminar los pedidos seleccionados?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                    clsPedidoEntrada.Eliminar(Tabla.SelectedItems(i).SubItems(0).Text)
                Next
                GenerarTabla()

            End If
        End If
    End Sub

    Private Sub chFechaCreacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaCreacion.CheckedChanged
        ' The date panel is shown only while its check box is ticked; the filter itself reads the
        ' check box, not the panel.
        If chFechaCreacion.Checked = True Then pFechaPedido.Visible = True Else pFechaPedido.Visible = False
    End Sub

    Private Sub chFechaFinalizacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaFinalizacion.CheckedChanged
        If chFechaFinalizacion.Checked = True Then pFechaEntrega.Visible = True Else pFechaEntrega.Visible = False

    End Sub
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim FrmB As New dlgBuscador
        FrmB.Owner = Me
        FrmB.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        FrmB.Cargar = True
        FrmB.mostrarNif = True
        FrmB.ShowDialog()
        ' Only the supplier name is copied, because the filter matches on Proveedores.Nombre.
        If FrmB.Codigo <> "" Then txtCliente.Text = FrmB.Nombre
    End Sub

    Private Sub btnAlbaranar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlbaranar.Click
        Albaranar()
    End Sub

    ''' <summary>
    ''' Turns the selected orders into one new incoming delivery note. Several orders need
    ''' confirmation and set variosPedidos, all orders must share the text in column 2, and the
    ''' supplier number comes from the first order's PedidosEntrada row.
    ''' </summary>
    Private Sub Albaranar()
        Dim prov As String
        Dim difProv As Boolean
        Dim diferentesFechas As Boolean
        Dim DsPedido As New DataSet
        If Tabla.SelectedItems.Count > 1 Then
            ' Choosing No cancels before anything else is checked; the multi-order flag is set
            ' only after a Yes.
            If MsgBox("Al albaranar varios pedidos, se cargará la fecha de hoy en el albarán y se generarán de nuevo los vencimientos.¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            diferentesFechas = True
        End If
        If Tabla.SelectedItems.Count > 0 Then prov = Tabla.SelectedItems(0).SubItems(2).Text Else Exit Sub
        ' A VB array bound is the upper index, so Ped has Count + 1 slots and the last one stays
        ' Nothing. NPedidos passes the real count.
        Dim Ped(Tabla.SelectedItems.Count) As String
        For i As Integer = 0 To Tabla.SelectedItems.Count - 1
            Ped(i) = Tabla.SelectedItems(i).Text
            ' The loop stops at the first supplier mismatch, and the method then exits before any
            ' dialog opens.
            If prov <> Tabla.SelectedItems(i).SubItems(2).Text Then
                difProv = True
                Exit For
            End If
        Next
        If difProv Then MsgBox("No se pueden albaranar pedidos de distintos proveedores.", MsgBoxStyle.Exclamation) : Exit Sub
        Dim frmAlbaranEntrada As New dlgDetalleAlbaranEntrada
        ' Reads the full row of the first selected order only to get its NProveedor.
        ConsultaSQL("SELECT * FROM PedidosEntrada WHERE NPedido='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", DsPedido)
        frmAlbaranEntrada.NProveedor = DsPedido.Tables(0).Rows(0)("NProveedor")
        frmAlbaranEntrada.Text = "Nuevo Albarán Ent."
        frmAlbaranEntrada.WindowState = FormWindowState.Maximized
        frmAlbaranEntrada.variosPedidos = diferentesFechas
        frmAlbaranEntrada.ProcedentePedido = True
        frmAlbaranEntrada.NPedidos = Tabla.SelectedItems.Count
        frmAlbaranEntrada.NAlbaran = ""
        frmAlbaranEntrada.Pedidos = Ped
        frmAlbaranEntrada.MdiParent = Me.ParentForm
        Principal.AbrirForm(frmAlbaranEntrada, "Nuevo Albarán Ent.")
    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    ''' <summary>
    ''' Sets Archivado=1 for each selected order number, then reloads. In the normal view the
    ''' archived orders drop out of the list.
    ''' </summary>
    Private Sub Archivar()
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea archivar los pedidos seleccionados?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE PEDIDOSEntrada SET Archivado=1 WHERE NPedido='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'", True, Nothing, Nothing)
                Next
                GenerarTabla()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets Archivado=0 for each selected order, then reloads. In archived mode those orders leave
    ''' the list.
    ''' </summary>
    Private Sub Desarchivar()
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea desarchivar los albaranes seleccionados?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE PEDIDOSEntrada SET Archivado=0 WHERE NPedido='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'", True, Nothing, Nothing)
                Next
                GenerarTabla()
            End If
        End If
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub

    ''' <summary>
    ''' Each status change reloads the list, including the change made while Load fills the combo.
    ''' </summary>
    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        GenerarTabla()
    End Sub

    ''' <summary>
    ''' Switches to the normal view and reloads it. It also re-enables new orders and the status
    ''' combo, and disables every selection button until a row is picked.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False
        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        Me.Text = "Pedidos de Entrada"
        btnNuevo.Enabled = True
        Tabla.Items.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        cbEstado.Enabled = True
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        GenerarTabla()
    End Sub

    ''' <summary>
    ''' Switches to archived mode but only clears Tabla; the archived rows appear on the next
    ''' reload, such as the Filter button. The disabled status combo still adds its filter when its
    ''' index is above 0.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        Me.Text = "Pedidos de Entrada Archivados"
        btnNuevo.Enabled = False
        Tabla.Items.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = True
        cbEstado.Enabled = False
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub
    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ImprimirLista()
    End Sub

    ''' <summary>
    ''' Builds one line of readable text per active filter, mirroring GenerarTabla's conditions. It
    ''' then copies the first eight columns of every visible row, in displayed order, into
    ''' DataSetImp. The report ListaPedidosEntrada is bound to that data and shown in a modal print
    ''' dialog.
    ''' </summary>
    Private Sub ImprimirLista()
        Dim frmImprimir As dlgImprimir
        Dim Listado As ListaPedidosEntrada
        Dim DsImprimir As DataSetImp
        Dim listItem As System.Windows.Forms.ListViewItem
        Dim CondicionesDelListado As String
        Dim Archivos As String
        Dim CondicionesNumPed As String
        Dim CondicionesCli As String
        Dim CondicionesEst As String
        Dim CondicionesFecCreacion As String
        Dim CondicionesFecEntrega As String
        Dim CondicionesFecEmbarque As String
        Dim CondicionesOperario As String
        Dim CondicionesNPedidoCli As String


        If txtCodigo.Text <> "" Then CondicionesNumPed = "Pedido Nº " & txtCodigo.Text & vbCrLf Else CondicionesNumPed = ""
        If txtCliente.Text <> "" Then CondicionesCli = "Pedidos del proveedor : " & txtCliente.Text & vbCrLf Else CondicionesCli = ""
        If txtNPedidoCliente.Text <> "" Then CondicionesNPedidoCli = "Nº Pedido Proveedor: " & txtNPedidoCliente.Text & vbCrLf Else CondicionesNPedidoCli = ""
        If Archivado = True Then Archivos = "Pedidos Archivados" & vbCrLf Else Archivos = ""
        If cbEstado.SelectedIndex > 0 Then CondicionesEst = "Pedidos en estado " & cbEstado.Text & vbCrLf Else CondicionesEst = ""
        If chFechaCreacion.Checked = True Then CondicionesFecCreacion = "Pedidos realizados entre " + Format(dtFechaCIni.Value, "dd/MM/yyyy") + " y " + Format(dtFechaCFin.Value, "dd/MM/yyyy") + vbCrLf Else CondicionesFecCreacion = ""
        If chFechaFinalizacion.Checked = True Then CondicionesFecEntrega = "Pedidos finalizados entre " + Format(dtFechaFIni.Value, "dd/MM/yyyy") + " y " + Format(dtFechaFFin.Value, "dd/MM/yyyy") + vbCrLf Else CondicionesFecEntrega = ""
        If chFechaEmbarque.Checked = True Then CondicionesFecEmbarque = "Pedidos embarcados entre " + Format(dtFechaEIni.Value, "dd/MM/yyyy") + " y " + Format(dtFechaEFin.Value, "dd/MM/yyyy") + vbCrLf Else CondicionesFecEmbarque = ""
        If txtOperario.Text <> "" Then CondicionesOperario = "Operario: " & txtOperario.Text & vbCrLf Else CondicionesOperario = ""

        CondicionesDelListado = Archivos & CondicionesNumPed & CondicionesNPedidoCli & CondicionesCli & CondicionesEst & CondicionesFecCreacion & CondicionesFecEntrega & CondicionesFecEmbarque & CondicionesOperario

        DsImprimir = New DataSetImp
        DsImprimir.CondicionesListado.AddCondicionesListadoRow("LISTADO DE PEDIDOS DE ENTRADA ", CondicionesDelListado, "", "", "")

        For Each listItem In Tabla.Items
            ' Each list item must have at least eight subitems. The remaining report fields are
            ' filled with empty strings, False and 0.
            DsImprimir.Listado.AddListadoRow(listItem.SubItems(0).Text, listItem.SubItems(1).Text, listItem.SubItems(2).Text, listItem.SubItems(3).Text, listItem.SubItems(4).Text, listItem.SubItems(5).Text, listItem.SubItems(6).Text, listItem.SubItems(7).Text, "", "", "", "", "", "", False, 0)
        Next

        frmImprimir = New dlgImprimir
        frmImprimir.Owner = Me
        Listado = New ListaPedidosEntrada
        Listado.SetDataSource(DsImprimir)

        frmImprimir.Impresora.ReportSource = Listado
        frmImprimir.Impresora.Refresh()
        frmImprimir.ShowDialog()
    End Sub

    Private Sub gbFiltro_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbFiltro.Enter

    End Sub

    ''' <summary>
    ''' Nothing prints unless the choice dialog returns ok. A line listing prints with the chosen
    ''' design, otherwise a cross table prints, per order or not as chosen.
    ''' </summary>
    Private Sub btnImprimir2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir2.Click
        Dim FrmD As New dlgTipoListadoPedido
        FrmD.Owner = Me
        FrmD.ShowDialog()
        If FrmD.ok Then
            If FrmD.listadoLineas Then
                Imprimir(FrmD.NDiseño)
            Else
                If FrmD.listadoPedido Then
                    ImprimirTablaCruzada(True)
                Else
                    ImprimirTablaCruzada(False)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Each selected order is printed separately through dlgDetallePedidoEntrada's shared method,
    ''' using its item text as the order number.
    ''' </summary>
    Private Sub ImprimirTablaCruzada(ByVal pedido As Boolean)
        Dim DsTablaCruzada As New DataSetImp
        For Each item As ListViewItem In Tabla.SelectedItems
            dlgDetallePedidoEntrada.ImprimirTablaCruzada(item.Text, pedido, False, False, False)
        Next
    End Sub

    Private Sub Imprimir(ByVal NDiseño As String)
        ' One print call per selected order, all using the same design.
        For Each item As ListViewItem In Tabla.SelectedItems
            dlgDetallePedidoEntrada.Imprimir(item.Text, NDiseño, False, False, False)
        Next
    End Sub

    Private Sub chFechaEmbarque_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaEmbarque.CheckedChanged
        ' Shows the shipping-date pickers only while the filter is ticked.
        If chFechaEmbarque.Checked = True Then pFechaEmbarque.Visible = True Else pFechaEmbarque.Visible = False
    End Sub

End Class
