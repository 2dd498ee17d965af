' Records operator actions on one production order process, driven by the form's buttons:
' raw-material consumption, changes of unit state, container assignment and removal, machine
' assignment, and the state of the process itself. Each action pauses the form's timers with
' ActivarTimers(False), shows a modal dialog seeded with the form's NOrden, IDLinea and NProceso,
' and then turns the timers back on, except when a process is finished and the form is hidden. The
' code checks each dialog's ok flag before acting on its result. It writes that result through
' shared routines from the imported modules and then reloads the matching list with
' CargarConsumosMP, CargaProceso, CargarFasesProceso, CargarMaquinas or CargarEnvases. Many
' actions then call ResetearContadoresBloqueo, either in the button handler or in the routine it
' calls, so the lock counters start over after each interaction.
Imports GestionComercial.ModuloComun
Imports GestionComercial.clsOrdenProduccion
Partial Public Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes True to the receive routine. Unlike the state-change and container buttons, this
    ''' handler does not call ResetearContadoresBloqueo itself.
    ''' </summary>
    Private Sub btnRecepcionUnidadesSaldo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecepcionUnidadesSaldo.Click
        RecepcionUnidadesProveedorExterno(True)
    End Sub

    ''' <summary>
    ''' Hands off to the delivery routine with no arguments, and does not reset the lock counters
    ''' here.
    ''' </summary>
    Private Sub btnEntregaUnidadesSaldo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntregaUnidadesSaldo.Click
        EntregaUnidadesProveedorExterno()
    End Sub

    ''' <summary>
    ''' True selects consumption mode, so every quantity saved by NuevoConsumo keeps its positive
    ''' sign.
    ''' </summary>
    Private Sub btnNuevoConsumoMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevoConsumoMP.Click
        NuevoConsumo(True)
    End Sub

    ''' <summary>
    ''' Opens the raw-material dialog and, if it is accepted, inserts one consumption record for
    ''' each row with a positive quantity. The rows get consecutive positions starting at the index
    ''' from AsignarIndiceConsumoMP. The Consumo flag sets both the dialog mode and the sign of the
    ''' stored quantities, so both must change together if a new mode is added.
    ''' </summary>
    Private Sub NuevoConsumo(ByVal Consumo As Boolean)
        ' Timers stay off for as long as the modal dialog is open and are switched back on at the
        ' end on both the accepted and the cancelled path.
        ActivarTimers(False)
        Dim dlg As New dlgEntregaRecepcionConsumoMP
        Dim Posicion As Integer
        Dim dtrMateriaPrima As DataRow

        dlg.Owner = Me
        ' The dialog mode is a bare number: 2 when recording consumption and 3 otherwise. The sign
        ' applied to each quantity below follows the same flag.
        If Consumo Then
            dlg.Accion = 2
        Else
            dlg.Accion = 3
        End If
        dlg.NOrden = NOrden
        dlg.IDLinea = IDLinea
        ' The dialog receives the form's ConsumoMateriaPrima value along with the order and line
        ' it works on.
        dlg.ConsumoMateriaPrima = ConsumoMateriaPrima
        dlg.ShowDialog()
        If dlg.ok Then
            ' The position is fetched once and then advanced by hand for each saved row. For
            ' example, if this returns 5 and three rows have quantities, they are stored at
            ' positions 5, 6 and 7.
            Posicion = AsignarIndiceConsumoMP(NOrden, IDLinea)
            For Each dtrMateriaPrima In dlg.dtMateriasPrimas.Rows
                ' Rows whose extracted quantity is zero or negative are skipped and use up no
                ' position, so the positions of the saved rows stay without gaps.
                If ExtraeCampo(dtrMateriaPrima("Cantidad"), 0) > 0 Then
                    ' The quantity is multiplied by 1 in consumption mode and by -1 otherwise. A
                    ' row with Cantidad 12 is stored as 12 or as -12. Location fields (warehouse,
                    ' aisle, row, height) and the lot are copied from the dialog row, with
                    ' empty-string defaults.
                    InsertarNuevoConsumoMateriaPrima(NOrden, _
                                                  IDLinea, _
                                                  Posicion, _
                                                  ExtraeCampo(dtrMateriaPrima("NMateriaPrima"), ""), _
                                                  ExtraeCampo(dtrMateriaPrima("Color"), ""), _
                                                  ExtraeCampo(dtrMateriaPrima("NLote"), ""), _
                                                  IIf(Consumo, 1, -1) * ExtraeCampo(dtrMateriaPrima("Cantidad"), 0), _
                                                  NOperario, _
                                                  ExtraeCampo(dtrMateriaPrima("NAlmacen"), ""), _
                                                  ExtraeCampo(dtrMateriaPrima("NPasillo"), ""), _
                                                  ExtraeCampo(dtrMateriaPrima("Hilera"), ""), _
                                                  ExtraeCampo(dtrMateriaPrima("Altura"), ""))
                    ' The position moves on only after an actual insert, which keeps the numbering
                    ' consecutive.
                    Posicion += 1
                End If
            Next
            ' dlg.NOrden and dlg.IDLinea were set from the form's own values before the dialog
            ' opened, so the lot update targets the same order line as the inserts.
            ActualizarNLote(dlg.NOrden, dlg.IDLinea)
            ' Reloads the consumption list so the rows just inserted show up.
            CargarConsumosMP()
        End If

        ' Runs whether or not the dialog was accepted, so the timers never stay paused after a
        ' cancel.
        ActivarTimers(True)
        ResetearContadoresBloqueo()
    End Sub
    ''' <summary>
    ''' Each state-change button runs the same CambioEstado routine and then resets the lock
    ''' counters, which CambioEstado does not do itself.
    ''' </summary>
    Private Sub btnCambioEstadoValidacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEstadoValidacion.Click
        CambioEstado()
        ResetearContadoresBloqueo()
    End Sub
    Private Sub btnCambioEstado3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEstado3.Click
        CambioEstado()
        ResetearContadoresBloqueo()
    End Sub
    Private Sub btnCambioEstado2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEstado2.Click
        CambioEstado()
        ResetearContadoresBloqueo()
    End Sub
    Private Sub btnCambioEstado1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEstado1.Click
        CambioEstado()
        ResetearContadoresBloqueo()
    End Sub
    ''' <summary>
    ''' Same sequence as the other state-change buttons: run CambioEstado, then reset the lock
    ''' counters.
    ''' </summary>
    Private Sub btnCambioEstadoFinalizacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CambioEstado()
        ResetearContadoresBloqueo()
    End Sub
    ''' <summary>
    ''' Moves units between states in two passes over the dialog's tables. First, for each origin
    ''' row with a positive quantity, it removes the validation of that many units at the row's
    ''' level. Then, only if the dialog's CambioEstado flag is set, it creates units for each
    ''' destination row and prints their labels. A non-modal notice stays on screen during both
    ''' passes, and the process view is reloaded afterwards. On cancel, only the timers are
    ''' restored.
    ''' </summary>
    Private Sub CambioEstado()
        ActivarTimers(False)
        Dim dlg As New dlgCambioEstadoUnidades
        ' The three container names and the packaging type are copied to the dialog before it is
        ' shown, together with the order, line and process.
        dlg.NombreEnvase1 = NombreEnvase1
        dlg.NombreEnvase2 = NombreEnvase2
        dlg.NombreEnvase3 = NombreEnvase3
        dlg.TipoEnvasado = TipoEnvasado
        dlg.Owner = Me
        dlg.NOrden = NOrden
        dlg.IDLinea = IDLinea
        dlg.NProceso = NProceso
        ' Passes the form's OcultarNivelesSaldo setting so the dialog can adapt which levels it
        ' offers.
        dlg.OcultarNivelesSaldo = OcultarNivelesSaldo
        dlg.ShowDialog()
        If dlg.ok Then
            ' The current container for each of the three packaging levels is read once, after the
            ' dialog closes and before any unit is created, so every unit created in this run gets
            ' the same three containers.
            Dim NEnvase1 As String = ObtenerEnvaseActual(NOrden, IDLinea, 1)
            Dim NEnvase2 As String = ObtenerEnvaseActual(NOrden, IDLinea, 2)
            Dim NEnvase3 As String = ObtenerEnvaseActual(NOrden, IDLinea, 3)
            Dim dtrDatos As DataRow
            Dim NumUnidad As Integer
            Dim dlgEsperaUnidad As dlgAvisoProduccion
            ' The notice is shown non-modally and brought to the front. Application.DoEvents lets
            ' it paint before the loops below keep the UI thread busy. It is closed only after
            ' both passes finish.
            dlgEsperaUnidad = New dlgAvisoProduccion
            dlgEsperaUnidad.Owner = Me
            dlgEsperaUnidad.Mensaje = "CAMBIANDO ESTADO UNIDADES..."
            dlgEsperaUnidad.Show()
            dlgEsperaUnidad.BringToFront()
            Application.DoEvents()
            'ELIMINAR VALIDACION DE UNIDADES EN SALDO
            For Each dtrDatos In dlg.dtUnidadesOrigen.Rows
                ' Rows whose converted quantity is not above zero are ignored, so untouched rows
                ' in the dialog have no effect.
                If TextoNumerico(ExtraeCampo(dtrDatos("Cantidad"))) > 0 Then
                    ' The level picks the arguments. Level -1 passes False and -1, level 0 passes
                    ' True and 0, and any other level passes True and its own value. For example,
                    ' a row with NNivel 2 and Cantidad 4 removes validation for 4 units with True
                    ' and level 2.
                    Select Case dtrDatos("NNivel")
                        Case -1
                            EliminarValidacionUnidadesProduccion(NOrden, IDLinea, NProceso, TextoNumerico(dtrDatos("Cantidad")), False, -1, 0, 0)
                        Case 0
                            EliminarValidacionUnidadesProduccion(NOrden, IDLinea, NProceso, TextoNumerico(dtrDatos("Cantidad")), True, 0, 0, 0)
                        Case Else
                            EliminarValidacionUnidadesProduccion(NOrden, IDLinea, NProceso, TextoNumerico(dtrDatos("Cantidad")), True, TextoNumerico(dtrDatos("NNivel")), 0, 0)
                    End Select
                End If
            Next
            ' Without this flag, only the origin validations above are removed and no new units
            ' are created or labelled.
            If dlg.CambioEstado Then
                Dim dtMaquina As New DataTable
                Dim Maquina As Integer = 0
                ' The machine recorded on new units is the Codigo of the first machine assigned to
                ' the process. It stays 0 when no machine is assigned, and further rows are
                ' ignored when several are assigned.
                dtMaquina = ObtenerMaquinasAsignadasProceso(NOrden, IDLinea, NProceso)
                If dtMaquina.Rows.Count > 0 Then
                    Maquina = ExtraeCampo(dtMaquina.Rows(0).Item("Codigo"))
                End If
                ' A single pending-units table is declared before the loop, and the same instance
                ' is passed to every lookup and creation below.
                Dim dtUnidadesPendientes As New DataTable
                For Each dtrDatos In dlg.dtUnidadesDestino.Rows
                    If TextoNumerico(ExtraeCampo(dtrDatos("Cantidad"))) > 0 Then
                        If dlg.CambioEstado Then
                            ' Level -1 passes False as the fifth argument to CrearDetalleUnidades,
                            ' while level 0 and higher levels pass True. Apart from that, the
                            ' three branches make the same sequence of calls.
                            Select Case dtrDatos("NNivel")
                                Case -1
                                    ' With Creacion set, a fresh unit code is fetched and passed
                                    ' in, and no pending table is given. Otherwise, the pending
                                    ' units of this level are loaded first, and creation receives
                                    ' that table with unit number 0. In both paths the fourth
                                    ' argument matches Creacion.
                                    If Creacion Then
                                        ' A new code is requested for each destination row, so two
                                        ' rows with quantities create two separately numbered
                                        ' units.
                                        NumUnidad = ObtenerCodigoUnidadProduccion(NOrden, IDLinea)
                                        CrearDetalleUnidades(NOrden, _
                                                             IDLinea, _
                                                             NProceso, _
                                                             True, _
                                                             False, _
                                                             dtrDatos("NNivel"), _
                                                             TerminalProduccion.NTerminal, _
                                                             Envasado1, _
                                                             Envasado2, _
                                                             Envasado3, _
                                                             NEnvase1, _
                                                             NEnvase2, _
                                                             NEnvase3, _
                                                             EnvasadoAutomatico1, _
                                                             EnvasadoAutomatico2, _
                                                             EnvasadoAutomatico3, _
                                                             CantidadAutomaticaEnvase1, _
                                                             CantidadAutomaticaEnvase2, _
                                                             CantidadAutomaticaEnvase3, _
                                                             Finalizacion, _
                                                             TerminalProduccion.EtiquetadoraEnvasado1, _
                                                             TerminalProduccion.EtiquetadoraEnvasado2, _
                                                             TerminalProduccion.EtiquetadoraEnvasado3, _
                                                             NOperario, _
                                                             Nothing, _
                                                             0, _
                                                             0, _
                                                             0, _
                                                             Nothing, _
                                                             NumUnidad, _
                                                             TextoNumerico(dtrDatos("Cantidad")), _
                                                             Maquina, _
                                                             Nothing, _
                                                             0)
                                    Else
                                        ' Loads the units of this level that still await
                                        ' validation into the shared table, which the creation
                                        ' call right after receives.
                                        ObtenerUnidadesPendientesValidar(NOrden, _
                                                                        IDLinea, _
                                                                        NProceso, _
                                                                        False, _
                                                                        dtrDatos("NNivel"), _
                                                                        0, _
                                                                        0, 0, _
                                                                        dtUnidadesPendientes, _
                                                                        Nothing)
                                        CrearDetalleUnidades(NOrden, _
                                                            IDLinea, _
                                                            NProceso, _
                                                            Creacion, _
                                                            False, _
                                                            dtrDatos("NNivel"), _
                                                            TerminalProduccion.NTerminal, _
                                                            Envasado1, _
                                                            Envasado2, _
                                                            Envasado3, _
                                                            NEnvase1, _
                                                            NEnvase2, _
                                                            NEnvase3, _
                                                            EnvasadoAutomatico1, _
                                                            EnvasadoAutomatico2, _
                                                            EnvasadoAutomatico3, _
                                                            CantidadAutomaticaEnvase1, _
                                                            CantidadAutomaticaEnvase2, _
                                                            CantidadAutomaticaEnvase3, _
                                                            Finalizacion, _
                                                            TerminalProduccion.EtiquetadoraEnvasado1, _
                                                            TerminalProduccion.EtiquetadoraEnvasado2, _
                                                            TerminalProduccion.EtiquetadoraEnvasado3, _
                                                            NOperario, _
                                                            Nothing, _
                                                            0, _
                                                            0, _
                                                            0, _
                                                            dtUnidadesPendientes, _
                                                            0, _
                                                            TextoNumerico(dtrDatos("Cantidad")), _
                                                            Maquina, _
                                                            Nothing, _
                                                            0)
                                    End If

                                    ' The label is printed after creation in either path, using
                                    ' the row's level and quantity, on the terminal's unit label
                                    ' printer.
                                    ImprimirEtiquetaUnidad(NOrden, _
                                                           IDLinea, _
                                                           NProceso, _
                                                           dtrDatos("NNivel"), _
                                                           TextoNumerico(dtrDatos("Cantidad")), _
                                                           TerminalProduccion.EtiquetadoraUnidades)
                                ' Level 0 follows the same steps as level -1 but passes True as
                                ' the fifth argument to CrearDetalleUnidades.
                                Case 0
                                    If Creacion Then
                                        ' One new unit code per row, as in the level -1 branch.
                                        NumUnidad = ObtenerCodigoUnidadProduccion(NOrden, IDLinea)
                                        CrearDetalleUnidades(NOrden, _
                                                            IDLinea, _
                                                            NProceso, _
                                                            True, _
                                                            True, _
                                                            dtrDatos("NNivel"), _
                                                            TerminalProduccion.NTerminal, _
                                                            Envasado1, _
                                                            Envasado2, _
                                                            Envasado3, _
                                                            NEnvase1, _
                                                            NEnvase2, _
                                                            NEnvase3, _
                                                            EnvasadoAutomatico1, _
                                                            EnvasadoAutomatico2, _
                                                            EnvasadoAutomatico3, _
                                                            CantidadAutomaticaEnvase1, _
                                                            CantidadAutomaticaEnvase2, _
                                                            CantidadAutomaticaEnvase3, _
                                                            Finalizacion, _
                                                            TerminalProduccion.EtiquetadoraEnvasado1, _
                                                            TerminalProduccion.EtiquetadoraEnvasado2, _
                                                            TerminalProduccion.EtiquetadoraEnvasado3, _
                                                            NOperario, _
                                                            Nothing, _
                                                            0, _
                                                            0, _
                                                            0, _
                                                            Nothing, _
                                                            NumUnidad, _
                                                            TextoNumerico(dtrDatos("Cantidad")), _
                                                            Maquina, _
                                                            Nothing, _
                                                            0)
                                    Else
                                        ' Fills the shared pending table with level 0 units still
                                        ' to validate before creating from them.
                                        ObtenerUnidadesPendientesValidar(NOrden, _
                                                                        IDLinea, _
                                                                        NProceso, _
                                                                        False, _
                                                                        dtrDatos("NNivel"), _
                                                                        0, _
                                                                        0, 0, _
                                                                        dtUnidadesPendientes, _
                                                                        Nothing)
                                        CrearDetalleUnidades(NOrden, _
                                                             IDLinea, _
                                                             NProceso, _
                                                             Creacion, _
                                                             True, _
                                                             dtrDatos("NNivel"), _
                                                             TerminalProduccion.NTerminal, _
                                                             Envasado1, _
                                                             Envasado2, _
                                                             Envasado3, _
                                                             NEnvase1, _
                                                             NEnvase2, _
                                                             NEnvase3, _
                                                             EnvasadoAutomatico1, _
                                                             EnvasadoAutomatico2, _
                                                             EnvasadoAutomatico3, _
                                                             CantidadAutomaticaEnvase1, _
                                                             CantidadAutomaticaEnvase2, _
                                                             CantidadAutomaticaEnvase3, _
                                                             Finalizacion, _
                                                             TerminalProduccion.EtiquetadoraEnvasado1, _
                                                             TerminalProduccion.EtiquetadoraEnvasado2, _
                                                             TerminalProduccion.EtiquetadoraEnvasado3, _
                                                             NOperario, _
                                                             Nothing, _
                                                             0, _
                                                             0, _
                                                             0, _
                                                             dtUnidadesPendientes, _
                                                             0, _
                                                             TextoNumerico(dtrDatos("Cantidad")), _
                                                             Maquina, _
                                                             Nothing, _
                                                             0)
                                    End If

                                    ' Prints the label for the level 0 units just created.
                                    ImprimirEtiquetaUnidad(NOrden, _
                                                          IDLinea, _
                                                          NProceso, _
                                                          dtrDatos("NNivel"), _
                                                          TextoNumerico(dtrDatos("Cantidad")), _
                                                          TerminalProduccion.EtiquetadoraUnidades)
                                ' Any positive level repeats the level 0 steps and passes the
                                ' row's own level through.
                                Case Else
                                    If Creacion Then
                                        NumUnidad = ObtenerCodigoUnidadProduccion(NOrden, IDLinea)
                                        CrearDetalleUnidades(NOrden, _
                                                            IDLinea, _
                                                            NProceso, _
                                                            True, _
                                                            True, _
                                                            dtrDatos("NNivel"), _
                                                            TerminalProduccion.NTerminal, _
                                                            Envasado1, _
                                                            Envasado2, _
                                                            Envasado3, _
                                                            NEnvase1, _
                                                            NEnvase2, _
                                                            NEnvase3, _
                                                            EnvasadoAutomatico1, _
                                                            EnvasadoAutomatico2, _
                                                            EnvasadoAutomatico3, _
                                                            CantidadAutomaticaEnvase1, _
                                                            CantidadAutomaticaEnvase2, _
                                                            CantidadAutomaticaEnvase3, _
                                                            Finalizacion, _
                                                            TerminalProduccion.EtiquetadoraEnvasado1, _
                                                            TerminalProduccion.EtiquetadoraEnvasado2, _
                                                            TerminalProduccion.EtiquetadoraEnvasado3, _
                                                            NOperario, _
                                                            Nothing, _
                                                            0, _
                                                            0, _
                                                            0, _
                                                            Nothing, _
                                                            NumUnidad, _
                                                            TextoNumerico(dtrDatos("Cantidad")), _
                                                            Maquina, _
                                                            Nothing, _
                                                            0)
                                    Else
                                        ' Pending units of this row's level are loaded into the
                                        ' shared table used by the following creation call.
                                        ObtenerUnidadesPendientesValidar(NOrden, _
                                                                        IDLinea, _
                                                                        NProceso, _
                                                                        False, _
                                                                        dtrDatos("NNivel"), _
                                                                        0, _
                                                                        0, _
                                                                        0, _
                                                                        dtUnidadesPendientes, _
                                                                        Nothing)
                                        CrearDetalleUnidades(NOrden, _
                                                            IDLinea, _
                                                            NProceso, _
                                                            Creacion, _
                                                            True, _
                                                            dtrDatos("NNivel"), _
                                                            TerminalProduccion.NTerminal, _
                                                            Envasado1, _
                                                            Envasado2, _
                                                            Envasado3, _
                                                            NEnvase1, _
                                                            NEnvase2, _
                                                            NEnvase3, _
                                                            EnvasadoAutomatico1, _
                                                            EnvasadoAutomatico2, _
                                                            EnvasadoAutomatico3, _
                                                            CantidadAutomaticaEnvase1, _
                                                            CantidadAutomaticaEnvase2, _
                                                            CantidadAutomaticaEnvase3, _
                                                            Finalizacion, _
                                                            TerminalProduccion.EtiquetadoraEnvasado1, _
                                                            TerminalProduccion.EtiquetadoraEnvasado2, _
                                                            TerminalProduccion.EtiquetadoraEnvasado3, _
                                                            NOperario, _
                                                            Nothing, _
                                                            0, _
                                                            0, _
                                                            0, _
                                                            dtUnidadesPendientes, _
                                                            0, _
                                                            TextoNumerico(dtrDatos("Cantidad")), _
                                                            Maquina, _
                                                            Nothing, _
                                                            0)
                                    End If

                                    ' Prints the label for the units of this level, with the row's
                                    ' quantity.
                                    ImprimirEtiquetaUnidad(NOrden, _
                                                          IDLinea, _
                                                          NProceso, _
                                                          dtrDatos("NNivel"), _
                                                          TextoNumerico(dtrDatos("Cantidad")), _
                                                          TerminalProduccion.EtiquetadoraUnidades)
                            End Select
                        End If
                    End If
                Next
            End If
            ' The notice is closed before the reload, so it does not stay over the refreshed view.
            dlgEsperaUnidad.Close()
            CargaProceso()
        End If

        ' Runs on both the accepted and the cancelled path. The calling button handler resets the
        ' lock counters after this returns.
        ActivarTimers(True)
    End Sub
