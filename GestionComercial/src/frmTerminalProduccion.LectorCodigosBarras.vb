' Handles the production terminal's barcode-driven and button-driven actions. A timer polls the
' serial reader's buffer and sends each scan, by its two-letter prefix, to operator, order or
' process handling; longer codes without a prefix are treated as container labels. Operator
' check-in and check-out, opening processes and ending a workday go through login or selection
' dialogs. They then call shared methods on clsOrdenProduccion and clsTareaProduccion, after which
' the grids or the operator table are reloaded. Each modal dialog sits between
' ActivarTimers(False) and ActivarTimers(True), because WinForms timers keep ticking inside a
' dialog's message loop. A second timer opens or closes the serial reader depending on whether
' this process owns the foreground window.
Partial Public Class frmTerminalProduccion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks an operator out of the processes or tasks picked in dlgValidacionOperario, which is
    ''' opened in check-out mode by setting Validacion to False.
    ''' </summary>
    Private Sub DesValidacionOperario(ByVal NOperario As Integer)

        ActivarTimers(False)

        Dim dlg As New dlgValidacionOperario
        dlg.Validacion = False
        dlg.NOperario = NOperario
        dlg.Owner = Me
        dlg.ShowDialog()

        ' Timers come back on as soon as the dialog closes, before the check-out calls run.
        ActivarTimers(True)

        If dlg.Ok = True Then

            ' TipoSeleccion 0 means the dialog's process table was used and 1 means its task
            ' table. Any other value checks nothing out, but the operator table is still reloaded.
            If dlg.TipoSeleccion = 0 Then
                For Each DRR As DataRow In dlg.dtProcesos.Rows
                    ' Each row identifies one process by order, line and process number, so an
                    ' operator checked into three processes gets three separate exit calls.
                    clsOrdenProduccion.SalidaOperarioProceso(DRR("NOrden"), DRR("IDLinea"), DRR("NProceso"), NOperario)
                Next
            ElseIf dlg.TipoSeleccion = 1 Then
                For Each DRR As DataRow In dlg.dtTareas.Rows
                    clsTareaProduccion.SalidaOperarioTarea(DRR("NTarea"), NOperario)
                Next
            End If


            ' Reloads the operator grid so it no longer shows the check-outs just made.
            CargarTablaOperarios()

        End If

    End Sub

    Private Sub btnSalida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalida.Click

        SalidaOperario()

    End Sub

    ''' <summary>
    ''' Button path for check-out: the login dialog identifies the operator, then the same routine
    ''' used by an "OP" card scan runs. If the login is cancelled, nothing happens.
    ''' </summary>
    Private Sub SalidaOperario()

        ActivarTimers(False)

        Dim dlgLogin As New frmLogin
        dlgLogin.Owner = Me
        dlgLogin.ShowDialog()

        ActivarTimers(True)

        If dlgLogin.Ok = True Then
            DesValidacionOperario(dlgLogin.NOperario)
        End If

    End Sub

    Private Sub ConfiguraciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraciónToolStripMenuItem.Click

        Dim dlg As New dlgConfiguracionTerminalProduccion
        dlg.Owner = Me
        dlg.ShowDialog()


    End Sub

    ''' <summary>
    ''' Puts a whole order into production. After a login that may open processes, a pending order
    ''' moves to FABRICANDO and every pending process that is not yet ABIERTO is opened.
    ''' </summary>
    Private Sub AbrirProcesos(ByVal NOrden As String)

        ActivarTimers(False)

        Dim dlgLogin As New frmLogin
        dlgLogin.PermitirAbrir = True
        dlgLogin.Owner = Me
        dlgLogin.ShowDialog()

        ActivarTimers(True)

        If dlgLogin.Ok = True Then

            Dim Orden As New clsOrdenProduccion(NOrden)

            ' Only a PENDIENTE order changes state. An order already in another state keeps it,
            ' but its processes are still opened below.
            If Orden.Estado = clsOrdenProduccion.EstadosOrden.PENDIENTE Then
                ' The state change is applied first and then logged with the operator and terminal
                ' numbers.
                clsOrdenProduccion.CambiarEstadoOrden(NOrden, clsOrdenProduccion.EstadosOrden.FABRICANDO)
                clsOrdenProduccion.RegistrarCambioEstadoOrden(dlgLogin.NOperario, Module1.TerminalProduccion.NTerminal, NOrden, clsOrdenProduccion.EstadosOrden.FABRICANDO)
                ' Index 1 of cbEstado is the same index SeleccionarOrden uses for FABRICANDO
                ' orders, so the order list matches the new state.
                cbEstado.SelectedIndex = 1
            End If

            For Each DRR As DataRow In Orden.ObtenerProcesosPendientes.Rows

                ' Processes that are already ABIERTO are skipped, so running this twice does not
                ' log a second change.
                If Orden.ObtenerEstadoProceso(DRR("IDLineaArticulo"), DRR("NProceso")) <> clsOrdenProduccion.EstadosProceso.ABIERTO Then

                    ' For processes the change is logged first and then applied, which is the
                    ' reverse of the order step above.
                    clsOrdenProduccion.RegistrarCambioEstadoProceso(dlgLogin.NOperario, Module1.TerminalProduccion.NTerminal, NOrden, DRR("IDLineaArticulo"), DRR("NProceso"), clsOrdenProduccion.EstadosProceso.ABIERTO)
                    clsOrdenProduccion.CambioEstadoProceso(NOrden, DRR("IDLineaArticulo"), DRR("NProceso"), clsOrdenProduccion.EstadosProceso.ABIERTO)

                End If

            Next

            ' The grids are refreshed before selecting the order, so the selection is made on rows
            ' that reflect the new states.
            Actualizar()
            SeleccionarOrden(NOrden)

        End If

    End Sub

    Private Sub tmrLectorCodigosBarras_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLectorCodigosBarras.Tick

        ' The reader fills this shared string; the tick consumes it.
        Dim DatosLeidos As String = Module1.TerminalProduccion.LectorPuertoSerie.DatosLeidos

        If DatosLeidos <> "" Then

            ' The buffer is cleared before processing, so a scan that fails or opens a dialog is
            ' not handled again on the next tick.
            Module1.TerminalProduccion.LectorPuertoSerie.DatosLeidos = ""

            ' Any exception is reported in a message. Examples are a code with too few "/"
            ' parts or a non-numeric line or process number. The scan then has no effect.
            Try
                'Leemos las 2 Primeras letras para saber el tipo de codigo que nos han pasado
                If Len(DatosLeidos) > 2 Then

                    ' Codes are told apart by their first two characters, taken from the untrimmed
                    ' text. "OP" is an operator card whose remaining trimmed text is the card
                    ' code, so "OP1234" gives "1234".
                    If Mid(DatosLeidos, 1, 2) = "OP" Then 'Tarjeta de acceso de empleado

                        Dim CodigoTarjeta As String = Mid(DatosLeidos.Trim, 3)
                        Dim NombreOperario As String = ""

                        ' The card lookup returns the operator number. A result of zero or less
                        ' means the card was not recognised, and the scan is then dropped without
                        ' a message.
                        Dim NOperario As Integer = clsOrdenProduccion.ComprobarTarjetaAccesoOperario(CodigoTarjeta, NombreOperario)

                        If NOperario > 0 Then

                            ActivarTimers(False)


                            Dim dlg As New dlgSeleccionAccion
                            dlg.Owner = Me
                            dlg.ShowDialog()


                            ' Accion 0 checks in, 1 checks out and 2 ends the workday. Any other
                            ' value, such as a closed dialog, does nothing.
                            Select Case dlg.Accion

                                Case 0 'Validar

                                    ValidacionOperario(NOperario)

                                Case 1 'Salida manual

                                    DesValidacionOperario(NOperario)

                                Case 2 'Finalizar jornada

                                    FinalizarJornada(NOperario)

                            End Select


                            ' DesValidacionOperario switches timers back on by itself, so after a
                            ' check-out this only repeats that.
                            ActivarTimers(True)

                        End If

                    ElseIf Mid(DatosLeidos, 1, 2) = "OR" Then 'Tarjeta de código de orden de producción

                        ' The order number is exactly the eight characters after "OR", so
                        ' "OR12345678" selects order "12345678" and anything after them is
                        ' ignored.
                        SeleccionarOrden(Mid(DatosLeidos, 3, 8))

                    ElseIf Mid(DatosLeidos, 1, 2) = "PR" Then 'Tarjeta de código de proceso

                        Dim CodigoProceso As String = Mid(DatosLeidos.Trim, 3)
                        ' A process card holds order/line/process, so "PR00001234/5/3" splits into
                        ' "00001234", "5" and "3". Fewer than three parts raise an index error,
                        ' which the Catch reports.
                        Dim Proceso() As String = CodigoProceso.Split("/")

                        Dim Orden As New clsOrdenProduccion(Proceso(0))

                        Dim Estado As clsOrdenProduccion.EstadosProceso = Orden.ObtenerEstadoProceso(Proceso(1), Proceso(2))

                        ' An open process is handed to AbrirProceso with zero container type,
                        ' container number and operator. Any other state selects the process in
                        ' the grids and calls CambioEstadoProceso on that selection.
                        If Estado = clsOrdenProduccion.EstadosProceso.ABIERTO Then

                            AbrirProceso(Proceso(0), Proceso(1), Proceso(2), 0, 0, 0)

                        Else

                            SeleccionarProceso(Orden, Proceso(1), Proceso(2))
                            CambioEstadoProceso()

                        End If

                    Else

                        ' Unprefixed codes shorter than 15 characters are ignored. Longer ones are
                        ' container labels of the form order/line/container type/container number.
                        If Len(DatosLeidos) >= 15 Then

                            Dim dtProcesos As New DataTable

                            ' Mid from position 1 returns the whole trimmed string, so
                            ' CodigoEnvase is just the trimmed scan.
                            Dim CodigoEnvase As String = Mid(DatosLeidos.Trim, 1)
                            Dim Datos() As String = CodigoEnvase.Split("/")

                            Dim Orden As New clsOrdenProduccion(Datos(0))

                            ' The container's four fields pick which processes can be validated
                            ' after packaging; the operator chooses one of them in the next
                            ' dialog.
                            dtProcesos = clsOrdenProduccion.ObtenerProcesosValidacionPosteriorEnvasado(Datos(0), Datos(1), Datos(2), Datos(3))

                            ActivarTimers(False)

                            Dim dlg As New dlgSeleccionProcesoValidacion
                            dlg.Owner = Me
                            dlg.dtProcesos = dtProcesos
                            dlg.ShowDialog()

                            ActivarTimers(True)

                            Dim NProceso As Integer
                            If dlg.Ok = True Then
                                NProceso = dlg.NProceso
                            Else
                                ' Cancelling the process choice ends the tick here. Timers were
                                ' already switched back on just above.
                                Exit Sub
                            End If


                            ' A process number of zero or less is treated as no choice and ends
                            ' without a message.
                            If NProceso > 0 Then

                                ' The container type decides which of three arguments gets the
                                ' container number; the other two get 0. For "00001234/5/2/17" the
                                ' type is 2, so the arguments are 0, 17 and 0. A type outside 1 to
                                ' 3 passes 0 in all three.
                                If clsOrdenProduccion.ObtenerUnidadesPendientesValidar(Datos(0), Datos(1), NProceso, False, -1, IIf(Datos(2) = 1, Datos(3), 0), IIf(Datos(2) = 2, Datos(3), 0), IIf(Datos(2) = 3, Datos(3), 0), Nothing, Nothing) > 0 Then

                                    Dim Estado As clsOrdenProduccion.EstadosProceso = Orden.ObtenerEstadoProceso(Datos(1), NProceso)

                                    If Estado = clsOrdenProduccion.EstadosProceso.ABIERTO Then

                                        ' Operator number 0 is passed here. When this returns
                                        ' False, the operators to check in are chosen in a dialog;
                                        ' when it returns True, a login is asked for and the
                                        ' process is opened with the container data.
                                        If clsOrdenProduccion.ComprobarValidacionOperarioProceso(Datos(0), Datos(1), NProceso, 0) = False Then

                                            ActivarTimers(False)

                                            Dim dlgValidacion As New dlgValidacionOperariosProcesos
                                            dlgValidacion.Owner = Me
                                            dlgValidacion.NOrden = Datos(0)
                                            dlgValidacion.IDLinea = Datos(1)
                                            dlgValidacion.NProceso = NProceso
                                            dlgValidacion.TipoEnvase = Datos(2)
                                            dlgValidacion.NEnvase = Datos(3)
                                            dlgValidacion.ShowDialog()

                                            ActivarTimers(True)

                                            ' Operators already checked into this process are
                                            ' skipped, so choosing them again does not create a
                                            ' second check-in.
                                            For Each DRR As DataRow In dlgValidacion.dtOperarios.Rows

                                                If clsOrdenProduccion.ComprobarValidacionOperarioProceso(Datos(0), Datos(1), NProceso, DRR("NOperario")) = False Then

                                                    ' An operator without permission for several
                                                    ' processes at once is first checked out of every
                                                    ' process and then checked into this one. The order
                                                    ' matters, because the check-in would otherwise be
                                                    ' undone.
                                                    If clsOrdenProduccion.ObtenerPermisoValidacionVariosProcesosOperario(DRR("NOperario")) = False Then
                                                        clsOrdenProduccion.SalidaOperarioTodosProcesos(DRR("NOperario"))
                                                    End If

                                                    clsOrdenProduccion.ValidarOperario(DRR("NOperario"), Module1.TerminalProduccion.NTerminal, Datos(0), Datos(1), NProceso)

                                                End If

                                            Next

                                            CargarTablaOperarios()

                                        Else

                                            ActivarTimers(False)

                                            Dim dlgLogin As New frmLogin
                                            dlgLogin.PermitirAbrir = True
                                            ' This login has no Owner set, unlike the other login
                                            ' dialogs in this form.
                                            dlgLogin.ShowDialog()

                                            ActivarTimers(True)

                                            If dlgLogin.Ok = True Then
                                                ' Unlike the card path, this call passes the
                                                ' container type, container number and logged-in
                                                ' operator to AbrirProceso.
                                                AbrirProceso(Datos(0), Datos(1), NProceso, Datos(2), Datos(3), dlgLogin.NOperario)
                                            End If

                                        End If

                                    Else

                                        ' The closed process is selected in the grids before
                                        ' asking, so the operator can see which process the
                                        ' question is about.
                                        SeleccionarProceso(Orden, Datos(1), NProceso)

                                        ActivarTimers(False)
                                        Dim RespuestaAbrir As MsgBoxResult = MsgBox("El proceso seleccionado no está abierto, ¿Desea abrirlo ahora?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information)
                                        ActivarTimers(True)

                                        If RespuestaAbrir = MsgBoxResult.Yes Then

                                            ActivarTimers(False)

                                            Dim dlgLogin As New frmLogin
                                            dlgLogin.PermitirAbrir = True
                                            dlgLogin.ShowDialog()

                                            ActivarTimers(True)

                                            If dlgLogin.Ok = True Then

                                                ' As in AbrirProcesos, the change is logged under
                                                ' the logged-in operator before the process is set
                                                ' to ABIERTO.
                                                clsOrdenProduccion.RegistrarCambioEstadoProceso(dlgLogin.NOperario, Module1.TerminalProduccion.NTerminal, Datos(0), Datos(1), NProceso, clsOrdenProduccion.EstadosProceso.ABIERTO)
                                                clsOrdenProduccion.CambioEstadoProceso(Datos(0), Datos(1), NProceso, clsOrdenProduccion.EstadosProceso.ABIERTO)

                                                ActivarTimers(False)
                                                ' Checking in is optional after opening. Answering
                                                ' No leaves the process open with no new operators.
                                                Dim RespuestaValidar As MsgBoxResult = MsgBox("¿Desea validarse en este proceso?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information)
                                                ActivarTimers(True)

                                                If RespuestaValidar = MsgBoxResult.Yes Then

                                                    ActivarTimers(False)

                                                    Dim dlgValidacion As New dlgValidacionOperariosProcesos
                                                    dlgValidacion.Owner = Me
                                                    dlgValidacion.NOrden = Datos(0)
                                                    dlgValidacion.IDLinea = Datos(1)
                                                    dlgValidacion.NProceso = NProceso
                                                    dlgValidacion.TipoEnvase = Datos(2)
                                                    dlgValidacion.NEnvase = Datos(3)
                                                    dlgValidacion.ShowDialog()

                                                    ActivarTimers(True)

                                                    ' Same check-in rules as the open-process branch
                                                    ' above: skip operators already checked in, and
                                                    ' clear all other processes for operators limited to
                                                    ' one.
                                                    For Each DRR As DataRow In dlgValidacion.dtOperarios.Rows

                                                        If clsOrdenProduccion.ComprobarValidacionOperarioProceso(Datos(0), Datos(1), NProceso, DRR("NOperario")) = False Then

                                                            If clsOrdenProduccion.ObtenerPermisoValidacionVariosProcesosOperario(DRR("NOperario")) = False Then
                                                                clsOrdenProduccion.SalidaOperarioTodosProcesos(DRR("NOperario"))
                                                            End If

                                                            clsOrdenProduccion.ValidarOperario(DRR("NOperario"), Module1.TerminalProduccion.NTerminal, Datos(0), Datos(1), NProceso)

                                                        End If

                                                    Next

                                                    CargarTablaOperarios()

                                                End If

                                            End If

                                        End If

                                    End If

                                Else

                                    ' Shown when the container has no units left to validate in
                                    ' the chosen process; nothing is opened or checked in.
                                    MsgBox("Atención: No hay ninguna unidad pendiente de validar en este proceso", MsgBoxStyle.Information)

                                End If

                            End If

                        End If

                    End If

                End If

            Catch ex As Exception
                MsgBox("Atención: No se ha podido procesar la lectura" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
                ' An exception can occur after ActivarTimers(False) and before the matching True
                ' call. Re-enabling here stops the terminal from being left with its timers off.
                ActivarTimers(True)
            End Try


        End If

    End Sub

    ''' <summary>
    ''' Selects an order in the grid after first switching cbEstado to the list for its state: 0 for
    ''' PENDIENTE, 1 for FABRICANDO. Orders in other states leave the filter as it is.
    ''' </summary>
    Private Sub SeleccionarOrden(ByVal NOrden As String)

        Dim Orden As New clsOrdenProduccion(NOrden)

        If Orden.Estado = clsOrdenProduccion.EstadosOrden.PENDIENTE Then
            cbEstado.SelectedIndex = 0
        ElseIf Orden.Estado = clsOrdenProduccion.EstadosOrden.FABRICANDO Then
            cbEstado.SelectedIndex = 1
        End If

        For Each DRR As DataGridViewRow In dgOrdenes.Rows

            ' Rows are compared with the order's own NOrden rather than the parameter. If the
            ' order is not in the current list, nothing is selected.
            If DRR.Cells(cNOrden.Index).Value = Orden.NOrden Then
                DRR.Selected = True
            End If

        Next

    End Sub

    ''' <summary>
    ''' Selects order, article line and process in three grids in turn. Each lower grid is searched
    ''' only if the level above found a match, so a missing order leaves the line and process
    ''' unselected.
    ''' </summary>
    Private Sub SeleccionarProceso(ByVal Orden As clsOrdenProduccion, ByVal IDLinea As Integer, ByVal NProceso As Integer)

        If Orden.Estado = clsOrdenProduccion.EstadosOrden.PENDIENTE Then
            cbEstado.SelectedIndex = 0
        ElseIf Orden.Estado = clsOrdenProduccion.EstadosOrden.FABRICANDO Then
            cbEstado.SelectedIndex = 1
        End If

        Dim Encontrado As Boolean
        For Each DRR As DataGridViewRow In dgOrdenes.Rows

            If DRR.Cells(cNOrden.Index).Value = Orden.NOrden Then
                DRR.Selected = True
                Encontrado = True
            End If

        Next

        If Encontrado = True Then

            ' The flag is reused for the line search, so the process grid is searched only if a
            ' line matched.
            Encontrado = False

            For Each DRR As DataGridViewRow In dgArticulos.Rows

                If DRR.Cells(cIdLinea.Index).Value = IDLinea Then
                    DRR.Selected = True
                    Encontrado = True
                End If

            Next

            If Encontrado = True Then

                For Each DRR As DataGridViewRow In dgProcesos.Rows

                    If DRR.Cells(cNProceso.Index).Value = NProceso Then
                        DRR.Selected = True
                    End If

                Next

            End If

        End If

    End Sub

    ''' <summary>
    ''' Button path for ending a workday: a successful login supplies the operator, and cancelling
    ''' does nothing.
    ''' </summary>
    Private Sub btnFinalizarJornada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinalizarJornada.Click

        ActivarTimers(False)

        Dim dlgLogin As New frmLogin
        dlgLogin.Owner = Me
        dlgLogin.ShowDialog()

        ActivarTimers(True)

        If dlgLogin.Ok = True Then
            FinalizarJornada(dlgLogin.NOperario)
        End If

    End Sub

    ''' <summary>
    ''' Checks the operator out of all processes before ending the workday, so no process check-in
    ''' stays open past the end of the day; then the operator table is reloaded.
    ''' </summary>
    Private Sub FinalizarJornada(ByVal NOperario As Integer)

        clsOrdenProduccion.SalidaOperarioTodosProcesos(NOperario)
        clsOrdenProduccion.FinalizarJornada(NOperario)

        CargarTablaOperarios()

    End Sub

    Private Sub btnControlMaquinas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnControlMaquinas.Click

        ActivarTimers(False)

        Dim Dlg As New dlgControlMaquinas
        Dlg.Owner = Me
        Dlg.ShowDialog()

        ' AbrirProceso runs while timers are still off, because ActivarTimers(True) comes after
        ' it. Zeros mean no container and no operator.
        If Dlg.AbrirProceso Then AbrirProceso(Dlg.NOrden, Dlg.IDLinea, Dlg.NProceso, 0, 0, 0)

        ActivarTimers(True)

    End Sub

    Private Sub dgOperarios_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOperarios.CellClick

        ' Only clicks in the detail column open the detail dialog. The operator is read from the
        ' first selected row, not from the clicked row index.
        If dgOperarios.SelectedRows.Count > 0 Then
            If e.ColumnIndex = cDetalleOperario.Index Then

                ActivarTimers(False)

                Dim Dlg As New dlgDetalleValidacionOperario
                Dlg.Owner = Me
                Dlg.NOperario = dgOperarios.Rows(dgOperarios.SelectedRows(0).Index).Cells(cNOperario.Name).Value
                Dlg.ShowDialog()

                ActivarTimers(True)

            End If
        End If

    End Sub

    Private Sub frmTerminalProduccion_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MdiChildActivate

        ' Actualizar is skipped until Conexion exists, so activation events fired before a
        ' connection is set up do not query it.
        If IsNothing(Conexion) = False Then
            Actualizar()
        End If


        ' With no MDI child active, the terminal panels are shown and timers run. While a child
        ' form is active they are hidden and timers are paused, so scans are not acted on behind
        ' the child.
        If ActiveMdiChild Is Nothing Then
            Panel8.Visible = True
            SplitContainer1.Visible = True
            ActivarTimers(True)
        Else
            Panel8.Visible = False
            SplitContainer1.Visible = False
            ActivarTimers(False)
        End If

    End Sub


    Private Sub tmrLector_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLector.Tick

        ' The timer stops itself during the check, so a slow port open or close cannot overlap the
        ' next tick.
        tmrLector.Enabled = False
        tmrLector.Stop()

        Dim ventana As IntPtr = GetForegroundWindow() 'Conseguimos el numero de la ventana activa
        Dim PID As UInteger 'Se conseguirá el número del proceso de Windows

        ' GetWindowThreadProcessId writes the owning process id of the foreground window into PID;
        ' that id is what gets compared.
        Dim NumProcesoActivo As Integer = GetWindowThreadProcessId(ventana, PID)
        Dim NumProcesoPropio As String = Process.GetCurrentProcess().Id 'Número del proceso propio (de esta aplicación)


        ' The ids are compared as strings. When another application is in front, the reader is
        ' shut down and the port closed so this terminal does not take its scans.
        If NumProcesoPropio <> CStr(PID) Then 'No es la aplicación actual, cerramos el lector

            If PuertoSerie.IsOpen Then

                CerrarLectorPuertoSerie()

                PuertoSerie.Close()

            End If

        Else 'Es la aplicación actual, abrimos el lector
            ' The reader is started only when the port is closed, so repeated ticks while focused
            ' do not open it twice.
            If PuertoSerie.IsOpen = False Then
                IniciarLectorPuertoSerie()
            End If
        End If


        ' The timer is restarted after either branch, so focus keeps being polled.
        tmrLector.Enabled = True
        tmrLector.Start()

    End Sub


    Private Sub cbTipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipo.SelectedIndexChanged

        ' Index 0 shows the order view: order grid, article panel and state filter. Any other
        ' index shows the task view with its observations box instead. Each control is undocked
        ' when hidden and set to Fill when shown, so only the visible one fills the area.
        If cbTipo.SelectedIndex = 0 Then
            dgTareas.Visible = False
            dgTareas.Dock = DockStyle.None
            dgOrdenes.Dock = DockStyle.Fill

            dgOrdenes.Visible = True
            Panel4.Visible = True

            SplitContainer2.Panel2Collapsed = False
            lbTitulo.Text = "ARTÍCULOS DE LA ORDEN"

            txtObservacionesTarea.Visible = False
            txtObservacionesTarea.Dock = DockStyle.None
            dgArticulos.Dock = DockStyle.Fill
            dgArticulos.Visible = True
            Panel3.Visible = True

            cbEstado.Visible = True
            Label3.Visible = True
        Else
            dgOrdenes.Visible = False
            dgOrdenes.Dock = DockStyle.None
            dgTareas.Dock = DockStyle.Fill
            dgTareas.Visible = True
            Panel4.Visible = False

            SplitContainer2.Panel2Collapsed = True
            lbTitulo.Text = "OBSERVACIONES DE LA TAREA"

            dgArticulos.Visible = False
            dgArticulos.Dock = DockStyle.None
            txtObservacionesTarea.Dock = DockStyle.Fill
            txtObservacionesTarea.Visible = True
            Panel3.Visible = False

            cbEstado.Visible = False
            Label3.Visible = False

        End If

        ' The table is rebuilt for the new view after the layout switch.
        GenerarTabla()

    End Sub

    Private Sub CambioTarea()

        If dgTareas.SelectedRows.Count > 0 Then
            ' The task number is read from the first selected row, and the task object then
            ' supplies the observations shown in the text box.
            Dim NTarea As String = dgTareas.Rows(dgTareas.SelectedRows(0).Index).Cells(cNTarea.Name).Value
            Dim Tarea As New clsTareaProduccion(NTarea)

            txtObservacionesTarea.Text = Tarea.Observaciones
        End If

    End Sub

    Private Sub dgTareas_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgTareas.SelectionChanged

        CambioTarea()

    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged

        ' The table is rebuilt on every change to the description text, which means once per
        ' keystroke.
        GenerarTabla()

    End Sub

    Private Sub tmrBascula_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBascula.Tick

        ' The scale state is shown through its ToString text, refreshed on each tick.
        lbEstadoBascula.Text = "Estado Báscula: " & Module1.BasculaProduccion.Estado.ToString

    End Sub

    Private Sub dgOrdenes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOrdenes.CellContentClick

    End Sub
End Class
