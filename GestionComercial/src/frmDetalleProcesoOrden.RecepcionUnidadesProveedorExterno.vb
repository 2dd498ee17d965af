' Records units received back from an external supplier for the current order, line and process,
' as a single method added to the order-detail form. The method pauses the form's timers and asks
' the operator for quantities through dlgValidacionUnidades. For each row with a positive quantity
' it looks up pending units, inserts a reception under one CodigoAlbaran, creates unit detail
' records and prints a unit label, all through clsOrdenProduccion. Throughout, it reads form state
' such as NOrden, IDLinea, NProceso, the three Envasado and EnvasadoAutomatico flags and the
' TerminalProduccion printers. Afterwards it may close a container, refreshes the produced
' quantity and the external-process view, and restores the timers and lock counters.
Imports Gestioncomercial.ModuloComun

Partial Public Class frmDetalleProcesoOrden
    Inherits Form


#Region "DECLARACIONES"

#End Region

#Region "FUNCIONES PRIVADAS"
    ''' <summary>
    ''' Saldo switches between two modes. When True, each lookup receives the row's own level,
    ''' container codes are not fetched and the close-container step is skipped. When False, the
    ''' current container codes are read and every lookup receives level -1.
    ''' </summary>
    Private Sub RecepcionUnidadesProveedorExterno(Saldo As Boolean)
        ' Declared As Object, so every member access on the dialog below is late-bound and
        ' resolved at run time; a renamed dialog property fails only when this code runs, not when
        ' it compiles.
        Dim Dialogo As Object
        ' Timers stay paused through the modal dialog and all the database and printing work, and
        ' are switched back on only after the dialog is disposed.
        ActivarTimers(False)
        ' Both branches set up the dialog the same way; Finalizacion changes behaviour only later,
        ' when location columns are read from each confirmed row.
        If Finalizacion = True Then
            Dialogo = New dlgValidacionUnidades
            Dialogo.NombreEnvase1 = NombreEnvase1
            Dialogo.NombreEnvase2 = NombreEnvase2
            Dialogo.NombreEnvase3 = NombreEnvase3
            ' TipoEnvasado comes from the previous process of this order; the value read back
            ' after the dialog closes chooses which container slot receives Dialogo.NEnvase, or no
            ' slot when it is 0.
            Dialogo.TipoEnvasado = clsOrdenProduccion.ObtenerEnvasadoProcesoAnterior(NOrden, IDLinea, NProceso)
            Dialogo.ValidacionNEnvase = ValidacionNEnvase
            ' True when at least one container is enabled without automatic packing; for example
            ' Envasado2 = True with EnvasadoAutomatico2 = False gives True even if containers 1
            ' and 3 are automatic.
            Dialogo.EnvasadoManual = IIf(((Envasado1 = True And EnvasadoAutomatico1 = False) Or (Envasado2 = True And EnvasadoAutomatico2 = False) Or (Envasado3 = True And EnvasadoAutomatico3 = False)), True, False)
            Dialogo.RecepcionExterna = True
        Else
            Dialogo = New dlgValidacionUnidades
            Dialogo.NombreEnvase1 = NombreEnvase1
            Dialogo.NombreEnvase2 = NombreEnvase2
            Dialogo.NombreEnvase3 = NombreEnvase3
            Dialogo.TipoEnvasado = clsOrdenProduccion.ObtenerEnvasadoProcesoAnterior(NOrden, IDLinea, NProceso)
            Dialogo.ValidacionNEnvase = ValidacionNEnvase
            Dialogo.EnvasadoManual = IIf(((Envasado1 = True And EnvasadoAutomatico1 = False) Or (Envasado2 = True And EnvasadoAutomatico2 = False) Or (Envasado3 = True And EnvasadoAutomatico3 = False)), True, False)
            Dialogo.RecepcionExterna = True
        End If

        ' Owner and the order, line and process keys are common to both setups, so they are
        ' assigned once here, and they must be in place before ShowDialog blocks.
        Dialogo.Owner = Me
        Dialogo.NOrden = NOrden
        Dialogo.IDLinea = IDLinea
        Dialogo.NProceso = NProceso

        ' Modal call: execution waits here until the operator closes the dialog, after which ok,
        ' dtUnidades, TipoEnvasado, NEnvase and CerrarEnvase are read back from it.
        Dialogo.ShowDialog()

        ' If the operator does not confirm, nothing is recorded and control goes straight to
        ' disposing the dialog and restoring the timers.
        If Dialogo.ok Then
            Dim fila As DataRow
            ' This one table instance is passed to every lookup, insert and detail call for all
            ' rows of both loops.
            Dim dtUnidades As New DataTable
            Dim COVEnvase1 As String
            Dim COVEnvase2 As String
            Dim COVEnvase3 As String

            ' Current container codes are fetched only outside Saldo mode; with Saldo = True the
            ' three COVEnvase variables stay Nothing and are passed that way to
            ' CrearDetalleUnidades.
            If Saldo = False Then
                COVEnvase1 = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 1, Nothing)
                COVEnvase2 = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 2, Nothing)
                COVEnvase3 = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 3, Nothing)
            End If

            ' A non-modal notice is shown before the long run of database and printing calls,
            ' which all execute on the UI thread.
            Dim Aviso As New dlgAvisoProduccion
            Aviso.Owner = Me
            Aviso.Mensaje = "VALIDANDO UNIDADES..."

            Aviso.Show()
            Aviso.BringToFront()
            ' DoEvents lets the notice paint now; it also processes any other UI messages already
            ' queued for the application before the work begins.
            Application.DoEvents()

            ' One code is allocated before either loop, from prefix A and the server date, so
            ' every row confirmed in this dialog is inserted under the same CodigoAlbaran.
            Dim CodigoAlbaran As String = clsOrdenProduccion.AsignarCodigoAlbaranExternoRecepcionArticulo("A", ObtenerFechaServidor(Nothing))

            ' No container filter is used when TipoEnvasado is 0 or when working in Saldo mode;
            ' every lookup in this loop passes 0 for all three container numbers.
            If Dialogo.TipoEnvasado = 0 Or Saldo = True Then
                For Each fila In Dialogo.dtUnidades.Rows
                    ' Rows whose Cantidad, after ExtraeCampo and TextoNumerico, is not greater
                    ' than zero are skipped, so blank or zero rows produce no reception, detail or
                    ' label.
                    If TextoNumerico(ExtraeCampo(fila.Item("Cantidad"), "", "dd/MM/yy"), 0, -1, False) > 0 Then
                        Dim Hilera As Integer
                        Dim Altura As Integer
                        Dim Pasillo As Integer
                        Dim NAlmacen As String
                        ' Location columns are read from the row only when Finalizacion is True;
                        ' otherwise NAlmacen stays Nothing and Pasillo, Hilera and Altura stay 0
                        ' when passed to CrearDetalleUnidades.
                        If Finalizacion = True Then
                            NAlmacen = ExtraeCampo(fila.Item("NAlmacen"), "", "dd/MM/yy")
                            Pasillo = ExtraeCampo(fila.Item("NPasillo"), 0, "dd/MM/yy")
                            Hilera = ExtraeCampo(fila.Item("Hilera"), 0, "dd/MM/yy")
                            Altura = ExtraeCampo(fila.Item("Altura"), 0, "dd/MM/yy")
                        End If
                        ' NNivel chooses the branch, and the branches differ mainly in the second
                        ' Boolean passed to CrearDetalleUnidades: False for level -1, True for
                        ' level 0 and for any other level.
                        Select Case fila.Item("NNivel")
                            Case Is = -1
                                ' Each row follows a fixed order: look up pending units into
                                ' dtUnidades, insert the reception with that table, create unit
                                ' details from it, then print the label. The lookup has to come
                                ' first because the next two calls take dtUnidades. With Saldo =
                                ' True the row's level is passed, otherwise -1.
                                clsOrdenProduccion.ObtenerUnidadesPendientesRecibir(
                                NOrden, IDLinea, NProceso, IIf(Saldo = True, True, False), IIf(Saldo = True, fila.Item("NNivel"), -1), 0, 0, 0, dtUnidades)


                                ' The quantity passed here is the raw ExtraeCampo value, while the
                                ' detail and label calls below use TextoNumerico of the same
                                ' column.
                                clsOrdenProduccion.InsertarNuevaRecepcionUnidades(CodigoAlbaran, NOrden, IDLinea, NProceso, dtUnidades, ExtraeCampo(fila.Item("Cantidad"), "", "dd/MM/yy"), fila.Item("NNivel"), NOperario)

                                ' Both Booleans are False only in this level -1 branch. The level
                                ' is converted to Integer here, and the trailing arguments carry
                                ' the numeric Cantidad between zeros and Nothing.
                                clsOrdenProduccion.CrearDetalleUnidades(
               NOrden, IDLinea, NProceso,
               False,
               False,
               CType(fila.Item("NNivel"), Integer), TerminalProduccion.NTerminal,
               Envasado1,
               Envasado2,
               Envasado3,
               COVEnvase1,
               COVEnvase2,
               COVEnvase3,
               EnvasadoAutomatico1,
               EnvasadoAutomatico2,
               EnvasadoAutomatico3,
               CantidadAutomaticaEnvase1,
               CantidadAutomaticaEnvase2,
               CantidadAutomaticaEnvase3,
               Finalizacion,
               TerminalProduccion.EtiquetadoraEnvasado1,
               TerminalProduccion.EtiquetadoraEnvasado2,
               TerminalProduccion.EtiquetadoraEnvasado3,
               NOperario, NAlmacen, Pasillo, Hilera, Altura, dtUnidades,
                                0, TextoNumerico(fila.Item("Cantidad"), "0", -1, False), 0, Nothing, 0)

                                ' One label is printed for each accepted row on the terminal's
                                ' unit label printer, carrying the row's level and numeric
                                ' quantity.
                                clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, fila.Item("NNivel"), TextoNumerico(fila.Item("Cantidad"), "0", -1, False), TerminalProduccion.EtiquetadoraUnidades, 0, Nothing)

                            ' Level 0 and the Case Else branch below make the same calls; only the
                            ' level value they pass differs.
                            Case Is = 0

                                clsOrdenProduccion.ObtenerUnidadesPendientesRecibir(NOrden, IDLinea, NProceso,
                                                            IIf(Saldo = True, True, False),
                                                            IIf(Saldo = True, fila.Item("NNivel"), -1),
                                                            0, 0, 0, dtUnidades)

                                clsOrdenProduccion.InsertarNuevaRecepcionUnidades(CodigoAlbaran, NOrden, IDLinea, NProceso, dtUnidades, ExtraeCampo(fila.Item("Cantidad"), "", "dd/MM/yy"), fila.Item("NNivel"), NOperario)

                                clsOrdenProduccion.CrearDetalleUnidades(
                                    NOrden, IDLinea, NProceso,
                                    False,
                                    True,
                                    fila.Item("NNivel"), TerminalProduccion.NTerminal,
                                    Envasado1,
                                    Envasado2,
                                    Envasado3,
                                    COVEnvase1,
                                    COVEnvase2,
                                    COVEnvase3,
                                    EnvasadoAutomatico1,
                                    EnvasadoAutomatico2,
                                    EnvasadoAutomatico3,
                                    CantidadAutomaticaEnvase1,
                                    CantidadAutomaticaEnvase2,
                                    CantidadAutomaticaEnvase3,
                                    Finalizacion,
                                    TerminalProduccion.EtiquetadoraEnvasado1,
                                    TerminalProduccion.EtiquetadoraEnvasado2,
                                    TerminalProduccion.EtiquetadoraEnvasado3,
                                    NOperario, NAlmacen, Pasillo, Hilera, Altura, dtUnidades,
                                            0, TextoNumerico(fila.Item("Cantidad"), "0", -1, False), 0, Nothing, 0)


                                clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, fila.Item("NNivel"), TextoNumerico(fila.Item("Cantidad"), "0", -1, False), TerminalProduccion.EtiquetadoraUnidades, 0, Nothing)

                            ' Any level other than -1 and 0 lands here; for level 2, the lookup
                            ' receives 2 when Saldo is True and -1 otherwise.
                            Case Else

                                clsOrdenProduccion.ObtenerUnidadesPendientesRecibir(NOrden, IDLinea, NProceso,
                                                            IIf(Saldo = True, True, False),
                                                            IIf(Saldo = True, fila.Item("NNivel"), -1),
                                                            0, 0, 0, dtUnidades)

                                clsOrdenProduccion.InsertarNuevaRecepcionUnidades(CodigoAlbaran, NOrden, IDLinea, NProceso, dtUnidades, ExtraeCampo(fila.Item("Cantidad"), "", "dd/MM/yy"), fila.Item("NNivel"), NOperario)

                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso,
                                                False,
                                                True,
                                                fila.Item("NNivel"), TerminalProduccion.NTerminal,
                                                Envasado1,
                                                Envasado2,
                                                Envasado3,
                                                COVEnvase1,
                                                COVEnvase2,
                                                COVEnvase3,
                                                EnvasadoAutomatico1,
                                                EnvasadoAutomatico2,
                                                EnvasadoAutomatico3,
                                                CantidadAutomaticaEnvase1,
                                                CantidadAutomaticaEnvase2,
                                                CantidadAutomaticaEnvase3,
                                                Finalizacion,
                                                TerminalProduccion.EtiquetadoraEnvasado1,
                                                TerminalProduccion.EtiquetadoraEnvasado2,
                                                TerminalProduccion.EtiquetadoraEnvasado3,
                                                NOperario, NAlmacen, Pasillo, Hilera, Altura, dtUnidades,
                                                            0, TextoNumerico(fila.Item("Cantidad"), "0", -1, False), 0, Nothing, 0)


                                clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, fila.Item("NNivel"), TextoNumerico(fila.Item("Cantidad"), "0", -1, False), TerminalProduccion.EtiquetadoraUnidades, 0, Nothing)
                        End Select
                    End If
                Next
            Else

                ' Container-filtered mode is reached only when TipoEnvasado is not 0 and Saldo is
                ' False, so in this loop the Saldo-dependent IIf arguments always resolve to False
                ' and -1.
                For Each fila In Dialogo.dtUnidades.Rows
                    If TextoNumerico(ExtraeCampo(fila.Item("Cantidad"), "", "dd/MM/yy"), 0, -1, False) > 0 Then
                        Dim Hilera As Integer
                        Dim Altura As Integer
                        Dim Pasillo As Integer
                        Dim NAlmacen As String
                        If Finalizacion = True Then
                            NAlmacen = ExtraeCampo(fila.Item("NAlmacen"), "", "dd/MM/yy")
                            Pasillo = ExtraeCampo(fila.Item("NPasillo"), 0, "dd/MM/yy")
                            Hilera = ExtraeCampo(fila.Item("Hilera"), 0, "dd/MM/yy")
                            Altura = ExtraeCampo(fila.Item("Altura"), 0, "dd/MM/yy")
                        End If
                        ' The branch rules match the unfiltered loop; only the three container
                        ' arguments of the lookup change.
                        Select Case fila.Item("NNivel")
                            Case Is = -1

                                ' Dialogo.NEnvase goes into the slot matching TipoEnvasado and the
                                ' other two slots get 0; for example, TipoEnvasado 2 with NEnvase
                                ' 57 passes 0, 57, 0. IIf evaluates both operands, so NEnvase is
                                ' read for all three slots even where it is not used.
                                clsOrdenProduccion.ObtenerUnidadesPendientesRecibir(NOrden, IDLinea, NProceso,
                                                                                    IIf(Saldo = True, True, False),
                                                                                    IIf(Saldo = True, fila.Item("NNivel"), -1),
                                                                                    IIf(Dialogo.TipoEnvasado = 1, Dialogo.NEnvase, 0),
                                                                                    IIf(Dialogo.TipoEnvasado = 2, Dialogo.NEnvase, 0),
                                                                                    IIf(Dialogo.TipoEnvasado = 3, Dialogo.NEnvase, 0),
                                                                                    dtUnidades)

                                ' This insert uses the same shared CodigoAlbaran, so filtered rows
                                ' from one dialog also end up under a single code.
                                clsOrdenProduccion.InsertarNuevaRecepcionUnidades(CodigoAlbaran, NOrden, IDLinea, NProceso, dtUnidades, ExtraeCampo(fila.Item("Cantidad"), "", "dd/MM/yy"), fila.Item("NNivel"), NOperario)

                                ' The pending units found for the chosen container drive the
                                ' detail creation here; the level -1 branch passes False as the
                                ' second Boolean.
                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso,
                                                False,
                                                False,
                                                fila.Item("NNivel"), TerminalProduccion.NTerminal,
                                                Envasado1,
                                                Envasado2,
                                                Envasado3,
                                                COVEnvase1,
                                                COVEnvase2,
                                                COVEnvase3,
                                                EnvasadoAutomatico1,
                                                EnvasadoAutomatico2,
                                                EnvasadoAutomatico3,
                                                CantidadAutomaticaEnvase1,
                                                CantidadAutomaticaEnvase2,
                                                CantidadAutomaticaEnvase3,
                                                Finalizacion,
                                                TerminalProduccion.EtiquetadoraEnvasado1,
                                                TerminalProduccion.EtiquetadoraEnvasado2,
                                                TerminalProduccion.EtiquetadoraEnvasado3,
                                                NOperario, NAlmacen, Pasillo, Hilera, Altura, dtUnidades,
                                            0, TextoNumerico(fila.Item("Cantidad"), "0", -1, False), 0, Nothing, 0)


                                clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, fila.Item("NNivel"), TextoNumerico(fila.Item("Cantidad"), "0", -1, False), TerminalProduccion.EtiquetadoraUnidades, 0, Nothing)

                            ' As in the unfiltered loop, level 0 and all other levels pass True as
                            ' the second Boolean to CrearDetalleUnidades.
                            Case Is = 0
                                clsOrdenProduccion.ObtenerUnidadesPendientesRecibir(NOrden, IDLinea, NProceso,
                                                                                    IIf(Saldo = True, True, False),
                                                                                    IIf(Saldo = True, fila.Item("NNivel"), -1),
                                                                                    IIf(Dialogo.TipoEnvasado = 1, Dialogo.NEnvase, 0),
                                                                                    IIf(Dialogo.TipoEnvasado = 2, Dialogo.NEnvase, 0),
                                                                                    IIf(Dialogo.TipoEnvasado = 3, Dialogo.NEnvase, 0),
                                                                                    dtUnidades)


                                clsOrdenProduccion.InsertarNuevaRecepcionUnidades(CodigoAlbaran, NOrden, IDLinea, NProceso, dtUnidades, ExtraeCampo(fila.Item("Cantidad"), "", "dd/MM/yy"), fila.Item("NNivel"), NOperario)

                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso,
                                                False,
                                                True,
                                                fila.Item("NNivel"), TerminalProduccion.NTerminal,
                                                Envasado1,
                                                Envasado2,
                                                Envasado3,
                                                COVEnvase1,
                                                COVEnvase2,
                                                COVEnvase3,
                                                EnvasadoAutomatico1,
                                                EnvasadoAutomatico2,
                                                EnvasadoAutomatico3,
                                                CantidadAutomaticaEnvase1,
                                                CantidadAutomaticaEnvase2,
                                                CantidadAutomaticaEnvase3,
                                                Finalizacion,
                                                TerminalProduccion.EtiquetadoraEnvasado1,
                                                TerminalProduccion.EtiquetadoraEnvasado2,
                                                TerminalProduccion.EtiquetadoraEnvasado3,
                                                NOperario, NAlmacen, Pasillo, Hilera, Altura, dtUnidades,
                                                0, TextoNumerico(fila.Item("Cantidad"), "0", -1, False), 0, Nothing, 0)


                                clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, fila.Item("NNivel"), TextoNumerico(fila.Item("Cantidad"), "0", -1, False), TerminalProduccion.EtiquetadoraUnidades, 0, Nothing)

                            ' Same calls as the level 0 branch above; the row's level itself
                            ' reaches the lookup only as -1 here, because Saldo is always False in
                            ' this loop.
                            Case Else
                                clsOrdenProduccion.ObtenerUnidadesPendientesRecibir(NOrden, IDLinea, NProceso,
                                                                                    IIf(Saldo = True, True, False),
                                                                                    IIf(Saldo = True, fila.Item("NNivel"), -1),
                                                                                    IIf(Dialogo.TipoEnvasado = 1, Dialogo.NEnvase, 0),
                                                                                    IIf(Dialogo.TipoEnvasado = 2, Dialogo.NEnvase, 0),
                                                                                    IIf(Dialogo.TipoEnvasado = 3, Dialogo.NEnvase, 0),
                                                                                    dtUnidades)

                                clsOrdenProduccion.InsertarNuevaRecepcionUnidades(CodigoAlbaran, NOrden, IDLinea, NProceso, dtUnidades, ExtraeCampo(fila.Item("Cantidad"), "", "dd/MM/yy"), fila.Item("NNivel"), NOperario)

                                clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso,
                                                False,
                                                True,
                                                fila.Item("NNivel"), TerminalProduccion.NTerminal,
                                                Envasado1,
                                                Envasado2,
                                                Envasado3,
                                                COVEnvase1,
                                                COVEnvase2,
                                                COVEnvase3,
                                                EnvasadoAutomatico1,
                                                EnvasadoAutomatico2,
                                                EnvasadoAutomatico3,
                                                CantidadAutomaticaEnvase1,
                                                CantidadAutomaticaEnvase2,
                                                CantidadAutomaticaEnvase3,
                                                Finalizacion,
                                                TerminalProduccion.EtiquetadoraEnvasado1,
                                                TerminalProduccion.EtiquetadoraEnvasado2,
                                                TerminalProduccion.EtiquetadoraEnvasado3,
                                                NOperario, NAlmacen, Pasillo, Hilera, Altura, dtUnidades,
                                                0, TextoNumerico(fila.Item("Cantidad"), "0", -1, False), 0, Nothing, 0)


                                clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, fila.Item("NNivel"), TextoNumerico(fila.Item("Cantidad"), "0", -1, False), TerminalProduccion.EtiquetadoraUnidades, 0, Nothing)
                        End Select
                    End If
                Next
            End If
            ' Closing a container is offered only outside Saldo mode and only when the dialog
            ' reports CerrarEnvase; CType is needed because the late-bound property comes back as
            ' Object.
            If Saldo = False Then
                If CType(Dialogo.CerrarEnvase, Boolean) = True Then
                    ' Only the first enabled container is closed, checked in the order 1, 2, 3;
                    ' with Envasado1 False and both 2 and 3 True, only btnCerrarEnvase2 is
                    ' clicked. PerformClick raises that button's Click handler as if the operator
                    ' had pressed it.
                    If Envasado1 = True Then
                        btnCerrarEnvase1.PerformClick()
                    Else
                        If Envasado2 = True Then
                            btnCerrarEnvase2.PerformClick()
                        Else
                            If Envasado3 = True Then
                                btnCerrarEnvase3.PerformClick()
                            End If
                        End If
                    End If
                End If
            End If

            ' The produced quantity is refreshed only after all rows are stored, so it counts
            ' every reception just inserted; the external-process view is refreshed next, and the
            ' notice closes last.
            clsOrdenProduccion.ActualizarCantidadProducida(NOrden, IDLinea, Nothing)
            ActualizarProcesoExterno()
            Aviso.Close()


        End If
        ' These steps run whether or not the operator confirmed: the dialog is disposed, the
        ' timers paused at the start are restarted, and the lock counters are reset.
        Dialogo.Dispose()
        ActivarTimers(True)
        ResetearContadoresBloqueo()
    End Sub
#End Region

End Class