#Region "Envase"
    ''' <summary>
    ''' Only the packaging level named by TipoEnvase (1, 2 or 3) has its flag and name copied to the
    ''' dialog. Any other value copies none. The process and its phases are reloaded after the
    ''' dialog closes, without checking whether it was accepted.
    ''' </summary>
    Private Sub CambiarUnidadesEnvase(ByVal TipoEnvase As Integer)
        ActivarTimers(False)
        Dim dlg As New dlgAsignacionUnidadesEnvase

        dlg.Owner = Me
        dlg.NOrden = NOrden
        dlg.IDLinea = IDLinea
        dlg.NProceso = NProceso
        Select Case TipoEnvase
            Case 1
                dlg.Envasado1 = Envasado1
                dlg.NombreEnvase1 = NombreEnvase1
            Case 2
                dlg.Envasado2 = Envasado2
                dlg.NombreEnvase2 = NombreEnvase2
            Case 3
                dlg.Envasado3 = Envasado3
                dlg.NombreEnvase3 = NombreEnvase3
        End Select
        ' The dialog is expected to save its own changes, since nothing is read back from it here.
        dlg.ShowDialog()
        ' The reload runs even after a cancel, which keeps the view in step with whatever the
        ' dialog may have written.
        CargaProceso()
        CargarFasesProceso()
        ActivarTimers(True)
    End Sub
    ''' <summary>
    ''' Each container button passes its own level number and resets the lock counters afterwards.
    ''' </summary>
    Private Sub btnCambiarUnidadesEnvase3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarUnidadesEnvase3.Click
        CambiarUnidadesEnvase(3)
        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnCambiarUnidadesEnvase2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarUnidadesEnvase2.Click
        CambiarUnidadesEnvase(2)
        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnCambiarUnidadesEnvase1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarUnidadesEnvase1.Click
        CambiarUnidadesEnvase(1)
        ResetearContadoresBloqueo()
    End Sub


