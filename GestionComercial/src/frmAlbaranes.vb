''' <summary>
''' Lists albaranes in a grid and drives everything done to them: filtering, opening, deleting,
''' archiving, invoicing and printing. Filter inputs only feed WHERE fragments; their change
''' handlers restart Timer1 when the archived view is off, and its tick calls GenerarTabla, so a
''' burst of edits causes a single reload. GenerarTabla is the one place that queries, colours,
''' sorts and totals the rows, and most actions end by calling it again. The shared state is
''' Archivado, which picks archived or live rows and hands reloading over to btnFiltrar, and
''' OrdenDatos, the sort expression rebuilt by header clicks from the column Tags set in
''' AsociarDatasetTabla. Actions read the albarán number from the cNAlbaran cell of the selected
''' rows and pass it to clsAlbaranSalida, clsFacturaSalida or a detail form.
''' </summary>
Public Class frmAlbaranes

    ''' <summary>
    ''' While True, GenerarTabla requests Archivado = 1 rows and every filter handler skips
    ''' IniciaTimer, so the grid only reloads through btnFiltrar or an explicit action.
    ''' </summary>
    Private Archivado As Boolean 'Indica si esta el filtro en archivados o no
    ''' <summary>
    ''' Sort expression for the DataView in GenerarTabla, built by
    ''' dgAlbaranes_ColumnHeaderMouseClick from column Tags; while empty, rows keep the order in
    ''' which they were loaded.
    ''' </summary>
    Private OrdenDatos As String = ""

    ''' <summary>
    ''' True until the first timer tick, which moves focus to the grid once and then clears it so
    ''' later reloads leave focus where the user put it.
    ''' </summary>
    Private Inicio As Boolean = True

    Private Sub frmAlbaranes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        System.Windows.Forms.Application.DoEvents()

        ' Every activation, including a return from a detail or invoice window, schedules a
        ' reload; unlike the filter handlers this does not check Archivado.
        Me.IniciaTimer()
    End Sub

    ''' <summary>
    ''' Shortcuts go through PerformClick, so they respect the buttons' Enabled state: F3 and F5 do
    ''' nothing until a row is selected.
    ''' </summary>
    Private Sub frmAlbaranes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                btnNuevo.PerformClick()
            Case Keys.F3
                btnVer.PerformClick()
            Case Keys.Escape
                btnCerrar.PerformClick()
            Case Keys.F5
                btnEliminar.PerformClick()
            Case Keys.Enter
                SendEnter(Me)
            ' True is -1 (all bits set) in Visual Basic, so with Ctrl and Alt both held this
            ' expression equals Keys.N and matches an N press; if either modifier is up it
            ' collapses to 0, Keys.None.
            Case Keys.N And e.Control And e.Alt
                ' Flips whether series flagged with OcultarSerie are listed, then reloads directly
                ' instead of through the timer.
                If Aplicacion.MostrarSeriesOcultas Then Aplicacion.MostrarSeriesOcultas = False Else Aplicacion.MostrarSeriesOcultas = True
                GenerarTabla()

        End Select
    End Sub


    ''' <summary>
    ''' Only ever sets Visible to True, so when a module is off the TPV button or the lot panel
    ''' keeps the control's initial state.
    ''' </summary>
    Private Sub CargaConfiguracion()
        If moduloTPV Then
            btnEnviarTPV.Visible = True
        End If

        If ModuloControlLotes Then
            PanelLote.Visible = True
        End If
    End Sub


    Private Sub frmAlbaranes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load never calls GenerarTabla itself; the grid is first filled by a Timer1 tick, started
        ' by Activated and by chCliente's CheckedChanged when this assignment changes the box.
        chCliente.Checked = True

        AplicarPermisos()

        CargaConfiguracion()

        ' The Tags must be in place before any header click, because OrdenDatos is assembled from
        ' them.
        AsociarDatasetTabla()


        txtCliente.Focus()

        Archivado = False

        ' Setting TopMost and letting messages run before clearing it brings the window to the
        ' front once without pinning it above other windows.
        MyBase.TopMost = True
        System.Windows.Forms.Application.DoEvents()
        MyBase.TopMost = False
    End Sub

    ''' <summary>
    ''' Shows btnFacturar only when ValidarPermiso accepts "FACTURAS CLIENTES" and hides it
    ''' otherwise, so calling it again re-applies the current permission.
    ''' </summary>
    Public Sub AplicarPermisos()
        If ValidarPermiso("FACTURAS CLIENTES") Then
            btnFacturar.Visible = True
        Else
            btnFacturar.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Stores in each grid column's Tag the name of the data column it shows; OrdenDatos
    ''' concatenates these Tags, so they must match the columns returned by CargarTablaAlbaranes, or
    ''' the DataView sort in GenerarTabla throws.
    ''' </summary>
    Private Sub AsociarDatasetTabla()

        cNAlbaran.Tag = "NAlbaran"
        cFecha.Tag = "Fecha"
        cCliente.Tag = "Cliente"
        cOperario.Tag = "Operario"
        cRepresentante.Tag = "Representante"
        cBaseImponible.Tag = "BaseImponible"
        cTipoIva.Tag = "TipoIva"
        cImporteIva.Tag = "ImporteIva"
        cTotal.Tag = "Total"
        cNFactura.Tag = "NFactura"
        cCantidad.Tag = "Cantidad"
        cNRepresentante.Tag = "NRepresentante"
    End Sub


    Private Sub frmAlbaranes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()

    End Sub

    ''' <summary>
    ''' Opens an empty frmDetalleAlbaran; when versionDemo is set it first counts every row of
    ''' Albaranes and refuses once there are five or more, e.g. with 5 existing rows 5 &gt;= 5
    ''' blocks the new one.
    ''' </summary>
    Private Sub Nuevo()
        If versionDemo = True Then
            'En la versión Demo sólo pueden haber cinco albaranes
            Dim dstemp As New DataSet()

            ConsultaSQL("Select Count(*) From Albaranes", dstemp)

            ' A COUNT without GROUP BY returns one row; this check only guards the Rows(0)
            ' indexing below.
            If dstemp.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(dstemp.Tables(0).Rows(0).Item(0), 0) >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco albaranes.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If


        End If

        Dim f As frmDetalleAlbaran = New frmDetalleAlbaran

        f.Text = "Nuevo Albarán"
        ' An empty NAlbaranCargar is what sets this apart from Ver, which passes the selected
        ' number.
        f.NAlbaranCargar = ""

        Principal.AbrirForm(f, "Nuevo Albarán")
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()

    End Sub

    ''' <summary>
    ''' Only the first selected row is opened even when several are selected; the title and the
    ''' number loaded come from the same cNAlbaran cell.
    ''' </summary>
    Private Sub Ver()
        If dgAlbaranes.SelectedRows.Count <= 0 Then Exit Sub

        Dim f As frmDetalleAlbaran = New frmDetalleAlbaran

        f.Text = "Albarán " + dgAlbaranes.SelectedRows.Item(0).Cells(cNAlbaran.Name).Value
        f.NAlbaranCargar = dgAlbaranes.SelectedRows.Item(0).Cells(cNAlbaran.Name).Value

        Principal.AbrirForm(f, "Albarán " + dgAlbaranes.SelectedRows.Item(0).Cells(cNAlbaran.Name).Value)
    End Sub

    ''' <summary>
    ''' Deletes each selected albarán with one clsAlbaranSalida.Eliminar call per row, then reloads
    ''' the grid once so the removed rows disappear.
    ''' </summary>
    Private Sub Eliminar()
        Dim dt As New DataTable
        If dgAlbaranes.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea eliminar los albaranes seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each d As DataGridViewRow In dgAlbaranes.SelectedRows
                    clsAlbaranSalida.Eliminar(d.Cells(cNAlbaran.Name).Value)
                Next
                GenerarTabla()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Every filter checkbox follows this pattern: show or hide its inputs, focus the input when
    ''' ticked, and restart the timer unless the archived view is active.
    ''' </summary>
    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            txtCliente.Visible = True
            btnBuscarCliente.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscarCliente.Visible = False
        End If

        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()

    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

    ''' <summary>
    ''' Finds one albarán through dlgBuscador, switches to whichever view (archived or live) holds
    ''' it, then selects and scrolls to its row.
    ''' </summary>
    Private Sub Buscar()
        Dim d As dlgBuscador = New dlgBuscador
        Dim ds As New DataSet

        d.Owner = Me
        d.TipoBuscador = dlgBuscador.Buscadores.AlbaranesVenta
        d.Cargar = False
        d.mostrarNif = False
        d.ShowDialog()

        ' When Codigo comes back empty the search ends without touching the view.
        If d.Codigo <> "" Then

            ConsultaSQL("SELECT * FROM Albaranes WHERE NAlbaran='" & SqlStr(d.Codigo) & "'", ds)
            ' VerArchivados only empties the grid, so GenerarTabla is called here to fill it;
            ' VerNoArchivados reloads by itself.
            If ExtraeCampo(ds.Tables(0).Rows(0).Item("Archivado"), False) Then
                VerArchivados()
                GenerarTabla()
            Else
                VerNoArchivados()
            End If

            ' Each row is deselected as it is visited, and only a row whose number equals Codigo
            ' is selected, made the first displayed row and focused; if the current filters
            ' exclude it, the loop ends with nothing selected.
            For Each c As DataGridViewRow In dgAlbaranes.Rows
                c.Selected = False
                If c.Cells(cNAlbaran.Name).Value = d.Codigo Then
                    c.Selected = True
                    dgAlbaranes.FirstDisplayedCell = c.Cells(cNAlbaran.Name)
                    dgAlbaranes.Focus()
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Switches to the archived view: swaps the archive and view buttons, blocks new albaranes,
    ''' empties the grid without reloading, and shows btnFiltrar because filter changes no longer
    ''' start the timer here.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Me.Text = "Albaranes Archivados"

        btnNuevo.Enabled = False
        dgAlbaranes.Rows.Clear()

        ' All row actions start disabled; dgAlbaranes_SelectionChanged enables them again as soon
        ' as rows are selected.
        btnFacturar.Enabled = False
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False

        btnFiltrar.Visible = True
    End Sub

    ''' <summary>
    ''' Mirror of VerArchivados for the live view, except that it reloads immediately through
    ''' GenerarTabla.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False
        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Me.Text = "Albaranes"

        btnNuevo.Enabled = True

        dgAlbaranes.Rows.Clear()

        btnFacturar.Enabled = False
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False

        btnFiltrar.Visible = False

        GenerarTabla()
    End Sub

    ''' <summary>
    ''' Builds one filter string from every active criterion, loads the matching rows through
    ''' clsAlbaranSalida.CargarTablaAlbaranes, colours them, sorts them by OrdenDatos, pushes them
    ''' to the grid and recomputes the three total labels.
    ''' </summary>
    Private Sub GenerarTabla()
        Dim ds As New DataTable
        Dim dt As DataView
        Dim str As String
        Dim strCliente, StrFecha, strArchivado, StrCodigo, stFact, StrOperarios, StrRepresentantes As String
        Dim StrNPreparacion As String
        Dim StrNLote As String
        Dim StrMostrarOcultas As String

        ' Each fragment starts with " AND " so any combination can be joined; an unchecked
        ' criterion contributes an empty string.
        If chCliente.Checked Then
            ' The collation makes the client match case- and accent-insensitive, and the % on both
            ' sides makes it a substring search, so "garcia" also finds "GARCÍA S.L.".
            strCliente = " AND Albaranes.Cliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & SqlStr(txtCliente.Text) & "%'"
        Else
            strCliente = ""
        End If

        If chFechaInicio.Checked Then
            ' Both dates are sent as dd/MM/yyyy text literals, and BETWEEN includes both ends of
            ' the range.
            StrFecha = " AND Fecha BETWEEN '" & Format$(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format$(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            StrFecha = ""
        End If

        If Archivado Then
            strArchivado = " AND (Archivado =1) "
        Else
            ' In the live view a NULL Archivado counts as not archived, so rows that Archivar
            ' never touched still appear.
            strArchivado = " AND (Archivado =0 OR Archivado IS NULL) "
        End If

        If chCodigo.Checked Then
            StrCodigo = " AND Albaranes.NAlbaran LIKE '%" & SqlStr(txtCodigo.Text) & "%' "
        Else
            StrCodigo = ""
        End If

        If ckNPreparacion.Checked Then
            StrNPreparacion = " AND Albaranes.NPreparacion LIKE '%" & SqlStr(txtNPreparacion.Text) & "%' "
        Else
            StrNPreparacion = ""
        End If

        ' Ticking chFacturacion removes the restriction; unticked, only albaranes whose NFactura
        ' is NULL or empty are listed.
        If chFacturacion.Checked = True Then
            stFact = ""
        Else
            stFact = " AND ISNULL(Albaranes.NFactura,'')='' "
        End If

        If chOperario.Checked Then
            ' The operator name is matched in the Operarios table of the database named by
            ' BasePrincipal, using the database..table form that takes the default schema.
            StrOperarios = " And " & BasePrincipal & "..Operarios.Nombre like '%" & SqlStr(txtOperario.Text) & "%'"
        Else
            StrOperarios = ""
        End If

        If chRepresentante.Checked Then
            StrRepresentantes = " And Representantes.Nombre like '%" & SqlStr(txtRepresentante.Text) & "%'"
        Else
            StrRepresentantes = ""
        End If

        ' When MostrarSeriesOcultas is on, StrMostrarOcultas stays Nothing, which concatenates as
        ' an empty string, so no series filter is added.
        If Not Aplicacion.MostrarSeriesOcultas Then StrMostrarOcultas = " AND isnull(SeriesAlbaranes.OcultarSerie,0)=0"

        ' The lot filter is an exact match on DetalleALbaran.NLote and applies only when the lot
        ' module is enabled, even if ckNLote is ticked.
        If ckNLote.Checked And ModuloControlLotes Then
            StrNLote = " AND DetalleALbaran.NLote='" & SqlStr(txtNLote.Text) & "'"
        Else
            StrNLote = ""
        End If

        ' Example: live view, only chCliente ticked with "garcia", chFacturacion ticked and hidden
        ' series off gives " AND (Archivado =0 OR Archivado IS NULL)  AND Albaranes.Cliente
        ' COLLATE … LIKE '%garcia%' AND isnull(SeriesAlbaranes.OcultarSerie,0)=0".
        str = StrFecha & strArchivado & strCliente & StrCodigo & StrNPreparacion & stFact & StrOperarios & StrRepresentantes & StrMostrarOcultas & StrNLote

        ds = clsAlbaranSalida.CargarTablaAlbaranes(str)

        ' ColorFila holds an ARGB integer per row, pale green when NFactura is filled and light
        ' pink otherwise; ActualizarDatosTabla is told to take row colours from that column.
        For Each dr As DataRow In ds.Rows
            If ExtraeCampo(dr("NFactura"), "") <> "" Then
                dr("ColorFila") = Color.PaleGreen.ToArgb
            Else
                dr("ColorFila") = Color.LightPink.ToArgb
            End If
        Next

        ' The sort only affects what the grid shows; the totals below are computed on the unsorted
        ' table, which holds the same rows.
        dt = New DataView(ds, "", OrdenDatos, DataViewRowState.CurrentRows)

        'Generamos la tabla
        ActualizarDatosTabla(dt.ToTable, dgAlbaranes, "ColorFila", cNAlbaran.Index)

        ' SUM over no rows yields DBNull, hence 0 is passed as the fallback to ExtraeCampo;
        ' "#,##0.00" gives grouped thousands and two decimals, e.g. 1234.5 as 1,234.50 with the
        ' culture's separators.
        lbTotalBase.Text = Format$(ExtraeCampo(ds.Compute("SUM(BaseImponible)", ""), 0), "#,##0.00")
        lbTotalIva.Text = Format$(ExtraeCampo(ds.Compute("SUM(ImporteIva)", ""), 0), "#,##0.00")
        lbTotalFactura.Text = Format$(ExtraeCampo(ds.Compute("SUM(Total)", ""), 0), "#,##0.00")

    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub


    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub

    ''' <summary>
    ''' Writes Archivado = '1' with one UPDATE per selected number, then reloads; in the live view
    ''' those rows drop out because GenerarTabla keeps only Archivado = 0 or NULL.
    ''' </summary>
    Private Sub Archivar()
        If dgAlbaranes.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea archivar los albaranes seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each d As DataGridViewRow In dgAlbaranes.SelectedRows
                    EjecutaSQL("UPDATE Albaranes SET Archivado='1' WHERE NAlbaran='" & SqlStr(d.Cells(cNAlbaran.Name).Value) & "'")
                Next
                GenerarTabla()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inverse of Archivar, writing '0'; from the archived view the reload removes the restored
    ''' rows from the list.
    ''' </summary>
    Private Sub Desarchivar()
        If dgAlbaranes.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea desarchivar los albaranes seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each d As DataGridViewRow In dgAlbaranes.SelectedRows
                    EjecutaSQL("UPDATE Albaranes SET Archivado='0' WHERE NAlbaran='" & SqlStr(d.Cells(cNAlbaran.Name).Value) & "'")
                Next
                GenerarTabla()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Each keystroke restarts Timer1, so the grid reloads once typing pauses for a full interval
    ''' rather than on every character.
    ''' </summary>
    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender)

        If Archivado = False Then IniciaTimer()
    End Sub


    ''' <summary>
    ''' Picks a client with dlgBuscador and copies its name, not its code, into txtCliente, so the
    ''' filter is the same substring match as typing the name.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim d As New dlgBuscador

        d.Owner = Me
        d.TipoBuscador = dlgBuscador.Buscadores.Clientes
        d.Cargar = True
        d.mostrarNif = True

        d.ShowDialog()

        If d.Codigo <> "" Then
            txtCliente.Text = d.Nombre
            ' Reloads at once rather than waiting for the timer that the Text change above
            ' restarts; in the archived view it leaves reloading to btnFiltrar.
            If Archivado = False Then GenerarTabla()
        End If

    End Sub

    ''' <summary>
    ''' Label4 and Label2 are shown and hidden together with the two date pickers.
    ''' </summary>
    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        If chFechaInicio.Checked Then
            dtDesde.Visible = True
            dtHasta.Visible = True
            Label4.Visible = True
            Label2.Visible = True
            dtDesde.Focus()

        Else
            dtDesde.Visible = False
            dtHasta.Visible = False
            Label4.Visible = False
            Label2.Visible = False
        End If

        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False

        End If

        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender)

        If Archivado = False Then IniciaTimer()
    End Sub


    ''' <summary>
    ''' chFacturacion has no input of its own; GenerarTabla reads only its checked state.
    ''' </summary>
    Private Sub chFacturacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFacturacion.CheckedChanged
        If Archivado = False Then IniciaTimer()
    End Sub


    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        GenerarTabla()
    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub

    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub

    ''' <summary>
    ''' Stopping and disabling before enabling again resets the countdown, so every call postpones
    ''' the pending tick; this is what turns a burst of filter changes into a single GenerarTabla
    ''' call.
    ''' </summary>
    Private Sub IniciaTimer()
        Timer1.Stop()
        Timer1.Enabled = False

        Timer1.Enabled = True

        Timer1.Start()
    End Sub


    ''' <summary>
    ''' The tick stops the timer before reloading, so it fires at most once per restart.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        GenerarTabla()
        ' Focus moves to the grid only on the first automatic load; afterwards a filter box being
        ' typed in keeps its focus across reloads.
        If Inicio = True Then
            dgAlbaranes.Focus()
            Inicio = False
        End If
    End Sub

    ''' <summary>
    ''' Opens a new invoice form preloaded with the selected albaranes after three checks: none is
    ''' already invoiced, the series numbering allows several on one invoice, and all share one
    ''' client.
    ''' </summary>
    Private Sub Facturar()
        Dim nCliente As String
        Dim d As DataGridViewRow
        Dim Distintos As Boolean = False
        Dim ds As New DataSet
        Dim dt As dsAplicacion.AlbaranesDataTable
        Dim f As frmDetalleFactura

        For Each d In dgAlbaranes.SelectedRows
            ' A single selected row with a non-empty NFactura cancels the whole operation.
            If d.Cells(cNFactura.Name).Value <> "" Then
                Distintos = True
                Exit For
            End If
        Next


        If Distintos = True Then
            MsgBox("No se pueden facturar albaranes ya facturados", MsgBoxStyle.Exclamation)

        Else

            If dgAlbaranes.SelectedRows.Count > 0 Then
                nCliente = dgAlbaranes.SelectedRows(0).Cells(cCliente.Name).Value

                If dgAlbaranes.SelectedRows.Count > 1 Then
                    Dim MismaNumeracion As Boolean

                    ' The first character of the first selected number is passed as the series,
                    ' e.g. "B0042" gives "B"; when that series gives the invoice the albarán's own
                    ' number, only one albarán may be invoiced.
                    MismaNumeracion = clsFacturaSalida.MismaNumeracionAlbaranFactura(Mid$(dgAlbaranes.SelectedRows(0).Cells(cNAlbaran.Name).Value, 1, 1))

                    If MismaNumeracion = True Then
                        MsgBox("No se puede facturar mas de un albaran ya que la serie de facturación usa el mismo número del albarán para la factura", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If
            Else
                Exit Sub
            End If

            ' Each number is added before its client is compared with the first row's client; at
            ' the first mismatch the loop stops and the table is discarded.
            dt = New dsAplicacion.AlbaranesDataTable

            For Each d In dgAlbaranes.SelectedRows
                dt.AddAlbaranesRow(d.Cells(cNAlbaran.Name).Value)

                If nCliente <> d.Cells(cCliente.Name).Value Then
                    Distintos = True
                    Exit For
                End If
            Next


            If Distintos Then
                MsgBox("No se pueden facturar albaranes de distintos clientes", MsgBoxStyle.Exclamation)

            Else
                ' An empty NFacturaCargar with dtAlbaranes set hands the collected numbers to
                ' frmDetalleFactura.
                f = New frmDetalleFactura
                f.Text = "Nueva Factura"
                f.NFacturaCargar = ""
                f.dtAlbaranes = dt

                Principal.AbrirForm(f, "Nueva Factura")

            End If

        End If
    End Sub

    Private Sub chOperario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chOperario.CheckedChanged
        If chOperario.Checked Then
            txtOperario.Visible = True
            btnBuscarOperario.Visible = True

            txtOperario.Focus()
        Else
            txtOperario.Visible = False
            btnBuscarOperario.Visible = False

        End If

        If Not Archivado Then IniciaTimer()
    End Sub

    ''' <summary>
    ''' Same flow as btnBuscarCliente for operators, but the dialog is opened without setting Cargar
    ''' or mostrarNif.
    ''' </summary>
    Private Sub btnBuscarOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
        Dim d As New dlgBuscador

        d.Owner = Me
        d.TipoBuscador = dlgBuscador.Buscadores.Operarios
        d.ShowDialog()

        If d.Codigo <> "" Then
            txtOperario.Text = d.Nombre
            If Not Archivado Then GenerarTabla()
        End If
    End Sub

    Private Sub txtOperario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOperario.TextChanged
        FormatoTextBox(sender)
        If Not Archivado Then IniciaTimer()
    End Sub

    ''' <summary>
    ''' Prints the selected albaranes with the chosen design after the user confirms a printer
    ''' dialog; valorado is passed through to both printing paths.
    ''' </summary>
    Private Sub Imprimir(ByVal valorado As Boolean, ByVal NDiseño As String)
        Dim d As System.Windows.Forms.PrintDialog = New System.Windows.Forms.PrintDialog
        d.PrinterSettings = New System.Drawing.Printing.PrinterSettings

        If d.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim dt As DataSetImp = New DataSetImp

            ' Designs flagged for external printing go as one batch: a single parameter row
            ' carrying the printer, copies, collation and page range, plus one document row per
            ' albarán, launched once.
            If clsDiseñosImpresion.ImpresionExterna(NDiseño, clsDiseñosImpresion.TiposImpresiones.Albaran) Then
                Dim Impresion As New ImpresionExterna

                Impresion.Parametros.AddParametrosRow(6, NDiseño, valorado, False, d.PrinterSettings.PrinterName, d.PrinterSettings.Copies, d.PrinterSettings.Collate, d.PrinterSettings.FromPage, d.PrinterSettings.ToPage)

                For Each c As DataGridViewRow In dgAlbaranes.SelectedRows
                    Impresion.Documentos.AddDocumentosRow(c.Cells(cNAlbaran.Name).Value)
                Next

                clsDiseñosImpresion.LanzarImpresionExterna(Impresion)

            Else

                ' Other designs print one albarán per clsAlbaranSalida.Imprimir call, and an empty
                ' design name is passed as "0".
                For Each c As DataGridViewRow In dgAlbaranes.SelectedRows
                    clsAlbaranSalida.Imprimir(c.Cells(cNAlbaran.Name).Value, valorado, True, IIf(NDiseño = "", "0", NDiseño), , d.PrinterSettings, , , CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reloads after the TPV dialog closes, whatever its outcome, so the grid reflects anything it
    ''' changed.
    ''' </summary>
    Private Sub btnEnviarTPV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviarTPV.Click
        Dim d As New dlgImportarVentasTPV

        d.Owner = Me
        d.ShowDialog()

        GenerarTabla()

    End Sub

    ''' <summary>
    ''' Matched by substring in GenerarTabla only while ckNPreparacion is ticked; typing restarts
    ''' the timer regardless.
    ''' </summary>
    Private Sub txtNPreparacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNPreparacion.TextChanged
        FormatoTextBox(sender)

        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub ckNPreparacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckNPreparacion.CheckedChanged
        If ckNPreparacion.Checked Then
            txtNPreparacion.Visible = True
            txtNPreparacion.Focus()
        Else
            txtNPreparacion.Visible = False
        End If

        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub chRepresentante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
        If chRepresentante.Checked Then
            txtRepresentante.Visible = True
            btnBuscarRepresentante.Visible = True

            txtRepresentante.Focus()
        Else
            txtRepresentante.Visible = False
            btnBuscarRepresentante.Visible = False

        End If

        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim d As New dlgBuscador

        d.Owner = Me
        d.TipoBuscador = dlgBuscador.Buscadores.Representantes
        d.ShowDialog()

        If d.Codigo <> "" Then
            txtRepresentante.Text = d.Nombre
            If Archivado = False Then GenerarTabla()
        End If
    End Sub

    Private Sub txtRepresentante_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRepresentante.TextChanged
        FormatoTextBox(sender)

        If Archivado = False Then IniciaTimer()
    End Sub

    ''' <summary>
    ''' Each header click toggles direction, always adding NAlbaran as the tiebreaker. Example: with
    ''' OrdenDatos empty, clicking Fecha gives "Fecha, NAlbaran"; a second click gives "Fecha DESC ,
    ''' NAlbaran"; a third finds "DESC " and returns to ascending. The toggle looks at the previous
    ''' expression, not the column, so clicking Cliente after "Fecha, NAlbaran" gives "Cliente DESC
    ''' , NAlbaran".
    ''' </summary>
    Private Sub dgAlbaranes_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgAlbaranes.ColumnHeaderMouseClick
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = dgAlbaranes.Columns.Item(e.ColumnIndex).Tag & " DESC , " & dgAlbaranes.Columns.Item(cNAlbaran.Name).Tag
        Else
            OrdenDatos = dgAlbaranes.Columns.Item(e.ColumnIndex).Tag & ", " & dgAlbaranes.Columns.Item(cNAlbaran.Name).Tag
        End If

        GenerarTabla()
    End Sub

    Private Sub dgAlbaranes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgAlbaranes.DoubleClick
        Ver()
    End Sub

    Private Sub dgAlbaranes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgAlbaranes.KeyDown
        If e.KeyCode = Keys.Enter Then Ver()
    End Sub

    ''' <summary>
    ''' Enables every row action whenever at least one row is selected, in either view;
    ''' VerArchivados and VerNoArchivados disable them again after clearing the grid.
    ''' </summary>
    Private Sub dgAlbaranes_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgAlbaranes.SelectionChanged
        If dgAlbaranes.SelectedRows.Count > 0 Then
            btnVer.Enabled = True
            btnEliminar.Enabled = True
            btnFacturar.Enabled = True
            btnArchivar.Enabled = True
            btnDesarchivar.Enabled = True
        Else
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnFacturar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Sends the numbers of all selected albaranes in one list to
    ''' clsAlbaranSalida.ImprimirTablaCruzada, passing Resumen and SinValorar through unchanged.
    ''' </summary>
    Private Sub Imprimir2(ByVal Resumen As Boolean, ByVal SinValorar As Boolean)
        Dim d As System.Windows.Forms.PrintDialog = New System.Windows.Forms.PrintDialog
        Dim dt As New DataSetImp
        Dim Albaranes As New ArrayList

        d.PrinterSettings = New System.Drawing.Printing.PrinterSettings

        For Each c As DataGridViewRow In dgAlbaranes.SelectedRows
            Albaranes.Add(c.Cells(cNAlbaran.Name).Value)
        Next

        clsAlbaranSalida.ImprimirTablaCruzada(Albaranes, True, False, Nothing, , CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Resumen, SinValorar)

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ImprimirAlbaranes()
    End Sub

    ''' <summary>
    ''' Prints a listing of every row currently in the grid, not only the selected ones, headed by a
    ''' description of the filters and by the totals shown in the labels.
    ''' </summary>
    Private Sub ImprimirAlbaranes()
        Dim Titulo As String
        Dim filtro1 As String
        Dim Filtro2 As String

        ' Filter lines come from the text boxes' contents whether or not their checkboxes are
        ' ticked; each line ends with vbNewLine.
        If txtCodigo.Text <> "" Then
            filtro1 = "Albaran Nº " & txtCodigo.Text & vbNewLine
        Else
            filtro1 = ""
        End If
        If txtCliente.Text <> "" Then
            Filtro2 = "Albaranes del cliente: " & txtCliente.Text & vbNewLine
        Else
            Filtro2 = ""
        End If

        If Archivado = True Then
            Titulo = "Albaranes Archivados" & vbNewLine
        Else
            Titulo = ""
        End If

        Dim Filtro3 As String = ""
        Dim Filtro4 As String = ""
        Dim FiltroOperario As String

        If txtOperario.Text <> "" Then
            FiltroOperario = "Operario: " & txtOperario.Text & vbNewLine
        Else
            FiltroOperario = ""
        End If

        Dim filtro5 As String = ""
        If txtRepresentante.Text <> "" Then
            filtro5 = "Representante: " & txtRepresentante.Text & vbNewLine
        Else
            filtro5 = ""
        End If

        ' Order is representative, archived title, code, client, operator; e.g. archived view with
        ' only txtCliente "Perez" gives "Albaranes Archivados" and "Albaranes del cliente: Perez"
        ' on two lines.
        Dim Filtro As String = filtro5 & Titulo & filtro1 & Filtro4 & Filtro2 & Filtro3 & FiltroOperario

        Dim DS As New DataSetImp

        ' The totals are the label texts from the last GenerarTabla, so they describe the grid as
        ' last loaded.
        DS.CondicionesListado.AddCondicionesListadoRow("LISTADO DE ALBARANES", Filtro, lbTotalBase.Text, lbTotalFactura.Text, "")

        For Each d As DataGridViewRow In dgAlbaranes.Rows
            ' Positions this listing does not use are filled with empty strings, False and
            ' Nothing.
            DS.Listado.AddListadoRow(d.Cells(cNAlbaran.Name).Value, "", d.Cells(cFecha.Name).Value, "", d.Cells(cCliente.Name).Value, "", d.Cells(cOperario.Name).Value, d.Cells(cRepresentante.Name).Value, d.Cells(cBaseImponible.Name).Value, d.Cells(cTotal.Name).Value, "", "", "", "", False, Nothing)
        Next

        Dim d2 As Impresion.dlgImprimir

        d2 = New Impresion.dlgImprimir
        d2.Owner = Me

        ' ListaAlbaranesSalida is bound to the dataset and shown through dlgImprimir's Impresora
        ' viewer.
        Dim imp As New ListaAlbaranesSalida
        imp.SetDataSource(DS)

        d2.Impresora.ReportSource = imp
        d2.Impresora.Refresh()

        d2.ShowDialog()

    End Sub

    Private Sub FacturaciónAutomaticaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacturaciónAutomaticaToolStripMenuItem.Click
        FacturacionAutomatica()
    End Sub

    Private Sub FacturarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacturarToolStripMenuItem.Click
        Facturar()
    End Sub

    ''' <summary>
    ''' Creates invoices in bulk without opening an invoice form. The dialog chooses the source
    ''' (selected rows, or albaranes fetched by client type, date range and series when
    ''' FacturarClientes is set), the grouping (modoFact 0: one invoice per client, or per
    ''' representative and client with AgruparRepresentante; modoFact 1: one per albarán) and the
    ''' series. Every invoice number is collected in dsFacturas, which is then shown in the Facturas
    ''' window.
    ''' </summary>
    Private Sub FacturacionAutomatica()
        ' A selection is required even when the albaranes later come from the client-type query,
        ' because the dialog receives the selected numbers.
        If dgAlbaranes.SelectedRows.Count <= 0 Then Exit Sub

        Dim d As dlgSeleccionTipoFacturacionAutomatica
        Dim Albaranes As ArrayList
        Dim dsFacturas As dsAplicacion.FacturasDataTable
        Dim TablaAlbaranes As New DataTable

        Dim dtAlbaranesTablaCruzada As dsAplicacion.Albaranes2DataTable
        Dim dvAlbaranesTablaCruzada As DataView
        Dim Distintos As Boolean = False

        ' Already-invoiced selected rows stop everything before the dialog opens.
        For Each d1 As DataGridViewRow In dgAlbaranes.SelectedRows
            If d1.Cells(cNFactura.Name).Value <> "" Then
                Distintos = True
                Exit For
            End If
        Next

        If Distintos Then
            MsgBox("No se pueden facturar albaranes ya facturados", MsgBoxStyle.Exclamation)
        Else
            Albaranes = New ArrayList

            d = New dlgSeleccionTipoFacturacionAutomatica
            d.Owner = Me

            For Each d1 As DataGridViewRow In dgAlbaranes.SelectedRows
                Albaranes.Add(d1.Cells(cNAlbaran.Name).Value)
            Next

            d.ArrayAlbaranes = Albaranes

            d.ShowDialog()

            ' Cancelling leaves no invoices created and opens nothing.
            If d.DialogResult = Windows.Forms.DialogResult.Cancel Then Exit Sub

            dsFacturas = New dsAplicacion.FacturasDataTable

            If d.FacturarClientes = False Then
                Select Case d.modoFact
                    Case 0 'En una factura
                        Dim dtAlbaranes As New dsAplicacion.Albaranes2DataTable

                        For Each d1 As DataGridViewRow In dgAlbaranes.SelectedRows
                            dtAlbaranes.AddAlbaranes2Row(d1.Cells(cNAlbaran.Name).Value, d1.Cells(cCliente.Name).Value, CInt(TextoNumerico(d1.Cells(cNRepresentante.Name).Value)))
                        Next

                        ' Sorting by NRepresentante (when grouping) and then NAlbaran fixes the
                        ' invoice order; ToTable(True, …) then keeps one row per distinct client,
                        ' or per representative-client pair, in that order.
                        Dim dv As New DataView(dtAlbaranes, "", IIf(d.AgruparRepresentante, "NRepresentante ASC, ", "") & "NAlbaran ASC", DataViewRowState.CurrentRows)

                        If d.AgruparRepresentante Then
                            TablaAlbaranes = dv.ToTable(True, "NRepresentante", "Cliente")
                        Else
                            TablaAlbaranes = dv.ToTable(True, "Cliente")
                        End If



                        For Each dr As DataRow In TablaAlbaranes.Rows
                            Dim clFact As clsFacturaSalida
                            Dim strError As String
                            Dim intRepresentante As Integer = 0

                            If d.AgruparRepresentante Then
                                intRepresentante = ExtraeCampo(dr("NRepresentante"), 0)
                            End If

                            ' Rebuilds a view holding only this group's albaranes; a client name
                            ' containing ' is written with '' inside the filter literal, and
                            ' NRepresentante is compared only when grouping by it.
                            dv = New DataView(dtAlbaranes, IIf(d.AgruparRepresentante, "NRepresentante='" & intRepresentante & "' AND ", "") & "Cliente='" & Replace(ExtraeCampo(dr("Cliente"), ""), "'", "''") & "'", IIf(d.AgruparRepresentante, "NRepresentante ASC, ", "") & "NAlbaran ASC", DataViewRowState.CurrentRows)

                            clFact = New clsFacturaSalida

                            ' With mismaSerie the call gets False and the series "A"; otherwise
                            ' True and the dialog's SerieFija.
                            If d.mismaSerie Then
                                clFact.CargarAlbaranesFactura(dv.ToTable, d.FechaSeleccionada, False, "A")
                            Else
                                clFact.CargarAlbaranesFactura(dv.ToTable, d.FechaSeleccionada, True, d.SerieFija)
                            End If

                            ' The invoice number is read right after loading the albaranes and
                            ' recorded before saving.
                            dsFacturas.AddFacturasRow(clFact.NFactura)

                            strError = ""

                            ' The first failed Guardar ends the whole method: later groups are not
                            ' invoiced, no success message appears and the Facturas window is not
                            ' opened; invoices saved in earlier iterations are not undone here.
                            If clFact.Guardar(strError, True) = False Then
                                MsgBox("Ha ocurrido un error guardando las facturas. Error: " & strError, MsgBoxStyle.Exclamation)
                                Exit Sub
                            End If

                        Next
                        MsgBox("Facturas generadas correctamente.", MsgBoxStyle.Information)

                    ' Each row of the sorted view becomes a one-row AlbaranesDataTable, so the
                    ' invoices follow representative order (when grouping) and then albarán
                    ' number.
                    Case 1 'Una por albarán
                        Dim dtAlbaranes As New dsAplicacion.Albaranes3DataTable

                        For Each d1 As DataGridViewRow In dgAlbaranes.SelectedRows
                            dtAlbaranes.AddAlbaranes3Row(d1.Cells(cNAlbaran.Name).Value, CInt(TextoNumerico(d1.Cells(cNRepresentante.Name).Value)))
                        Next

                        Dim dv As New DataView(dtAlbaranes, "", IIf(d.AgruparRepresentante, "NRepresentante ASC, ", "") & "NAlbaran ASC", DataViewRowState.CurrentRows)

                        For Each dr As DataRow In dv.ToTable.Rows
                            Dim dtAlbaranes2 As New dsAplicacion.AlbaranesDataTable

                            dtAlbaranes2.AddAlbaranesRow(ExtraeCampo(dr("NAlbaran"), ""))
                            Dim clFact As New clsFacturaSalida

                            If d.mismaSerie Then
                                clFact.CargarAlbaranesFactura(dtAlbaranes2, d.FechaSeleccionada, False, "A")
                            Else
                                clFact.CargarAlbaranesFactura(dtAlbaranes2, d.FechaSeleccionada, True, d.SerieFija)
                            End If

                            dsFacturas.AddFacturasRow(clFact.NFactura)

                            Dim strError As String = ""

                            If clFact.Guardar(strError, True) = False Then
                                MsgBox("Ha ocurrido un error guardando las facturas. Error: " & strError, MsgBoxStyle.Exclamation)
                                Exit Sub
                            End If
                        Next

                        MsgBox("Facturas generadas correctamente.", MsgBoxStyle.Information)
                End Select

            Else
                ' Same two modes, but the albaranes come from ObtenerAlbaranesPorCliente with the
                ' dialog's client type, date range and series; the grid selection is not what gets
                ' invoiced in this branch.
                Select Case d.modoFact
                    Case 0 'En una factura
                        dtAlbaranesTablaCruzada = New dsAplicacion.Albaranes2DataTable

                        dtAlbaranesTablaCruzada = clsAlbaranSalida.ObtenerAlbaranesPorCliente(d.TipoClienteSeleccionado, d.FechaDesdeTipoCliente, d.FechaHastaTipoCliente, d.SerieTipoCliente)

                        Dim dv As New DataView(dtAlbaranesTablaCruzada, "", IIf(d.AgruparRepresentante, "NRepresentante ASC, ", "") & "NAlbaran ASC", DataViewRowState.CurrentRows)

                        If d.AgruparRepresentante Then
                            TablaAlbaranes = dv.ToTable(True, "NRepresentante", "Cliente")
                        Else
                            TablaAlbaranes = dv.ToTable(True, "Cliente")
                        End If


                        For Each dr As DataRow In TablaAlbaranes.Rows
                            Dim clFact As clsFacturaSalida
                            Dim strError As String
                            Dim intRepresentante As Integer = 0

                            If d.AgruparRepresentante Then
                                intRepresentante = ExtraeCampo(dr("NRepresentante"), 0)
                            End If

                            dvAlbaranesTablaCruzada = New DataView(dtAlbaranesTablaCruzada, IIf(d.AgruparRepresentante, "NRepresentante='" & intRepresentante & "' AND ", "") & "Cliente='" & Replace(ExtraeCampo(dr("Cliente"), ""), "'", "''") & "'", IIf(d.AgruparRepresentante, "NRepresentante ASC, ", "") & "NAlbaran ASC", DataViewRowState.CurrentRows)

                            clFact = New clsFacturaSalida

                            If d.mismaSerie Then
                                clFact.CargarAlbaranesFactura(dvAlbaranesTablaCruzada.ToTable, d.FechaSeleccionada, False, "A")
                            Else
                                clFact.CargarAlbaranesFactura(dvAlbaranesTablaCruzada.ToTable, d.FechaSeleccionada, True, d.SerieFija)
                            End If

                            dsFacturas.AddFacturasRow(clFact.NFactura)

                            strError = ""

                            If clFact.Guardar(strError, True) = False Then
                                MsgBox("Ha ocurrido un error guardando las facturas. Error: " & strError, MsgBoxStyle.Exclamation)
                                Exit Sub
                            End If

                        Next
                        MsgBox("Facturas generadas correctamente.", MsgBoxStyle.Information)

                    Case 1 'Una por albarán
                        dtAlbaranesTablaCruzada = New dsAplicacion.Albaranes2DataTable

                        dtAlbaranesTablaCruzada = clsAlbaranSalida.ObtenerAlbaranesPorCliente(d.TipoClienteSeleccionado, d.FechaDesdeTipoCliente, d.FechaHastaTipoCliente, d.SerieTipoCliente)

                        dvAlbaranesTablaCruzada = New DataView(dtAlbaranesTablaCruzada, "", IIf(d.AgruparRepresentante, "NRepresentante ASC, ", "") & "NAlbaran ASC", DataViewRowState.CurrentRows)

                        For Each dr As DataRow In dvAlbaranesTablaCruzada.ToTable.Rows
                            Dim dtAlbaranes2 As New dsAplicacion.AlbaranesDataTable

                            dtAlbaranes2.AddAlbaranesRow(ExtraeCampo(dr("NAlbaran"), ""))
                            Dim clFact As New clsFacturaSalida

                            If d.mismaSerie Then
                                clFact.CargarAlbaranesFactura(dtAlbaranes2, d.FechaSeleccionada, False, "A")
                            Else
                                clFact.CargarAlbaranesFactura(dtAlbaranes2, d.FechaSeleccionada, True, d.SerieFija)
                            End If

                            dsFacturas.AddFacturasRow(clFact.NFactura)

                            Dim strError As String = ""

                            If clFact.Guardar(strError, True) = False Then
                                MsgBox("Ha ocurrido un error guardando las facturas. Error: " & strError, MsgBoxStyle.Exclamation)
                                Exit Sub
                            End If
                        Next

                        MsgBox("Facturas generadas correctamente.", MsgBoxStyle.Information)
                End Select

            End If

            ' When a Facturas window is already open (GetAvailableName returns False), its
            ' dtFacturas is replaced through a late-bound Object and that window is brought
            ' forward; otherwise a new frmFacturas opens with the list.
            If Principal.GetAvailableName("Facturas") = False Then
                ' The open child is recognised by the Name of frmFacturas' default instance.
                For i = 0 To Principal.MdiChildren.GetLength(0) - 1
                    If Principal.MdiChildren(i).Name = frmFacturas.Name Then

                        Dim faf As Object = Principal.MdiChildren(i)

                        faf.dtFacturas = dsFacturas

                        Principal.AbrirFormAbierto("Facturas")

                        Exit For
                    End If
                Next

            Else
                Dim frm As frmFacturas = New frmFacturas

                frm.dtFacturas = dsFacturas

                Principal.AbrirForm(frm, "Facturas")


            End If

        End If
    End Sub

    ''' <summary>
    ''' Loads a clsAlbaranSalida for each selected number and adds its articles to the label print
    ''' queue, then opens the queue dialog.
    ''' </summary>
    Private Sub btnImprimirEtiq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEtiq.Click

        If dgAlbaranes.SelectedRows.Count <= 0 Then
            MsgBox("Debe seleccionar algun albaran")
        Else
            Dim a As clsAlbaranSalida

            For Each c As DataGridViewRow In dgAlbaranes.SelectedRows
                a = New clsAlbaranSalida(c.Cells(cNAlbaran.Index).Value)

                a.AnadirArticulosColaImpresion()

            Next
            MsgBox("Articulos añadidos correctamente al bufer")

            Dim d As New dlgColaImpresionEtiquetasArticulos
            d.Owner = Me
            d.ShowDialog()
        End If

    End Sub

    Private Sub ImprimirAlbaranesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirAlbaranesToolStripMenuItem.Click

        Dim d As New dlgTipoImpresion

        d.Owner = Me

        d.ShowDialog()

        ' listadoLineas chooses per-albarán printing with a design; otherwise the cross-table
        ' report of Imprimir2 runs.
        If d.ok Then
            If d.listadoLineas Then
                Imprimir(d.valorado, d.NDiseño)
            Else
                Imprimir2(d.ImpresionResumen, d.SinValorar)
            End If
        End If

    End Sub

    Private Sub ImprimirPackingListsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirPackingListsToolStripMenuItem.Click
        Dim d As New dlgTipoImpresion

        ' GroupBox1 and gbListadoCuadrante are hidden, and only NDiseño is read back from the
        ' dialog.
        d.GroupBox1.Visible = False
        d.gbListadoCuadrante.Visible = False
        d.Owner = Me

        d.ShowDialog()

        If d.ok Then
            ImprimirPackingList(d.NDiseño)
        End If
    End Sub
    ''' <summary>
    ''' Prints one packing list per selected albarán on the chosen printer, with an empty design
    ''' name passed as "0", as in Imprimir.
    ''' </summary>
    Private Sub ImprimirPackingList(ByVal NDiseño As String)
        Dim d As System.Windows.Forms.PrintDialog = New System.Windows.Forms.PrintDialog
        d.PrinterSettings = New System.Drawing.Printing.PrinterSettings

        If d.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim dt As DataSetImp = New DataSetImp

            For Each c As DataGridViewRow In dgAlbaranes.SelectedRows
                clsAlbaranSalida.ImprimirPackingList(c.Cells(cNAlbaran.Name).Value, IIf(NDiseño = "", "0", NDiseño), , d.PrinterSettings, , , CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)
            Next
        End If
    End Sub

    Private Sub btnCambioNFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioNFactura.Click
        CambioNFactura()
    End Sub

    ''' <summary>
    ''' Opens dlgCambioNAlbaran for the first selected row only, passing its number and date; when
    ''' the dialog reports Ok the grid reloads through the timer, live view only.
    ''' </summary>
    Private Sub CambioNFactura()
        If dgAlbaranes.SelectedRows.Count > 0 Then
            Dim d As dlgCambioNAlbaran = New dlgCambioNAlbaran
            d.Owner = Me
            d.NAlbaran = dgAlbaranes.SelectedRows(0).Cells(cNAlbaran.Index).Value
            d.Fecha = dgAlbaranes.SelectedRows(0).Cells(cFecha.Index).Value
            d.ShowDialog()

            If d.Ok Then
                If Archivado = False Then IniciaTimer()
            End If
        End If
    End Sub

    ''' <summary>
    ''' EsBulto and the hidden option groups prepare the dialog for package labels; the single
    ''' NombreDiseño it returns is used for every selected albarán.
    ''' </summary>
    Private Sub btnImprimirEtiquetasBultos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEtiquetasBultos.Click
        If dgAlbaranes.SelectedRows.Count > 0 Then
            Dim f As dlgTipoImpresion = New dlgTipoImpresion
            f.EsBulto = True
            f.GroupBox1.Visible = False
            f.gbListadoCuadrante.Visible = False

            f.ShowDialog()
            If f.ok Then
                For Each Fila As DataGridViewRow In dgAlbaranes.SelectedRows
                    clsAlbaranSalida.ImprimirEtiquetasBultosCrystal(Fila.Cells(cNAlbaran.Name).Value, f.NombreDiseño)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' GenerarTabla ignores the lot text unless ModuloControlLotes is on, though typing here still
    ''' restarts the timer.
    ''' </summary>
    Private Sub txtNLote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNLote.TextChanged
        FormatoTextBox(sender)

        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub ckNLote_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckNLote.CheckedChanged
        If ckNLote.Checked Then
            txtNLote.Visible = True
            txtNLote.Focus()
        Else
            txtNLote.Visible = False
        End If

        If Archivado = False Then IniciaTimer()
    End Sub
End Class
