' Lists the open order lines for the selected process and machine, and runs the terminal actions
' on the selected line: changing its priority, reassigning its machine, changing the process
' state, assigning packaging units, printing the machine's assignment, or handing the line back to
' open. Load fills the process combo, then the machine combo, then builds the grid. Each action
' that changes data stores the row key in Seleccion and SeleccionNOrden before calling
' GenerarTabla, so the same line is selected again after the re-query. Choosing a real machine
' loads a clsMaquina and starts a timer that refreshes its run/stop label and pending stops.
Imports GestionComercial.ModuloComun
Public Class dlgControlMaquinas


    Public Seleccion As String
    Private SeleccionNOrden As String
    ''' <summary>
    ''' Output fields read by the caller after the dialog closes. This code fills them only in
    ''' btnAbrirProceso, which also sets AbrirProceso to True; closing through btnCerrar leaves them
    ''' unchanged.
    ''' </summary>
    Public NOrden As String
    Public IDLinea As Integer
    Public NProceso As Integer
    Public AbrirProceso As Boolean

    ''' <summary>
    ''' Set each time a machine other than 0 is chosen. Actualizar reads ControlarParos and
    ''' MinutosParo from it, so Actualizar only runs once a real machine is selected.
    ''' </summary>
    Private Maquina As clsMaquina

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub dlgControlMaquinas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only the designer columns are shown, and every handler reads cells through those column
        ' names (cNOrden, cIdLinea, cEspecificarUnidadesMolde).
        dgLineasPedidos.AutoGenerateColumns = False
        ' Both combos are filled before GenerarTabla because the query takes the SelectedValue of
        ' each.
        CargarComboProcesos()
        CargarComboMaquinas()
        GenerarTabla()
    End Sub

    Private Sub CargarComboProcesos()

        cbProcesos.ValueMember = "Codigo"
        cbProcesos.DisplayMember = "Nombre"
        cbProcesos.DataSource = clsOrdenProduccion.ObtenerProcesosAbiertosConConexionMaquinas
    End Sub

    Private Sub CargarComboMaquinas()
        Dim dt As New DataTable

        dt = clsMaquina.ObtenerListado
        ' Adds a placeholder row with Codigo 0 at index 0. Throughout the dialog, a SelectedValue
        ' of 0 means no machine, which hides the machine controls and stops the timer tick from
        ' doing anything.
        Dim row As DataRow = dt.NewRow
        row("Codigo") = 0
        row("Nombre") = "<NINGUNA>"
        dt.Rows.InsertAt(row, 0)

        cbMaquinas.ValueMember = "Codigo"
        cbMaquinas.DisplayMember = "Nombre"
        cbMaquinas.DataSource = dt
    End Sub

    Private Sub GenerarTabla()
        Dim dt As New DataTable

        'Cargamos las líneas de los pedidos abiertos para el proceso seleccionado
        dt = clsOrdenProduccion.ObtenerLineasPedidosAbiertos(cbProcesos.SelectedValue, cbMaquinas.SelectedValue)
        dgLineasPedidos.DataSource = dt
        ' Drops the grid's default selection of the first row, so only the restore loop below
        ' selects anything. With no match, nothing ends up selected.
        dgLineasPedidos.ClearSelection()

        'pintamos la primera fila de verde
        If dgLineasPedidos.Rows.Count > 0 And cbMaquinas.SelectedValue > 0 Then
            dgLineasPedidos.Rows(0).DefaultCellStyle.BackColor = Color.LightGreen
        End If

        'Buscamos el id por el que íbamos
        For Each r As DataGridViewRow In dgLineasPedidos.Rows
            ' Stops at the first row whose joined order+line text equals Seleccion and, when
            ' SeleccionNOrden is set, whose order also matches.
            If r.Cells(cNOrden.Name).Value & r.Cells(cIdLinea.Name).Value = Seleccion AndAlso (SeleccionNOrden Is Nothing OrElse r.Cells(cNOrden.Name).Value = SeleccionNOrden) Then
                r.Selected = True
                Exit For
            End If
        Next


    End Sub

    Private Sub cbProcesos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProcesos.SelectedIndexChanged
        GenerarTabla()
    End Sub


    Private Sub cbMaquinas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMaquinas.SelectedIndexChanged
        ' With the placeholder, the priority and print buttons and the machine panel are hidden.
        ' The timer is not touched here, but its tick skips work while the value is 0.
        If cbMaquinas.SelectedValue = 0 Then
            btnAumentarPrioridad.Visible = False
            btnDisminuirPrioridad.Visible = False
            btnImprimirAsignacion.Visible = False
            pMaquinas.Visible = False
        Else
            btnAumentarPrioridad.Visible = True
            btnDisminuirPrioridad.Visible = True
            btnImprimirAsignacion.Visible = True
            pMaquinas.Visible = True

            ' A fresh clsMaquina is built on every change of machine, so Actualizar always reads
            ' the current machine's stop settings.
            Maquina = New clsMaquina(cbMaquinas.SelectedValue)
            If Maquina.ControlarParos Then
                pControlParos.Visible = True
            Else
                pControlParos.Visible = False
            End If
            ' Refreshes the status at once instead of waiting for the first timer tick.
            Actualizar()
            ActivarTimers(True)
        End If
        ' The grid is rebuilt after the machine-specific setup because the line query depends on
        ' the machine value.
        GenerarTabla()
    End Sub

    Private Sub btnCambioMaquina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioMaquina.Click
        If dgLineasPedidos.SelectedRows.Count > 0 Then
            ' A successful login is required before reassigning. If the login fails, nothing
            ' changes and the grid is not refreshed.
            Dim dlgLogin As New frmLogin
            dlgLogin.Owner = Me
            dlgLogin.ShowDialog()
            If dlgLogin.Ok Then
                Dim dlg As New dlgAsignacionMaquinas
                dlg.Owner = Me
                dlg.EspecificarUnidadesMolde = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cEspecificarUnidadesMolde.Name).Value
                dlg.NOrden = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cNOrden.Name).Value
                dlg.IDLinea = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cIdLinea.Name).Value
                dlg.NProceso = cbProcesos.SelectedValue
                dlg.ShowDialog()

                ' The key is read after the assignment dialog closes. The grid has not been
                ' re-queried yet, so SelectedRows still points at the same line.
                Seleccion = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cNOrden.Name).Value & dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cIdLinea.Name).Value
                SeleccionNOrden = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cNOrden.Name).Value
                GenerarTabla()
            End If
        Else
            MsgBox("Atención: Debe seleccionar una línea de una orden", MsgBoxStyle.Information)
        End If
    End Sub


    Private Sub btnAumentarPrioridad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAumentarPrioridad.Click
        If dgLineasPedidos.SelectedRows.Count > 0 Then

            ' The last argument is 0 here and 1 in btnDisminuirPrioridad, the only difference
            ' between the two priority buttons. The key is saved afterwards so the moved line
            ' stays selected after GenerarTabla.
            clsOrdenProduccion.CambioPrioridadLineaPedido(cbProcesos.SelectedValue, cbMaquinas.SelectedValue, dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cNOrden.Name).Value, dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cIdLinea.Name).Value, 0)

            Seleccion = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cNOrden.Name).Value & dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cIdLinea.Name).Value
            SeleccionNOrden = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cNOrden.Name).Value
            GenerarTabla()
        Else
            MsgBox("Atención: Debe seleccionar una línea de una orden", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnDisminuirPrioridad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisminuirPrioridad.Click
        If dgLineasPedidos.SelectedRows.Count > 0 Then

            clsOrdenProduccion.CambioPrioridadLineaPedido(cbProcesos.SelectedValue, cbMaquinas.SelectedValue, dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cNOrden.Name).Value, dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cIdLinea.Name).Value, 1)

            Seleccion = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cNOrden.Name).Value & dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cIdLinea.Name).Value
            SeleccionNOrden = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cNOrden.Name).Value
            GenerarTabla()

        Else
            MsgBox("Atención: Debe seleccionar una línea de una orden", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCambioEstadoProceso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEstadoProceso.Click
        If dgLineasPedidos.SelectedRows.Count > 0 Then

            Dim dlgCambioEstado As dlgCambioEstadoProceso
            Dim id As Integer
            Dim numpro As Integer
            Dim ordenSel As String
            ordenSel = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cNOrden.Name).Value
            id = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cIdLinea.Name).Value
            numpro = cbProcesos.SelectedValue

            ' The order is loaded before the dialogs open so its current process state can be
            ' compared with the chosen one.
            Dim op As New clsOrdenProduccion(ordenSel)

            dlgCambioEstado = New dlgCambioEstadoProceso
            dlgCambioEstado.Owner = Me
            ' The state dialog always starts from ABIERTO, whatever the line's real state is.
            dlgCambioEstado.EstadoInicial = clsOrdenProduccion.EstadosProceso.ABIERTO
            dlgCambioEstado.ShowDialog()

            If dlgCambioEstado.ok Then

                'miramos de abrir el login con el permiso necesario
                Dim dlgLogin As New frmLogin

                ' The login gets the permission flag that matches the target state. For any other
                ' state, neither flag is set.
                If dlgCambioEstado.EstadoFinal = clsOrdenProduccion.EstadosProceso.ABIERTO Then
                    dlgLogin.PermitirAbrir = True
                ElseIf dlgCambioEstado.EstadoFinal = clsOrdenProduccion.EstadosProceso.FINALIZADO Then
                    dlgLogin.PermitirFinalizar = True
                End If
                dlgLogin.Owner = Me
                dlgLogin.ShowDialog()

                If dlgLogin.Ok Then

                    ' The change is logged and applied only when the stored state differs from the
                    ' chosen one, so picking the current state writes nothing. The log entry is
                    ' written before the state is updated.
                    If op.ObtenerEstadoProceso(id, numpro) <> CType(dlgCambioEstado.EstadoFinal, Integer) Then
                        clsOrdenProduccion.RegistrarCambioEstadoProceso(dlgLogin.NOperario, TerminalProduccion.NTerminal, ordenSel, id, numpro, CType(dlgCambioEstado.EstadoFinal, Integer))
                        clsOrdenProduccion.CambioEstadoProceso(ordenSel, id, numpro, CType(dlgCambioEstado.EstadoFinal, Integer))
                    End If


                    'Si lo estamos cerrando hacemos salir a los trabajadores 
                    If dlgCambioEstado.EstadoFinal = clsOrdenProduccion.EstadosProceso.FINALIZADO Then
                        clsOrdenProduccion.SalidaTodosOperariosProceso(ordenSel, id, numpro)
                    End If

                    GenerarTabla()
                End If
            End If


        Else
            MsgBox("Atención: Debe seleccionar una línea de una orden", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnUnidadesEnvase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnidadesEnvase.Click
        If dgLineasPedidos.SelectedRows.Count > 0 Then
            Dim ordenSel As String
            Dim lineaSel As Integer
            Dim procesoSel As Integer
            ordenSel = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cNOrden.Name).Value
            lineaSel = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cIdLinea.Name).Value
            procesoSel = cbProcesos.SelectedValue


            Dim dvProcesos As DataView

            Dim Ord As New clsOrdenProduccion(ordenSel)

            ' Filters the order's process details down to this process and line. The code below
            ' reads Rows(0), so it expects at least one matching detail row.
            dvProcesos = New DataView(Ord.dtDetalleProcesos, "NProceso=" & procesoSel & " and idLineaArticulo=" & lineaSel, "", DataViewRowState.CurrentRows)

            ' ExtraeCampo is given False, or an empty string for the names, as the fallback value
            ' for each field.
            Dim envasado1 As Boolean = ExtraeCampo(dvProcesos.ToTable.Rows(0)("Envase1"), False)
            Dim envasado2 As Boolean = ExtraeCampo(dvProcesos.ToTable.Rows(0)("Envase2"), False)
            Dim envasado3 As Boolean = ExtraeCampo(dvProcesos.ToTable.Rows(0)("Envase3"), False)

            Dim NombreEnvase1 As String = ExtraeCampo(dvProcesos.ToTable.Rows(0)("NomEnvase1"), "")
            Dim NombreEnvase2 As String = ExtraeCampo(dvProcesos.ToTable.Rows(0)("NomEnvase2"), "")
            Dim NombreEnvase3 As String = ExtraeCampo(dvProcesos.ToTable.Rows(0)("NomEnvase3"), "")

            Dim CreacionAutomaticaEnvase1 As Boolean = ExtraeCampo(dvProcesos.ToTable.Rows(0)("CreacionAutomaticaEnvase1"), False)
            Dim CreacionAutomaticaEnvase2 As Boolean = ExtraeCampo(dvProcesos.ToTable.Rows(0)("CreacionAutomaticaEnvase2"), False)
            Dim CreacionAutomaticaEnvase3 As Boolean = ExtraeCampo(dvProcesos.ToTable.Rows(0)("CreacionAutomaticaEnvase3"), False)


            ' The dialog opens only when at least one of the three packaging slots has automatic
            ' creation. The Envasado flags and names are passed through, but the
            ' automatic-creation flags are not.
            If CreacionAutomaticaEnvase1 Or CreacionAutomaticaEnvase2 Or CreacionAutomaticaEnvase3 Then

                Dim dlg As New dlgAsignacionUnidadesEnvase
                dlg.Owner = Me
                dlg.NOrden = ordenSel
                dlg.IDLinea = lineaSel
                dlg.NProceso = procesoSel
                dlg.Envasado1 = envasado1
                dlg.NombreEnvase1 = NombreEnvase1
                dlg.Envasado2 = envasado2
                dlg.NombreEnvase2 = NombreEnvase2
                dlg.Envasado3 = envasado3
                dlg.NombreEnvase3 = NombreEnvase3

                dlg.ShowDialog()
            Else
                MsgBox("Atención: La línea seleccionada no tiene activado ningún envasado automático", MsgBoxStyle.Information)
            End If


        Else
            MsgBox("Atención: Debe seleccionar una línea de una orden", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnImprimirAsignacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirAsignacion.Click

        ' An empty grid means the machine has no orders, so nothing is printed.
        If dgLineasPedidos.Rows.Count = 0 Then

            MsgBox("Atención: No hay ninguna orden asociada a la máquina actual", MsgBoxStyle.Information)
        ElseIf MsgBox("¿Desea imprimir la asignación de órdenes para la máquina '" & cbMaquinas.SelectedValue & "'?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim printerSettings As New Drawing.Printing.PrinterSettings()
            ' Prints to the general printer configured for this production terminal.
            printerSettings.PrinterName = TerminalProduccion.ImpresoraGeneral
            clsOrdenProduccion.ImprimirAsignacionOrdenesMaquina(cbProcesos.SelectedValue, cbProcesos.Text, cbMaquinas.SelectedValue, False, False, printerSettings)

        End If
    End Sub

    Private Sub tmrMaquinas_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrMaquinas.Tick
        If cbMaquinas.SelectedValue > 0 Then
            ' The timer is paused while Actualizar queries, so a slow refresh cannot trigger
            ' another tick before it finishes. It is re-enabled afterwards.
            ActivarTimers(False)
            Actualizar()
            ActivarTimers(True)
        End If
    End Sub

    Private Sub Actualizar()

        'PARO o MARCHA
        If clsMaquina.ObtenerEstadoMaquina(cbMaquinas.SelectedValue, Nothing) Then
            lbEstado.Text = "MARCHA"
            lbEstado.BackColor = Color.LightGreen
        Else
            lbEstado.Text = "PARO"
            lbEstado.BackColor = Color.Salmon
        End If

        'Paros pendientes
        If Maquina.ControlarParos Then
            Dim dt As DataTable

            dt = New DataTable
            ' Pending stops are fetched for this machine, with the machine's MinutosParo as the
            ' second argument. The label shows the row count, orange when above 0 and green at 0.
            dt = clsOrdenProduccion.ObtenerParosPendientes(cbMaquinas.SelectedValue, Maquina.MinutosParo)
            If dt.Rows.Count > 0 Then
                lbParosPendientes.Text = dt.Rows.Count
                lbParosPendientes.BackColor = Color.Orange
            Else
                lbParosPendientes.Text = dt.Rows.Count
                lbParosPendientes.BackColor = Color.LightGreen
            End If
        End If

    End Sub

    Private Sub ActivarTimers(ByVal Activo As Boolean)
        tmrMaquinas.Enabled = Activo
    End Sub

    Private Sub btnMotivosParo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMotivosParo.Click
        Dim dlg As New dlgParosPendientes
        dlg.Owner = Me
        dlg.NMaquina = cbMaquinas.SelectedValue
        ' The refresh timer stays off while the stop-reasons dialog is open, so the label cannot
        ' change under it.
        ActivarTimers(False)
        dlg.ShowDialog()
        ActivarTimers(True)
    End Sub

    Private Sub btnAbrirProceso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrirProceso.Click
        If dgLineasPedidos.SelectedRows.Count > 0 Then
            ' Fills the public output fields from the selected line and process, then closes the
            ' dialog so the caller can open that process.
            NOrden = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cNOrden.Name).Value
            IDLinea = dgLineasPedidos.Rows(dgLineasPedidos.SelectedRows(0).Index).Cells(cIdLinea.Name).Value
            NProceso = cbProcesos.SelectedValue
            AbrirProceso = True
            Me.Close()
        Else
            MsgBox("Atención: Debe seleccionar una línea de una orden", MsgBoxStyle.Information)
        End If
    End Sub
End Class
