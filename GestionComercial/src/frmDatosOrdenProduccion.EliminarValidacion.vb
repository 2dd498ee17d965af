' Lets office staff undo validated units, change the state of a production process or of the whole
' order, and review units already produced. Each handler opens a modal dialog marked for office
' validation and acts only when that dialog's ok is set, reading its tables and chosen states
' afterwards. Undoing validations and reviewing units post stock movements through
' clsOrdenProduccion and clsDatosArticulo, then refresh the form's unit views. The state handlers
' write the new state, log it with the current operator and terminal, and reload the state
' display. Finishing the last process also finishes the whole order.
Imports Procesos
Imports TypeParse

Partial Public Class frmDatosOrdenProduccion
    Inherits System.Windows.Forms.Form

    ' ''''''''''''''''''''''''''''''
    ' Origen 
    ' ''''''''''''''''''''''''''''''

    Private Sub btnEliminarValidacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarValidacion.Click

        ' Undoes validated units chosen in dlgValidacionUnidades. When Finalizacion is set, it
        ' also reverses the matching stock movements, returns base article stock and recomputes
        ' the produced quantity.
        Dim dlgUnidades As New dlgValidacionUnidades

        ' NAl, NPas, Hil and Alt hold the current row's location. They are filled only when
        ' Finalizacion is set, which is also the only case in which MovimientoStock reads them.
        Dim rLocalizacion As DataRow
        Dim rUnidades As DataRow
        Dim NAl As String
        Dim NPas As Integer
        Dim Hil As Integer
        Dim Alt As Integer

        dlgUnidades.NombreEnvase1 = Me.NombreEnvase1
        dlgUnidades.NombreEnvase2 = Me.NombreEnvase2
        dlgUnidades.NombreEnvase3 = Me.NombreEnvase3
        ' The packaging type of the preceding process picks which of the two row loops below runs.
        dlgUnidades.TipoEnvasado = clsOrdenProduccion.ObtenerEnvasadoProcesoAnterior(NOrden, NLinea, IDProceso)
        dlgUnidades.Eliminacion = True
        dlgUnidades.Finalizacion = Me.Finalizacion
        dlgUnidades.EnvasadoManual = False
        dlgUnidades.Owner = Me
        dlgUnidades.ValidacionOficina = True
        dlgUnidades.NOrden = NOrden
        dlgUnidades.IDLinea = NLinea
        dlgUnidades.NProceso = IDProceso
        dlgUnidades.ShowDialog()
        ' If the dialog is cancelled nothing is written, and the dialog is still disposed at the
        ' end.
        If dlgUnidades.ok Then
            Dim dlgAviso As New dlgAvisoProduccion

            dlgAviso.Owner = Me
            dlgAviso.Mensaje = "ELIMINANDO VALIDACIÓN UNIDADES..."
            dlgAviso.ValidacionOficina = True

            ' The notice is shown modeless and DoEvents lets it paint before the loops below tie
            ' up the UI thread; it is closed once all writes finish.
            dlgAviso.Show()
            dlgAviso.BringToFront()
            Application.DoEvents()

            ' Both loops are the same except for level -1. When the packaging type is nonzero,
            ' that call also passes -1, TipoEnvasado and the dialog's NEnvase.
            If dlgUnidades.TipoEnvasado = 0 Then
                For Each rUnidades In dlgUnidades.dtUnidades.Rows
                    ' Rows whose quantity is empty, zero or negative are skipped, so only units
                    ' actually picked in the dialog are removed.
                    If TextoNumerico(ExtraeCampo(rUnidades("Cantidad"), "", "dd/MM/yy"), 0, -1) > 0 Then
                        If Me.Finalizacion Then
                            NAl = ExtraeCampo(rUnidades("NAlmacen"), "", "dd/MM/yy")
                            NPas = ExtraeCampo(rUnidades("NPasillo"), 0, "dd/MM/yy")
                            Hil = ExtraeCampo(rUnidades("Hilera"), 0, "dd/MM/yy")
                            Alt = ExtraeCampo(rUnidades("Altura"), 0, "dd/MM/yy")
                        End If

                        ' NNivel picks the kind of unit. -1 means loose units (flag False, no
                        ' level), 0 means boxes (flag True, level 0), and any other value is a
                        ' pallet level passed on as is. Example: NNivel 3 and Cantidad 10 removes
                        ' 10 units at level 3 and, when finishing, posts a movement of 10 at that
                        ' row's location with level 3.
                        Select Case rUnidades("NNivel")

                            Case -1
                                clsOrdenProduccion.EliminarValidacionUnidadesProduccion(NOrden, NLinea, IDProceso, TextoNumerico(rUnidades("Cantidad"), "0"), False)
                                ' The stock movement is posted only when finishing, using the
                                ' location read above. Its fourth argument is False in every call
                                ' here.
                                If Me.Finalizacion Then clsOrdenProduccion.MovimientoStock(NOrden, NLinea, TextoNumerico(rUnidades("Cantidad"), "0"), False, NAl, NPas, Hil, Alt, False, NOperarioActual)

                            Case 0 ' Caja
                                clsOrdenProduccion.EliminarValidacionUnidadesProduccion(NOrden, NLinea, IDProceso, TextoNumerico(rUnidades("Cantidad"), "0"), True, 0)
                                If Me.Finalizacion Then clsOrdenProduccion.MovimientoStock(NOrden, NLinea, TextoNumerico(rUnidades("Cantidad"), "0"), False, NAl, NPas, Hil, Alt, True, NOperarioActual, 0)
                            Case Else ' Palet
                                clsOrdenProduccion.EliminarValidacionUnidadesProduccion(NOrden, NLinea, IDProceso, TextoNumerico(rUnidades("Cantidad"), "0"), True, TextoNumerico(rUnidades("NNivel"), "0"))
                                If Me.Finalizacion Then clsOrdenProduccion.MovimientoStock(NOrden, NLinea, TextoNumerico(rUnidades("Cantidad"), "0"), False, NAl, NPas, Hil, Alt, True, NOperarioActual, TextoNumerico(rUnidades("NNivel"), "0"))

                        End Select

                    End If
                Next
            Else
                For Each rUnidades In dlgUnidades.dtUnidades.Rows
                    If TextoNumerico(ExtraeCampo(rUnidades("Cantidad"), "", "dd/MM/yy"), 0, -1) > 0 Then
                        If Me.Finalizacion Then
                            NAl = ExtraeCampo(rUnidades("NAlmacen"), "", "dd/MM/yy")
                            NPas = ExtraeCampo(rUnidades("NPasillo"), 0, "dd/MM/yy")
                            Hil = ExtraeCampo(rUnidades("Hilera"), 0, "dd/MM/yy")
                            Alt = ExtraeCampo(rUnidades("Altura"), 0, "dd/MM/yy")
                        End If

                        Select Case rUnidades("NNivel")

                            Case -1
                                clsOrdenProduccion.EliminarValidacionUnidadesProduccion(NOrden, NLinea, IDProceso, TextoNumerico(rUnidades("Cantidad"), "0"), False, -1, dlgUnidades.TipoEnvasado, dlgUnidades.NEnvase)
                                If Me.Finalizacion Then clsOrdenProduccion.MovimientoStock(NOrden, NLinea, TextoNumerico(rUnidades("Cantidad"), "0"), False, NAl, NPas, Hil, Alt, False, NOperarioActual)

                            Case 0 ' Caja
                                clsOrdenProduccion.EliminarValidacionUnidadesProduccion(NOrden, NLinea, IDProceso, TextoNumerico(rUnidades("Cantidad"), "0"), True, 0)
                                If Me.Finalizacion Then clsOrdenProduccion.MovimientoStock(NOrden, NLinea, TextoNumerico(rUnidades("Cantidad"), "0"), False, NAl, NPas, Hil, Alt, True, NOperarioActual, 0)
                            Case Else ' Palet
                                clsOrdenProduccion.EliminarValidacionUnidadesProduccion(NOrden, NLinea, IDProceso, TextoNumerico(rUnidades("Cantidad"), "0"), True, TextoNumerico(rUnidades("NNivel"), "0"))
                                If Me.Finalizacion Then clsOrdenProduccion.MovimientoStock(NOrden, NLinea, TextoNumerico(rUnidades("Cantidad"), "0"), False, NAl, NPas, Hil, Alt, True, NOperarioActual, TextoNumerico(rUnidades("NNivel"), "0"))

                        End Select
                    End If
                Next

            End If

            If Me.Finalizacion Then
                ' After the units are removed, each base article quantity listed by the dialog is
                ' added back to its location with Sumar, under the production order document type,
                ' with the server date and operator 0.
                For Each rLocalizacion In dlgUnidades.dtUbicacionesArticulosBase.Rows
                    clsDatosArticulo.OperacionStock(rLocalizacion("NArticulo"), rLocalizacion("Talla"), rLocalizacion("Color"), rLocalizacion("NAlmacen"), rLocalizacion("NPasillo"), rLocalizacion("Hilera"), rLocalizacion("Altura"), ExtraeCampo(rLocalizacion("Cantidad"), 0, "dd/MM/yy"), clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.OrdenesProduccion, NOrden, NLinea, ObtenerFechaServidor, 0, True)
                Next

            End If

            ' The produced quantity is recomputed only after all removals so it reflects them.
            If Me.Finalizacion Then clsOrdenProduccion.ActualizarCantidadProducida(NOrden, NLinea)

            dlgAviso.Close()

            ' The unit and packaging views are refreshed from the updated data.
            ActualizarUnidades()
            ActualizarEnvases()

        End If
        dlgUnidades.Dispose()

    End Sub

    Private Sub btnCambioEstadoProceso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEstadoProceso.Click

        ' The order object and the current process state are read before the dialog opens, so the
        ' dialog starts from the stored state.
        Dim OrdenProduccion As New clsOrdenProduccion(NOrden)
        Dim EstadoInicial As Integer = OrdenProduccion.ObtenerEstadoProceso(NLinea, IDProceso)
        Dim dlgCambio As New dlgCambioEstadoProceso

        dlgCambio.Owner = Me
        dlgCambio.EstadoInicial = EstadoInicial
        dlgCambio.ValidacionOficina = True
        dlgCambio.ShowDialog()
        If dlgCambio.ok Then
            ' OrdenProduccion.Estado was loaded when OrdenProduccion was built. Opening a process on a pending order moves
            ' the order to state 1, which is written and logged.
            If OrdenProduccion.Estado = clsOrdenProduccion.EstadosOrden.PENDIENTE And dlgCambio.EstadoFinal = clsOrdenProduccion.EstadosProceso.ABIERTO Then
                clsOrdenProduccion.CambiarEstadoOrden(NOrden, 1)
                clsOrdenProduccion.RegistrarCambioEstadoOrden(NOperarioActual, TerminalProduccion.NTerminal, NOrden, 1)
                CargarEstadoOrden()
            End If

            ' The process state is read again, and the change is logged and written only when it
            ' differs from the chosen state. Picking the current state therefore adds no log
            ' entry. The log entry is written before the state itself.
            If OrdenProduccion.ObtenerEstadoProceso(NLinea, IDProceso) <> dlgCambio.EstadoFinal Then
                clsOrdenProduccion.RegistrarCambioEstadoProceso(NOperarioActual, TerminalProduccion.NTerminal, NOrden, NLinea, IDProceso, dlgCambio.EstadoFinal)
                clsOrdenProduccion.CambioEstadoProceso(NOrden, NLinea, IDProceso, dlgCambio.EstadoFinal)
            End If

            ' Finishing a process or sending it back to pending clocks every operator out of that
            ' process.
            If dlgCambio.EstadoFinal = clsOrdenProduccion.EstadosProceso.FINALIZADO Or dlgCambio.EstadoFinal = clsOrdenProduccion.EstadosProceso.PENDIENTE Then
                clsOrdenProduccion.SalidaTodosOperariosProceso(NOrden, NLinea, IDProceso)
            End If

            If dlgCambio.EstadoFinal = clsOrdenProduccion.EstadosProceso.FINALIZADO Then

                ' When this was the last process, the order moves to state 2. Its remaining
                ' processes are finished, all operators are clocked out of the order, the change
                ' is logged and the order display is reloaded.
                If clsOrdenProduccion.ComprobarFinalizacionUltimoProceso(NOrden, IDProceso) Then
                    clsOrdenProduccion.CambiarEstadoOrden(NOrden, 2)
                    OrdenProduccion.FinalizarProcesosOrden(NOperarioActual, TerminalProduccion.NTerminal)
                    clsOrdenProduccion.SalidaTodosOperariosOrden(NOrden)
                    clsOrdenProduccion.RegistrarCambioEstadoOrden(NOperarioActual, TerminalProduccion.NTerminal, NOrden, 2)
                    CargarEstadoOrden()
                End If
            End If
            ' The process display is reloaded after any confirmed change, even when nothing was
            ' written.
            CargarEstadoProceso(NLinea, IDProceso)
        End If

    End Sub

    Private Sub btnCambioEstadoOrden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEstadoOrden.Click

        ' Changes the order state chosen in dlgCambioEstadoOrden, starting the dialog from the
        ' state loaded here.
        Dim OrdenProduccion As New clsOrdenProduccion(NOrden)
        Dim dlgCambio As New dlgCambioEstadoOrden

        dlgCambio.Owner = Me
        dlgCambio.ValidacionOficina = True
        dlgCambio.EstadoInicial = OrdenProduccion.Estado
        dlgCambio.ShowDialog()
        If dlgCambio.ok Then

            If dlgCambio.EstadoFinal = clsOrdenProduccion.EstadosOrden.FINALIZADA Then
                ' The order is loaded again so the open-process check sees its current processes.
                OrdenProduccion = New clsOrdenProduccion(NOrden)
                If OrdenProduccion.ComprobarProcesosAbiertos Then
                    ' Answering No leaves the order and its processes unchanged. The state is
                    ' neither written nor logged.
                    If MsgBox("Atención: Existen procesos que no están finalizados, ¿Desea finalizarlos?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
            End If

            ' Finishing the order finishes all its processes and clocks out every operator before
            ' the new state is written, so the process display is reloaded first.
            If dlgCambio.EstadoFinal = clsOrdenProduccion.EstadosOrden.FINALIZADA Then
                OrdenProduccion.FinalizarProcesosOrden(NOperarioActual, TerminalProduccion.NTerminal)
                clsOrdenProduccion.SalidaTodosOperariosOrden(NOrden)
                CargarEstadoProceso(NLinea, IDProceso)
            End If
            clsOrdenProduccion.CambiarEstadoOrden(NOrden, dlgCambio.EstadoFinal)
            clsOrdenProduccion.RegistrarCambioEstadoOrden(NOperarioActual, TerminalProduccion.NTerminal, NOrden, dlgCambio.EstadoFinal)
            ' Only the local object is updated here; the shown state comes from CargarEstadoOrden.
            OrdenProduccion.Estado = dlgCambio.EstadoFinal
            CargarEstadoOrden()

        End If

    End Sub

    Private Sub btnRevisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRevisar.Click

        Revisar()

    End Sub

    ''' <summary>
    ''' Reviews the units of this order line for the form's article, colour and size. It moves stock
    ''' from the origin locations to the locations chosen in dlgRevisionUnidades and records a
    ''' validation for each reviewed row.
    ''' </summary>
    Private Sub Revisar()

        Dim dlgRevision As New dlgRevisionUnidades
        Dim rUnidades As DataRow

        dlgRevision.NOrden = Me.NOrden
        dlgRevision.IDLinea = Me.NLinea
        dlgRevision.NArticulo = Me.NArticulo
        dlgRevision.Color = Me.ColorArt
        dlgRevision.Talla = Me.TallaArt
        dlgRevision.ValidacionOficina = True
        dlgRevision.Owner = Me
        dlgRevision.ShowDialog()
        If dlgRevision.ok Then

            ' First, each origin location with a positive quantity has that quantity subtracted
            ' for the dialog's article, size and colour.
            For Each rUnidades In dlgRevision.dtUbiacionesOrigen.Rows()
                If TextoNumerico(ExtraeCampo(rUnidades("Cantidad"), 0, "dd/MM/yy"), "0") > 0 Then
                    clsDatosArticulo.OperacionStock(dlgRevision.NArticulo, dlgRevision.Talla, dlgRevision.Color, rUnidades("NAlmacen"), rUnidades("NPasillo"), rUnidades("Hilera"), rUnidades("Altura"), ExtraeCampo(rUnidades("Cantidad"), 0, "dd/MM/yy"), clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.OrdenesProduccion, NOrden, NLinea, ObtenerFechaServidor, NOperarioActual, True)
                End If
            Next

            ' Next, the reviewed rows are added at their new locations, using each row's own
            ' article, size and colour.
            For Each rUnidades In dlgRevision.dtUnidades.Rows
                If TextoNumerico(ExtraeCampo(rUnidades("Cantidad"), 0, "dd/MM/yy"), "0") > 0 Then
                    If ExtraeCampo(rUnidades("NNivel"), 0, "dd/MM/yy") <> 0 Then ' Si esta en el suelo no se reacomoda
                        clsDatosArticulo.OperacionStock(rUnidades("NArticulo"), rUnidades("Talla"), rUnidades("Color"), rUnidades("NAlmacen"), rUnidades("NPasillo"), rUnidades("Hilera"), rUnidades("Altura"), ExtraeCampo(rUnidades("Cantidad"), 0, "dd/MM/yy"), clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.OrdenesProduccion, NOrden, NLinea, ObtenerFechaServidor, NOperarioActual, True)
                    End If
                    ' A validation record is written for every row with a positive quantity,
                    ' including level 0 rows whose stock is not re-added, with the row's level and
                    ' balance reason.
                    clsOrdenProduccion.CrearRegistroValidacionUnidades(NOrden, NLinea, IDProceso, rUnidades("NNivel"), ExtraeCampo(rUnidades("Cantidad"), 0, "dd/MM/yy"), NOperarioActual, rUnidades("NMotivoSaldo"))
                End If
            Next

            ' The unit view is refreshed only after every row has been posted.
            ActualizarUnidades()
        End If

    End Sub

    Private Sub dgResumen_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgResumen.CellContentClick

    End Sub


End Class
