' Records the units produced on one line and process of a production order. The method opens the
' unit validation dialog and, once it is accepted, posts each unit row with a positive quantity
' through clsOrdenProduccion. Each row is handled according to its level and to the packaging of
' the previous process. The method can then close the open container. At finalization it subtracts
' base-article stock and updates the produced quantity, and it ends by refreshing this form's unit
' and container views. The form fields it reads (Creacion, Finalizacion, the three packaging slots
' and NOrden) must be set before it is called.
Imports System.Data.SqlClient

Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Impresora
Imports System.Web

Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Imports Advantec.Adam
Imports Disipar.Win


Partial Public Class frmDatosOrdenProduccion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the dialog modally and does nothing more unless it ends with ok. After that, every
    ''' DataRow in the dialog's dtUnidades with a quantity above zero is posted. Optionally a label
    ''' prompt follows, and in creation mode automatic raw-material consumption is posted for the
    ''' row. The steps after the loop run in a fixed order: close the container, subtract stock,
    ''' update the produced quantity, then refresh the views.
    ''' </summary>
    Private Sub Validar(ByVal IDLinea As Integer, ByVal NProceso As Integer, Optional ByVal ValidacionTipoEnvase As Integer = 0, Optional ByVal ValidacionNEnvase As Integer = 0)
        ' The location variables are assigned only when Finalizacion is set. Because that flag
        ' does not change during the call, either every row gets its own location or every row
        ' passes Nothing/0.
        Dim NAlmacenUnidad As String
        Dim NPasilloUnidad As Integer
        Dim HileraUnidad As Integer
        Dim AlturaUnidad As Integer
        Dim CodigoUnidadProduccion As Integer

        ' The dialog receives the container names, the packaging type, the manual flag and the
        ' order keys before ShowDialog. It needs all of them to build dtUnidades and to report
        ' TipoEnvasado and NEnvase back.
        Dim frmValidacion = New dlgValidacionUnidades

        'Se pasa el formulario de validación los tipos y las cantidades de los envases utilizados
        frmValidacion.NombreEnvase1 = NombreEnvase1
        frmValidacion.NombreEnvase2 = NombreEnvase2
        frmValidacion.NombreEnvase3 = NombreEnvase3
        ' The packaging type comes from the previous process, not from this one. Its value decides
        ' below which loop runs: 0 posts without a container filter, and any other value picks a
        ' container slot.
        frmValidacion.TipoEnvasado = clsOrdenProduccion.ObtenerEnvasadoProcesoAnterior(NOrden, IDLinea, NProceso)

        frmValidacion.ValidacionNEnvase = ValidacionNEnvase

        ' True as soon as any enabled slot is not automatic. For example, Envasado2 = True with
        ' EnvasadoAutomatico2 = False gives True, whatever slots 1 and 3 hold.
        frmValidacion.EnvasadoManual = IIf((Envasado1 And Not EnvasadoAutomatico1) Or (Envasado2 And Not EnvasadoAutomatico2) Or (Envasado3 And Not EnvasadoAutomatico3), True, False)

        frmValidacion.creacion = Creacion

        frmValidacion.Owner = Me

        frmValidacion.validacionoficina = True

        frmValidacion.NOrden = NOrden
        frmValidacion.IDLinea = IDLinea
        frmValidacion.NProceso = NProceso
        frmValidacion.Finalizacion = Finalizacion
        ' Modal call, so nothing below runs until the user closes the dialog.
        frmValidacion.ShowDialog()

        ' When the dialog is cancelled, only Dispose at the end runs; no units, stock or
        ' containers are touched.
        If frmValidacion.ok Then

            Dim NumeroEnvase1 As String
            Dim NumeroEnvase2 As String
            Dim NumeroEnvase3 As String

            'Se obtienen los codigos de envases utilizados
            NumeroEnvase1 = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 1)
            NumeroEnvase2 = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 2)
            NumeroEnvase3 = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 3)

            Dim frmEspera As New dlgAvisoProduccion

            frmEspera.Owner = Me
            frmEspera.Mensaje = "VALIDANDO UNIDADES..."
            frmEspera.validacionoficina = True

            ' The waiting notice is modeless. DoEvents lets it paint before the long run of
            ' database calls blocks the UI thread; it stays open until the stock and quantity
            ' updates finish.
            frmEspera.Show()
            frmEspera.BringToFront()

            System.Windows.Forms.Application.DoEvents()

            ' With packaging type 0, pending units are looked up without a container filter (0, 0,
            ' 0). In creation mode no lookup is made at all, because a new unit code is requested
            ' instead.
            If frmValidacion.TipoEnvasado = 0 Then

                ' A single DataTable is created before the loop and handed to every pending-unit
                ' lookup and detail call in this branch.
                Dim dtPendientes As New DataTable

                For Each drUnidad As DataRow In frmValidacion.dtUnidades.Rows

                    ' Rows whose quantity is zero or not numeric are skipped entirely: no detail,
                    ' no label and no raw-material consumption.
                    If TextoNumerico(ExtraeCampo(drUnidad("Cantidad")), 0) > 0 Then

                        If Finalizacion Then

                            NAlmacenUnidad = ExtraeCampo(drUnidad("NAlmacen"))
                            NPasilloUnidad = ExtraeCampo(drUnidad("NPasillo"), 0)
                            HileraUnidad = ExtraeCampo(drUnidad("Hilera"), 0)
                            AlturaUnidad = ExtraeCampo(drUnidad("Altura"), 0)

                        End If

                        ' NNivel is compared as a value: -1 removes pending units, 0 is the normal
                        ' level, and any other level, such as 2, is treated as reprocessing.
                        Select Case drUnidad("NNivel")

                            'ELIMINACION PENDIENTES VALIDAR
                            Case -1

                                ' In creation mode a fresh unit code is fetched for each row.
                                ' Otherwise the pending units of this level are loaded into
                                ' dtPendientes.
                                If Creacion Then

                                    CodigoUnidadProduccion = clsOrdenProduccion.ObtenerCodigoUnidadProduccion(NOrden, IDLinea)

                                Else

                                    clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, , drUnidad("NNivel"), 0, 0, 0, dtPendientes)

                                End If

                                ' The fifth argument is False only in the -1 case, where pending
                                ' units are removed. Creacion decides whether the call receives
                                ' the new unit code or the pending table, and the other one is
                                ' passed as Nothing or 0.
                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, Creacion, False, drUnidad("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, NumeroEnvase1, NumeroEnvase2, NumeroEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperarioActual, NAlmacenUnidad, NPasilloUnidad, HileraUnidad, AlturaUnidad, IIf(Creacion, Nothing, dtPendientes), IIf(Creacion, CodigoUnidadProduccion, 0), TextoNumerico(drUnidad("Cantidad"), "0", -1), , , ExtraeCampo(drUnidad("NMotivoSaldo"), 0))

                                If EtiquetadoUnidad Then

                                    ' The label question is asked once for each posted row, so
                                    ' three rows with a quantity mean three prompts.
                                    If MsgBox("¿Desea imprimir las etiquetas de unidades?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = Windows.Forms.DialogResult.Yes Then

                                        clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, drUnidad("NNivel"), TextoNumerico(drUnidad("Cantidad"), "0", -1), TerminalProduccion.EtiquetadoraUnidades)

                                    End If

                                End If

                            'UNIDADES POR NIVEL NORMAL
                            Case 0

                                ' Same steps as the -1 case except that True is passed to
                                ' CrearDetalleUnidades.
                                If Creacion Then

                                    CodigoUnidadProduccion = clsOrdenProduccion.ObtenerCodigoUnidadProduccion(NOrden, IDLinea)

                                Else

                                    clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, , drUnidad("NNivel"), 0, 0, 0, dtPendientes)

                                End If

                                ' Apart from the level value it carries, this call is identical to
                                ' the one in the Case Else branch.
                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, Creacion, True, drUnidad("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, NumeroEnvase1, NumeroEnvase2, NumeroEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperarioActual, NAlmacenUnidad, NPasilloUnidad, HileraUnidad, AlturaUnidad, IIf(Creacion, Nothing, dtPendientes), IIf(Creacion, CodigoUnidadProduccion, 0), TextoNumerico(drUnidad("Cantidad"), "0", -1), , , ExtraeCampo(drUnidad("NMotivoSaldo"), 0))

                                If EtiquetadoUnidad Then

                                    If MsgBox("¿Desea imprimir las etiquetas de unidades?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = Windows.Forms.DialogResult.Yes Then

                                        clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, drUnidad("NNivel"), TextoNumerico(drUnidad("Cantidad"), "0", -1), TerminalProduccion.EtiquetadoraUnidades)

                                    End If

                                End If

                            'UNIDADES REPROCESO
                            Case Else

                                ' Reprocessing levels follow the same path as level 0; only NNivel
                                ' differs in the calls.
                                If Creacion Then

                                    CodigoUnidadProduccion = clsOrdenProduccion.ObtenerCodigoUnidadProduccion(NOrden, IDLinea)

                                Else

                                    clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, , drUnidad("NNivel"), 0, 0, 0, dtPendientes)

                                End If

                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, Creacion, True, drUnidad("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, NumeroEnvase1, NumeroEnvase2, NumeroEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperarioActual, NAlmacenUnidad, NPasilloUnidad, HileraUnidad, AlturaUnidad, IIf(Creacion, Nothing, dtPendientes), IIf(Creacion, CodigoUnidadProduccion, 0), TextoNumerico(drUnidad("Cantidad"), "0", -1), , , ExtraeCampo(drUnidad("NMotivoSaldo"), 0))

                                If EtiquetadoUnidad Then

                                    If MsgBox("¿Desea imprimir las etiquetas de unidades?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = Windows.Forms.DialogResult.Yes Then

                                        clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, drUnidad("NNivel"), TextoNumerico(drUnidad("Cantidad"), "0", -1), TerminalProduccion.EtiquetadoraUnidades)

                                    End If

                                End If

                        End Select

                        ' Raw-material consumption is posted only when creating, and it is driven
                        ' by the same row quantity used for the unit detail.
                        If Creacion Then

                            clsOrdenProduccion.ConsumoAutomaticoMP(NOrden, IDLinea, TextoNumerico(drUnidad("Cantidad"), "0", -1), NOperarioActual)

                            ' Reloads the consumption view after each row, so it reflects every
                            ' posting made so far.
                            CargarConsumosMP()

                        End If

                    End If

                Next

            Else

                ' In this branch the lookup is filtered by container whatever Creacion is, and no
                ' new unit code is requested.
                Dim dtPendientes As New DataTable

                For Each drUnidad As DataRow In frmValidacion.dtUnidades.Rows

                    If TextoNumerico(ExtraeCampo(drUnidad("Cantidad")), 0) > 0 Then

                        If Finalizacion Then

                            NAlmacenUnidad = ExtraeCampo(drUnidad("NAlmacen"))
                            NPasilloUnidad = ExtraeCampo(drUnidad("NPasillo"), 0)
                            HileraUnidad = ExtraeCampo(drUnidad("Hilera"), 0)
                            AlturaUnidad = ExtraeCampo(drUnidad("Altura"), 0)

                        End If

                        Select Case drUnidad("NNivel")

                            'ELIMINACION PENDIENTES VALIDAR
                            Case -1

                                ' Se obtienen las unidades pendientes de validar del nivel y envase
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, , drUnidad("NNivel"), IIf(frmValidacion.TipoEnvasado = 1, frmValidacion.NEnvase, 0), IIf(frmValidacion.TipoEnvasado = 2, frmValidacion.NEnvase, 0), IIf(frmValidacion.TipoEnvasado = 3, frmValidacion.NEnvase, 0), dtPendientes)
                                ' NEnvase is placed in the slot that matches TipoEnvasado and the
                                ' other two get 0. For example, type 2 with NEnvase 7 passes 0, 7,
                                ' 0. The unit-code argument is left out, so its default applies.
                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, Creacion, False, drUnidad("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, NumeroEnvase1, NumeroEnvase2, NumeroEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperarioActual, NAlmacenUnidad, NPasilloUnidad, HileraUnidad, AlturaUnidad, dtPendientes, , TextoNumerico(drUnidad("Cantidad"), "0", -1), , , ExtraeCampo(drUnidad("NMotivoSaldo"), 0))

                                If EtiquetadoUnidad Then

                                    If MsgBox("¿Desea imprimir las etiquetas de unidades?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = Windows.Forms.DialogResult.Yes Then

                                        clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, drUnidad("NNivel"), TextoNumerico(drUnidad("Cantidad"), "0", -1), TerminalProduccion.EtiquetadoraUnidades)

                                    End If

                                End If

                            Case 0

                                ' Level 0 uses the same container-filtered lookup as the -1 case;
                                ' True marks it as a normal posting.
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, , drUnidad("NNivel"), IIf(frmValidacion.TipoEnvasado = 1, frmValidacion.NEnvase, 0), IIf(frmValidacion.TipoEnvasado = 2, frmValidacion.NEnvase, 0), IIf(frmValidacion.TipoEnvasado = 3, frmValidacion.NEnvase, 0), dtPendientes)
                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, Creacion, True, drUnidad("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, NumeroEnvase1, NumeroEnvase2, NumeroEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperarioActual, NAlmacenUnidad, NPasilloUnidad, HileraUnidad, AlturaUnidad, dtPendientes, , TextoNumerico(drUnidad("Cantidad"), "0", -1), , , ExtraeCampo(drUnidad("NMotivoSaldo"), 0))

                                If EtiquetadoUnidad Then

                                    If MsgBox("¿Desea imprimir las etiquetas de unidades?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = Windows.Forms.DialogResult.Yes Then

                                        clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, drUnidad("NNivel"), TextoNumerico(drUnidad("Cantidad"), "0", -1), TerminalProduccion.EtiquetadoraUnidades)

                                    End If

                                End If

                            Case Else 'UNIDADES REPROCESO

                                ' Reprocessing levels reuse the container filter of level 0.
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, , drUnidad("NNivel"), IIf(frmValidacion.TipoEnvasado = 1, frmValidacion.NEnvase, 0), IIf(frmValidacion.TipoEnvasado = 2, frmValidacion.NEnvase, 0), IIf(frmValidacion.TipoEnvasado = 3, frmValidacion.NEnvase, 0), dtPendientes)
                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, Creacion, True, drUnidad("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, NumeroEnvase1, NumeroEnvase2, NumeroEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperarioActual, NAlmacenUnidad, NPasilloUnidad, HileraUnidad, AlturaUnidad, dtPendientes, , TextoNumerico(drUnidad("Cantidad"), "0", -1), , , ExtraeCampo(drUnidad("NMotivoSaldo"), 0))

                                If EtiquetadoUnidad Then

                                    If MsgBox("¿Desea imprimir las etiquetas de unidades?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = Windows.Forms.DialogResult.Yes Then

                                        clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, drUnidad("NNivel"), TextoNumerico(drUnidad("Cantidad"), "0", -1), TerminalProduccion.EtiquetadoraUnidades)

                                    End If

                                End If

                        End Select

                        ' As in the first branch, consumption follows each row only in creation
                        ' mode.
                        If Creacion Then

                            clsOrdenProduccion.ConsumoAutomaticoMP(NOrden, IDLinea, TextoNumerico(drUnidad("Cantidad"), "0", -1), NOperarioActual)

                            CargarConsumosMP()

                        End If

                    End If

                Next

            End If

            ' Only one container is closed: the first enabled slot in the order 1, 2, 3. If slots
            ' 1 and 3 are both enabled, only slot 1 is closed.
            If frmValidacion.cerrarenvase Then
                If Envasado1 Then
                    CerrarEnvase(IDLinea, NProceso, 1)
                ElseIf Envasado2 Then
                    CerrarEnvase(IDLinea, NProceso, 2)
                ElseIf Envasado3 Then
                    CerrarEnvase(IDLinea, NProceso, 3)
                End If
            End If

            ' At finalization, every base-article location returned by the dialog has its quantity
            ' subtracted. The subtraction is tagged with the order and line and dated with the
            ' server's date.
            If Finalizacion Then

                'Restar Stock Origen
                For Each drStock As DataRow In frmValidacion.dtUbicacionesArticulosBase.Rows

                    clsDatosArticulo.OperacionStock(drStock("NArticulo"), drStock("Talla"), drStock("Color"), drStock("NAlmacen"), drStock("NPasillo"), drStock("Hilera"), drStock("Altura"), ExtraeCampo(drStock("Cantidad"), 0), clsDatosArticulo.OperacionesStock.Restar, _
                    clsDatosArticulo.TiposDocumentos.OrdenesProduccion, NOrden, IDLinea, ObtenerFechaServidor, NOperarioActual, True)

                Next

            End If

            If Finalizacion Then
                ' This runs after the units and stock have been posted, so the produced quantity
                ' covers the rows validated in this call.
                clsOrdenProduccion.ActualizarCantidadProducida(NOrden, IDLinea)
            End If

            ' The notice is closed before the views refresh, which are the last steps.
            frmEspera.Close()

            ' Refreshes the form's unit and container data so they show what was just posted.
            ActualizarUnidades()

            ActualizarEnvases()

        End If

        ' Reached on both the accepted and the cancelled path, and releases the dialog along with
        ' its tables.
        frmValidacion.Dispose()
    End Sub


End Class
