' Part of the order-process detail form that turns the stored settings of one process (order
' NOrden, article line IDLinea, process NProceso) into which panels, tabs, grid columns and
' buttons are shown. CargarFasesProceso fills the form-level phase flags (Creacion, Validacion,
' Envasado1-3, Finalizacion, the labelling flags, TipoEnvasado), and the handlers below read them.
' The unlock handler signs an operator in and may start the order and the process, then calls
' Bloquear(False); the lock button calls Bloquear(True). Handlers that open modal dialogs pause
' the timers with ActivarTimers(False) first and resume them afterwards. Each user action ends by
' zeroing the auto-lock and auto-exit counters.
Partial Public Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs again from the unlock handler after a process is opened, so it first resets every phase
    ''' flag and panel before reading the settings again. At least one process row must match the
    ''' filter, or Rows(0) raises an exception.
    ''' </summary>
    Private Sub CargarFasesProceso()

        Dim oOrden As clsOrdenProduccion = New clsOrdenProduccion(NOrden)
        ' NProceso and IDLinea are joined into the filter without quotes, so they are compared as
        ' numbers. CurrentRows leaves out deleted rows.
        Dim dvDetalleProceso As DataView = New DataView(oOrden.dtDetalleProcesos, _
                                                                        "NProceso=" & NProceso & " and idLineaArticulo=" & IDLinea, _
                                               "", DataViewRowState.CurrentRows)

        Dim dtDetalleProceso As DataTable
        Dim dDetalleProceso As DataRow

        dtDetalleProceso = dvDetalleProceso.ToTable
        dDetalleProceso = dtDetalleProceso.Rows(0)

        ' Every phase panel starts hidden and each is shown again only when its setting is on.
        ' Without this, a panel from an earlier load of this process would stay visible.
        pCreacion.Visible = False
        pValidacion.Visible = False
        pEnvasado1.Visible = False
        pEnvasado2.Visible = False
        pEnvasado3.Visible = False
        pFinalizacion.Visible = False

        ' The summary panel starts collapsed and is expanded later only when a container summary
        ' column, or finalization with earlier packaging, applies.
        SplitContainer1.Panel2Collapsed = True

        Creacion = False
        Validacion = False
        Revision = False
        Envasado1 = False
        Envasado2 = False
        Envasado3 = False
        Finalizacion = False

        ' Each read passes a fallback of the matching type: 0, False, or a generic container name
        ' such as "Envase 1".
        TipoProceso = ExtraeCampo(dDetalleProceso("TipoProceso"), 0)
        ConexionMaquinas = ExtraeCampo(dDetalleProceso("ConexionMaquinas"), False)
        OcultarNivelesSaldo = ExtraeCampo(dDetalleProceso("OcultarNivelesSaldo"), False)
        EspecificarMotivoSaldo = ExtraeCampo(dDetalleProceso("EspecificarMotivoSaldo"), False)

        NombreEnvase1 = ExtraeCampo(dDetalleProceso("NomEnvase1"), "Envase 1")
        NombreEnvase2 = ExtraeCampo(dDetalleProceso("NomEnvase2"), "Envase 2")
        NombreEnvase3 = ExtraeCampo(dDetalleProceso("NomEnvase3"), "Envase 3")

        EnvasadoAutomatico1 = ExtraeCampo(dDetalleProceso("CreacionAutomaticaEnvase1"), False)
        EnvasadoAutomatico2 = ExtraeCampo(dDetalleProceso("CreacionAutomaticaEnvase2"), False)
        EnvasadoAutomatico3 = ExtraeCampo(dDetalleProceso("CreacionAutomaticaEnvase3"), False)

        CantidadAutomaticaEnvase1 = ExtraeCampo(dDetalleProceso("CantidadAutomaticaEnvase1"), 0)
        CantidadAutomaticaEnvase2 = ExtraeCampo(dDetalleProceso("CantidadAutomaticaEnvase2"), 0)
        CantidadAutomaticaEnvase3 = ExtraeCampo(dDetalleProceso("CantidadAutomaticaEnvase3"), 0)

        ' Each labelling flag is True when at least one current labelling row exists for this
        ' line, process and label type. Types 1 to 3 are the three containers and type 0 is the
        ' unit label.
        EtiquetadoEnvase1 = IIf(New DataView(oOrden.dtDetalleEtiquetadoOrden, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND TipoEtiqueta='1'", "", DataViewRowState.CurrentRows).ToTable.Rows.Count > 0, True, False)
        EtiquetadoEnvase2 = IIf(New DataView(oOrden.dtDetalleEtiquetadoOrden, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND TipoEtiqueta='2'", "", DataViewRowState.CurrentRows).ToTable.Rows.Count > 0, True, False)
        EtiquetadoEnvase3 = IIf(New DataView(oOrden.dtDetalleEtiquetadoOrden, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND TipoEtiqueta='3'", "", DataViewRowState.CurrentRows).ToTable.Rows.Count > 0, True, False)
        EtiquetadoUnidad = IIf(New DataView(oOrden.dtDetalleEtiquetadoOrden, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND TipoEtiqueta='0'", "", DataViewRowState.CurrentRows).ToTable.Rows.Count > 0, True, False)

        ' Gives the packaging type used by earlier processes of the same line. It decides which
        ' summary columns appear and is the fallback for TipoEnvasado when this process packs
        ' nothing itself.
        TipoEnvasadoProcesosAnteriores = clsOrdenProduccion.ObtenerUltimoTipoEnvasadoProcesosAnteriores(NOrden, IDLinea, NProceso)

        ' Only the tabs for this process type stay. The revision tab survives only for type 2,
        ' which also drops the raw-material consumption tab. Any other TipoProceso value leaves
        ' all tabs and the supplier labels untouched.
        If TipoProceso = 0 Then 'proceso interno

            TabControl1.TabPages.Remove(tpProcesoExterno)
            TabControl1.TabPages.Remove(tpRevision)
            lbProveedor.Visible = False
            lbProveedor1.Visible = False
            lbProveedor.Text = ""

        ElseIf TipoProceso = 1 Then 'proceso externo

            TabControl1.TabPages.Remove(tpProcesoInterno)
            TabControl1.TabPages.Remove(tpRevision)
            lbProveedor.Visible = True
            lbProveedor1.Visible = True
            lbProveedor.Text = ExtraeCampo(dDetalleProceso("Proveedor"), "")

        ElseIf TipoProceso = 2 Then 'revisión

            TabControl1.TabPages.Remove(tpProcesoInterno)
            TabControl1.TabPages.Remove(tpProcesoExterno)
            TabControl1.TabPages.Remove(tpConsumoMateriasPrimas)
            lbProveedor.Visible = False
            lbProveedor1.Visible = False
            lbProveedor.Text = ""
        End If


        ' Validation shows its panel. When earlier processes packed units, this step sets the
        ' Visible property of Panel2 and does not change Panel2Collapsed.
        If ExtraeCampo(dDetalleProceso("Validacion"), False) Then

            Validacion = True
            pValidacion.Visible = True

            If TipoEnvasadoProcesosAnteriores > 0 Then
                SplitContainer1.Panel2.Visible = True
            End If
        End If

        ' The three container blocks are checked on their own, from 3 down to 1. Automatic mode
        ' shows the "every N" quantity and the button that changes units per container. Manual
        ' mode only sets the label text.
        If ExtraeCampo(dDetalleProceso("Envase3"), False) Then
            Envasado3 = True
            pEnvasado3.Visible = True
            lbTipoEnvase3.Text = NombreEnvase3
            If EnvasadoAutomatico3 Then
                lbTipoEnvasado3.Text = "AUTOMÁTICO"
                lbCada3.Visible = True
                lbCantidadAutomaticaEnvase3.Visible = True
                lbCantidadAutomaticaEnvase3.Text = CantidadAutomaticaEnvase3
                lbTipoEnvaseAutomatico3.Visible = True
                btnCambiarUnidadesEnvase3.Visible = True
            Else
                lbTipoEnvasado3.Text = "MANUAL"
            End If
        End If

        If ExtraeCampo(dDetalleProceso("Envase2"), False) Then
            Envasado2 = True
            pEnvasado2.Visible = True
            lbTipoEnvase2.Text = NombreEnvase2
            If EnvasadoAutomatico2 Then
                lbTipoEnvasado2.Text = "AUTOMÁTICO"
                lbCada2.Visible = True
                lbCantidadAutomaticaEnvase2.Visible = True
                lbCantidadAutomaticaEnvase2.Text = CantidadAutomaticaEnvase2
                lbTipoEnvaseAutomatico2.Visible = True
                btnCambiarUnidadesEnvase2.Visible = True
            Else
                lbTipoEnvasado2.Text = "MANUAL"
            End If
        End If

        If ExtraeCampo(dDetalleProceso("Envase1"), False) Then
            Envasado1 = True
            pEnvasado1.Visible = True
            lbTipoEnvase1.Text = NombreEnvase1
            If EnvasadoAutomatico1 Then
                lbTipoEnvasado1.Text = "AUTOMÁTICO"
                lbCada1.Visible = True
                lbCantidadAutomaticaEnvase1.Visible = True
                lbCantidadAutomaticaEnvase1.Text = CantidadAutomaticaEnvase1
                lbTipoEnvaseAutomatico1.Visible = True
                btnCambiarUnidadesEnvase1.Visible = True
            Else
                lbTipoEnvasado1.Text = "MANUAL"
            End If
        End If

        ' For creation, an internal process hides the per-container validate and state-change
        ' buttons and the validated and pending columns. An external process hides the delivery
        ' columns and buttons. Type 2 changes nothing here.
        If ExtraeCampo(dDetalleProceso("Creacion"), False) Then
            Creacion = True
            If TipoProceso = 0 Then
                pCreacion.Visible = True
                btnValidarEnvase1.Visible = False
                btnValidarEnvase2.Visible = False
                btnValidarEnvase3.Visible = False
                btnCambioEstado1.Visible = False
                btnCambioEstado2.Visible = False
                btnCambioEstado3.Visible = False
                cUnidadesValdadas.Visible = False
                cUnidadesPedientesEnvase.Visible = False
            ElseIf TipoProceso = 1 Then

                cPtesEntregar.Visible = False
                cEntegadas.Visible = False
                btnEntregaUnidadesOK.Visible = False
                btnRecepcionUnidadesSaldo.Visible = False
            End If
        End If


        ' The finalization panel appears only when creation is off, so creation takes precedence.
        ' It also hides the validate and state-change buttons and expands the summary panel if
        ' earlier processes packed units.
        If ExtraeCampo(dDetalleProceso("Finalizacion"), False) Then
            Finalizacion = True
            If Creacion = False Then
                pFinalizacion.Visible = True
                btnValidarEnvase1.Visible = False
                btnValidarEnvase2.Visible = False
                btnValidarEnvase3.Visible = False
                btnCambioEstado1.Visible = False
                btnCambioEstado2.Visible = False
                btnCambioEstado3.Visible = False

                If TipoEnvasadoProcesosAnteriores > 0 Then
                    SplitContainer1.Panel2Collapsed = False
                End If
            End If
        End If

        ' A summary column appears when this process packs into that container or when the earlier
        ' processes last used that type. Example: Envasado1 False, Envasado2 False and
        ' TipoEnvasadoProcesosAnteriores = 2 shows only column 2 and expands the panel.
        If Envasado1 Or TipoEnvasadoProcesosAnteriores = 1 Then
            cResumenEnvase1.HeaderText = "Nº " & NombreEnvase1
            cResumenEnvase1.Visible = True
            SplitContainer1.Panel2Collapsed = False
        End If

        If Envasado2 Or TipoEnvasadoProcesosAnteriores = 2 Then
            cResumenEnvase2.HeaderText = "Nº " & NombreEnvase2
            cResumenEnvase2.Visible = True
            SplitContainer1.Panel2Collapsed = False
        End If


        If Envasado3 Or TipoEnvasadoProcesosAnteriores = 3 Then
            cResumenEnvase3.HeaderText = "Nº " & NombreEnvase3
            cResumenEnvase3.Visible = True
            SplitContainer1.Panel2Collapsed = False
        End If

        ' The manual change-container button is made visible for every container in manual mode,
        ' even one not used by this process. That container's panel itself stays hidden.
        If EnvasadoAutomatico1 = False Then
            btnCambiarEnvase1.Visible = True
        End If
        If EnvasadoAutomatico2 = False Then
            btnCambiarEnvase2.Visible = True
        End If
        If EnvasadoAutomatico3 = False Then
            btnCambiarEnvase3.Visible = True
        End If

        ' The lowest-numbered active container wins. Example: Envase2 and Envase3 both on gives
        ' TipoEnvasado = 2. With no container active, the type of the earlier processes is
        ' inherited, which may be 0.
        If Envasado1 Then
            TipoEnvasado = 1
        ElseIf Envasado2 Then
            TipoEnvasado = 2
        ElseIf Envasado3 Then
            TipoEnvasado = 3
        Else
            TipoEnvasado = TipoEnvasadoProcesosAnteriores
        End If

        ' The pending-validation column is shown only when a later phase exists and this process
        ' does not create units.
        If (Validacion Or Envasado1 Or Envasado2 Or Envasado3 Or Finalizacion) And Creacion = False Then
            cUdsPtesValidar.Visible = True
        End If

        If EtiquetadoEnvase1 = True Then
            btnImprimirEnvase1.Visible = True
        End If
        If EtiquetadoEnvase2 = True Then
            btnImprimirEnvase2.Visible = True
        End If
        If EtiquetadoEnvase3 = True Then
            btnImprimirEnvase3.Visible = True
        End If
        ' With unit labelling, each active container gets a print button. Creation, validation and
        ' finalization get one only when no container is active. The revision print button is
        ' always shown in this branch.
        If EtiquetadoUnidad = True Then

            If Envasado1 Then
                btnImprimirUnidadesEnvasado1.Visible = True
            End If
            If Envasado2 Then
                btnImprimirUnidadesEnvasado2.Visible = True
            End If
            If Envasado3 Then
                btnImprimirUnidadesEnvasado3.Visible = True
            End If
            If Creacion And Envasado1 = False And Envasado2 = False And Envasado3 = False Then
                btnImprimirUnidadesCreacion.Visible = True
            End If

            If Validacion And Envasado1 = False And Envasado2 = False And Envasado3 = False Then
                btnImprimirUnidadesValidacion.Visible = True
            End If

            If Finalizacion And Envasado1 = False And Envasado2 = False And Envasado3 = False Then
                btnImprimirUnidadesFinalizacion.Visible = True
            End If

            btnImprimirUnidadesRevision.Visible = True

        End If

        ' The timer starts when either auto-lock or auto-exit is configured on the terminal. Both
        ' second limits are copied even if only one of them applies. The counters it compares
        ' against are zeroed by ResetearContadoresBloqueo.
        If TerminalProduccion.BloqueoAutomaticoProceso Or TerminalProduccion.SalidaAutomaticaProceso Then
            TiempoBloqueoAutomatico = TerminalProduccion.SegundosBloqueoProceso
            TiempoSalidaAutomatica = TerminalProduccion.SegundosSalidaProceso
            tmrBloqueoProceso.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Each tick shows the server's date and time and reloads the process data, so the screen
    ''' follows changes made from other terminals.
    ''' </summary>
    Private Sub tmrActualizacion_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrActualizacion.Tick

        lbFecha.Text = Format(ObtenerFechaServidor(Nothing), "dd/MM/yyyy HH:mm")
        CargaProceso()

    End Sub

    ''' <summary>
    ''' Timers are stopped while the login and assignment dialogs are open, so refresh and auto-lock
    ''' cannot fire during them. Both exit paths restart the timers.
    ''' </summary>
    Private Sub btnDesbloquear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesbloquear.Click

        ActivarTimers(False)

        Dim dlg As frmLogin = New frmLogin
        dlg.Owner = Me

        Dim Orden As clsOrdenProduccion = New clsOrdenProduccion(NOrden)

        ' State 1 means the process is open. If it is not and the user declines to open it, the
        ' handler disposes the dialog, restarts the timers and leaves. If the user accepts, the
        ' login is allowed to open the process.
        If Not (Orden.ObtenerEstadoProceso(IDLinea, NProceso) = 1) Then
            If MsgBox("Atencion: el proceso no está abierto, ¿Desea abrirlo ahora?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                dlg.Dispose()
                ActivarTimers(True)
                Exit Sub
            Else
                dlg.PermitirAbrir = True
            End If
        End If

        dlg.ShowDialog()

        If dlg.Ok Then
            ' A pending order becomes started, with the change logged against the signed-in
            ' operator and this terminal.
            If Orden.Estado = clsOrdenProduccion.EstadosOrden.PENDIENTE Then
                clsOrdenProduccion.CambiarEstadoOrden(NOrden, clsOrdenProduccion.EstadosOrden.COMENZADO)
                clsOrdenProduccion.RegistrarCambioEstadoOrden(dlg.NOperario, TerminalProduccion.NTerminal, NOrden, clsOrdenProduccion.EstadosOrden.COMENZADO)
            End If

            ' The process state is read again. If it is still not open, the change is logged first
            ' and then applied.
            If Not (Orden.ObtenerEstadoProceso(IDLinea, NProceso) = 1) Then
                clsOrdenProduccion.RegistrarCambioEstadoProceso(dlg.NOperario, TerminalProduccion.NTerminal, NOrden, IDLinea, NProceso, clsOrdenProduccion.EstadosProceso.COMENZADO)
                clsOrdenProduccion.CambioEstadoProceso(NOrden, IDLinea, NProceso, clsOrdenProduccion.EstadosProceso.COMENZADO)
                ' Automatic packaging with a quantity of 0 has no per-container size yet, so the
                ' assignment dialog asks for it. Example: Envasado2 on, automatic, quantity 0
                ' opens it, even if containers 1 and 3 are configured.
                If (Envasado1 And EnvasadoAutomatico1 And (CantidadAutomaticaEnvase1 = 0)) Or (Envasado2 And EnvasadoAutomatico2 And (CantidadAutomaticaEnvase2 = 0)) Or (Envasado3 And EnvasadoAutomatico3 And (CantidadAutomaticaEnvase3 = 0)) Then
                    Dim d As dlgAsignacionUnidadesEnvase = New dlgAsignacionUnidadesEnvase
                    d.Owner = Me
                    d.NOrden = NOrden
                    d.IDLinea = IDLinea
                    d.NProceso = NProceso
                    d.Envasado1 = Envasado1
                    d.Envasado2 = Envasado2
                    d.Envasado3 = Envasado3
                    d.NombreEnvase1 = NombreEnvase1
                    d.NombreEnvase2 = NombreEnvase2
                    d.NombreEnvase3 = NombreEnvase3

                    d.ShowDialog()
                End If
                ' Reloads the phases and the data, because opening the process and assigning
                ' quantities change what the form must show.
                CargarFasesProceso()
                CargaProceso()
            End If

            ' Checks whether the signed-in operator is already listed on this process by comparing
            ' NOperario row by row.
            Dim OperarioEnProceso As Boolean = False
            Dim dtOperariosProceso As New DataTable
            dtOperariosProceso = clsOrdenProduccion.ObtenerOperariosProceso(NOrden, IDLinea, NProceso, Nothing)

            For Each r As DataRow In dtOperariosProceso.Rows

                If r("NOperario") = dlg.NOperario Then
                    OperarioEnProceso = True
                    Exit For
                End If
            Next

            ' A new operator without permission to work several processes is first removed from
            ' all processes. Then the operator is validated into this one and the operator grid is
            ' reloaded.
            If Not OperarioEnProceso Then
                If clsOrdenProduccion.ObtenerPermisoValidacionVariosProcesosOperario(dlg.NOperario) = False Then
                    clsOrdenProduccion.SalidaOperarioTodosProcesos(dlg.NOperario)

                End If
                clsOrdenProduccion.ValidarOperario(dlg.NOperario, TerminalProduccion.NTerminal, NOrden, IDLinea, NProceso)
                CargarTablaOperarios()
            End If

            ' Records the operator's action and re-enables the controls. Neither happens when the
            ' login is cancelled.
            AccionOperario(dlg.NOperario)
            Bloquear(False)

        End If
        ' Runs whether or not the login succeeded.
        dlg.Dispose()
        ActivarTimers(True)
        ResetearContadoresBloqueo()
    End Sub

    ''' <summary>
    ''' Zeroing both counters restarts the idle countdown that the lock timer compares against
    ''' SegundosBloqueoProceso and SegundosSalidaProceso.
    ''' </summary>
    Private Sub ResetearContadoresBloqueo()

        ContadorBloqueoAutomatico = 0
        ContadorSalidaAutomatica = 0

    End Sub

    ''' <summary>
    ''' Bloquear(True) disables every action button, enables only Unlock and hides the operator
    ''' panel. Bloquear(False) does the reverse. Only Enabled is touched, so buttons hidden by
    ''' CargarFasesProceso stay hidden.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnAñadirUnidad.Enabled = Not activo
        btnCambioEstado.Enabled = Not activo
        btnCambioEstadoValidacion.Enabled = Not activo
        btnCambioEstado1.Enabled = Not activo
        btnCambioEstado2.Enabled = Not activo
        btnCambioEstado3.Enabled = Not activo

        btnCambiarUnidadesEnvase1.Enabled = Not activo
        btnCambiarUnidadesEnvase2.Enabled = Not activo
        btnCambiarUnidadesEnvase3.Enabled = Not activo

        btnCerrarEnvase1.Enabled = Not activo
        btnCambiarEnvase1.Enabled = Not activo
        btnCambioEnvase1.Enabled = Not activo

        btnCerrarEnvase2.Enabled = Not activo
        btnCambiarEnvase2.Enabled = Not activo
        btnCambioEnvase2.Enabled = Not activo

        btnCerrarEnvase3.Enabled = Not activo
        btnCambiarEnvase3.Enabled = Not activo
        btnCambioEnvase3.Enabled = Not activo

        btnEliminarEnvase1.Enabled = Not activo
        btnEliminarEnvase2.Enabled = Not activo
        btnEliminarEnvase3.Enabled = Not activo

        btnValidarUnidades.Enabled = Not activo
        btnFinalizarUnidades.Enabled = Not activo
        btnValidarEnvase1.Enabled = Not activo
        btnValidarEnvase2.Enabled = Not activo
        btnValidarEnvase3.Enabled = Not activo

        btnImprimirEnvase1.Enabled = Not activo
        btnImprimirEnvase2.Enabled = Not activo
        btnImprimirEnvase3.Enabled = Not activo

        btnImprimirUnidadesCreacion.Enabled = Not activo
        btnImprimirUnidadesValidacion.Enabled = Not activo
        btnImprimirUnidadesEnvasado1.Enabled = Not activo
        btnImprimirUnidadesEnvasado2.Enabled = Not activo
        btnImprimirUnidadesEnvasado3.Enabled = Not activo
        btnImprimirUnidadesFinalizacion.Enabled = Not activo
        btnImprimirUnidadesRevision.Enabled = Not activo

        btnRevisar.Enabled = Not activo
        btnCancelarRevision.Enabled = Not activo

        btnNuevoConsumoMP.Enabled = Not activo
        btnNuevaDevolucionMP.Enabled = Not activo

        btnAñadirMP.Enabled = Not activo

        btnNuevaEntregaMP.Enabled = Not activo
        btnNuevaRecepcionMP.Enabled = Not activo

        btnEntregaUnidadesOK.Enabled = Not activo
        btnEntregaUnidadesSaldo.Enabled = Not activo

        btnRecepcionUnidadesOK.Enabled = Not activo
        btnRecepcionUnidadesSaldo.Enabled = Not activo

        btnCambioMaquina.Enabled = Not activo

        btnDesbloquear.Enabled = activo
        btnBloquear.Enabled = Not activo
        pOperario.Visible = Not activo

    End Sub

    ''' <summary>
    ''' Locks the screen at once and restarts the idle counters.
    ''' </summary>
    Private Sub btnBloquear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBloquear.Click
        Bloquear(True)
        ResetearContadoresBloqueo()
    End Sub

    ''' <summary>
    ''' Closing container 1 first prints the label of the current container when container labelling
    ''' is set, while that container is still current.
    ''' </summary>
    Private Sub btnCerrarEnvase1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrarEnvase1.Click

        If EtiquetadoEnvase1 = True Then
            clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, 1, clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 1, Nothing), TerminalProduccion.EtiquetadoraEnvasado1)
        End If

        ' If the current container is the last one, a new container is created and its returned
        ' number is shown. If not, the user picks which container becomes current.
        If clsOrdenProduccion.ObtenerUltimoEnvase(NOrden, IDLinea, 1, Nothing) = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 1, Nothing) Then
            lbEnvaseActual1.Text = clsOrdenProduccion.CrearNuevoEnvase(NOrden, IDLinea, 1, Nothing)
        Else
            ActivarTimers(False)
            Dim d As New dlgSeleccionEnvase
            d.Owner = Me

            d.NOrden = NOrden
            d.IDLinea = IDLinea
            d.TipoEnvase = 1
            d.ShowDialog()

            If d.ok = True Then
                clsOrdenProduccion.CambiarEnvaseActual(NOrden, IDLinea, 1, d.NEnvase)
                lbEnvaseActual1.Text = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 1, Nothing)

                ' When the chosen container is the last one, the change button is shown again.
                If lbEnvaseActual1.Text = clsOrdenProduccion.ObtenerUltimoEnvase(NOrden, IDLinea, 1, Nothing) Then
                    btnCambiarEnvase1.Visible = True
                End If

            End If
            ActivarTimers(True)
        End If
        ResetearContadoresBloqueo()

    End Sub

    ''' <summary>
    ''' Makes another container of type 1 current and reloads the container list. The change button
    ''' is hidden when the chosen container is not the last one. Timers are paused around the
    ''' selection dialog.
    ''' </summary>
    Private Sub btnCambiarEnvase1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarEnvase1.Click

        ActivarTimers(False)
        Dim d As New dlgSeleccionEnvase
        d.Owner = Me

        d.NOrden = NOrden
        d.IDLinea = IDLinea
        d.TipoEnvase = 1
        d.ShowDialog()

        If d.ok = True Then
            clsOrdenProduccion.CambiarEnvaseActual(NOrden, IDLinea, 1, d.NEnvase)
            lbEnvaseActual1.Text = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 1, Nothing)
            CargarEnvases()

            If Not lbEnvaseActual1.Text = clsOrdenProduccion.ObtenerUltimoEnvase(NOrden, IDLinea, 1, Nothing) Then
                btnCambiarEnvase1.Visible = False
            End If

        End If
        ActivarTimers(True)

        ResetearContadoresBloqueo()

    End Sub

    ''' <summary>
    ''' Hands container index 1 to the shared CambioEnvase routine.
    ''' </summary>
    Private Sub btnCambioEnvase1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEnvase1.Click
        CambioEnvase(1)
    End Sub

End Class
