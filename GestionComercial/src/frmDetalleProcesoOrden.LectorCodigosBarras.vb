' Runs the operator-facing actions of a production-order process screen: buttons, a serial barcode
' reader polled by a timer, a machine-status timer and an inactivity timer. Operator sign-in takes
' the same steps in the button and scanner paths: check the process is open or that the scanned
' container has units pending, sign the operator out of every other process unless they may work
' in several, record the validation, reload the operator grid, show the operator's name and call
' Bloquear(False). Before each modal dialog, ActivarTimers(False) stops the polling timers, and
' they are restarted afterwards, so no tick can act while a dialog is open. The form's NOrden,
' IDLinea and NProceso pick the process for most calls, and NOperario, set by AccionOperario, is
' the operator recorded on raw-material movements.
Partial Public Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the four validation buttons calls Validar(0, 0), with no container type or number.
    ''' The scanner path passes the label's type and number instead, and the balance handlers pass
    ''' -1.
    ''' </summary>
    Private Sub btnValidarEnvase3_Click(sender As System.Object, e As System.EventArgs) Handles btnValidarEnvase3.Click
        Validar(0, 0)
        ' Called at the end of most user actions here, so the counters read by
        ' tmrBloqueoProceso_Tick start again from the last action.
        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnValidarEnvase2_Click(sender As System.Object, e As System.EventArgs) Handles btnValidarEnvase2.Click
        Validar(0, 0)
        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnValidarEnvase1_Click(sender As System.Object, e As System.EventArgs) Handles btnValidarEnvase1.Click
        Validar(0, 0)
        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnFinalizarUnidades_Click(sender As System.Object, e As System.EventArgs) Handles btnFinalizarUnidades.Click
        Validar(0, 0)
        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnEntrada_Click(sender As System.Object, e As System.EventArgs) Handles btnEntrada.Click
        EntradaOperario()
        ResetearContadoresBloqueo()
    End Sub

    ''' <summary>
    ''' Signs an operator in through the login dialog. It refuses when the process is not ABIERTO,
    ''' and it returns before the timers are touched, so nothing needs restarting on that path.
    ''' </summary>
    Private Sub EntradaOperario()
        Dim PrOrden As New clsOrdenProduccion(NOrden)
        Dim Estado As clsOrdenProduccion.EstadosProceso = PrOrden.ObtenerEstadoProceso(IDLinea, NProceso)
        If Estado <> clsOrdenProduccion.EstadosProceso.ABIERTO Then
            MsgBox("Atención: No se puede validar el operario porque el proceso no está abierto", MsgBoxStyle.Information)
            Return
        End If

        ' From here every path reaches ActivarTimers(True), whether or not the login succeeds.
        ActivarTimers(False)

        Dim Login As New frmLogin()
        Login.Owner = Me
        Login.ShowDialog()
        If Login.Ok Then
            ' An operator already validated on this order, line and process gets no new record and
            ' no grid reload, but their name is still shown and Bloquear(False) still runs.
            If Not clsOrdenProduccion.ComprobarValidacionOperarioProceso(NOrden, IDLinea, NProceso, Login.NOperario) Then
                'Antes de entrar, comprobar si puede estar en varios procesos simultáneamente. De lo contrario le sacamos de cualquier otro proceso
                If Not clsOrdenProduccion.ObtenerPermisoValidacionVariosProcesosOperario(Login.NOperario) Then
                    clsOrdenProduccion.SalidaOperarioTodosProcesos(Login.NOperario)
                End If

                clsOrdenProduccion.ValidarOperario(Login.NOperario, TerminalProduccion.NTerminal, NOrden, IDLinea, NProceso)
                CargarTablaOperarios()
            End If

            ' Sets the label and NOperario from the Operarios table, so later actions such as
            ' raw-material deliveries are recorded under this operator.
            AccionOperario(Login.NOperario)

            Bloquear(False)
        End If
        Login.Dispose()

        ActivarTimers(True)
    End Sub

    ''' <summary>
    ''' Ends a session only for the operator selected in the grid, and only after that same operator
    ''' logs in. Clicking with no row selected just shows a message, and the counters are still
    ''' reset at the end.
    ''' </summary>
    Private Sub btnSalida_Click(sender As System.Object, e As System.EventArgs) Handles btnSalida.Click
        If dgOperarios.SelectedRows.Count > 0 Then
            ActivarTimers(False)

            Dim Login As New frmLogin()
            Login.Owner = Me
            Login.ShowDialog()
            If Login.Ok Then
                ' The operator number is read from the first selected row, so with several rows
                ' selected only that one is considered.
                Dim NOper As Integer = dgOperarios.SelectedRows(0).Cells(cNOperario.Name).Value

                If Login.NOperario <> NOper Then
                    MsgBox("Atención: No puede cerrar la sesión de otro operario", MsgBoxStyle.Information)
                    Login.Dispose()
                    ActivarTimers(True)
                    ' This Return skips the disposal and timer restart further down, so both are
                    ' done here first.
                    Return
                End If

                clsOrdenProduccion.SalidaOperarioProceso(NOrden, IDLinea, NProceso, NOper)
                CargarTablaOperarios()
            End If
            Login.Dispose()

            ActivarTimers(True)
        Else
            MsgBox("Atención: Debe seleccionar un operario", MsgBoxStyle.Information)
        End If

        ResetearContadoresBloqueo()
    End Sub

    ''' <summary>
    ''' Polls the serial reader's buffer. The timer is switched off while a read is handled so that
    ''' a slow dialog cannot let a second tick start on top of it. The Return branches after Ocultar
    ''' leave it off, and every other path switches it back on at the end.
    ''' </summary>
    Private Sub tmrLectorCodigosBarras_Tick(sender As System.Object, e As System.EventArgs) Handles tmrLectorCodigosBarras.Tick
        tmrLectorCodigosBarras.Enabled = False

        Dim Pistola As String = TerminalProduccion.LectorPuertoSerie.DatosLeidos
        If Pistola <> "" Then
            ' The buffer is emptied before processing, so the same read is not handled again on
            ' the next tick, even if processing throws.
            TerminalProduccion.LectorPuertoSerie.DatosLeidos = ""

            Try
                ' Reads of one or two characters are ignored. The OP prefix is checked on the raw
                ' read but cut from the trimmed one, so "OP1234" gives the card code "1234".
                If Len(Pistola) > 2 Then
                    If Mid(Pistola, 1, 2) = "OP" Then 'Código de operario
                        Dim CodigoTarjeta As String = Mid(Pistola.Trim, 3)

                        Dim Operario As Integer
                        Dim NombreOperario As String = ""
                        ' A result of zero or less means the card was not recognised. Nothing
                        ' happens then, and no message is shown.
                        Operario = clsOrdenProduccion.ComprobarTarjetaAccesoOperario(CodigoTarjeta, NombreOperario)

                        If Operario > 0 Then
                            ' An operator already validated here gets a choice dialog. Anyone else
                            ' is signed in, provided the process is open.
                            If clsOrdenProduccion.ComprobarValidacionOperarioProceso(NOrden, IDLinea, NProceso, Operario) Then
                                If btnDesbloquear.Enabled Then
                                    'El proceso está desbloqueado. Preguntamos si desea cerrar la sesión o bloquear.
                                    Dim Dlg As New dlgSalidaOperario()
                                    Dlg.Owner = Me
                                    ' Tipo 0 is the dialog for the state in which btnDesbloquear
                                    ' is enabled. Only Accion 0, 2 and 3 are handled; any other
                                    ' value leaves the screen as it is.
                                    Dlg.Tipo = 0
                                    Dlg.ShowDialog()

                                    Select Case Dlg.Accion
                                        Case 0 'cerrar
                                            Ocultar()
                                            Return
                                        Case 2 'salida de operario
                                            clsOrdenProduccion.SalidaOperarioProceso(NOrden, IDLinea, NProceso, Operario)
                                            Ocultar()
                                            Return
                                        Case 3 'seguir conectado
                                            Bloquear(False)

                                            AccionOperario(Operario)

                                            ' Only the stay-connected choice restarts the
                                            ' counters. The other two choices close the screen.
                                            ResetearContadoresBloqueo()
                                    End Select
                                Else
                                    'El proceso está bloqueado. Preguntamos si desea cerrar la sesión o desbloquear.
                                    Dim Dlg As New dlgSalidaOperario()
                                    Dlg.Owner = Me
                                    ' Tipo 1 is the dialog for the state in which btnDesbloquear
                                    ' is disabled. Only Accion 0, 1 and 2 are handled.
                                    Dlg.Tipo = 1
                                    Dlg.ShowDialog()

                                    Select Case Dlg.Accion
                                        Case 0 'cerrar
                                            Ocultar()
                                            Return
                                        Case 1 'desbloquear
                                            Bloquear(True)

                                            ResetearContadoresBloqueo()
                                        Case 2 'salida de operario
                                            clsOrdenProduccion.SalidaOperarioProceso(NOrden, IDLinea, NProceso, Operario)
                                            Ocultar()
                                            Return
                                    End Select
                                End If
                            Else
                                'Comprobar si está abierto el proceso antes de permitir entrar
                                Dim PrOrden As New clsOrdenProduccion(NOrden)
                                ' The same open check as EntradaOperario. Here the card replaces
                                ' the login dialog, so no timers are stopped.
                                If PrOrden.ObtenerEstadoProceso(IDLinea, NProceso) = clsOrdenProduccion.EstadosProceso.ABIERTO Then
                                    'Antes de entrar, comprobar si puede estar en varios procesos simultáneamente. De lo contrario le sacamos de cualquier otro proceso
                                    If Not clsOrdenProduccion.ObtenerPermisoValidacionVariosProcesosOperario(Operario) Then
                                        clsOrdenProduccion.SalidaOperarioTodosProcesos(Operario)
                                    End If

                                    clsOrdenProduccion.ValidarOperario(Operario, TerminalProduccion.NTerminal, NOrden, IDLinea, NProceso)
                                    CargarTablaOperarios()

                                    AccionOperario(Operario)

                                    Bloquear(False)

                                    ResetearContadoresBloqueo()
                                Else
                                    MsgBox("Atención: No se puede validar el operario porque el proceso no está abierto", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                    ElseIf Len(Pistola) >= 15 Then 'Varios envases
                        ' Any read that does not start with OP and has at least 15 characters is
                        ' treated as a container label; reads of 3 to 14 characters fall through
                        ' and are ignored. The fields split on "/" are used as order, line,
                        ' container type and label number.
                        Dim Datos As String = Mid(Pistola.Trim, 1)

                        Dim Separador(0) As Char : Separador(0) = "/"
                        Dim vcEtiqueta() As String = Datos.Split(Separador)

                        ' Field 0 goes into a numeric comparison below. A non-numeric type field
                        ' makes the string-to-number comparison throw, and the read ends in the
                        ' Catch.
                        Dim NumOrden As New clsOrdenProduccion(vcEtiqueta(0))

                        ' The label number goes only into the argument that matches its type, and
                        ' the other two get 0. For example, the fields ".../2/15" give (0, 15, 0).
                        ' A result of 0 means nothing is pending for that container, so the scan
                        ' is reported as already validated. A label with fewer than four fields
                        ' ends in the Catch, which reports it, and the read is dropped.
                        If clsOrdenProduccion.ObtenerUnidadesPendientesValidar(vcEtiqueta(0), vcEtiqueta(1), NProceso, False, -1, IIf(vcEtiqueta(2) = 1, vcEtiqueta(3), 0), IIf(vcEtiqueta(2) = 2, vcEtiqueta(3), 0), IIf(vcEtiqueta(2) = 3, vcEtiqueta(3), 0), Nothing, Nothing) > 0 Then
                            ' Every scanned container with pending units requires a login, even
                            ' when an operator is already signed in.
                            ActivarTimers(False)

                            Dim Login As New frmLogin()
                            Login.Owner = Me
                            Login.ShowDialog()
                            If Login.Ok Then

                                If Not clsOrdenProduccion.ComprobarValidacionOperarioProceso(vcEtiqueta(0), vcEtiqueta(1), NProceso, Login.NOperario) Then
                                    'Antes de entrar, comprobar si puede estar en varios procesos simultáneamente. De lo contrario le sacamos de cualquier otro proceso
                                    If Not clsOrdenProduccion.ObtenerPermisoValidacionVariosProcesosOperario(Login.NOperario) Then
                                        clsOrdenProduccion.SalidaOperarioTodosProcesos(Login.NOperario)
                                    End If

                                    clsOrdenProduccion.ValidarOperario(Login.NOperario, TerminalProduccion.NTerminal, vcEtiqueta(0), vcEtiqueta(1), NProceso)
                                End If
                                ' Unlike the other sign-in paths, the grid is reloaded even when
                                ' the operator was already validated.
                                CargarTablaOperarios()

                                AccionOperario(Login.NOperario)

                                Bloquear(False)

                                ' This is the only call here that passes a real container type and
                                ' number to Validar.
                                Validar(vcEtiqueta(2), vcEtiqueta(3))

                                ResetearContadoresBloqueo()
                            End If
                            Login.Dispose()

                            ActivarTimers(True)
                        Else
                            MsgBox("Atención: El envase actual se encuentra ya validado", MsgBoxStyle.Information)
                        End If

                    End If
                End If
            Catch ex As Exception
                ' An exception after ActivarTimers(False) would otherwise leave every timer off,
                ' because the login dispose and restart above are skipped.
                MsgBox("Atención: No se ha podido procesar la lectura" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
                ActivarTimers(True)
            End Try

        End If

        tmrLectorCodigosBarras.Enabled = True
    End Sub

    ''' <summary>
    ''' Looks the operator up by number. If no row is found, both the label and NOperario keep their
    ''' previous values.
    ''' </summary>
    Private Sub AccionOperario(ByVal NOperar As Integer)
        Dim ds As New DataTable

        ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & NOperar & "'", ds, -1)
        If ds.Rows.Count > 0 Then
            lbOperario.Text = ExtraeCampo(ds.Rows(0).Item("Nombre"), "", "dd/MM/yy")
            NOperario = NOperar
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the units and then each machine row. The timer is switched off while it works, so
    ''' a slow database round cannot overlap the next tick.
    ''' </summary>
    Private Sub tmrMaquinas_Tick(sender As System.Object, e As System.EventArgs) Handles tmrMaquinas.Tick
        tmrMaquinas.Enabled = False

        ActualizarUnidades()

        Dim ds As New DataTable
        For Each Row As DataGridViewRow In dgMaquinas.Rows
            ' A true status shows MARCHA on green; anything else shows PARO on salmon.
            If clsMaquina.ObtenerEstadoMaquina(Row.Cells(cNMaquina.Name).Value, Nothing) Then
                Row.Cells(cEstadoMaquina.Name).Value = "MARCHA"
                Row.Cells(cEstadoMaquina.Name).Style.BackColor = Color.LightGreen
            Else
                Row.Cells(cEstadoMaquina.Name).Value = "PARO"
                Row.Cells(cEstadoMaquina.Name).Style.BackColor = Color.Salmon
            End If

            ' Only rows with stop control enabled are queried, and the other rows keep whatever
            ' pending-stop value they had. The row count of the returned table is shown, orange
            ' when it is one or more and green when it is zero.
            If Row.Cells(cControlarParos.Name).Value Then
                ds = clsOrdenProduccion.ObtenerParosPendientes(Row.Cells(cNMaquina.Name).Value, Row.Cells(cMinutosParo.Name).Value)

                If ds.Rows.Count > 0 Then
                    Row.Cells(cParosPendientes.Index).Value = ds.Rows.Count
                    Row.Cells(cParosPendientes.Index).Style.BackColor = Color.Orange
                Else
                    Row.Cells(cParosPendientes.Index).Value = ds.Rows.Count
                    Row.Cells(cParosPendientes.Index).Style.BackColor = Color.LightGreen
                End If
            End If
        Next

        tmrMaquinas.Enabled = True
    End Sub

    ''' <summary>
    ''' Header clicks arrive with RowIndex -1 and are skipped. The dialog opens only from the stop
    ''' column of a row with stop control enabled, and only while btnBloquear is enabled.
    ''' </summary>
    Private Sub dgMaquinas_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMaquinas.CellClick
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = cEstablecerParosPendientes.Index And dgMaquinas(cControlarParos.Index, e.RowIndex).Value Then
                If btnBloquear.Enabled Then
                    Dim Dlg As New dlgParosPendientes()
                    Dlg.Owner = Me
                    Dlg.NMaquina = dgMaquinas(cNMaquina.Index, e.RowIndex).Value
                    ActivarTimers(False)
                    Dlg.ShowDialog()
                    ActivarTimers(True)
                Else
                    MsgBox("Atención: Debe desbloquear el proceso para especificar el motivo de paro", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turning timers on always restarts the refresh timer, and each other timer only when its
    ''' terminal setting allows it. Turning them off stops all four whatever the settings are.
    ''' </summary>
    Private Sub ActivarTimers(ByVal activo As Boolean)
        If activo Then
            tmrActualizacion.Enabled = True

            If TerminalProduccion.ControlarMaquinas Then tmrMaquinas.Enabled = True
            If TerminalProduccion.ActivarLector Then tmrLectorCodigosBarras.Enabled = True
            If TerminalProduccion.BloqueoAutomaticoProceso Then tmrBloqueoProceso.Enabled = True
        Else
            tmrActualizacion.Enabled = False
            tmrMaquinas.Enabled = False
            tmrLectorCodigosBarras.Enabled = False
            tmrBloqueoProceso.Enabled = False
        End If
    End Sub

    Private Sub btnImprimirEnvase3_Click(sender As Object, e As EventArgs) Handles btnImprimirEnvase3.Click
        ImprimirEtiquetaEnvase(3)

        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnImprimirEnvase2_Click(sender As Object, e As EventArgs) Handles btnImprimirEnvase2.Click
        ImprimirEtiquetaEnvase(2)

        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnImprimirEnvase1_Click(sender As Object, e As EventArgs) Handles btnImprimirEnvase1.Click
        ImprimirEtiquetaEnvase(1)

        ResetearContadoresBloqueo()
    End Sub

    ''' <summary>
    ''' Lets the user pick a container of the given type and prints its label. Callers here pass
    ''' only 1, 2 or 3, and each type maps to its own label printer in the terminal settings.
    ''' </summary>
    Private Sub ImprimirEtiquetaEnvase(ByVal TipoEnvase As Integer)
        Dim Dlg As New dlgSeleccionEnvase()
        Dlg.Owner = Me
        Dlg.NOrden = NOrden
        Dlg.IDLinea = IDLinea
        Dlg.TipoEnvase = TipoEnvase
        Dlg.ShowDialog()

        If Dlg.ok Then
            Dim Impresora As String
            Select Case TipoEnvase
                Case 1 'Envase primario
                    Impresora = TerminalProduccion.EtiquetadoraEnvasado1
                Case 2
                    Impresora = TerminalProduccion.EtiquetadoraEnvasado2
                Case 3
                    Impresora = TerminalProduccion.EtiquetadoraEnvasado3
            End Select

            clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, TipoEnvase, Dlg.NEnvase, Impresora)
        End If
    End Sub

    ''' <summary>
    ''' These balance handlers pass -1 as the first argument to Validar, where the container buttons
    ''' pass 0.
    ''' </summary>
    Private Sub btnValidarUnidadesSaldo_Click(sender As Object, e As EventArgs)
        Validar(-1, 0)

        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnValidarSaldo3_Click(sender As Object, e As EventArgs)
        Validar(-1, 0)

        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnValidarSaldo2_Click(sender As Object, e As EventArgs)
        Validar(-1, 0)

        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnValidarSaldo1_Click(sender As Object, e As EventArgs)
        Validar(-1, 0)

        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnFinalizarUnidadesSaldo_Click(sender As Object, e As EventArgs)
        Validar(-1, 0)

        ResetearContadoresBloqueo()
    End Sub

    ''' <summary>
    ''' Counts ticks, so the intervals depend on the timer period. The lock counter advances only
    ''' while btnBloquear is enabled, and the exit counter advances on every tick. With
    ''' TiempoBloqueoAutomatico = 5, the fifth counted tick calls Bloquear(True) and restarts that
    ''' count.
    ''' </summary>
    Private Sub tmrBloqueoProceso_Tick(sender As Object, e As EventArgs) Handles tmrBloqueoProceso.Tick
        If btnBloquear.Enabled Then 'Comprueba si ya está bloqueado
            ContadorBloqueoAutomatico += 1
        End If

        ContadorSalidaAutomatica += 1

        If ContadorBloqueoAutomatico = TiempoBloqueoAutomatico Then
            ContadorBloqueoAutomatico = 0 'se resetea cuando se cumple tiempo o cuando el usuario realiza alguna acción
            Bloquear(True)
        End If

        ' The exit counter is not reset here. Because the test is for equality, Ocultar runs once
        ' when the counter reaches the limit, and later ticks count past it without triggering
        ' again.
        If ContadorSalidaAutomatica = TiempoSalidaAutomatica Then
            Ocultar()
        End If
    End Sub

    Private Sub tmrSalidaProceso_Tick(sender As Object, e As EventArgs)
        Ocultar()
    End Sub

    Private Sub btnImprimirUnidadesCreacion_Click(sender As Object, e As EventArgs) Handles btnImprimirUnidadesCreacion.Click
        ImprimirUnidades()

        ResetearContadoresBloqueo()
    End Sub

    ''' <summary>
    ''' Stops the timers while the user enters quantities for each level and the unit labels print.
    ''' Rows whose quantity is zero or does not convert to a positive number are skipped.
    ''' </summary>
    Private Sub ImprimirUnidades()
        ActivarTimers(False)

        Dim Dlg As New dlgImpresionUnidades()
        Dlg.Owner = Me
        Dlg.NOrden = NOrden
        Dlg.IDLinea = IDLinea
        Dlg.NProceso = NProceso
        Dlg.ShowDialog()
        If Dlg.ok Then
            Dim FormAviso As New dlgAvisoProduccion()
            FormAviso.Owner = Me
            FormAviso.Mensaje = "IMPRIMIENDO..."
            FormAviso.Show()
            FormAviso.BringToFront()
            ' Lets the notice window paint before the printing loop occupies the UI thread until
            ' it finishes.
            Application.DoEvents()

            For Each Row As DataRow In Dlg.dtUnidades.Rows
                If TextoNumerico(ExtraeCampo(Row.Item("Cantidad"), 0, "dd/MM/yy"), "0", -1, False) > 0 Then
                    ' Each row prints its quantity at its own level, NNivelSaldo, on the
                    ' terminal's unit label printer.
                    clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, Row.Item("NNivelSaldo"), TextoNumerico(ExtraeCampo(Row.Item("Cantidad"), 0, "dd/MM/yy"), "0", -1, False), TerminalProduccion.EtiquetadoraUnidades, 0, Nothing)
                End If
            Next
            FormAviso.Close()
        End If

        ActivarTimers(True)
    End Sub

    Private Sub btnImprimirUnidadesValidacion_Click(sender As Object, e As EventArgs) Handles btnImprimirUnidadesValidacion.Click
        ImprimirUnidades()

        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnImprimirUnidadesEnvasado3_Click(sender As Object, e As EventArgs) Handles btnImprimirUnidadesEnvasado3.Click
        ImprimirUnidades()

        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnImprimirUnidadesEnvasado2_Click(sender As Object, e As EventArgs) Handles btnImprimirUnidadesEnvasado2.Click
        ImprimirUnidades()

        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnImprimirUnidadesEnvasado1_Click(sender As Object, e As EventArgs) Handles btnImprimirUnidadesEnvasado1.Click
        ImprimirUnidades()

        ResetearContadoresBloqueo()
    End Sub

    Private Sub btnImprimirUnidadesFinalizacion_Click(sender As Object, e As EventArgs) Handles btnImprimirUnidadesFinalizacion.Click
        ImprimirUnidades()

        ResetearContadoresBloqueo()
    End Sub

    ''' <summary>
    ''' Records a raw-material delivery to the external supplier; Accion 0 selects delivery mode in
    ''' the shared dialog. Timers stay off until the delivery is saved and, if requested, printed.
    ''' </summary>
    Private Sub btnNuevaEntregaMP_Click(sender As Object, e As EventArgs) Handles btnNuevaEntregaMP.Click
        ActivarTimers(False)

        Dim Dlg As New dlgEntregaRecepcionConsumoMP
        Dlg.Owner = Me
        Dlg.Accion = 0
        Dlg.NOrden = NOrden
        Dlg.IDLinea = IDLinea
        Dlg.ConsumoMateriaPrima = ConsumoMateriaPrima
        Dlg.ShowDialog()
        If Dlg.Ok Then
            'Generar albarán de entrega a proveedor

            Dim NAlbaran As String = clsOrdenProduccion.AsignarCodigoAlbaranExternoEntregaMP("A", ObtenerFechaServidor(Nothing))
            ' One delivery note number, taken from the server date, is shared by every row saved
            ' below. Rows whose Cantidad is not above zero are skipped, and NOperario is the
            ' operator last set by AccionOperario.
            For Each Row As DataRow In Dlg.dtMateriasPrimas.Rows
                If ExtraeCampo(Row.Item("Cantidad"), 0, "dd/MM/yy") > 0 Then
                    clsOrdenProduccion.InsertarNuevaEntregaMateriaPrima(NAlbaran, NOrden, IDLinea, NProceso, NProveedorExterno, ExtraeCampo(Row.Item("NMateriaPrima"), "", "dd/MM/yy"), ExtraeCampo(Row.Item("Color"), "", "dd/MM/yy"), ExtraeCampo(Row.Item("Cantidad"), 0, "dd/MM/yy"), NOperario, ExtraeCampo(Row.Item("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(Row.Item("NPasillo"), "", "dd/MM/yy"), ExtraeCampo(Row.Item("Hilera"), "", "dd/MM/yy"), ExtraeCampo(Row.Item("Altura"), "", "dd/MM/yy"))
                End If
            Next

            ' Refreshes the external-process data after the inserts, so the screen shows the new
            ' delivery before the print question.
            ActualizarProcesoExterno()

            If MsgBox("¿Desea imprimir el albarán de entrega al proveedor?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim Impresora As New System.Drawing.Printing.PrinterSettings
                Impresora.PrinterName = TerminalProduccion.ImpresoraGeneral
                clsOrdenProduccion.ImprimirAlbaranEntregaMateriasPrimas(NAlbaran, False, False, Impresora)
            End If
        End If

        ActivarTimers(True)

        ResetearContadoresBloqueo()
    End Sub

    ''' <summary>
    ''' The receiving counterpart, with Accion 1. Its dialog table keeps the quantity in a column
    ''' named Cant, and no printout is offered.
    ''' </summary>
    Private Sub btnNuevaRecepcionMP_Click(sender As Object, e As EventArgs) Handles btnNuevaRecepcionMP.Click
        ActivarTimers(False)

        Dim Dlg As New dlgEntregaRecepcionConsumoMP
        Dlg.Owner = Me
        Dlg.Accion = 1
        Dlg.NOrden = NOrden
        Dlg.IDLinea = IDLinea
        Dlg.ConsumoMateriaPrima = ConsumoMateriaPrima
        Dlg.ShowDialog()
        If Dlg.Ok Then
            'Generar albarán de recepción de proveedor

            Dim NAlbaran As String = clsOrdenProduccion.AsignarCodigoAlbaranExternoRecepcionMP("A", ObtenerFechaServidor(Nothing))
            For Each Row As DataRow In Dlg.dtMateriasPrimas.Rows
                If ExtraeCampo(Row.Item("Cant"), 0, "dd/MM/yy") > 0 Then
                    clsOrdenProduccion.InsertarNuevaRecepcionMateriaPrima(NAlbaran, NOrden, IDLinea, NProceso, NProveedorExterno, ExtraeCampo(Row.Item("NMateriaPrima"), "", "dd/MM/yy"), ExtraeCampo(Row.Item("Color"), "", "dd/MM/yy"), ExtraeCampo(Row.Item("Cant"), 0, "dd/MM/yy"), NOperario, ExtraeCampo(Row.Item("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(Row.Item("NPasillo"), "", "dd/MM/yy"), ExtraeCampo(Row.Item("Hilera"), "", "dd/MM/yy"), ExtraeCampo(Row.Item("Altura"), "", "dd/MM/yy"))
                End If

            Next

            ActualizarProcesoExterno()
        End If

        ActivarTimers(True)

        ResetearContadoresBloqueo()
    End Sub

    ''' <summary>
    ''' Unlike most handlers here, it neither stops the timers nor resets the counters itself.
    ''' </summary>
    Private Sub btnEntregaUnidadesOK_Click(sender As Object, e As EventArgs) Handles btnEntregaUnidadesOK.Click
        EntregaUnidadesProveedorExterno()
    End Sub
End Class
