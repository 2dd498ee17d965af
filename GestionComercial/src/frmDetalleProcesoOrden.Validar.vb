' Validates produced units for the current process of a production order. The form's timers are
' paused and a unit-validation dialog is opened with the form's order, line, process and packaging
' settings. If the user confirms, each returned row with a positive quantity is registered as
' detail units at its level and, on request, labelled. When the process is being finalized, the
' storage location is also taken from each row, stock of the base articles is subtracted and the
' produced quantity is updated. In every case the dialog is disposed and the timers are
' re-enabled, with the process reloaded only after a confirmed validation.
Imports GestionComercial.ModuloComun

Partial Public Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole validation in a fixed order: dialog first, then unit creation, package
    ''' closing, stock and produced-quantity updates, and finally a reload through CargaProceso.
    ''' ValidacionNEnvase is only handed to the dialog; ValidacionTipoEnvase is not read in this
    ''' body.
    ''' </summary>
    Private Sub Validar(Optional ByVal ValidacionTipoEnvase As Integer = 0, Optional ByVal ValidacionNEnvase As Integer = 0)
        ' The location values are set only when Finalizacion is true. Otherwise Almacen stays
        ' Nothing and the integers stay 0, and those defaults are what CrearDetalleUnidades
        ' receives.
        Dim Almacen As String
        Dim Pasillo As Integer
        Dim Hilera As Integer
        Dim Altura As Integer
        ' Maquina is filled only in the TipoEnvasado = 0 branch and only when the process has
        ' assigned machines; in every other case it is passed as 0.
        Dim Maquina As Integer

        ' The three package codes are read after the dialog is confirmed, one per packaging slot 1
        ' to 3, and the same codes are passed for every row.
        Dim CodigoEnvase1 As String
        Dim CodigoEnvase2 As String
        Dim CodigoEnvase3 As String

        ' Timers are stopped while the modal dialog and the database work run, and are turned back
        ' on at the end on both the confirmed and the cancelled path.
        ActivarTimers(False)

        ' Declared As Object, so every property and field used on the dialog is resolved
        ' late-bound at run time. A misspelled member therefore fails only when this line
        ' executes, not at compile time.
        Dim dValidacion As Object = New dlgValidacionUnidades
        dValidacion.NombreEnvase1 = NombreEnvase1
        dValidacion.NombreEnvase2 = NombreEnvase2
        dValidacion.NombreEnvase3 = NombreEnvase3
        ' The packaging type of the previous process decides the branch used below: 0 takes the
        ' unfiltered path, and any other value filters pending units by package number.
        dValidacion.TipoEnvasado = clsOrdenProduccion.ObtenerEnvasadoProcesoAnterior(NOrden, IDLinea, NProceso)
        dValidacion.ValidacionNEnvase = ValidacionNEnvase
        ' And binds tighter than Or, so this is true when any slot is enabled but not automatic.
        ' For example, Envasado1=True with EnvasadoAutomatico1=True, plus Envasado2=True with
        ' EnvasadoAutomatico2=False, gives True.
        dValidacion.EnvasadoManual = IIf(Envasado1 And Not EnvasadoAutomatico1 Or Envasado2 And Not EnvasadoAutomatico2 Or Envasado3 And Not EnvasadoAutomatico3, True, False)
        dValidacion.Owner = Me
        dValidacion.NOrden = NOrden
        dValidacion.IDLinea = IDLinea
        dValidacion.NProceso = NProceso
        dValidacion.Finalizacion = Finalizacion
        dValidacion.OcultarNivelesSaldo = OcultarNivelesSaldo
        dValidacion.EspecificarMotivoSaldo = EspecificarMotivoSaldo
        dValidacion.ShowDialog()
        ' When the dialog is cancelled nothing is written; execution goes straight to Dispose and
        ' re-enabling the timers.
        If dValidacion.ok Then
            CodigoEnvase1 = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 1)
            CodigoEnvase2 = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 2)
            CodigoEnvase3 = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 3)

            ' The notice is shown non-modally, and DoEvents lets it paint before the long
            ' synchronous work starts. It is closed only after the stock and quantity updates
            ' finish.
            Dim dAviso As New dlgAvisoProduccion
            dAviso.Owner = Me
            dAviso.Mensaje = "VALIDANDO UNIDADES..."
            dAviso.Show()
            dAviso.BringToFront()
            Application.DoEvents()


            If dValidacion.TipoEnvasado = 0 Then
                Dim dtMaquinas As New DataTable
                Dim dr As DataRow
                Dim dtUnidadesValidar As DataTable

                ' Only the Codigo of the first assigned machine is used, even when several
                ' machines are returned.
                dtMaquinas = clsOrdenProduccion.ObtenerMaquinasAsignadasProceso(NOrden, IDLinea, NProceso)
                If dtMaquinas.Rows.Count > 0 Then
                    Maquina = ModuloComun.ExtraeCampo(dtMaquinas.Rows(0).Item("Codigo"))
                End If

                ' One table is created before the loop and reused for every row, so each call to
                ' ObtenerUnidadesPendientesValidar and CrearDetalleUnidades receives the same
                ' instance.
                dtUnidadesValidar = New DataTable

                For Each dr In dValidacion.dtUnidades.Rows
                    ' Rows whose quantity is not positive are skipped entirely: no units, labels
                    ' or location values come from them.
                    If ModuloComun.TextoNumerico(ModuloComun.ExtraeCampo(dr.Item("Cantidad"))) > 0 Then
                        ' The location is taken per row, so each positive row overwrites the
                        ' values the previous row set.
                        If Finalizacion Then
                            Almacen = ModuloComun.ExtraeCampo(dr.Item("NAlmacen"))
                            Pasillo = ModuloComun.ExtraeCampo(dr.Item("NPasillo"), 0)
                            Hilera = ModuloComun.ExtraeCampo(dr.Item("Hilera"), 0)
                            Altura = ModuloComun.ExtraeCampo(dr.Item("Altura"), 0)
                        End If
                        ' Level -1 passes False as the fifth argument of CrearDetalleUnidades,
                        ' while level 0 and every other level pass True. Apart from that, the
                        ' three cases make identical calls.
                        Select Case dr.Item("NNivel")
                            Case -1
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, dr.Item("NNivel"), 0, 0, 0, dtUnidadesValidar)
                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, False, False, dr.Item("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, CodigoEnvase1, CodigoEnvase2, CodigoEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario, Almacen, Pasillo, Hilera, Altura, dtUnidadesValidar, 0, ModuloComun.TextoNumerico(dr.Item("Cantidad"), "0"), Maquina, Nothing, ModuloComun.ExtraeCampo(dr.Item("NMotivoSaldo"), 0))
                                If EtiquetadoUnidad Then
                                    ' The question is asked once per row and level, so a dialog
                                    ' returning three positive rows can prompt three times.
                                    If MsgBox("¿Desea imprimir las etiquetas de unidades?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                                        clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, dr.Item("NNivel"), ModuloComun.TextoNumerico(dr.Item("Cantidad"), "0"), TerminalProduccion.EtiquetadoraUnidades)
                                    End If
                                End If
                            Case 0
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, dr.Item("NNivel"), 0, 0, 0, dtUnidadesValidar)
                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, False, True, dr.Item("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, CodigoEnvase1, CodigoEnvase2, CodigoEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario, Almacen, Pasillo, Hilera, Altura, dtUnidadesValidar, 0, ModuloComun.TextoNumerico(dr.Item("Cantidad"), "0"), Maquina, Nothing, ModuloComun.ExtraeCampo(dr.Item("NMotivoSaldo"), 0))
                                If EtiquetadoUnidad Then
                                    If MsgBox("¿Desea imprimir las etiquetas de unidades?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                                        clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, dr.Item("NNivel"), ModuloComun.TextoNumerico(dr.Item("Cantidad"), "0"), TerminalProduccion.EtiquetadoraUnidades)
                                    End If
                                End If
                            Case Else
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, dr.Item("NNivel"), 0, 0, 0, dtUnidadesValidar)
                                'PARA NO ENVASADOS
                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, False, True, dr.Item("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, CodigoEnvase1, CodigoEnvase2, CodigoEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario, Almacen, Pasillo, Hilera, Altura, dtUnidadesValidar, 0, ModuloComun.TextoNumerico(dr.Item("Cantidad"), "0"), Maquina, Nothing, ModuloComun.ExtraeCampo(dr.Item("NMotivoSaldo"), 0))
                                If EtiquetadoUnidad Then
                                    If MsgBox("¿Desea imprimir las etiquetas de unidades?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                                        clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, dr.Item("NNivel"), ModuloComun.TextoNumerico(dr.Item("Cantidad"), "0"), TerminalProduccion.EtiquetadoraUnidades)
                                    End If
                                End If
                        End Select
                    End If
                Next
            Else
                ' In this branch the level given to ObtenerUnidadesPendientesValidar is always -1,
                ' whatever the row's NNivel. The row's own level is still passed to
                ' CrearDetalleUnidades and to the label printing.
                Dim dtUnidadesValidar As New DataTable
                For Each dr As DataRow In dValidacion.dtUnidades.Rows
                    If ModuloComun.TextoNumerico(ModuloComun.ExtraeCampo(dr.Item("Cantidad"))) > 0 Then
                        If Finalizacion Then
                            Almacen = ModuloComun.ExtraeCampo(dr.Item("NAlmacen"))
                            Pasillo = ModuloComun.ExtraeCampo(dr.Item("NPasillo"), 0)
                            Hilera = ModuloComun.ExtraeCampo(dr.Item("Hilera"), 0)
                            Altura = ModuloComun.ExtraeCampo(dr.Item("Altura"), 0)
                        End If
                        Select Case dr.Item("NNivel")
                            Case -1
                                ' The package number goes into the argument position that matches
                                ' TipoEnvasado, with 0 in the other two. For example,
                                ' TipoEnvasado=2 with NEnvase=5 passes 0, 5, 0. A TipoEnvasado
                                ' outside 1 to 3 passes 0, 0, 0.
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, -1, IIf(dValidacion.TipoEnvasado = 1, dValidacion.NEnvase, 0), IIf(dValidacion.TipoEnvasado = 2, dValidacion.NEnvase, 0), IIf(dValidacion.TipoEnvasado = 3, dValidacion.NEnvase, 0), dtUnidadesValidar)
                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, False, False, dr.Item("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, CodigoEnvase1, CodigoEnvase2, CodigoEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario, Almacen, Pasillo, Hilera, Altura, dtUnidadesValidar, 0, ModuloComun.TextoNumerico(dr.Item("Cantidad"), "0"), Maquina, Nothing, ModuloComun.ExtraeCampo(dr.Item("NMotivoSaldo"), 0))
                                If EtiquetadoUnidad Then
                                    If MsgBox("¿Desea imprimir las etiquetas de unidades?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                                        clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, dr.Item("NNivel"), ModuloComun.TextoNumerico(dr.Item("Cantidad"), "0"), TerminalProduccion.EtiquetadoraUnidades)
                                    End If
                                End If
                            ' Same split as in the first branch: only level -1 passes False as the
                            ' fifth argument of CrearDetalleUnidades.
                            Case 0
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, -1, IIf(dValidacion.TipoEnvasado = 1, dValidacion.NEnvase, 0), IIf(dValidacion.TipoEnvasado = 2, dValidacion.NEnvase, 0), IIf(dValidacion.TipoEnvasado = 3, dValidacion.NEnvase, 0), dtUnidadesValidar)
                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, False, True, dr.Item("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, CodigoEnvase1, CodigoEnvase2, CodigoEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario, Almacen, Pasillo, Hilera, Altura, dtUnidadesValidar, 0, ModuloComun.TextoNumerico(dr.Item("Cantidad"), "0"), Maquina, Nothing, ModuloComun.ExtraeCampo(dr.Item("NMotivoSaldo"), 0))
                                If EtiquetadoUnidad Then
                                    If MsgBox("¿Desea imprimir las etiquetas de unidades?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                                        clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, dr.Item("NNivel"), ModuloComun.TextoNumerico(dr.Item("Cantidad"), "0"), TerminalProduccion.EtiquetadoraUnidades)
                                    End If
                                End If
                            Case Else
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, -1, IIf(dValidacion.TipoEnvasado = 1, dValidacion.NEnvase, 0), IIf(dValidacion.TipoEnvasado = 2, dValidacion.NEnvase, 0), IIf(dValidacion.TipoEnvasado = 3, dValidacion.NEnvase, 0), dtUnidadesValidar)
                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, False, True, dr.Item("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, CodigoEnvase1, CodigoEnvase2, CodigoEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario, Almacen, Pasillo, Hilera, Altura, dtUnidadesValidar, 0, ModuloComun.TextoNumerico(dr.Item("Cantidad"), "0"), Maquina, Nothing, ModuloComun.ExtraeCampo(dr.Item("NMotivoSaldo"), 0))
                                If EtiquetadoUnidad Then
                                    If MsgBox("¿Desea imprimir las etiquetas de unidades?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                                        clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, dr.Item("NNivel"), ModuloComun.TextoNumerico(dr.Item("Cantidad"), "0"), TerminalProduccion.EtiquetadoraUnidades)
                                    End If
                                End If
                        End Select
                    End If
                Next
            End If

            ' Only the first enabled slot is closed, checked in the order 1, 2, 3. PerformClick
            ' runs that button's own Click handler, so its logic is reused rather than duplicated
            ' here.
            If dValidacion.cerrarenvase Then
                If Envasado1 Then
                    btnCerrarEnvase1.PerformClick()
                ElseIf Envasado2 Then
                    btnCerrarEnvase2.PerformClick()
                ElseIf Envasado3 Then
                    btnCerrarEnvase3.PerformClick()
                End If
            End If

            If Finalizacion Then
                ' Each location row of the base articles subtracts its quantity from that exact
                ' warehouse, aisle, row and height. The movement is recorded against this order
                ' and line with the server date and the current operator.
                For Each r As DataRow In dValidacion.dtUbicacionesArticulosBase.Rows
                    clsDatosArticulo.OperacionStock(r.Item("NArticulo"), r.Item("Talla"), r.Item("Color"), r.Item("NAlmacen"), r.Item("NPasillo"), r.Item("Hilera"), r.Item("Altura"), ModuloComun.ExtraeCampo(r.Item("Cantidad"), 0), clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.OrdenesProduccion, NOrden, IDLinea, ModuloComun.ObtenerFechaServidor, NOperario)
                Next
            End If
            ' The produced quantity is recalculated only after all units have been created and the
            ' stock has been subtracted.
            If Finalizacion Then
                clsOrdenProduccion.ActualizarCantidadProducida(NOrden, IDLinea)
            End If
            dAviso.Close()
            ' The process is reloaded after the notice closes so the form shows the units just
            ' validated.
            CargaProceso()
        End If
        ' Dispose runs whether or not the dialog was confirmed, since the dialog was opened with
        ' ShowDialog.
        dValidacion.Dispose()
        ActivarTimers(True)
    End Sub
End Class
