' Runs the production terminal's order view: operators pick an order, one of its article lines and
' one of that line's processes from three chained grids, then change process or order states, open
' raw-material and parameter dialogs, or check in. GenerarTabla fills the orders grid (or the
' tasks grid when cbTipo is not on its first entry); selecting an order runs CambioOrden, which
' fills the articles grid and calls CambioArticulo to fill the processes grid. A timer calls
' Actualizar to refresh the clock, the grids and the operator list. Every modal dialog is wrapped
' in ActivarTimers(False)/ActivarTimers(True) so the timers cannot rebuild the grids while it is
' open. State changes only happen after frmLogin succeeds, and each change is logged with the
' operator and TerminalProduccion.NTerminal.
Partial Public Class frmTerminalProduccion
    Inherits System.Windows.Forms.Form

#Region "Estado proceso"

    Private Sub CambioEstadoProceso()
        ' All three grids need a selected row, because the order number, article line and process
        ' number together identify one process of the order.
        If dgOrdenes.SelectedRows.Count > 0 And dgArticulos.SelectedRows.Count > 0 And dgProcesos.SelectedRows.Count > 0 Then
            Dim dlg As dlgCambioEstadoProceso


            Dim nombreEnvase1, nombreEnvase2, nombreEnvase3 As String
            Dim cantAutomEnvase1, cantAutomEnvase2, cantAutomEnvase3 As Integer
            Dim creacionAutomEnvase1, creacionAutomEnvase2, creacionAutomEnvase3 As Boolean
            Dim estadoSelec As Integer
            Dim tieneEnvase1, tieneEnvase2, tieneEnvase3 As Boolean
            Dim numOrden As String
            Dim idLineaArticulo As Integer
            Dim nProceso As Integer
            Dim orden As clsOrdenProduccion
            Dim dvProcesoOrden As DataView
            Dim conexionMaquinas As Boolean

            numOrden = CStr(dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value)
            idLineaArticulo = CInt(dgArticulos.SelectedRows(0).Cells(cIdLinea.Name).Value)
            nProceso = CInt(dgProcesos.SelectedRows(0).Cells(cNProceso.Name).Value)
            orden = New clsOrdenProduccion(numOrden)
            ' Narrows the order's process details to the selected article line and process.
            ' Rows(0) takes the first match, so that process must exist in the freshly loaded
            ' order.
            dvProcesoOrden = New DataView(orden.dtDetalleProcesos, "NProceso=" & nProceso & " and idLineaArticulo=" & idLineaArticulo, "", DataViewRowState.CurrentRows)
            ' Each field is read through a new ToTable call on the same view. A False or empty
            ' default is passed with every read.
            conexionMaquinas = CBool(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("ConexionMaquinas"), False, "dd/MM/yy"))
            tieneEnvase1 = CBool(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("Envase1"), False, "dd/MM/yy"))
            tieneEnvase2 = CBool(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("Envase2"), False, "dd/MM/yy"))
            tieneEnvase3 = CBool(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("Envase3"), False, "dd/MM/yy"))
            nombreEnvase1 = CStr(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("NomEnvase1"), "", "dd/MM/yy"))
            nombreEnvase2 = CStr(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("NomEnvase2"), "", "dd/MM/yy"))
            nombreEnvase3 = CStr(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("NomEnvase3"), "", "dd/MM/yy"))
            creacionAutomEnvase1 = CBool(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("CreacionAutomaticaEnvase1"), False, "dd/MM/yy"))
            creacionAutomEnvase2 = CBool(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("CreacionAutomaticaEnvase2"), False, "dd/MM/yy"))
            creacionAutomEnvase3 = CBool(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("CreacionAutomaticaEnvase3"), False, "dd/MM/yy"))
            cantAutomEnvase1 = CInt(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("CantidadAutomaticaEnvase1"), False, "dd/MM/yy"))
            cantAutomEnvase2 = CInt(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("CantidadAutomaticaEnvase2"), False, "dd/MM/yy"))
            cantAutomEnvase3 = CInt(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("CantidadAutomaticaEnvase3"), False, "dd/MM/yy"))
            ' The process's stored state becomes the dialog's starting state after the cast to
            ' EstadosProceso.
            estadoSelec = CInt(ExtraeCampo(dvProcesoOrden.ToTable.Rows(0)("Estado"), False, "dd/MM/yy"))

            ' The timers stay off while the state dialog is open, and again while the login below
            ' is open.
            ActivarTimers(False)
            dlg = New dlgCambioEstadoProceso
            dlg.Owner = Me
            dlg.EstadoInicial = CType(estadoSelec, clsOrdenProduccion.EstadosProceso)
            dlg.ShowDialog()
            ActivarTimers(True)
            If dlg.ok Then
                Dim frmLogin As frmLogin
                ActivarTimers(False)
                frmLogin = New frmLogin
                ' Opening and finalizing each enable their own login permission. For any other
                ' target state neither flag is set.
                If dlg.EstadoFinal = clsOrdenProduccion.EstadosProceso.ABIERTO Then
                    frmLogin.PermitirAbrir = True
                ElseIf dlg.EstadoFinal = clsOrdenProduccion.EstadosProceso.FINALIZADO Then
                    frmLogin.PermitirFinalizar = True
                End If
                frmLogin.Owner = Me
                frmLogin.ShowDialog()
                ActivarTimers(True)
                If frmLogin.Ok Then
                    ' Reloads the order after both dialogs so the checks below see its current
                    ' state, not the state from before the dialogs.
                    orden = New clsOrdenProduccion(numOrden)

                    'Estados orden
                    If (orden.Estado = clsOrdenProduccion.EstadosOrden.PENDIENTE) And _
                    dlg.EstadoFinal = clsOrdenProduccion.EstadosProceso.ABIERTO Then 'Si esta pendiente, 
                        ' Opening a process of a pending order also moves the order to FABRICANDO
                        ' and logs that change.
                        clsOrdenProduccion.CambiarEstadoOrden(numOrden, clsOrdenProduccion.EstadosOrden.FABRICANDO)
                        clsOrdenProduccion.RegistrarCambioEstadoOrden(frmLogin.NOperario, TerminalProduccion.NTerminal, numOrden, clsOrdenProduccion.EstadosOrden.FABRICANDO)
                        ' Changing the index raises cbEstado_SelectedIndexChanged, which rebuilds
                        ' the orders grid whenever the index actually changes.
                        cbEstado.SelectedIndex = 1

                    End If

                    'Estados proceso
                    If orden.ObtenerEstadoProceso(idLineaArticulo, nProceso) <> CInt(dlg.EstadoFinal) Then
                        ' Only runs when the stored state differs from the chosen one, so choosing
                        ' the current state again writes no log entry. The log is written before
                        ' the state change.
                        clsOrdenProduccion.RegistrarCambioEstadoProceso(frmLogin.NOperario, TerminalProduccion.NTerminal, numOrden, idLineaArticulo, _
                        nProceso, CInt(dlg.EstadoFinal))
                        clsOrdenProduccion.CambioEstadoProceso(numOrden, idLineaArticulo, nProceso, dlg.EstadoFinal)
                    End If

                    If dlg.EstadoFinal = clsOrdenProduccion.EstadosProceso.FINALIZADO Or dlg.EstadoFinal = clsOrdenProduccion.EstadosProceso.PENDIENTE Then
                        ' Finalizing a process, or returning it to pending, checks every operator
                        ' out of that process. The operator grid is then reloaded.
                        clsOrdenProduccion.SalidaTodosOperariosProceso(numOrden, idLineaArticulo, nProceso)
                        CargarTablaOperarios()
                    End If

                    If dlg.EstadoFinal = clsOrdenProduccion.EstadosProceso.FINALIZADO Then
                        ' When ComprobarFinalizacionUltimoProceso confirms this process completes
                        ' the order, the order is finalized as a whole.
                        If clsOrdenProduccion.ComprobarFinalizacionUltimoProceso(numOrden, nProceso) Then

                            ' The order's state is changed first. Then every remaining process is
                            ' finalized under the same operator and terminal, every operator
                            ' leaves the order, and the change is logged.
                            clsOrdenProduccion.CambiarEstadoOrden(numOrden, clsOrdenProduccion.EstadosOrden.FINALIZADA)
                            orden.FinalizarProcesosOrden(frmLogin.NOperario, TerminalProduccion.NTerminal)
                            clsOrdenProduccion.SalidaTodosOperariosOrden(numOrden)

                            clsOrdenProduccion.RegistrarCambioEstadoOrden(frmLogin.NOperario, TerminalProduccion.NTerminal, numOrden, clsOrdenProduccion.EstadosOrden.FINALIZADA)
                            CargarTablaOperarios()

                        End If
                    End If
                    'Actualizar tabla
                    GenerarTabla()
                End If
            End If
        Else
            ' Shown whenever the order, article or process selection is missing.
            MsgBox("Atención: Debe seleccionar un proceso", MsgBoxStyle.Information)
        End If
    End Sub
