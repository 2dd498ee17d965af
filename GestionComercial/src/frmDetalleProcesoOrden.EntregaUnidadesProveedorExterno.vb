' Records a delivery of units from an order process to an external supplier and handles the
' units-received button on the same order detail form. EntregaUnidadesProveedorExterno pauses the
' form's timers and opens a validation dialog set up with the container names and the packaging
' type of the previous process. If that dialog is confirmed, it takes one delivery note code and
' records one delivery per row with a positive quantity. It then refreshes the external process
' and offers to print the note. Timers are restored on both the confirmed and cancelled paths.
Imports System.Drawing.Printing
Imports Gestion
Imports MySql.Data.MySqlClient
Partial Public Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form

    Private Sub EntregaUnidadesProveedorExterno()
        ' Timers stay off during the modal dialog and the database writes. They are switched back
        ' on at the end whether or not the dialog was confirmed.
        ActivarTimers(False)

        ' Declared As Object, so every property below is late-bound and is only checked at run
        ' time.
        Dim APEnviarUnidadesProveedor As Object = New dlgValidacionUnidades()
        APEnviarUnidadesProveedor.NombreEnvase1 = NombreEnvase1
        APEnviarUnidadesProveedor.NombreEnvase2 = NombreEnvase2
        APEnviarUnidadesProveedor.NombreEnvase3 = NombreEnvase3
        ' The packaging type comes from the previous process. A value of 0 takes the automatic
        ' branch. Values 1 to 3 choose which of the three container arguments receives NEnvase.
        APEnviarUnidadesProveedor.TipoEnvasado = clsOrdenProduccion.ObtenerEnvasadoProcesoAnterior(NOrden, IDLinea, NProceso)
        APEnviarUnidadesProveedor.ValidacionNEnvase = ValidacionNEnvase
        ' True when any of the three packaging slots is enabled but not automatic. For example,
        ' Envasado2 = True and EnvasadoAutomatico2 = False gives True.
        APEnviarUnidadesProveedor.EnvasadoManual = IIf((Envasado1 And Not EnvasadoAutomatico1) Or (Envasado2 And Not EnvasadoAutomatico2) Or (Envasado3 And Not EnvasadoAutomatico3), True, False)
        APEnviarUnidadesProveedor.Owner = Me
        APEnviarUnidadesProveedor.NOrden = NOrden
        APEnviarUnidadesProveedor.IDLinea = IDLinea
        APEnviarUnidadesProveedor.NProceso = NProceso
        APEnviarUnidadesProveedor.EntregaExterna = True
        APEnviarUnidadesProveedor.ShowDialog()
        ' On cancel, the code skips straight to disposing the dialog and restoring the timers.
        If APEnviarUnidadesProveedor.ok = True Then
            Dim dtUnd As New DataTable
            Dim dlgMensaje As New dlgAvisoProduccion
            dlgMensaje.Owner = Me
            dlgMensaje.Mensaje = "VALIDANDO UNIDADES..."
            ' The notice is shown modeless and DoEvents lets it paint before the blocking loop
            ' below starts.
            dlgMensaje.Show()
            dlgMensaje.BringToFront()
            Application.DoEvents()

            ' One delivery note code is taken before the loop, using the server date. Every row's
            ' delivery is then written under that same code.
            Dim NAlbaranExterno As String = clsOrdenProduccion.AsignarCodigoAlbaranExternoEntregaArticulo("A", ObtenerFechaServidor(Nothing))

            If APEnviarUnidadesProveedor.TipoEnvasado = 0 Then
                'Envasado Automático
                For Each rwR As DataRow In APEnviarUnidadesProveedor.dtUnidades.Rows
                    ' Rows whose Cantidad, once converted by ExtraeCampo and TextoNumerico, is
                    ' zero or less are skipped.
                    If TextoNumerico(ExtraeCampo(rwR("Cantidad"), "", "dd/MM/yy"), 0, -1, False) > 0 Then
                        ' The three cases make identical calls. Only the NNivel value passed along
                        ' differs.
                        Select Case rwR("NNivel")
                            Case -1
                                ' Fills dtUnd with the units pending for this level, with all
                                ' three container arguments at 0. The same table then feeds the
                                ' insert on the next line.
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, rwR("NNivel"), 0, 0, 0, dtUnd, Nothing)
                                clsOrdenProduccion.InsertarNuevaEntregaUnidades(NAlbaranExterno, NOrden, IDLinea, NProceso, NProveedorExterno, dtUnd, ExtraeCampo(rwR("Cantidad"), "", "dd/MM/yy"), rwR("NNivel"), NOperario)
                            Case 0
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, rwR("NNivel"), 0, 0, 0, dtUnd, Nothing)
                                clsOrdenProduccion.InsertarNuevaEntregaUnidades(NAlbaranExterno, NOrden, IDLinea, NProceso, NProveedorExterno, dtUnd, ExtraeCampo(rwR("Cantidad"), "", "dd/MM/yy"), rwR("NNivel"), NOperario)
                            Case Else
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, rwR("NNivel"), 0, 0, 0, dtUnd, Nothing)
                                clsOrdenProduccion.InsertarNuevaEntregaUnidades(NAlbaranExterno, NOrden, IDLinea, NProceso, NProveedorExterno, dtUnd, ExtraeCampo(rwR("Cantidad"), "", "dd/MM/yy"), rwR("NNivel"), NOperario)

                        End Select
                    End If
                Next
            Else
                'Envasado Manual
                For Each rwR As DataRow In APEnviarUnidadesProveedor.dtUnidades.Rows
                    If TextoNumerico(ExtraeCampo(rwR("Cantidad"), "", "dd/MM/yy"), 0, -1, False) > 0 Then
                        Select Case rwR("NNivel")
                            Case -1
                                ' NEnvase goes into the position that matches TipoEnvasado. For
                                ' example, TipoEnvasado = 2 and NEnvase = 5 passes 0, 5, 0.
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, rwR("NNivel"), IIf(APEnviarUnidadesProveedor.TipoEnvasado = 1, APEnviarUnidadesProveedor.NEnvase, 0), IIf(APEnviarUnidadesProveedor.TipoEnvasado = 2, APEnviarUnidadesProveedor.NEnvase, 0), IIf(APEnviarUnidadesProveedor.TipoEnvasado = 3, APEnviarUnidadesProveedor.NEnvase, 0), dtUnd, Nothing)
                                clsOrdenProduccion.InsertarNuevaEntregaUnidades(NAlbaranExterno, NOrden, IDLinea, NProceso, NProveedorExterno, dtUnd, ExtraeCampo(rwR("Cantidad"), "", "dd/MM/yy"), rwR("NNivel"), NOperario)
                            Case 0
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, rwR("NNivel"), IIf(APEnviarUnidadesProveedor.TipoEnvasado = 1, APEnviarUnidadesProveedor.NEnvase, 0), IIf(APEnviarUnidadesProveedor.TipoEnvasado = 2, APEnviarUnidadesProveedor.NEnvase, 0), IIf(APEnviarUnidadesProveedor.TipoEnvasado = 3, APEnviarUnidadesProveedor.NEnvase, 0), dtUnd, Nothing)
                                clsOrdenProduccion.InsertarNuevaEntregaUnidades(NAlbaranExterno, NOrden, IDLinea, NProceso, NProveedorExterno, dtUnd, ExtraeCampo(rwR("Cantidad"), "", "dd/MM/yy"), rwR("NNivel"), NOperario)
                            Case Else
                                clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, rwR("NNivel"), IIf(APEnviarUnidadesProveedor.TipoEnvasado = 1, APEnviarUnidadesProveedor.NEnvase, 0), IIf(APEnviarUnidadesProveedor.TipoEnvasado = 2, APEnviarUnidadesProveedor.NEnvase, 0), IIf(APEnviarUnidadesProveedor.TipoEnvasado = 3, APEnviarUnidadesProveedor.NEnvase, 0), dtUnd, Nothing)
                                clsOrdenProduccion.InsertarNuevaEntregaUnidades(NAlbaranExterno, NOrden, IDLinea, NProceso, NProveedorExterno, dtUnd, ExtraeCampo(rwR("Cantidad"), "", "dd/MM/yy"), rwR("NNivel"), NOperario)

                        End Select
                    End If
                Next
            End If
            ' Runs once, after all rows have been inserted.
            ActualizarProcesoExterno()
            dlgMensaje.Close()
            ' Printing is optional and uses the terminal's general printer with the note code
            ' assigned above.
            If MsgBox("¿Desea imprimir el albarán de entrega al proveedor?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                Dim Pdoc As New Printing.PrinterSettings
                Pdoc.PrinterName = TerminalProduccion.ImpresoraGeneral
                clsOrdenProduccion.ImprimirAlbaranEntregaUnidades(NAlbaranExterno, False, False, Pdoc)
            End If
        End If
        ' Must come after every read of the dialog's properties, including dtUnidades,
        ' TipoEnvasado and NEnvase.
        APEnviarUnidadesProveedor.Dispose()
        ActivarTimers(True)
        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnRecepcionUnidadesOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecepcionUnidadesOK.Click
        ' The Creacion flag decides whether this button creates manual units or receives units
        ' back from the external supplier.
        If Creacion Then
            CrearUnidadesManuales()
        Else
            RecepcionUnidadesProveedorExterno(False)
        End If
    End Sub
End Class
