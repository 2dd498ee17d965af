''' <summary>
''' Lets an operator choose production processes or tasks when entering or leaving work, or start a
''' process by scanning a label. The caller sets NOperario and Validacion before showing the form.
''' Load then reads the operator's name and multi-process permission and fills the grids; if the
''' terminal's reader is active, it starts a timer that polls the serial reader. Accepting copies
''' the chosen rows into dtProcesos or dtTareas, records the mode in TipoSeleccion and sets Ok to
''' True. Cancelling, or a scan that validates the operator directly, closes the form with Ok False.
''' </summary>
Public Class dlgValidacionOperario

    ''' <summary>
    ''' Operator number used by the Operarios query and by every process and task lookup; it must be
    ''' set before Load.
    ''' </summary>
    Public NOperario As Integer
    ''' <summary>
    ''' True means entry mode: the process-type grid is shown and open processes are fetched with
    ''' True. False means exit mode.
    ''' </summary>
    Public Validacion As Boolean
    ''' <summary>
    ''' True only after the accept button has built the output tables; the caller should read
    ''' TipoSeleccion, dtProcesos and dtTareas only in that case.
    ''' </summary>
    Public Ok As Boolean

    Public TipoSeleccion As Integer    '0 (órdenes) 1(tareas)
    ' Values of TipoSeleccion.
    Public Enum TiposSeleccion
        Procesos = 0
        Tareas = 1
    End Enum
    ''' <summary>
    ''' On accept, replaced by a table of NOrden, IDLinea and NProceso built from the checked rows
    ''' of dgProcesos.
    ''' </summary>
    Public dtProcesos As DataTable
    Public dtTareas As DataTable

    ''' <summary>
    ''' Read from the operator's row and left False if no row is found. It decides multi-selection
    ''' and whether checking one process unchecks the others.
    ''' </summary>
    Private PermitirVariosProcesos As Boolean

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If rbOrdenes.Checked Then
            TipoSeleccion = 0

            ' In entry mode a process type must also be picked in the upper grid.
            If Validacion Then

                If dgSeleccionProcesos.SelectedRows.Count = 0 Then
                    MsgBox("Atención: Debe seleccionar un proceso", MsgBoxStyle.Information)
                    Return
                End If
            End If

            ' A highlighted row is required even though the output comes from the check column.
            ' CellClick and Load keep the two in step.
            If dgProcesos.SelectedRows.Count = 0 Then
                MsgBox("Atención: Debe seleccionar un proceso", MsgBoxStyle.Information)
                Return
            End If

            ' Columns are added without a type, so they are String columns and the cell values are
            ' stored as text.
            Dim dtProcesosSalida As New DataTable
            dtProcesosSalida.Columns.Add("NOrden")
            dtProcesosSalida.Columns.Add("IDLinea")
            dtProcesosSalida.Columns.Add("NProceso")

            ' Walks all rows, not SelectedRows. For example, with three rows where rows 0 and 2
            ' are checked, the output has two rows whatever is highlighted.
            For Each rwProceso As DataGridViewRow In dgProcesos.Rows

                If CBool(rwProceso.Cells(cSeleccion.Index).Value) Then
                    Dim rwProcesoSalida As DataRow = dtProcesosSalida.NewRow
                    rwProcesoSalida.Item("NOrden") = rwProceso.Cells(cOrden.Name).Value
                    rwProcesoSalida.Item("IDLinea") = rwProceso.Cells(cIDLinea.Name).Value
                    rwProcesoSalida.Item("NProceso") = rwProceso.Cells(cNProceso2.Index).Value
                    dtProcesosSalida.Rows.Add(rwProcesoSalida)
                End If
            Next

            dtProcesos = dtProcesosSalida
        Else
            TipoSeleccion = 1
            ' Task mode uses the highlighted rows and ignores the cSeleccion2 check column.
            If dgTareas.SelectedRows.Count = 0 Then
                MsgBox("Atención: Debe seleccionar una tarea", MsgBoxStyle.Information)
                Return
            End If

            Dim dtTareasSalida As New DataTable
            dtTareasSalida.Columns.Add("NTarea")

            For Each rwTarea As DataGridViewRow In dgTareas.SelectedRows
                Dim rwTareaSalida As DataRow = dtTareasSalida.NewRow
                rwTareaSalida.Item("NTarea") = rwTarea.Cells(cNTarea.Name).Value
                dtTareasSalida.Rows.Add(rwTareaSalida)
            Next

            dtTareas = dtTareasSalida
        End If

        ' The timer is stopped before closing so that no further reader poll runs against the
        ' closing form.
        tmrLectorCodigosBarras.Enabled = False
        tmrLectorCodigosBarras.Stop()
        Ok = True
        Me.Close()
    End Sub
    
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        tmrLectorCodigosBarras.Enabled = False
        tmrLectorCodigosBarras.Stop()
        Ok = False
        Me.Close()
    End Sub

    Private Sub dlgValidacionOperario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Entry mode shows the process-type grid and hides cProceso2. Exit mode does the reverse
        ' and shows a different label and colour.
        If Validacion Then
            dgSeleccionProcesos.Visible = True
            cProceso2.Visible = False
            lbAccion.Text = "ENTRADA OPERARIO"
            lbAccion.BackColor = Color.LightGreen
        Else
            dgSeleccionProcesos.Visible = False
            cProceso2.Visible = True
            lbAccion.Text = "SALIDA OPERARIO"
            lbAccion.BackColor = Color.Salmon
        End If

        ' Scanning is only polled when the terminal has its reader enabled.
        If Module1.TerminalProduccion.ActivarLector Then
            Module1.LectorPuertoSerie.DatosLeidos = ""
            tmrLectorCodigosBarras.Enabled = True
            tmrLectorCodigosBarras.Start()
        End If

        Dim dtOperarios As New DataTable
        ' If no operator row is found, the name label keeps its designer text and
        ' PermitirVariosProcesos stays False.
        ModuloComun.ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & NOperario & "'", dtOperarios, -1)
        If dtOperarios.Rows.Count > 0 Then
            lbOperario.Text = ModuloComun.ExtraeCampo(dtOperarios.Rows(0).Item("Nombre"), "", "dd/MM/yy")
            PermitirVariosProcesos = ModuloComun.ExtraeCampo(dtOperarios.Rows(0).Item("PermitirVariosProcesos"), False, "dd/MM/yy")
        End If

        ' Only switches multi-selection on; otherwise the grids keep their designer settings.
        If PermitirVariosProcesos Then
            dgProcesos.MultiSelect = True
            dgTareas.MultiSelect = True
            cSeleccion.Visible = True
            cSeleccion2.Visible = True
            btnSeleccionarTodos.Visible = True


        End If

        ' Turning off auto-generation keeps only the designer columns, which bind to the table
        ' fields by name.
        dgSeleccionProcesos.AutoGenerateColumns = False
        dgProcesos.AutoGenerateColumns = False
        dgTareas.AutoGenerateColumns = False

        If Validacion Then
            ' Fetches the open processes with 0 as the filter. ToTable with distinct set keeps one
            ' row per Proceso/NProceso pair, so the upper grid lists each process type once.
            Dim dvProcesos As New DataView(clsOrdenProduccion.ObtenerProcesosAbiertos(NOperario, True, 0))

            dtOperarios = dvProcesos.ToTable(True, "Proceso", "NProceso")
            dgSeleccionProcesos.DataSource = dtOperarios

            dtOperarios = clsTareaProduccion.ObtenerTareasAbiertas(NOperario, True)
            dgTareas.DataSource = dtOperarios
        Else
            dtOperarios = clsOrdenProduccion.ObtenerProcesosAbiertos(NOperario, False, 0)
            dgProcesos.DataSource = dtOperarios
            ' Removes the grid's automatic first-row highlight, so nothing counts as chosen until
            ' the user clicks.
            If dgProcesos.SelectedRows.Count > 0 Then dgProcesos.Rows(0).Selected = False

            dtOperarios = clsTareaProduccion.ObtenerTareasAbiertas(NOperario, False)
            dgTareas.DataSource = dtOperarios
        End If

        ' Runs after binding, so its ClearSelection calls also drop the automatic highlight in the
        ' type and task grids.
        CambioTipo()

        ' A single-process operator gets the first row pre-checked and highlighted, so one press
        ' of accept is enough.
        If Not PermitirVariosProcesos Then
            If dgProcesos.Rows.Count > 0 Then
                dgProcesos.Rows(0).Cells(cSeleccion.Name).Value = True
                dgProcesos.Rows(0).Selected = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' The timer is paused while a reading is handled, so a message box cannot let another tick
    ''' start. It is re-enabled at the end unless the form closed.
    ''' </summary>
    Private Sub tmrLectorCodigosBarras_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrLectorCodigosBarras.Tick
        tmrLectorCodigosBarras.Enabled = False

        Dim strDatos As String = Module1.TerminalProduccion.LectorPuertoSerie.DatosLeidos

        ' Clearing the reader's buffer consumes the reading, so it is handled once.
        If strDatos <> "" Then
            Module1.TerminalProduccion.LectorPuertoSerie.DatosLeidos = ""

            Try
                Dim strTermEtiq As String
                Dim strDatosEtiq() As String
                Dim O As clsOrdenProduccion
                Dim EstadoProceso As clsOrdenProduccion.EstadosProceso

                ' Only readings longer than two characters that start with "PR" are used; anything
                ' else is dropped silently. The rest is split on "/". For example, "PR123/4/5"
                ' gives order "123" and numbers 4 and 5. Missing or non-numeric parts raise an
                ' exception, which the Catch reports.
                If Len(strDatos) > 2 Then
                    If Mid(strDatos, 1, 2) = "PR" Then
                        strTermEtiq = Mid((strDatos.Trim()), 3)
                        strDatosEtiq = strTermEtiq.Split("/"c)
                        O = New clsOrdenProduccion(strDatosEtiq(0))
                        EstadoProceso = O.ObtenerEstadoProceso(CInt(strDatosEtiq(1)), CInt(strDatosEtiq(2)))
                        If EstadoProceso = clsOrdenProduccion.EstadosProceso.ABIERTO Then
                            ' An operator not allowed several processes is first taken out of all
                            ' their processes, then validated on the scanned one.
                            If Not clsOrdenProduccion.ObtenerPermisoValidacionVariosProcesosOperario(NOperario) Then clsOrdenProduccion.SalidaOperarioTodosProcesos(NOperario)
                            clsOrdenProduccion.ValidarOperario(NOperario, Module1.TerminalProduccion.NTerminal, strDatosEtiq(0), CInt(strDatosEtiq(1)), CInt(strDatosEtiq(2)))

                            tmrLectorCodigosBarras.Enabled = False
                            tmrLectorCodigosBarras.Stop()
                            ' Validation has already been done here, so Ok stays False and the
                            ' caller has no selection to act on.
                            Ok = False
                            Me.Close()
                            Exit Sub
                        Else
                            MsgBox("Atención: El proceso seleccionado no se encuentra abierto", MsgBoxStyle.Information)

                        End If
                    End If
                End If
            Catch ex As Exception
                MsgBox("Atención: No se ha podido procesar la lectura" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If

        ' Re-enabled after an empty read, a process that is not open, or an error, so the next
        ' scan is still polled.
        tmrLectorCodigosBarras.Enabled = True
    End Sub

    ''' <summary>
    ''' Reloads dgProcesos with the open processes of the chosen type, passing its NProceso as the
    ''' filter.
    ''' </summary>
    Private Sub dgSeleccionProcesos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgSeleccionProcesos.SelectionChanged
        If dgSeleccionProcesos.SelectedRows.Count > 0 Then
            Dim intNProceso As Integer = CInt(dgSeleccionProcesos.SelectedRows(0).Cells(cNProceso.Index).Value)
            dgProcesos.DataSource = clsOrdenProduccion.ObtenerProcesosAbiertos(NOperario, Validacion, intNProceso)
            If dgProcesos.SelectedRows.Count > 0 Then dgProcesos.Rows(0).Selected = False
        End If
    End Sub

    ''' <summary>
    ''' A click toggles the check cell and the row highlight together. The guards skip header clicks
    ''' and grids with no highlighted row.
    ''' </summary>
    Private Sub dgProcesos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgProcesos.CellClick
        If dgProcesos.SelectedRows.Count > 0 Then
            If e.RowIndex >= 0 Then
                If CBool(dgProcesos.Item(cSeleccion.Index, e.RowIndex).Value) Then
                    dgProcesos.Item(cSeleccion.Index, e.RowIndex).Value = False
                    dgProcesos.Rows(e.RowIndex).Selected = False
                Else
                    ' For a single-process operator every other row is unchecked, so at most one
                    ' process is checked at a time.
                    If Not PermitirVariosProcesos Then
                        For Each rwProceso As DataGridViewRow In dgProcesos.Rows
                            rwProceso.Cells(cSeleccion.Index).Value = False
                        Next
                    End If
                    dgProcesos.Item(cSeleccion.Index, e.RowIndex).Value = True
                    dgProcesos.Rows(e.RowIndex).Selected = True
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' The button is shown only to operators allowed several processes. It checks and highlights
    ''' every row of the visible list.
    ''' </summary>
    Private Sub btnSeleccionarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodos.Click
        If rbOrdenes.Checked Then
            For Each rwProceso As DataGridViewRow In dgProcesos.Rows
                rwProceso.Cells(cSeleccion.Index).Value = True
                rwProceso.Selected = True
            Next

        Else
            For Each rwTarea As DataGridViewRow In dgTareas.Rows
                rwTarea.Cells(cSeleccion2.Index).Value = True
                rwTarea.Selected = True
            Next


        End If
    End Sub

    Private Sub rbOrdenes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOrdenes.CheckedChanged
        CambioTipo()
    End Sub

    Private Sub rbTareas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTareas.CheckedChanged
        CambioTipo()
    End Sub

    ''' <summary>
    ''' Called from both radio handlers, so a switch may run it twice; the result is the same. The
    ''' shown panel fills the form and the other is hidden.
    ''' </summary>
    Private Sub CambioTipo()
        If rbOrdenes.Checked Then
            pOrdenes.Dock = DockStyle.Fill
            pTareas.Dock = DockStyle.None
            pOrdenes.Visible = True
            pTareas.Visible = False
        Else
            pOrdenes.Dock = DockStyle.None
            pTareas.Dock = DockStyle.Fill
            pOrdenes.Visible = False
            pTareas.Visible = True
        End If

        dgSeleccionProcesos.ClearSelection()
        dgTareas.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same toggle as dgProcesos_CellClick, but other tasks are not unchecked; single choice relies
    ''' on MultiSelect staying off.
    ''' </summary>
    Private Sub dgTareas_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTareas.CellClick
        If dgTareas.SelectedRows.Count > 0 Then
            If e.RowIndex >= 0 Then
                If CBool(dgTareas.Item(cSeleccion2.Index, e.RowIndex).Value) Then
                    dgTareas.Item(cSeleccion2.Index, e.RowIndex).Value = False
                    dgTareas.Rows(e.RowIndex).Selected = False
                Else
                    dgTareas.Item(cSeleccion2.Index, e.RowIndex).Value = True
                    dgTareas.Rows(e.RowIndex).Selected = True
                End If

            End If
        End If
    End Sub
End Class