#End Region

#Region "Generar Tabla"
    ''' <summary>
    ''' Builds a WHERE fragment that always starts with " AND " for CargarTablaOrdenes or
    ''' CargarTablaTareas. It then refreshes the grid and keeps the dependent article and process
    ''' grids in step.
    ''' </summary>
    Private Sub GenerarTabla()
        Dim strWhere, strWhereDescripcion As String
        Dim dtDetallesEstadoProceso As DataTable
        Dim dvDetallesEstadoProceso As DataView


        If cbTipo.SelectedIndex = 0 Then
            If TerminalProduccion.EspecificarProcesosVisualizar Then


                ' The loop starts at 1, so element 0 of VisualizacionProcesos never adds a term.
                For i As Integer = 1 To TerminalProduccion.VisualizacionProcesos.Length - 1
                    ' Each term keeps orders in the chosen state that are not archived and have
                    ' the listed process with a detail state of 0 or 1.
                    strWhere = strWhere & " (Ordenes.Estado ='" & cbEstado.SelectedValue & "' AND isnull(Ordenes.Archivado,0)=0 AND NProceso='" & _
                    TerminalProduccion.VisualizacionProcesos(i).NProceso & "' AND DetalleProcesosOrden.Estado<=1) OR "
                Next
                ' Each pass appends "(...) OR ", so cutting the last 3 characters removes the
                ' trailing "OR " and leaves a space. For example, "(A) OR (B) OR " becomes " AND
                ' ( (A) OR (B) )".
                strWhere = " AND (" & Mid(strWhere, 1, (Len(strWhere) - 3)) & ")"
            Else

                ' Without a process list, only the order state and the not-archived condition
                ' apply.
                strWhere = " AND Ordenes.Estado ='" & cbEstado.SelectedValue & "' AND isnull(Ordenes.Archivado,0)=0 "

            End If

            ' Single quotes in the search text are doubled so they stay inside the SQL literal.
            ' The percent signs match the text anywhere in the description.
            strWhereDescripcion = " AND Ordenes.Descripcion LIKE '%" & Replace(Me.txtDescripcion.Text, "'", "''") & "%'"
            strWhere = strWhere & strWhereDescripcion

            dtDetallesEstadoProceso = clsOrdenProduccion.CargarTablaOrdenes(strWhere)
            ' The view has no filter or sort, so ToTable returns a copy of the loaded rows in
            ' their loaded order.
            dvDetallesEstadoProceso = New DataView(dtDetallesEstadoProceso, "", "", DataViewRowState.CurrentRows)
            ActualizarDatosTabla(dvDetallesEstadoProceso.ToTable, Me.dgOrdenes, "ColorFila", 0, False, Nothing)
            If Me.dgOrdenes.Rows.Count > 0 Then
                ' Selecting row 0 raises dgOrdenes_SelectionChanged, which runs CambioOrden. When
                ' a row is already selected, CambioOrden is called directly so the articles and
                ' processes are reloaded for it.
                If Me.dgOrdenes.SelectedRows.Count = 0 Then
                    Me.dgOrdenes.Rows(0).Selected = True
                Else
                    CambioOrden()
                End If
            Else
                ' With no orders, the article and process grids are cleared so they show nothing
                ' stale.
                dgArticulos.Rows.Clear()
                dgProcesos.Rows.Clear()
            End If
        Else

            ' Tasks are always filtered on state '1' rather than on cbEstado, and archived tasks
            ' are excluded.
            strWhere = " AND Tareas.Estado ='" & 1 & "' AND isnull(Tareas.Archivada,0)=0 "
            strWhereDescripcion = " AND Tareas.Descripcion LIKE '%" & Replace(Me.txtDescripcion.Text, "'", "''") & "%'"
            strWhere = strWhere & strWhereDescripcion
            dtDetallesEstadoProceso = clsTareaProduccion.CargarTablaTareas(strWhere)
            dvDetallesEstadoProceso = New DataView(dtDetallesEstadoProceso, "", "", DataViewRowState.CurrentRows)
            ActualizarDatosTabla(dvDetallesEstadoProceso.ToTable, Me.dgTareas, "ColorFila", 0, False, Nothing)
            If Me.dgTareas.Rows.Count > 0 Then
                If Me.dgTareas.SelectedRows.Count = 0 Then
                    Me.dgTareas.Rows(0).Selected = True
                Else
                    CambioTarea()
                End If
            Else
                ' In task mode the article and process grids are cleared too.
                dgArticulos.Rows.Clear()
                dgProcesos.Rows.Clear()
            End If

        End If
    End Sub
    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        GenerarTabla()
    End Sub
#End Region

    ''' <summary>
    ''' Opens the order-level raw-material dialog. IDLineaArticulo is not assigned here, so
    ''' ActualizarNLote gets whatever line the dialog holds once it closes.
    ''' </summary>
    Private Sub btnVerMateriasPrimas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerMateriasPrimas.Click
        If dgOrdenes.SelectedRows.Count > 0 Then
            Dim DlgMateriasPrimas As dlgMateriasPrimasOrdenTProd
            ActivarTimers(False)
            DlgMateriasPrimas = New dlgMateriasPrimasOrdenTProd
            DlgMateriasPrimas.Orden = New clsOrdenProduccion(CStr(dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value))
            DlgMateriasPrimas.NOrden = CStr(dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value)
            DlgMateriasPrimas.desOrden = CStr(dgOrdenes.SelectedRows(0).Cells(cDescripcion.Name).Value)
            DlgMateriasPrimas.fechaOrden = CStr(dgOrdenes.SelectedRows(0).Cells(cFecha.Name).Value)

            DlgMateriasPrimas.ShowDialog()
            ' Runs however the dialog was closed.
            clsOrdenProduccion.ActualizarNLote(DlgMateriasPrimas.NOrden, DlgMateriasPrimas.IDLineaArticulo)
            ActivarTimers(True)
        Else
            MsgBox("Atención: Debe seleccionar una orden", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnVerParametros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerParametros.Click
        ' The parameter dialog shows one process of one article line, so all three selections are
        ' required.
        If dgOrdenes.SelectedRows.Count > 0 And dgArticulos.SelectedRows.Count > 0 And dgProcesos.SelectedRows.Count > 0 Then
            Dim DlgParam As dlgParametrosArticuloTProd
            ActivarTimers(False)
            DlgParam = New dlgParametrosArticuloTProd

            DlgParam.Orden = New clsOrdenProduccion(CStr(dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value))
            DlgParam.numOrden = CStr(dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value)
            DlgParam.desOrden = CStr(dgOrdenes.SelectedRows(0).Cells(cDescripcion.Name).Value)
            DlgParam.fechaOrden = CStr(dgOrdenes.SelectedRows(0).Cells(cFecha.Name).Value)
            DlgParam.IDLineaArtiuculo = CInt(dgArticulos.SelectedRows(0).Cells(cIdLinea.Name).Value)
            DlgParam.Articulo = CStr(dgArticulos.SelectedRows(0).Cells(cArticulo.Index).Value)
            DlgParam.Talla = CStr(dgArticulos.SelectedRows(0).Cells(cTalla.Index).Value)
            DlgParam.Color = CStr(dgArticulos.SelectedRows(0).Cells(cColor.Index).Value)
            DlgParam.NProceso = CInt(dgProcesos.SelectedRows(0).Cells(cNProceso.Name).Value)
            DlgParam.Proceso = CStr(dgProcesos.SelectedRows(0).Cells(cProceso.Index).Value)

            DlgParam.ShowDialog()
            ActivarTimers(True)

        Else
            MsgBox("Atención: Debe seleccionar un proceso", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' This button is only visible when the order consumes raw materials per line (see
    ''' CambioOrden).
    ''' </summary>
    Private Sub btnConsumoMateriasPrimasArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsumoMateriasPrimasArticulo.Click
        ' Unlike the order-level dialog, this one is given the selected article line, so
        ' ActualizarNLote updates that line.
        If (dgOrdenes.SelectedRows.Count > 0 And dgArticulos.SelectedRows.Count > 0) Then
            Dim DlgMateriasPrimas As dlgMateriasPrimasOrdenTProd
            ActivarTimers(False)
            DlgMateriasPrimas = New dlgMateriasPrimasOrdenTProd
            DlgMateriasPrimas.Orden = New clsOrdenProduccion(CStr(dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value))
            DlgMateriasPrimas.NOrden = CStr(dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value)
            DlgMateriasPrimas.desOrden = CStr(dgOrdenes.SelectedRows(0).Cells(cDescripcion.Name).Value)
            DlgMateriasPrimas.fechaOrden = CStr(dgOrdenes.SelectedRows(0).Cells(cFecha.Name).Value)
            DlgMateriasPrimas.IDLineaArticulo = CInt(dgArticulos.SelectedRows(0).Cells(cIdLinea.Name).Value)
            DlgMateriasPrimas.Articulo = CStr(dgArticulos.SelectedRows(0).Cells(cArticulo.Index).Value)
            DlgMateriasPrimas.Talla = CStr(dgArticulos.SelectedRows(0).Cells(cTalla.Index).Value)
            DlgMateriasPrimas.Color = CStr(dgArticulos.SelectedRows(0).Cells(cColor.Index).Value)
            DlgMateriasPrimas.ShowDialog()

            clsOrdenProduccion.ActualizarNLote(DlgMateriasPrimas.NOrden, DlgMateriasPrimas.IDLineaArticulo)
            ActivarTimers(True)
        Else
            MsgBox("Atención: Debe seleccionar un artículo", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub dgOrdenes_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgOrdenes.SelectionChanged
        CambioOrden()
    End Sub

    ''' <summary>
    ''' Loads the selected order to choose the raw-material button layout, then fills the articles
    ''' grid and the processes grid.
    ''' </summary>
    Private Sub CambioOrden()
        Dim strWhere As String
        Dim numOrden As String
        Dim orden As clsOrdenProduccion
        If dgOrdenes.SelectedRows.Count > 0 Then
            numOrden = CStr(dgOrdenes.Rows(dgOrdenes.SelectedRows(0).Index).Cells(cNOrden.Name).Value)
            orden = New clsOrdenProduccion(numOrden)
            ' Per-line consumption turns the main button into a summary and shows the per-article
            ' button. Any other mode hides the per-article button.
            If orden.ConsumoMateriaPrima = clsOrdenProduccion.ConsumosMateriaPrima.PorLinea Then
                btnVerMateriasPrimas.Text = "Resumen" & vbCrLf & "M.P."
                btnConsumoMateriasPrimasArticulo.Visible = True
            Else
                btnVerMateriasPrimas.Text = "Consumo" & vbCrLf & "M.P."
                btnConsumoMateriasPrimasArticulo.Visible = False
            End If
            If TerminalProduccion.EspecificarProcesosVisualizar Then
                For i As Integer = 1 To TerminalProduccion.VisualizacionProcesos.Length - 1
                    ' Same term layout as in GenerarTabla, but matched on this order's number in
                    ' DetalleProcesosOrden.
                    strWhere = strWhere & " (DetalleProcesosOrden.NOrden='" & numOrden & "' AND DetalleProcesosOrden.NProceso='" & _
                    TerminalProduccion.VisualizacionProcesos(i).NProceso & "' AND DetalleProcesosOrden.Estado<=1) OR "
                Next
                ' Drops the trailing "OR " and prefixes " AND ", as in GenerarTabla, but the terms
                ' are not wrapped in parentheses.
                strWhere = " AND " & Mid(strWhere, 1, (Len(strWhere) - 3))
            Else
                strWhere = ""
            End If
            ActualizarDatosTabla(CType(clsOrdenProduccion.CargarTablaArticulosOrden(numOrden, strWhere), System.Data.DataTable), Me.dgArticulos, "", 0, False, Nothing)
            ' Called directly so the processes grid follows the article rows just loaded.
            CambioArticulo()
        End If
    End Sub

    Private Sub dgArticulos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgArticulos.SelectionChanged
        CambioArticulo()
    End Sub

    ''' <summary>
    ''' Loads the selected line's processes. With a process list configured, they are filtered on
    ''' the client through a DataView RowFilter rather than in SQL.
    ''' </summary>
    Private Sub CambioArticulo()
        Dim strWhere As String
        Dim dtProcesosOrden As DataTable = New DataTable
        If dgArticulos.SelectedRows.Count > 0 Then
            If TerminalProduccion.EspecificarProcesosVisualizar Then
                For i As Integer = 1 To TerminalProduccion.VisualizacionProcesos.Length - 1
                    ' Each term ends in " OR" with no trailing space. For example, " NProceso='2'
                    ' OR NProceso='5' OR" loses its last 3 characters and becomes " NProceso='2'
                    ' OR NProceso='5'".
                    strWhere = strWhere & " NProceso='" & TerminalProduccion.VisualizacionProcesos(i).NProceso & "' OR"
                Next
                strWhere = Mid(strWhere, 1, (Len(strWhere) - 3))
                Dim dv As DataView

                ' Reads the order from dgOrdenes too, so an order row must also be selected.
                dv = New DataView(clsOrdenProduccion.ObtenerProcesosArticulo(CStr(dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value), CInt(dgArticulos.SelectedRows(0).Cells(cIdLinea.Name).Value)), strWhere, "", DataViewRowState.CurrentRows)
                dtProcesosOrden = dv.ToTable
            Else
                dtProcesosOrden = clsOrdenProduccion.ObtenerProcesosArticulo( _
                    CStr(dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value), CInt(dgArticulos.SelectedRows(0).Cells(cIdLinea.Name).Value))
            End If
            ActualizarDatosTabla(dtProcesosOrden, Me.dgProcesos, "ColorFila", 0, False, Nothing)
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub


    ''' <summary>
    ''' Every tick rebuilds the whole order view and the operator list, not just the changed rows.
    ''' </summary>
    Private Sub tmrActualizacion_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrActualizacion.Tick
        Actualizar()
    End Sub
    ''' <summary>
    ''' The clock shows the server's time, not the local machine's.
    ''' </summary>
    Private Sub Actualizar()
        'Actualizar hora
        Me.lbFecha.Text = Format(ModuloComun.ObtenerFechaServidor(Nothing), "dd/MM/yyyy HH:mm")

        GenerarTabla()
        CargarTablaOperarios()

    End Sub

    ''' <summary>
    ''' Shows the operators currently validated. The unfiltered view simply copies the loaded table.
    ''' </summary>
    Private Sub CargarTablaOperarios()
        Dim dv As DataView
        dv = New DataView(clsOrdenProduccion.ObtenerOperariosValidados, "", "", DataViewRowState.CurrentRows)
        ActualizarDatosTabla(dv.ToTable, Me.dgOperarios, "", 0, False, Nothing)
    End Sub

    ''' <summary>
    ''' Same dialog, login and log sequence as CambioEstadoProceso, applied to the whole order.
    ''' </summary>
    Private Sub btnCambioEstadoOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEstadoOrden.Click

        'Cambiar estado

        If dgOrdenes.SelectedRows.Count > 0 Then
            Dim dlg As dlgCambioEstadoOrden
            Dim numOrden As String
            Dim Orden As clsOrdenProduccion
            numOrden = CStr(dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value)
            Orden = New clsOrdenProduccion(numOrden)
            ActivarTimers(False)
            dlg = New dlgCambioEstadoOrden
            dlg.Owner = Me
            ' The dialog starts from the order's stored state, loaded when the button was pressed.
            dlg.EstadoInicial = Orden.Estado
            dlg.ShowDialog()
            ActivarTimers(True)
            If dlg.ok Then
                Dim frmLogin As frmLogin
                ActivarTimers(False)
                frmLogin = New frmLogin
                ' FABRICANDO and FINALIZADA map to the open and finalize login permissions. Other
                ' states set neither.
                If dlg.EstadoFinal = clsOrdenProduccion.EstadosOrden.FABRICANDO Then
                    frmLogin.PermitirAbrir = True
                ElseIf dlg.EstadoFinal = clsOrdenProduccion.EstadosOrden.FINALIZADA Then
                    frmLogin.PermitirFinalizar = True
                End If
                frmLogin.Owner = Me
                frmLogin.ShowDialog()
                ActivarTimers(True)
                If frmLogin.Ok Then
                    'FINALIZAR PROCESOS
                    If dlg.EstadoFinal = clsOrdenProduccion.EstadosOrden.FINALIZADA Then
                        ' Reloads the order so the open-process check reflects changes made while
                        ' the dialogs were open.
                        Orden = New clsOrdenProduccion(numOrden)
                        If Orden.ComprobarProcesosAbiertos Then
                            ' Answering No leaves the whole method with nothing changed. The
                            ' timers were already re-enabled after the login.
                            If MsgBox("Atención: Existen procesos que no están finalizados, ¿Desea finalizarlos?", _
                            MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                        End If
                    End If
                    If dlg.EstadoFinal = clsOrdenProduccion.EstadosOrden.FINALIZADA Then
                        ' Finalizing the order first closes every process under the logged-in
                        ' operator and checks all operators out of the order.
                        Orden.FinalizarProcesosOrden(frmLogin.NOperario, TerminalProduccion.NTerminal)
                        clsOrdenProduccion.SalidaTodosOperariosOrden(numOrden)
                        CargarTablaOperarios()
                    End If
                    ' Here the state is changed before the log entry is written, the reverse of
                    ' the process path. Every confirmed target state is applied, even one equal to
                    ' the current state.
                    clsOrdenProduccion.CambiarEstadoOrden(numOrden, dlg.EstadoFinal)
                    clsOrdenProduccion.RegistrarCambioEstadoOrden(frmLogin.NOperario, TerminalProduccion.NTerminal, numOrden, dlg.EstadoFinal)

                    GenerarTabla()
                End If
            End If
        Else
            MsgBox("Atención: Debe seleccionar una orden", MsgBoxStyle.Information)
        End If



    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Salir()
    End Sub

    Private Sub btnEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntrada.Click
        EntradaOperario()
    End Sub

    ''' <summary>
    ''' Disabling always stops both timers. Enabling restarts the barcode-reader timer only when
    ''' TerminalProduccion.ActivarLector is set.
    ''' </summary>
    Private Sub ActivarTimers(ByVal activo As Boolean)
        If activo Then
            tmrActualizacion.Enabled = True
            If TerminalProduccion.ActivarLector Then tmrLectorCodigosBarras.Enabled = True
        Else
            tmrActualizacion.Enabled = False
            tmrLectorCodigosBarras.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Validation only follows a successful login, with the number of the operator who logged in.
    ''' </summary>
    Private Sub EntradaOperario()
        ActivarTimers(False)
        Dim frmLogin As New frmLogin
        frmLogin.Owner = Me
        frmLogin.ShowDialog()
        ActivarTimers(True)

        If frmLogin.Ok Then
            ValidacionOperario(frmLogin.NOperario)
        End If
    End Sub

    ''' <summary>
    ''' Checks an operator into the processes or the tasks picked in dlgValidacionOperario,
    ''' depending on which kind was selected.
    ''' </summary>
    Private Sub ValidacionOperario(ByVal NOperario As Integer)
        ActivarTimers(False)
        Dim Dlg As New dlgValidacionOperario
        Dlg.Validacion = True
        Dlg.NOperario = NOperario
        Dlg.Owner = Me
        Dlg.ShowDialog()
        ActivarTimers(True)
        If Dlg.Ok Then
            If Dlg.TipoSeleccion = dlgValidacionOperario.TiposSeleccion.Procesos Then
                ' Without permission for several processes, the operator is first checked out of
                ' every process. The selected processes are then validated one by one.
                If Not clsOrdenProduccion.ObtenerPermisoValidacionVariosProcesosOperario(NOperario) Then
                    clsOrdenProduccion.SalidaOperarioTodosProcesos(NOperario)
                End If
                For Each row As DataRow In Dlg.dtProcesos.Rows
                    ' Each selected process row supplies the order number, article line and
                    ' process number.
                    clsOrdenProduccion.ValidarOperario(NOperario, TerminalProduccion.NTerminal, CStr(row("NOrden")), CInt(row("IDLinea")), CInt(row("NProceso")))
                Next
            Else
                For Each row As DataRow In Dlg.dtTareas.Rows
                    ' Task rows supply only the task number.
                    clsTareaProduccion.ValidarOperario(NOperario, TerminalProduccion.NTerminal, CStr(row("NTarea")))
                Next

            End If
            ' Reloaded only when the dialog was confirmed.
            CargarTablaOperarios()
        End If
    End Sub

End Class
