''' <summary>
''' Lists production orders in a filterable, sortable grid and launches the forms and dialogs that
''' create, view, delete, archive, print and analyse them. GenerarTabla is the single point that
''' builds the SQL condition string from the filter controls and the Archivado flag, loads the table
''' through clsOrdenProduccion and sorts it with the OrdenDatos expression. Filter changes in the
''' active view do not reload at once: they call IniciaTimer, and the Tick handler runs GenerarTabla
''' once the user stops typing. In the archived view automatic reloads are suppressed and the
''' Filtrar button is shown so the user refreshes by hand.
''' </summary>
Public Class frmOrdenesProduccion
    ''' <summary>
    ''' True while the archived view is shown; it selects the Archivado condition in GenerarTabla
    ''' and blocks timer-driven refreshes from the filter handlers.
    ''' </summary>
    Private Archivado As Boolean
    ''' <summary>
    ''' DataView sort expression built from column Tags by header clicks; empty means rows keep the
    ''' order returned by the query.
    ''' </summary>
    Private OrdenDatos As String = ""
    ''' <summary>
    ''' Evento Activated del formulario, inicia el timer para actualizar la tabla
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmOrdenesProduccion_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Lets pending messages, such as the closing of a child detail form, finish before the
        ' refresh is scheduled.
        Application.DoEvents()
        ' Schedules a reload on every activation, so edits made in other forms show up when the
        ' user returns; unlike the filter handlers this does not check Archivado.
        IniciaTimer()
    End Sub
    ''' <summary>
    ''' Evento KeyDown del formulario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmOrdenesProduccion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Keyboard shortcuts are routed through PerformClick so they follow the same path and
        ' enabled checks as the toolbar buttons.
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
            ' The case value is Keys.N only when both Control and Alt are True (True is -1, all
            ' bits set); if either is False the And yields 0, so a plain N never toggles hidden
            ' series.
            Case Keys.N And e.Control And e.Alt
                Aplicacion.MostrarSeriesOcultas = Not Aplicacion.MostrarSeriesOcultas
                GenerarTabla()
        End Select
    End Sub
    ''' <summary>
    ''' Evento Load del formulario, carga el combo de estados del filtro y asocia los datos de la tabla
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmOrdenesProduccion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo must be filled before anything reads cbEstado.SelectedIndex in GenerarTabla;
        ' setting index 0 here already raises SelectedIndexChanged and so starts the timer.
        CargaComboEstado()
        AsociarDatasetTabla()
        Archivado = False
        ' The form is an MDI child, so focus is handed back to the parent window after loading.
        MdiParent.Focus()
    End Sub

    Private Sub CargaComboEstado()
        ' Item order matters: GenerarTabla maps index 1, 2, 3 to stored state codes 0, 1, 2 by
        ' subtracting one, and index 0 means no state filter.
        cbEstado.Items.Clear()
        cbEstado.Items.Add(" - Todos - ")
        cbEstado.Items.Add("PENDIENTE")
        cbEstado.Items.Add("FABRICANDO")
        cbEstado.Items.Add("FINALIZADA")
        cbEstado.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Asocia los datos del dataset del formulario con los datos de la tabla.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AsociarDatasetTabla()
        ' Each Tag is the name of the data column behind the grid column;
        ' dgOrdenes_ColumnHeaderMouseClick copies these Tags into the DataView sort expression, so
        ' they must match the column names of the loaded table.
        cNOrden.Tag = "NOrden"
        cEstado.Tag = "NombreEstado"
        cFecha.Tag = "Fecha"
        cDescripcion.Tag = "Descripcion"
        cCliente.Tag = "Cliente"
        cOperario.Tag = "Operario"
    End Sub
    ''' <summary>
    ''' Evento Resize del formulario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmOrdenesProduccion_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Reset on every resize so the MDI child never shows its own minimize, maximize and close
        ' box, even after it is maximized or restored.
        ControlBox = False
    End Sub
    ''' <summary>
    ''' Evento Click del botón Cerrar de la barra de herramientas
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Genera el formulario para introducir una nueva orden de producción
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub
    ''' <summary>
    ''' realiza la accion de insertar una nueva orden de producción
    ''' </summary>
    ''' <remarks>se usa para no duplicar codigo</remarks>
    Private Sub Nuevo()
        ' In the demo build the total number of orders is capped at five before the new-order form
        ' may open.
        If versionDemo Then
            Dim DVersionDemo As New DataSet
            ' Counts every row in Ordenes with no condition, so archived orders also count towards
            ' the limit.
            ConsultaSQL("Select Count(*) From Ordenes", DVersionDemo)
            If DVersionDemo.Tables(0).Rows.Count > 0 Then

                ' The single count value is read through ExtraeCampo with 0 as default; with five
                ' or more existing orders the method leaves without opening any form.
                If ExtraeCampo(DVersionDemo.Tables(0).Rows(0)(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco órdenes de producción.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If
        ' A fresh detail form is built on each call and handed to Principal.AbrirForm to be shown.
        Dim Det As frmDetalleOrdenProduccion
        Det = New frmDetalleOrdenProduccion
        Det.Text = "Nueva Orden"
        ' An empty order number tells the detail form to start a new order instead of loading one.
        Det.NOrdenCargar = ""
        Principal.AbrirForm(Det, "Nueva Orden")
    End Sub
    ''' <summary>
    ''' Genera el formulario para ver el detalle de una orden de producción
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnVer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub
    ''' <summary>
    ''' Realiza la opción de ver el detalle de una orden de producción
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Ver()
        ' Only the first selected row is opened, even when several rows are selected; with no
        ' selection nothing happens.
        If dgOrdenes.SelectedRows.Count > 0 Then
            Dim Det As frmDetalleOrdenProduccion
            Det = New frmDetalleOrdenProduccion
            ' The order number from the NOrden column is used for the window title, for the order
            ' to load, and for the name passed to AbrirForm.
            Det.Text = "Orden " + dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value
            Det.NOrdenCargar = dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value
            Principal.AbrirForm(Det, "Orden " + dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value)
        End If
    End Sub
    ''' <summary>
    ''' Realiza la opción de eliminar una o varias órdenes
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Eliminar()
        Dim DFacturas As New DataTable

        ' Nothing is asked when no row is selected; the confirmation covers all selected rows at
        ' once.
        If dgOrdenes.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea eliminar las ordenes seleccionadas?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Each selected order is deleted separately through clsOrdenProduccion.Eliminar,
                ' keyed by its order number.
                For Each Row As DataGridViewRow In dgOrdenes.SelectedRows
                    clsOrdenProduccion.Eliminar(Row.Cells(cNOrden.Name).Value)
                Next
                ' The grid is rebuilt once after the whole loop rather than per row, since
                ' SelectedRows is being enumerated.
                GenerarTabla()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Eliminar órdenes del listado de órdenes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub
    ''' <summary>
    ''' Buscar una orden en el listado de órdenes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub
    ''' <summary>
    ''' Busca una orden y la selecciona en el listado
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Buscar()
        ' Opens the order finder modally and, if an order is chosen, switches to the view that
        ' contains it and selects its row.
        Dim Buscador As New dlgBuscador
        Dim Registros As New DataSet
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Ordenes
        ' Cargar and mostrarNif are set to False before ShowDialog so the finder is configured
        ' before it appears.
        Buscador.Cargar = False
        Buscador.mostrarNif = False
        Buscador.ShowDialog()
        ' An empty Codigo means the finder was closed without choosing an order.
        If Buscador.Codigo <> "" Then
            ' Single quotes in the code are doubled so the value stays inside the SQL string
            ' literal; the row is read only to learn whether the order is archived.
            ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & Replace(Buscador.Codigo, "'", "''") & "'", Registros)
            ' Decides the view the row lives in; a missing Archivado value falls back to False
            ' through ExtraeCampo, i.e. the active view.
            If ExtraeCampo(Registros.Tables(0).Rows(0)("Archivado"), False, "dd/MM/yy") Then
                VerArchivados()
                GenerarTabla()
            Else
                VerNoArchivados()
            End If
            ' Every row is deselected and only the row whose order number equals the chosen code
            ' is selected and scrolled into view as the first displayed cell.
            For Each row As DataGridViewRow In dgOrdenes.Rows
                row.Selected = False
                If row.Cells(cNOrden.Name).Value = Buscador.Codigo Then
                    row.Selected = True
                    dgOrdenes.FirstDisplayedCell = row.Cells(cNOrden.Name)
                    dgOrdenes.Focus()
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Ver las órdenes archivadas
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub VerArchivados()
        ' Switches the form to the archived view: swaps which archive and view buttons are
        ' visible, disables creation and row actions, and empties the grid.
        Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Text = "Ördenes Archivadas"
        btnNuevo.Enabled = False
        ' The grid is emptied but not reloaded here; callers must run GenerarTabla, as Buscar
        ' does, or the user presses Filtrar.
        dgOrdenes.Rows.Clear()
        btnVer.Enabled = False
        btnVerDatosOrden.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        ' Filtrar is shown only in the archived view because the filter handlers do not start the
        ' timer while Archivado is True.
        btnFiltrar.Visible = True
    End Sub
    ''' <summary>
    ''' Ver las órdenes no archivadas
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub VerNoArchivados()
        ' Returns to the active view and, unlike VerArchivados, reloads the grid immediately at
        ' the end.
        Archivado = False
        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Text = "Órdenes"
        btnNuevo.Enabled = True
        dgOrdenes.Rows.Clear()
        btnVer.Enabled = False
        btnVerDatosOrden.Enabled = False

        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False

        btnFiltrar.Visible = False
        ' Row action buttons stay disabled until dgOrdenes_SelectionChanged re-enables them when
        ' the reloaded grid has a selection.
        GenerarTabla()
    End Sub
    ''' <summary>
    ''' Genera el listado de órdenes
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GenerarTabla()
        Dim DOrdenes As New DataTable
        Dim Vista As DataView

        Dim consulta As String
        Dim sqlArchivado As String
        Dim sqlNOrden As String
        Dim sqlDesde As String
        Dim sqlDescripcion As String
        Dim sqlOperario As String
        Dim sqlEstado As String
        Dim sqlArticulo As String
        Dim sqlReferencia As String
        Dim sqlOcultarSeries As String
        ' Every condition fragment begins with AND, so the concatenated string is a run of extra
        ' conditions with no leading WHERE; unchecked filters contribute an empty string.
        If chFechaInicio.Checked Then
            sqlDesde = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            sqlDesde = ""
        End If
        ' Maps the combo position to the stored state code; for example FABRICANDO at index 2
        ' produces Ordenes.Estado='1', and index 0 adds no condition.
        If cbEstado.SelectedIndex > 0 Then
            sqlEstado = " AND Ordenes.Estado='" & cbEstado.SelectedIndex - 1 & "'"
        Else
            sqlEstado = ""
        End If
        ' This fragment is always present, so the condition string is never empty.
        If Archivado Then
            sqlArchivado = " AND (Archivado =1) "
        Else

            ' Orders whose Archivado is NULL are treated as not archived, matching the False
            ' default used in Buscar.
            sqlArchivado = " AND (Archivado =0 OR Archivado IS NULL) "
        End If
        ' Text filters use LIKE with % on both sides, so they match any part of the value, and
        ' single quotes are doubled inside the literal.
        If chCodigo.Checked Then
            sqlNOrden = " AND Ordenes.NOrden LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            sqlNOrden = ""
        End If


        If chDescripcion.Checked Then
            sqlDescripcion = " AND Ordenes.Descripcion LIKE '%" & Replace(txtDescripcion.Text, "'", "''") & "%' "
        Else
            sqlDescripcion = ""
        End If
        If chOperario.Checked Then
            sqlOperario = " And Operarios.Nombre like '%" & Replace(txtOperario.Text, "'", "''") & "%'"
        Else
            sqlOperario = ""
        End If
        ' Both the reference and the article name conditions apply together when the article
        ' filter is on; when off the two variables stay Nothing, which concatenates as an empty
        ' string.
        If chArticulo.Checked Then
            sqlReferencia = " AND DetalleArticulosOrden.Referencia LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
            sqlArticulo = " AND DetalleArticulosOrden.Articulo LIKE '%" & Replace(txtArticulo.Text, "'", "''") & "%'"
        End If
        ' Unless hidden series are being shown (toggled with Ctrl+Alt+N), orders from a series
        ' marked OcultarSerie are excluded; a NULL flag counts as 0, i.e. visible.
        If Aplicacion.MostrarSeriesOcultas = False Then
            sqlOcultarSeries = " AND isnull(SeriesOrdenes.OcultarSerie,0)=0"
        End If
        ' The order of fragments does not change the result since all are joined with AND.
        consulta = sqlDesde & sqlArchivado _
        & sqlNOrden & sqlOperario & sqlOcultarSeries & sqlDescripcion & sqlEstado & sqlReferencia & sqlArticulo


        ' clsOrdenProduccion.CargarTablaOrdenes receives the condition string and returns the
        ' table of orders to display.
        DOrdenes = clsOrdenProduccion.CargarTablaOrdenes(consulta)

        ' The DataView applies no row filter and only sorts by OrdenDatos; ToTable then yields a
        ' sorted copy for the grid.
        Vista = New DataView(DOrdenes, "", OrdenDatos, DataViewRowState.CurrentRows)
        ' The sorted table is handed to ActualizarDatosTabla with dgOrdenes and the "ColorFila"
        ' column name.
        ActualizarDatosTabla(Vista.ToTable, dgOrdenes, "ColorFila", 0, False, Nothing)
    End Sub
    ''' <summary>
    ''' Archivar órdenes del listado de órdenes.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnArchivar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub
    ''' <summary>
    ''' Desarchivar órdenes del listado de órdenes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnDesarchivar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub
    ''' <summary>
    ''' Realiza la opción de archivar órdenes del listado de órdenes.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Archivar()
        ' Requires a selection and one confirmation for all selected rows.
        If dgOrdenes.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea archivar las órdenes seleccionadas?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each Row As DataGridViewRow In dgOrdenes.SelectedRows
                    ' Each order is marked archived by its order number; appending "" forces the
                    ' cell value to a string before quotes are doubled.
                    EjecutaSQL("UPDATE Ordenes SET Archivado='1' WHERE NOrden='" & Replace(Row.Cells(cNOrden.Name).Value & "", "'", "''") & "'", True, Nothing, Nothing)
                Next
                ' After the reload the archived orders drop out of the active view because of the
                ' Archivado condition.
                GenerarTabla()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Realiza la opción de desarchivar órdenes del listado de órdenes
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Desarchivar()
        ' Mirrors Archivar but sets Archivado back to 0 for each selected order.
        If dgOrdenes.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea desarchivar las órdenes seleccionadas?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each Row As DataGridViewRow In dgOrdenes.SelectedRows
                    ' Same per-row update and quote doubling as Archivar, with the value '0'.
                    EjecutaSQL("UPDATE Ordenes SET Archivado='0' WHERE NOrden='" & Replace(Row.Cells(cNOrden.Name).Value & "", "'", "''") & "'", True, Nothing, Nothing)
                Next
                GenerarTabla()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Filtra los datos del listado por cliente
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        ' Has no Handles clause, so it runs only if attached with AddHandler.
        If Archivado = False Then IniciaTimer()
    End Sub
    ''' <summary>
    ''' Activa o desactiva el filtrado por fecha
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        ' Showing the pickers and their labels only while the date filter is checked keeps hidden
        ' values from looking active.
        If chFechaInicio.Checked Then
            dtDesde.Visible = True
            dtHasta.Visible = True
            Me.Label4.Visible = True
            Me.Label2.Visible = True
            dtDesde.Focus()
        Else
            dtDesde.Visible = False
            dtHasta.Visible = False
            Me.Label4.Visible = False
            Me.Label2.Visible = False
        End If
        ' Toggling the date filter restarts the refresh timer in the active view; in the archived
        ' view the user refreshes with Filtrar.
        If Archivado = False Then IniciaTimer()
    End Sub
    ''' <summary>
    ''' Evento ValueChanged del dateTimePicker Desde
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        If Archivado = False Then IniciaTimer()
    End Sub
    ''' <summary>
    ''' Evento ValueChanged del dateTimePicker Hasta
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Archivado = False Then IniciaTimer()
    End Sub
    ''' <summary>
    ''' Activa o desactiva el filtrado por nº de orden
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
        If Archivado = False Then IniciaTimer()
    End Sub
    ''' <summary>
    ''' Filtra el listado por nº de orden
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
        If Archivado = False Then IniciaTimer()
    End Sub
    ''' <summary>
    ''' Evento checked of chFacturacion
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chFacturacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Archivado = False Then IniciaTimer()
    End Sub
    ''' <summary>
    ''' Evento click del boton Filtrar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        GenerarTabla()
    End Sub
    ''' <summary>
    ''' Evento click del boton Archivado
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub
    ''' <summary>
    ''' Evento click del boton NoArchivado
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub
    ''' <summary>
    ''' Inicia el timer para actualizar la tabla del listado
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub IniciaTimer()
        ' Stopping and re-enabling the timer restarts its interval, so a burst of keystrokes
        ' yields a single reload once input pauses for one full interval.
        Timer1.Stop()
        Timer1.Enabled = False
        ' Going from disabled back to enabled is what resets the elapsed time; calling Start on a
        ' running timer alone would not debounce.
        Timer1.Enabled = True
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Evento Tick del timer
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped first so each scheduled refresh runs exactly once until IniciaTimer
        ' arms it again.
        Timer1.Stop()
        Timer1.Enabled = False
        ' Reloading inside Tick keeps the rebuild on the UI thread, where the grid and filter
        ' controls are read.
        GenerarTabla()
    End Sub
    ''' <summary>
    ''' Evento CheckedChanged del checkbox del operario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chOperario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chOperario.CheckedChanged
        ' The finder button is shown and hidden together with the text box it fills.
        If chOperario.Checked Then
            txtOperario.Visible = True
            btnBuscarOperario.Visible = True
            txtOperario.Focus()
        Else
            txtOperario.Visible = False
            btnBuscarOperario.Visible = False
        End If
        If Archivado = False Then IniciaTimer()
    End Sub
    ''' <summary>
    ''' Evento click del boton de buscar un operario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnBuscarOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
        ' Opens the operator finder modally; only the operator name is copied into the filter box.
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Operarios
        Buscador.ShowDialog()
        If Buscador.Codigo <> "" Then
            ' Setting Text already raises TextChanged, which restarts the timer, so the explicit
            ' call below only restarts it again.
            txtOperario.Text = Buscador.Nombre
            If Archivado = False Then IniciaTimer()
        End If
    End Sub
    ''' <summary>
    ''' Filtra el listado por operario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtOperario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOperario.TextChanged
        FormatoTextBox(sender, 55)
        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub Imprimir()

    End Sub
    ''' <summary>
    ''' Has no Handles clause; when attached it opens the sales import dialog modally and reloads
    ''' the grid after the dialog closes.
    ''' </summary>
    Private Sub btnEnviarTPV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Importar As New dlgImportarVentasTPV
        Importar.Owner = Me
        Importar.ShowDialog()
        ' The reload runs however the dialog was closed.
        GenerarTabla()
    End Sub

    Private Sub txtNPreparacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub txtRepresentante_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub dgOrdenes_ColumnHeaderCellChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dgOrdenes.ColumnHeaderCellChanged

    End Sub

    Private Sub dgOrdenes_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgOrdenes.ColumnHeaderMouseClick
        ' The direction alternates on each header click regardless of which column is clicked: for
        ' example, the first click on Fecha gives "Fecha, NOrden", the next click on any column
        ' gives that column with DESC, and the click after that goes back to ascending.
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = dgOrdenes.Columns(e.ColumnIndex).Tag & " DESC , " & dgOrdenes.Columns(cNOrden.Name).Tag
        Else
            ' The order number is always appended as a secondary key so rows with equal values
            ' keep a stable order.
            OrdenDatos = dgOrdenes.Columns(e.ColumnIndex).Tag & ", " & dgOrdenes.Columns(cNOrden.Name).Tag
        End If

        ' The new sort applies through the DataView built in GenerarTabla, so the grid is reloaded
        ' instead of sorted in place.
        GenerarTabla()
    End Sub

    Private Sub dgOrdenes_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgOrdenes.DoubleClick
        Ver()
    End Sub

    Private Sub dgOrdenes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgOrdenes.KeyDown
        ' Enter on the grid opens the first selected order, the same as a double click or the Ver
        ' button.
        If e.KeyCode = Keys.Enter Then
            Ver()
        End If
    End Sub

    Private Sub dgOrdenes_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgOrdenes.SelectionChanged
        ' Row actions are enabled exactly when at least one row is selected; Nuevo is not touched
        ' here, so it stays as the current view set it.
        If dgOrdenes.SelectedRows.Count > 0 Then
            btnVer.Enabled = True
            btnVerDatosOrden.Enabled = True
            btnEliminar.Enabled = True
            btnArchivar.Enabled = True
            btnDesarchivar.Enabled = True
        Else
            btnVer.Enabled = False
            btnVerDatosOrden.Enabled = False
            btnEliminar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Asks for a print design with the valued and non-valued choices hidden, then for a printer,
    ''' then prints the parameter sheet of every selected order.
    ''' </summary>
    Private Sub IMPRIMIRPARÁMETROSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPRIMIRPARÁMETROSToolStripMenuItem.Click
        Dim dlg As New dlgTipoImpresion
        dlg.Owner = Me
        ' Hiding both radio buttons leaves only the design choice in the dialog; printing goes on
        ' only when dlg.ok is set.
        dlg.rbNoValorado.Visible = False
        dlg.rbValorado.Visible = False
        dlg.ShowDialog()
        If dlg.ok Then
            Dim DialImpresion As New PrintDialog
            ' A new PrinterSettings instance starts the dialog from default printer settings
            ' instead of any previous choice.
            DialImpresion.PrinterSettings = New Drawing.Printing.PrinterSettings
            If DialImpresion.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim DImpresion As New DataSetImp

                ' Each selected order is printed separately with the chosen design and printer;
                ' with no selection nothing is printed.
                For Each Row As DataGridViewRow In dgOrdenes.SelectedRows
                    clsOrdenProduccion.ImprimirParametros(Row.Cells(cNOrden.Name).Value, dlg.NDiseño, False, False, DialImpresion.PrinterSettings)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the parameter print, but prints the raw-materials sheet for each selected
    ''' order.
    ''' </summary>
    Private Sub IMPRIMIRMATPRIMASToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPRIMIRMATPRIMASToolStripMenuItem.Click
        Dim dlg As New dlgTipoImpresion
        dlg.Owner = Me
        dlg.rbNoValorado.Visible = False
        dlg.rbValorado.Visible = False
        dlg.ShowDialog()
        If dlg.ok Then
            Dim DialImpresion As New PrintDialog
            DialImpresion.PrinterSettings = New Drawing.Printing.PrinterSettings
            If DialImpresion.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim DImpresion As New DataSetImp

                For Each Row As DataGridViewRow In dgOrdenes.SelectedRows
                    clsOrdenProduccion.ImprimirMateriasPrimas(Row.Cells(cNOrden.Name).Value, dlg.NDiseño, False, False, DialImpresion.PrinterSettings)
                Next
            End If
        End If
    End Sub



    Private Sub btnVerDatosOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerDatosOrden.Click
        VerDatosOrden()
    End Sub

    Private Sub VerDatosOrden()
        ' Opens the data form of the first selected order only; with no selection it returns at
        ' once.
        If dgOrdenes.SelectedRows.Count <= 0 Then Exit Sub
        Dim Det As New frmDatosOrdenProduccion
        Det.Text = "Datos Orden " + dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value
        Det.NOrden = dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value
        Principal.AbrirForm(Det, "Datos Orden " + dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value)
    End Sub

    Private Sub chDescripcion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chDescripcion.CheckedChanged
        If chDescripcion.Checked Then
            txtDescripcion.Visible = True
            txtDescripcion.Focus()
        Else
            txtDescripcion.Visible = False
        End If
        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
        If Archivado = False Then IniciaTimer()
    End Sub

    ''' <summary>
    ''' Opens the unassigned-units dialog modally; the grid is not reloaded afterwards.
    ''' </summary>
    Private Sub btnPiezasDesasignadas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPiezasDesasignadas.Click
        Dim Dlg As New dlgUnidadesDesasignadasOrden
        Dlg.Owner = Me
        Dlg.ShowDialog()
    End Sub

    Private Sub txtOperario_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOperario.Validated

    End Sub

    Private Sub dgOrdenes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOrdenes.CellContentClick

    End Sub

    ''' <summary>
    ''' Opens the material-supplier dialog modally without touching the grid.
    ''' </summary>
    Private Sub btnMaterialProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaterialProveedor.Click
        Dim Dlg As New dlgMaterialProveedor
        Dlg.Owner = Me
        Dlg.ShowDialog()
    End Sub

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        ' State changes restart the refresh timer only in the active view.
        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub btnEstadisticasOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstadisticasOrden.Click
        ' Statistics are opened for the first selected order; otherwise the user is told to select
        ' one.
        If Me.dgOrdenes.SelectedRows.Count > 0 Then
            Dim form As New frmEstadisticasOrdenProduccion
            form.NOrden = Me.dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value
            Principal.AbrirForm(form, "Estadisticas de la Orden " & form.NOrden)
        Else
            MsgBox("Seleccione una orden para mostrar las estadísticas", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnImprimirCuadrante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirCuadrante.Click
        If Me.dgOrdenes.SelectedRows.Count > 0 Then
            ' Prints the crosstab for each selected order; the False flag distinguishes it from
            ' the materials crosstab of the next button.
            For Each DgvRow As DataGridViewRow In Me.dgOrdenes.SelectedRows
                clsOrdenProduccion.ImprimirTablaCruzada(DgvRow.Cells(cNOrden.Name).Value, False)
            Next
        End If
    End Sub

    Private Sub btnImprimirCuadranteMaterias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirCuadranteMaterias.Click
        If Me.dgOrdenes.SelectedRows.Count > 0 Then
            For Each DgvRow As DataGridViewRow In Me.dgOrdenes.SelectedRows
                ' Same per-order crosstab print with the flag set to True.
                clsOrdenProduccion.ImprimirTablaCruzada(DgvRow.Cells(cNOrden.Name).Value, True)
            Next
        End If
    End Sub

    Private Sub chArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chArticulo.CheckedChanged
        ' The panel holds both the reference and the article text boxes, which GenerarTabla
        ' filters together.
        If chArticulo.Checked Then
            pArticulo.Visible = True
        Else
            pArticulo.Visible = False
        End If
        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)
        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub txtArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArticulo.TextChanged
        FormatoTextBox(sender, 55)
        If Archivado = False Then IniciaTimer()
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        ' Opens the article finder modally and fills both article filter boxes from the chosen
        ' article.
        Dim Buscador As New dlgBuscadorArticulos
        Dim Registros As New DataSet
        Buscador.Owner = Me
        Buscador.ShowDialog()
        If Buscador.Codigo <> "" Then
            Dim Articulo As New clsDatosArticulo
            ' Loads the article by exact match on its article number; the other arguments are
            ' passed empty or False.
            Articulo.CargarDatosDesdeColumna(Buscador.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
            Me.txtReferencia.Text = Articulo.Referencia
            Me.txtArticulo.Text = Articulo.Nombre
        End If
    End Sub
End Class