#End Region
#Region "Maquina"
    ''' <summary>
    ''' Opens machine assignment for this process and reloads the machine list on close, whatever
    ''' the outcome, then restores the timers and resets the lock counters.
    ''' </summary>
    Private Sub btnCambioMaquina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioMaquina.Click
        ActivarTimers(False)
        Dim dlg As New dlgAsignacionMaquinas

        dlg.Owner = Me
        dlg.NOrden = NOrden
        dlg.IDLinea = IDLinea
        dlg.NProceso = NProceso
        dlg.ShowDialog()
        CargarMaquinas()
        ActivarTimers(True)
        ResetearContadoresBloqueo()
    End Sub
#End Region
    ''' <summary>
    ''' ControlBox is set back to False on every resize, so the title bar buttons stay hidden after
    ''' the form is resized.
    ''' </summary>
    Private Sub frmDetalleProcesoOrden_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub


    ''' <summary>
    ''' Opens the container selection dialog in removal mode for one packaging level. If it is
    ''' accepted, the chosen container is removed, the container list is reloaded, and only that
    ''' level's label is refreshed with the container that is now current. This routine restores the
    ''' timers and resets the lock counters itself.
    ''' </summary>
    Private Sub EliminarEnvase(ByVal TipoEnvase As Integer)
        ActivarTimers(False)
        Dim dlg As New dlgSeleccionEnvase
        dlg.Owner = Me
        dlg.NOrden = NOrden
        dlg.IDLinea = IDLinea
        dlg.TipoEnvase = TipoEnvase
        dlg.Eliminar = True
        dlg.ShowDialog()

        If dlg.ok Then
            ' The call is qualified with the class name because an unqualified EliminarEnvase
            ' inside this form would resolve to the form's own one-argument method.
            clsOrdenProduccion.EliminarEnvase(NOrden, IDLinea, TipoEnvase, dlg.NEnvase)
            CargarEnvases()
            ' Only the label for the level just changed is refreshed. A TipoEnvase outside 1 to 3
            ' updates no label.
            Select Case TipoEnvase
                Case 1
                    lbEnvaseActual1.Text = ObtenerEnvaseActual(NOrden, IDLinea, 1)
                Case 2
                    lbEnvaseActual2.Text = ObtenerEnvaseActual(NOrden, IDLinea, 2)
                Case 3
                    lbEnvaseActual3.Text = ObtenerEnvaseActual(NOrden, IDLinea, 3)
            End Select
        End If
        ' Both steps run here on every path, which is why the delete buttons call nothing after
        ' this returns.
        ActivarTimers(True)
        ResetearContadoresBloqueo()

    End Sub
    ''' <summary>
    ''' Each delete button passes its packaging level, from 3 down to 1.
    ''' </summary>
    Private Sub btnEliminarEnvase3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarEnvase3.Click
        EliminarEnvase(3)
    End Sub
    Private Sub btnEliminarEnvase2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarEnvase2.Click
        EliminarEnvase(2)
    End Sub
    Private Sub btnEliminarEnvase1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarEnvase1.Click
        EliminarEnvase(1)
    End Sub

    ''' <summary>
    ''' Changes the state of the current process after a login check. It reads the current state,
    ''' lets the operator choose a target state, and asks for a login whose permission flag matches
    ''' that target. It then updates the order and process states and logs each change under the
    ''' logged-in operator. When the target is FINALIZADO, the form is hidden and the timers stay
    ''' off.
    ''' </summary>
    Private Sub btnCambioEstadoProceso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEstadoProceso.Click
        ActivarTimers(False)
        Dim dlg As dlgCambioEstadoProceso
        Dim dtvOrigen As DataView
        Dim dtOrigen As DataTable
        Dim Orden As New clsOrdenProduccion(NOrden)
        Dim Estado As Integer
        dtvOrigen = New DataView(Orden.dtDetalleProcesos, "NProceso=" & NProceso & " and idLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows)
        dtOrigen = dtvOrigen.ToTable
        ' The state of the first matching row becomes the dialog's starting state.
        Estado = ExtraeCampo(dtOrigen.Rows(0).Item("Estado"), False)
        dlg = New dlgCambioEstadoProceso
        dlg.Owner = Me
        dlg.EstadoInicial = Estado
        dlg.ShowDialog()
        If dlg.ok Then
            ' The login form gets PermitirAbrir when the target is ABIERTO and PermitirFinalizar
            ' when it is FINALIZADO. Any other target sets neither flag.
            Dim frmLogin As New frmLogin
            If dlg.EstadoFinal = EstadosProceso.ABIERTO Then
                frmLogin.PermitirAbrir = True
            ElseIf dlg.EstadoFinal = EstadosProceso.FINALIZADO Then
                frmLogin.PermitirFinalizar = True
            End If
            frmLogin.Owner = Me
            frmLogin.ShowDialog()
            If frmLogin.Ok Then
                ' The order is loaded again after the login, so the checks below use its state at
                ' this moment rather than the copy read before the dialogs.
                Orden = New clsOrdenProduccion(NOrden)
                ' Opening a process of a PENDIENTE order also moves the order to state 1 and logs
                ' that change with the logged-in operator.
                If Orden.Estado = EstadosOrden.PENDIENTE And dlg.EstadoFinal = EstadosProceso.ABIERTO Then
                    CambiarEstadoOrden(NOrden, 1)
                    RegistrarCambioEstadoOrden(frmLogin.NOperario, TerminalProduccion.NTerminal, NOrden, 1)
                End If
                ' The process state is logged and written only when it differs from the target, so
                ' choosing the current state records nothing. The log entry is written before the
                ' state change.
                If Orden.ObtenerEstadoProceso(IDLinea, NProceso) <> dlg.EstadoFinal Then
                    RegistrarCambioEstadoProceso(frmLogin.NOperario, TerminalProduccion.NTerminal, NOrden, IDLinea, NProceso, dlg.EstadoFinal)
                    CambioEstadoProceso(NOrden, IDLinea, NProceso, dlg.EstadoFinal)
                End If
                ' Finishing a process or sending it back to PENDIENTE signs every operator out of
                ' it.
                If dlg.EstadoFinal = EstadosProceso.FINALIZADO Or dlg.EstadoFinal = EstadosProceso.PENDIENTE Then
                    SalidaTodosOperariosProceso(NOrden, IDLinea, NProceso)
                End If
                If dlg.EstadoFinal = EstadosProceso.FINALIZADO Then
                    ' When this was the last process to finish, the order is set to state 2, its
                    ' processes are finalized, all operators leave the order, and the order change
                    ' is logged, in that order.
                    If ComprobarFinalizacionUltimoProceso(NOrden, NProceso) Then
                        CambiarEstadoOrden(NOrden, 2)
                        Orden.FinalizarProcesosOrden(frmLogin.NOperario, TerminalProduccion.NTerminal)
                        SalidaTodosOperariosOrden(NOrden)
                        RegistrarCambioEstadoOrden(frmLogin.NOperario, TerminalProduccion.NTerminal, NOrden, 2)
                    End If
                    ' On finishing, the form is hidden and the timers stay off. Timers restart
                    ' for any other target, and also when the dialog or login is cancelled.
                    Ocultar()
                Else
                    ' For every target other than FINALIZADO, the timers restart before the
                    ' process and its phases are reloaded.
                    ActivarTimers(True)
                    CargaProceso()
                    CargarFasesProceso()
                End If
            Else
                ' A cancelled or failed login restores the timers and changes nothing.
                ActivarTimers(True)
            End If
            ' The login form exists only on the accepted path and is disposed there. The state
            ' dialog is disposed on every path just below.
            frmLogin.Dispose()
        Else
            ActivarTimers(True)
        End If
        dlg.Dispose()
    End Sub


End Class
