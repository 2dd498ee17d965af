' Creates production units by hand for the current order, line and process. It stops the form's
' timers, gathers quantities per level in a validation dialog, and for each row with a positive
' quantity takes a new unit code, records the unit detail and prints its label. Afterwards it can
' close a packaging, and when finalizing it subtracts the chosen base-article locations from stock
' and updates the produced quantity. Raw-material consumption is then applied for the summed
' quantity, and the units, external process, packaging and consumption views are reloaded.
' btnCambioEstado simply delegates to CambioEstado.
Partial Public Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form

    Private Sub CrearUnidadesManuales()
        Dim EtiquetaProcesadaID As Integer

        Dim NAlmacen As String
        Dim Pasillo As Integer
        Dim Hilera As Integer
        Dim Altura As Integer

        Dim ContadorUnidadesMP As Integer

        ' The three current packaging codes are read once, before the dialog opens, and the same
        ' values are passed to every CrearDetalleUnidades call in the loop.
        Dim NEnvase1 As String = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 1)
        Dim NEnvase2 As String = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 2)
        Dim NEnvase3 As String = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 3)

        ' The timers stay off from here until the end of the method, through the dialog and the
        ' unit creation; they are switched back on after the dialog is disposed, also when it is
        ' cancelled.
        ActivarTimers(False)

        Dim dlgCantidades As New dlgValidacionUnidades
        dlgCantidades.Creacion = Creacion
        dlgCantidades.Finalizacion = Finalizacion
        dlgCantidades.NOrden = NOrden
        dlgCantidades.IDLinea = IDLinea
        ' True when at least one packaging is enabled but not automatic; for example, Envasado2
        ' True with EnvasadoAutomatico2 False gives True even if packaging 1 is automatic. And
        ' binds tighter than Or, so each And pair is evaluated on its own.
        dlgCantidades.EnvasadoManual = IIf(Envasado1 And Not EnvasadoAutomatico1 Or Envasado2 And Not EnvasadoAutomatico2 Or Envasado3 And Not EnvasadoAutomatico3,
                                                                                  True, False)
        dlgCantidades.Owner = Me
        dlgCantidades.ShowDialog()
        ' Nothing is created unless the dialog reports ok; on cancel the method only disposes the
        ' dialog and restarts the timers.
        If dlgCantidades.ok Then
            Dim dlgAviso As New dlgAvisoProduccion
            dlgAviso.Owner = Me
            dlgAviso.Mensaje = "CREANDO UNIDADES..."
            ' The notice is modeless, and DoEvents lets it paint before the synchronous work below
            ' occupies the UI thread. It is closed after the consumption step.
            dlgAviso.Show()
            dlgAviso.BringToFront()

            Application.DoEvents()

            Dim dtMaquinas As New DataTable
            dtMaquinas = clsOrdenProduccion.ObtenerMaquinasAsignadasProceso(NOrden, IDLinea, NProceso)
            Dim NMaquina As Integer

            ' Only the first assigned machine's Codigo is used; with no rows NMaquina stays 0 and
            ' 0 is passed for every unit.
            If dtMaquinas.Rows.Count > 0 Then
                NMaquina = ExtraeCampo(dtMaquinas.Rows(0).Item("Codigo"), , "dd/MM/yy")
            End If

            For Each row As DataRow In dlgCantidades.dtUnidades.Rows
                ' Rows whose quantity is blank or zero are not created, but they still reach the
                ' counter at the end of the loop, where they add 0.
                If TextoNumerico(ExtraeCampo(row.Item("Cantidad"), 0, "dd/MM/yy")) > 0 Then
                    '----- TOTAL o PARCIAL ------
                    If Finalizacion Then
                        NAlmacen = ExtraeCampo(row.Item("NAlmacen"), , "dd/MM/yy")
                        Pasillo = ExtraeCampo(row.Item("NPasillo"), 0, "dd/MM/yy")
                        Hilera = ExtraeCampo(row.Item("Hilera"), 0, "dd/MM/yy")
                        Altura = ExtraeCampo(row.Item("Altura"), 0, "dd/MM/yy")

                    End If

                    ' The three branches differ only in the fifth argument: level -1 passes False,
                    ' while level 0 and any other level pass True. Each branch takes a fresh unit
                    ' code first and prints the label under that same code.
                    Select Case row.Item("NNivel")
                        Case -1
                            EtiquetaProcesadaID = clsOrdenProduccion.ObtenerCodigoUnidadProduccion(NOrden, IDLinea)
                            clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, True, False, row.Item("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, _
                                                 NEnvase1, NEnvase2, NEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, _
                                                 CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario,
                                                 NAlmacen, Pasillo, Hilera, Altura, , _
                                                 EtiquetaProcesadaID, TextoNumerico(row.Item("Cantidad")), NMaquina, , ExtraeCampo(row.Item("NMotivoSaldo"), 0, "dd/MM/yy"))
                            clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, row.Item("NNivel"), TextoNumerico(row.Item("Cantidad")), EtiquetaProcesadaID)

                        Case 0
                            EtiquetaProcesadaID = clsOrdenProduccion.ObtenerCodigoUnidadProduccion(NOrden, IDLinea)
                            clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, True, True, row.Item("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, _
                                                 NEnvase1, NEnvase2, NEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, _
                                                 CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario,
                                                 NAlmacen, Pasillo, Hilera, Altura, , _
                                                 EtiquetaProcesadaID, TextoNumerico(row.Item("Cantidad")), NMaquina, , ExtraeCampo(row.Item("NMotivoSaldo"), 0, "dd/MM/yy"))
                            clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, row.Item("NNivel"), TextoNumerico(row.Item("Cantidad")), EtiquetaProcesadaID)


                        Case Else
                            EtiquetaProcesadaID = clsOrdenProduccion.ObtenerCodigoUnidadProduccion(NOrden, IDLinea)
                            clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, True, True, row.Item("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, _
                                                 NEnvase1, NEnvase2, NEnvase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, _
                                                 CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario,
                                                 NAlmacen, Pasillo, Hilera, Altura, , _
                                                 EtiquetaProcesadaID, TextoNumerico(row.Item("Cantidad")), NMaquina, , ExtraeCampo(row.Item("NMotivoSaldo"), 0, "dd/MM/yy"))
                            clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, row.Item("NNivel"), TextoNumerico(row.Item("Cantidad")), EtiquetaProcesadaID)
                    End Select
                End If

                ' The same parsing as the filter is used, so rows with quantities 5, blank and 3
                ' give 8 to ConsumoAutomaticoMP.
                ContadorUnidadesMP += TextoNumerico(ExtraeCampo(row.Item("Cantidad"), 0, "dd/MM/yy"))
            Next

            '------ SI SE HA SOLICITADO CERRAR EL ENVASE AL FINAL ------
            If dlgCantidades.CerrarEnvase Then
                ' Only the first enabled packaging, in the order 1, 2, 3, is closed. PerformClick
                ' runs that button's Click handler.
                If Envasado1 Then
                    btnCerrarEnvase1.PerformClick()
                Else
                    If Envasado2 Then
                        btnCerrarEnvase2.PerformClick()
                    Else
                        If Envasado3 Then
                            btnCerrarEnvase3.PerformClick()
                        End If
                    End If
                End If
            End If

            '-----REDUCIMOS LAS UBICACIONES ESCOGIDAS DEL STOCK-------------
            If Finalizacion Then
                ' Each location chosen in the dialog subtracts its own quantity for that article,
                ' size and colour at that warehouse position, recorded against this production
                ' order with the server date.
                For Each row As DataRow In dlgCantidades.dtUbicacionesArticulosBase.Rows
                    clsDatosArticulo.OperacionStock(row.Item("NArticulo"), row.Item("Talla"), row.Item("Color"), _
                                   row.Item("NAlmacen"), row.Item("NPasillo"), _
                                   row.Item("Hilera"), row.Item("Altura"), _
                                   row.Item("Cantidad"), clsDatosArticulo.OperacionesStock.Restar, _
                                   clsDatosArticulo.TiposDocumentos.OrdenesProduccion, NOrden, IDLinea, _
                                   ObtenerFechaServidor(Nothing), 0, True, Nothing, "")
                Next
            End If

            '------ CONSUMOS AUTOMATICOS DE MP -------
            ' Units created and finished in one step count as produced, as when Validar finishes them.
            If Finalizacion Then
                clsOrdenProduccion.ActualizarCantidadProducida(NOrden, IDLinea)
            End If

            ' Consumption runs whether or not the units were finalized, and it receives the
            ' quantity total gathered in the loop.
            clsOrdenProduccion.ConsumoAutomaticoMP(NOrden, IDLinea, ContadorUnidadesMP, NOperario)

            dlgAviso.Close()

            ' These reloads run only after the notice is closed, and only on the accepted path.
            ActualizarUnidades()
            ActualizarProcesoExterno()
            CargarEnvases()
            CargarConsumosMP()


        End If
        dlgCantidades.Dispose()
        ActivarTimers(True)
    End Sub

    Private Sub btnCambioEstado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEstado.Click
        CambioEstado()
    End Sub
End Class
