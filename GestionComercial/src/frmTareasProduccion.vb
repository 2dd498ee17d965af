''' <summary>
''' Keeps a filterable list of production tasks in the grid dgTareas, and from it opens, creates,
''' deletes, archives and unarchives tasks. GenerarTabla is the single loader: it builds a WHERE
''' fragment from the filter controls, the Archivada flag and the hidden-series setting, then sorts
''' the result by OrdenDatos before showing it. While the active list is shown, filter edits go
''' through IniciaTimer, so several quick changes cause one reload when Timer1 ticks. While the
''' archived list is shown, filter edits do not reload, and the user presses btnFiltrar instead.
''' VerArchivados and VerNoArchivados switch between the two modes by flipping Archivada and the
''' button set.
''' </summary>
Public Class frmTareasProduccion

    ''' <summary>
    ''' True while the archived list is shown. It selects the Archivada clause in GenerarTabla and
    ''' stops filter edits from restarting the timer.
    ''' </summary>
    Private Archivada As Boolean
    ''' <summary>
    ''' DataView sort expression built from column Tags when a header is clicked. When empty, the
    ''' rows keep the order returned by CargarTablaTareas.
    ''' </summary>
    Private OrdenDatos As String = ""


    Private Sub frmTareasProduccion_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
        ' Restarts the reload timer whenever the form gains focus, so changes made in a detail
        ' form show when the user returns. Unlike the filter handlers, this does not check
        ' Archivada.
        IniciaTimer()
    End Sub

    Private Sub frmTareasProduccion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode

            Case Windows.Forms.Keys.F2
                btnNuevo.PerformClick()

            Case Windows.Forms.Keys.F3
                btnVer.PerformClick()

            Case Windows.Forms.Keys.Escape
                btnCerrar.PerformClick()

            Case Windows.Forms.Keys.F5
                btnEliminar.PerformClick()

            Case Windows.Forms.Keys.Enter
                SendEnter(Me)

            ' True converts to -1 (all bits set), so this expression equals Keys.N only when both
            ' Ctrl and Alt are held. Otherwise it evaluates to zero.
            Case Keys.N And e.Control And e.Alt
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If

                ' The hidden-series flag is read in GenerarTabla, so the list must be rebuilt for
                ' the toggle to take effect.
                GenerarTabla()
        End Select
    End Sub

    Private Sub frmTareasProduccion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        CargaComboEstado()
        ' Must run before any header click, because the sort expression is built from these Tags.
        AsociarDatasetTabla()
        ' Starts in the active-task mode, which matches the default button layout.
        Archivada = False
        MdiParent.Focus()

    End Sub

    Private Sub CargaComboEstado()

        cbEstado.Items.Clear()
        cbEstado.Items.Add(" - Todos - ")
        cbEstado.Items.Add("PENDIENTE")
        cbEstado.Items.Add("FABRICANDO")
        cbEstado.Items.Add("FINALIZADA")
        ' The order of these items matters: GenerarTabla turns SelectedIndex minus one into the
        ' stored Estado code. Index 0 means no state filter.
        cbEstado.SelectedIndex = 0

    End Sub

    Private Sub AsociarDatasetTabla()
        ' Each Tag holds the data column name behind a grid column.
        ' dgTareas_ColumnHeaderMouseClick reads these names to build the DataView sort.
        cNTarea.Tag = "NTarea"
        cEstado.Tag = "NombreEstado"
        cFecha.Tag = "Fecha"
        cDescripcion.Tag = "Descripcion"
        cOperario.Tag = "Operario"

    End Sub

    Private Sub frmTareasProduccion_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub Nuevo()
        '
        'Comprobar que la versión demo solo se permite crear cinco tareas
        '
        If versionDemo Then
            Dim DsTotalTareas As New DataSet
            ConsultaSQL("Select Count(*) From Tareas", DsTotalTareas)

            If DsTotalTareas.Tables(0).Rows.Count > 0 Then
                ' Reads the first cell of the count query, with 0 as the fallback value passed to
                ' ExtraeCampo.
                If ExtraeCampo(DsTotalTareas.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco tareas.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

        End If

        '
        'Continuar con el proceso
        '
        Dim Tarea As New frmDetalleTarea
        Tarea.Text = "Nueva Tarea"
        ' An empty task number tells the detail form to start a new task instead of loading one.
        Tarea.NTareaCargar = ""
        Principal.AbrirForm(Tarea, "Nueva Tarea")
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub

    Private Sub Ver()
        ' Only the first selected row is opened, and the task number in its NTarea cell is used as
        ' both the title and the key to load.
        If dgTareas.SelectedRows.Count > 0 Then
            Dim Tarea As New frmDetalleTarea
            Tarea.Text = "Tarea " + dgTareas.SelectedRows(0).Cells(cNTarea.Name).Value
            Tarea.NTareaCargar = dgTareas.SelectedRows(0).Cells(cNTarea.Name).Value

            Principal.AbrirForm(Tarea, "Tarea " + dgTareas.SelectedRows(0).Cells(cNTarea.Name).Value)
        End If
    End Sub

    Private Sub Eliminar()

        Dim DsTareas As New DataTable

        ' Nothing happens unless rows are selected and the user confirms.
        If dgTareas.SelectedRows.Count > 0 AndAlso MsgBox("¿Desea eliminar las Tareas seleccionadas?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            For Each oDataGridViewRow As DataGridViewRow In dgTareas.SelectedRows

                ' Each selected row is deleted separately by its task number.
                clsTareaProduccion.Eliminar(oDataGridViewRow.Cells(cNTarea.Name).Value)


            Next

            ' The grid is reloaded only after every selected task has been processed, so the
            ' deleted rows disappear in one refresh.
            GenerarTabla()

        End If

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

    Private Sub Buscar()
        Dim Buscador As New dlgBuscador
        Dim Ds As New DataSet

        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Tareas
        ' The search dialog is set to the task search type. After it closes, a non-empty Codigo
        ' means the user picked a task.
        Buscador.Cargar = False
        Buscador.mostrarNif = False
        Buscador.ShowDialog()

        If Not Buscador.Codigo = "" Then
            ConsultaSQL("SELECT * FROM Tareas WHERE NTarea='" & Replace(Buscador.Codigo, "'", "''") & "'", Ds)
            ' Looks up the picked task's Archivada value, with False as the fallback, to switch to
            ' the mode whose list contains that task.
            If ExtraeCampo(Ds.Tables(0).Rows(0).Item("Archivada"), False, "dd/MM/yy") Then
                VerArchivados()
                ' VerArchivados clears the grid but does not reload it, so the load is done here.
                ' VerNoArchivados loads the list by itself.
                GenerarTabla()
            Else
                VerNoArchivados()
            End If


            ' Selects only the row whose task number equals the picked code, and scrolls the grid
            ' so that row is the first one shown.
            For Each FilaDg As DataGridViewRow In dgTareas.Rows
                FilaDg.Selected = False
                If FilaDg.Cells(cNTarea.Name).Value = Buscador.Codigo Then
                    FilaDg.Selected = True
                    dgTareas.FirstDisplayedCell = FilaDg.Cells(cNTarea.Name)
                    dgTareas.Focus()
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Archived mode: new tasks are disabled, the archive and unarchive buttons swap, and the grid
    ''' is emptied until the user presses btnFiltrar.
    ''' </summary>
    Private Sub VerArchivados()
        Archivada = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True

        Text = "Tareas Archivadas"
        btnNuevo.Enabled = False
        dgTareas.Rows.Clear()
        ' Selection-dependent buttons are disabled here. dgTareas_SelectionChanged enables them
        ' again once rows are selected.
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = True
    End Sub

    ''' <summary>
    ''' Active mode: restores the default buttons, hides btnFiltrar because filter edits reload
    ''' through the timer again, and loads the list at once.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivada = False
        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False

        Text = "Tareas"
        btnNuevo.Enabled = True
        dgTareas.Rows.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = False
        GenerarTabla()
    End Sub

    Private Sub GenerarTabla()
        Dim ds As New DataTable
        Dim dv As DataView
        Dim StrWhere As String
        Dim StrArchivada As String
        Dim StrNTarea As String
        Dim StrDescripcion As String
        Dim StrFechas As String
        Dim StrEstado As String
        Dim StrNombreOperario As String
        Dim StrTareasOcultas As String

        '
        'Preparar clausulas where
        '

        'Fechas
        If chFechaInicio.Checked Then
            ' The date bounds are sent as dd/MM/yyyy text. For example, a range from 3 to 9 March
            ' 2024 becomes BETWEEN '03/03/2024' AND '09/03/2024'.
            StrFechas = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            StrFechas = ""
        End If

        'Estados
        If cbEstado.SelectedIndex > 0 Then
            ' Maps the combo position to the stored state code. For example, FABRICANDO at index 2
            ' gives Estado='1', and FINALIZADA at index 3 gives '2'.
            StrEstado = " AND Tareas.Estado='" & cbEstado.SelectedIndex - 1 & "'"
        Else
            StrEstado = ""
        End If


        'Archivadas
        If Archivada Then

            StrArchivada = " AND (Archivada =1) "

        Else

            ' A NULL Archivada counts as not archived, so tasks never archived still appear in the
            ' active list.
            StrArchivada = " AND (Archivada =0 OR Archivada IS NULL) "

        End If

        'Numero de tarea
        If chCodigo.Checked Then
            ' Single quotes are doubled so that the typed text stays inside the SQL string
            ' literal. For example, O'Neil becomes O''Neil.
            StrNTarea = " AND Tareas.NTarea LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            StrNTarea = ""
        End If

        'Descripcion
        If chDescripcion.Checked Then
            StrDescripcion = " AND Tareas.Descripcion LIKE '%" & Replace(txtDescripcion.Text, "'", "''") & "%' "
        Else
            StrDescripcion = ""
        End If

        'Operario
        If chOperario.Checked Then
            StrNombreOperario = " And Operarios.Nombre like '%" & Replace(txtOperario.Text, "'", "''") & "%'"
        Else
            StrNombreOperario = ""
        End If

        'Ocultar series
        If Not Aplicacion.MostrarSeriesOcultas Then
            ' Unless hidden series are being shown, tasks whose series is marked hidden are left
            ' out, and a NULL flag counts as not hidden.
            StrTareasOcultas = " AND isnull(SeriesTareas.OcultarSerie,0)=0"
        End If

        ' Every fragment begins with AND, so the joined string can be appended after an existing
        ' condition in CargarTablaTareas.
        StrWhere = StrFechas + StrArchivada + StrNTarea + StrNombreOperario + StrTareasOcultas + StrDescripcion + StrEstado

        'Cargar datatable y convertir en dataview y para ordenarlo. Luego convertir a dataview tabla y cargar
        ds = clsTareaProduccion.CargarTablaTareas(StrWhere)

        ' Applies the header-click sort, then passes a sorted copy of the table to the grid.
        dv = New DataView(ds, "", OrdenDatos, DataViewRowState.CurrentRows)
        ActualizarDatosTabla(dv.ToTable, dgTareas, "ColorFila", 0, False, Nothing)

    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub

    Private Sub Archivar()

        If dgTareas.SelectedRows.Count > 0 AndAlso MsgBox("¿Desea archivar las tareas seleccionadas?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each oDataGridViewRow As DataGridViewRow In dgTareas.SelectedRows
                ' Appending an empty string turns the cell value into a string before the quotes
                ' are doubled. Each selected task is updated with its own statement.
                EjecutaSQL("UPDATE Tareas SET Archivada='1' WHERE NTarea='" & Replace(oDataGridViewRow.Cells(cNTarea.Name).Value & "", "'", "''") & "'", True, Nothing, Nothing)
            Next
            GenerarTabla()
        End If

    End Sub

    Private Sub Desarchivar()

        If dgTareas.SelectedRows.Count > 0 AndAlso MsgBox("¿Desea desarchivar las tareas seleccionadas?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each oDataGridViewRow As DataGridViewRow In dgTareas.SelectedRows
                ' Same per-row update as Archivar, but it sets the flag back to 0.
                EjecutaSQL("UPDATE Tareas SET Archivada='0' WHERE NTarea='" & Replace(oDataGridViewRow.Cells(cNTarea.Name).Value & "", "'", "''") & "'", True, Nothing, Nothing)
            Next
            GenerarTabla()
        End If

    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        ' The filter edit is only queued for a reload when the active list is shown.
        If Not Archivada Then IniciaTimer()
    End Sub

    Private Sub chFechaInicio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        ' The date pickers and their labels are shown only while the date filter is enabled.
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
        If Not Archivada Then IniciaTimer()
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        If Not Archivada Then IniciaTimer()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Not Archivada Then IniciaTimer()
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked Then
            txtCodigo.Visible = True
            ' The text box appears and takes focus when the code filter is turned on.
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
        If Not Archivada Then IniciaTimer()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivada Then IniciaTimer()
    End Sub

    Private Sub chFacturacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Archivada Then IniciaTimer()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        ' This is the only way to apply filter changes in archived mode, because the timer is not
        ' restarted there.
        GenerarTabla()
    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub

    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub

    ''' <summary>
    ''' Debounce: stopping and restarting the timer resets its countdown, so only the last of
    ''' several quick changes leads to a reload.
    ''' </summary>
    Private Sub IniciaTimer()
        '****************
        'Deshabilitamos el timer
        Timer1.Stop()
        Timer1.Enabled = False
        '****************
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped before loading, so each restart causes exactly one reload.
        Timer1.Stop()   'Detenemos el Timer
        Timer1.Enabled = False
        GenerarTabla()
    End Sub

    Private Sub chOperario_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chOperario.CheckedChanged
        If chOperario.Checked Then
            txtOperario.Visible = True
            btnBuscarOperario.Visible = True
            txtOperario.Focus()
        Else
            txtOperario.Visible = False
            btnBuscarOperario.Visible = False
        End If
        If Not Archivada Then IniciaTimer()
    End Sub

    Private Sub btnBuscarOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
        'Buscar Operario
        Dim Buscador As New dlgBuscador

        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Operarios
        Buscador.ShowDialog()

        If Not Buscador.Codigo = "" Then
            ' The operator's name, not the code, goes into the text box, because the filter
            ' matches against Operarios.Nombre.
            txtOperario.Text = Buscador.Nombre
            ' The list reloads at once here without waiting for the timer. The text change above
            ' has already queued a timer reload as well.
            If Not Archivada Then GenerarTabla()
        End If

    End Sub

    Private Sub txtOperario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOperario.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivada Then IniciaTimer()
    End Sub

    Private Sub btnEnviarTPV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlgVentas As New dlgImportarVentasTPV
        dlgVentas.Owner = Me
        dlgVentas.ShowDialog()

        GenerarTabla()

    End Sub

    Private Sub txtNPreparacion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        If Not Archivada Then IniciaTimer()
    End Sub

    Private Sub txtRepresentante_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        If Not Archivada Then IniciaTimer()
    End Sub

    Private Sub dgTareas_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgTareas.ColumnHeaderMouseClick

        ' Toggles the direction without regard to which column was clicked. For example, the first
        ' click on Fecha gives "Fecha, NTarea", the next click on any header gives "X DESC ,
        ' NTarea", and the click after that is ascending again. NTarea is always added as the
        ' second sort key to break ties.
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = dgTareas.Columns(e.ColumnIndex).Tag & " DESC , " & dgTareas.Columns(cNTarea.Name).Tag

        Else
            OrdenDatos = dgTareas.Columns(e.ColumnIndex).Tag & ", " & dgTareas.Columns(cNTarea.Name).Tag

        End If
        GenerarTabla()

    End Sub

    Private Sub dgTareas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgTareas.DoubleClick
        Ver()
    End Sub

    Private Sub dgTareas_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgTareas.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the grid opens the selected task, the same as a double-click.
            Ver()
        End If
    End Sub

    Private Sub dgTareas_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgTareas.SelectionChanged
        ' The view, delete, archive and unarchive buttons are enabled only while at least one row
        ' is selected.
        If dgTareas.SelectedRows.Count > 0 Then
            btnVer.Enabled = True
            btnEliminar.Enabled = True
            btnArchivar.Enabled = True
            btnDesarchivar.Enabled = True
        Else
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
        End If
    End Sub

    Private Sub chDescripcion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chDescripcion.CheckedChanged
        If chDescripcion.Checked Then
            txtDescripcion.Visible = True
            ' The description box appears and takes focus when its filter is turned on.
            txtDescripcion.Focus()
        Else
            txtDescripcion.Visible = False
        End If
        If Not Archivada Then IniciaTimer()
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivada Then IniciaTimer()
    End Sub

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        ' Changing the state filter reloads through the timer, but only in active mode.
        If Not Archivada Then IniciaTimer()
    End Sub
End Class
