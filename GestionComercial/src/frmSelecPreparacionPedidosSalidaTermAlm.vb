''' <summary>
''' Shows the open (not archived) order preparations, or only the return preparations when
''' Devoluciones is set, and lets the warehouse user act on the selected one. A preparation can be
''' picked by double-click, by the prepare button, or by scanning its number on the serial-port
''' reader, and it then opens in frmIndicarArticulosPreparacionPedidosSalidaTermAlm. Other buttons
''' change its state, generate its delivery notes with optional printing, list its delivery notes,
''' or print it. Every action ends in GenerarTabla, which reloads the grid using the state filter,
''' the Devoluciones flag and the sort held in OrdenDatos. Timer1 runs a single reload after each
''' activation, TimerLectorPuertoSerie polls the scanner data, and TimerRefrescoTabla reloads the
''' grid on a cycle.
''' </summary>
Public Class frmSelecPreparacionPedidosSalidaTermAlm
    ''' <summary>
    ''' DataView sort expression built from the column Tags by header clicks; while it stays empty,
    ''' rows keep the order in which they were loaded.
    ''' </summary>
    Private OrdenDatos As String = ""
    ''' <summary>
    ''' Must be set before the form loads; it picks rows whose Devolucion is '1' instead of '0',
    ''' changes the title of the opened form and skips the printing prompts after generating
    ''' delivery notes.
    ''' </summary>
    Public Devoluciones As Boolean = False

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every activation: the reload timer is restarted, and the serial port is reopened if
    ''' closed, since FormClosing closes it.
    ''' </summary>
    Private Sub frmSelecPreparacionPedidosSalidaTermAlm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
        InicializarTimer()

        'Si el puerto serie está cerrado, lo abrimos
        If Not Principal.PuertoSerie.IsOpen Then
            Principal.IniciarLectorPuertoSerie()
        End If
    End Sub

    ''' <summary>
    ''' Stopping and re-enabling makes the interval count from now; Timer1_Tick stops the timer
    ''' again, so each activation gives one reload.
    ''' </summary>
    Private Sub InicializarTimer()
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Releases the reader and the port only when open, so closing twice does nothing more.
    ''' </summary>
    Private Sub frmSelecPreparacionPedidosSalidaTermAlm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Principal.PuertoSerie.IsOpen Then
            Principal.CerrarLectorPuertoSerie()
            Principal.PuertoSerie.Close()
        End If
    End Sub

    ''' <summary>
    ''' Column Tags are set before anything can sort. Selecting the first state in CargarCombos only
    ''' reloads if ckEstado is checked, so the first fill of the grid comes from Timer1 after
    ''' activation.
    ''' </summary>
    Private Sub frmSelecPreparacionPedidosSalidaTermAlm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Devoluciones Then
            lbDevoluciones.Visible = True
        Else
            lbDevoluciones.Visible = False
        End If

        AsociarDatasetTabla()
        CargarCombos()

        'Lanzar el Timer de lecutra de puerto serie
        TimerLectorPuertoSerie.Enabled = True
        TimerLectorPuertoSerie.Start()
    End Sub

    ''' <summary>
    ''' Each Tag is the data column name used in OrdenDatos, so it must match a column of the table
    ''' returned by CargarTablaPreparacionesPedidos or the DataView sort fails.
    ''' </summary>
    Private Sub AsociarDatasetTabla()
        Me.cNPreparacion.Tag = "NPreparacion"
        Me.cFecha.Tag = "Fecha"
        Me.cDescripción.Tag = "Descripcion"
        Me.cEstado.Tag = "Estado"
        Me.cColorFila.Tag = "ColorFila"
    End Sub


    ''' <summary>
    ''' Lists the first field of each state row as text and preselects the first item, so
    ''' cbEstado.Text holds a state name when the filter is turned on.
    ''' </summary>
    Private Sub CargarCombos()
        Dim dtEstados As DataTable = clsPreparacionPedidos.CargarTablaEstadosPreparacion()

        cbEstado.Items.Clear()

        For Each dr As DataRow In dtEstados.Rows
            cbEstado.Items.Add(CStr(ExtraeCampo(dr(0), "", "dd/MM/yy")))
        Next

        If cbEstado.Items.Count > 0 Then
            cbEstado.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Each filter fragment begins with " AND " so the three can be joined and passed whole to
    ''' CargarTablaPreparacionesPedidos. The loaded table is then sorted, copied into the grid, and
    ''' each state number is replaced by its name.
    ''' </summary>
    Private Sub GenerarTabla()
        Dim dtPreparaciones As DataTable
        Dim dvPreparaciones As DataView
        Dim dtDatosDgv As DataTable

        Dim filtro As String = ""
        Dim filtroNPreparacion As String = ""
        Dim filtroEstado As String = ""
        Dim FiltroDevoluciones As String = ""

        ' Checked: only the state whose name is in the combo. Unchecked: pending, in progress and
        ' partially prepared. For example, a finished preparation appears only when its state is
        ' picked explicitly.
        If ckEstado.Checked Then
            filtroEstado = " AND Estado='" & clsPreparacionPedidos.NumeroEstado(cbEstado.Text) & "'"
        Else
            filtroEstado = " AND Estado IN ('" & clsPreparacionPedidos.EstadosPreparacion.Pendiente & "','" _
                                                                    & clsPreparacionPedidos.EstadosPreparacion.EnCurso & "','" & clsPreparacionPedidos.EstadosPreparacion.PreparadoParcialmente & "')"
        End If

        ' A NULL Archivado counts as not archived.
        filtroNPreparacion = " AND (PreparacionesPedidos.Archivado =0 OR PreparacionesPedidos.Archivado IS NULL) "
        ' A NULL Devolucion counts as '0', so the normal list includes rows without the flag. With
        ' Devoluciones True the fragment ends in ='1'.
        FiltroDevoluciones = " AND ISNULL(PreparacionesPedidos.Devolucion,'0')='" & IIf(Devoluciones, "1", "0") & "'"

        filtro = filtroNPreparacion & filtroEstado & FiltroDevoluciones

        dtPreparaciones = clsPreparacionPedidos.CargarTablaPreparacionesPedidos(filtro)

        ' ToTable copies the rows in the view's sorted order, which is the order the grid
        ' receives.
        dvPreparaciones = New DataView(dtPreparaciones, "", OrdenDatos, DataViewRowState.CurrentRows)
        dtDatosDgv = dvPreparaciones.ToTable

        ActualizarDatosTabla(dtDatosDgv, dgPreparaciones, "ColorFila", 0, False, Nothing)

        Dim row As New DataGridViewRow
        ' From here the state cell holds a name, not a number, so the handlers below convert it
        ' back with NumeroEstado.
        For Each row In dgPreparaciones.Rows
            row.Cells(Me.cEstado.Name).Value = clsPreparacionPedidos.NombreEstado(row.Cells(Me.cEstado.Name).Value)
        Next

    End Sub

    Private Sub frmSelecPreparacionPedidosSalidaTermAlm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.ControlBox = False
    End Sub

    Private Sub dgPreparaciones_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPreparaciones.CellDoubleClick
        btnPreparar.PerformClick()
    End Sub

    ''' <summary>
    ''' Any descending order in use, or no order yet, gives ascending on the clicked column; an
    ''' ascending order gives descending. NPreparacion breaks ties. Clicking Fecha three times gives
    ''' "Fecha, NPreparacion", then "Fecha DESC , NPreparacion", then ascending again.
    ''' </summary>
    Private Sub dgPreparaciones_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgPreparaciones.ColumnHeaderMouseClick
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = dgPreparaciones.Columns(e.ColumnIndex).Tag & " DESC , " & dgPreparaciones.Columns(Me.cNPreparacion.Index).Tag
        Else
            OrdenDatos = dgPreparaciones.Columns(e.ColumnIndex).Tag & ", " & dgPreparaciones.Columns(Me.cNPreparacion.Index).Tag
        End If

        GenerarTabla()

    End Sub

    ''' <summary>
    ''' Shows the state combo only while the state filter is on, and reloads with the new filter.
    ''' </summary>
    Private Sub ckEstado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckEstado.CheckedChanged
        If ckEstado.Checked Then
            cbEstado.Visible = True
        Else
            cbEstado.Visible = False
        End If
        GenerarTabla()
    End Sub

    Private Sub dgPreparaciones_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPreparaciones.CellContentClick

    End Sub

    ''' <summary>
    ''' The combo only changes the query while the filter is on, so reloading otherwise would return
    ''' the same rows.
    ''' </summary>
    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        If ckEstado.Checked Then
            GenerarTabla()
        End If
    End Sub

    ''' <summary>
    ''' Acts on the first selected row. A pending preparation is moved to in progress before its
    ''' form opens; other states keep their state.
    ''' </summary>
    Private Sub btnContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreparar.Click
        If dgPreparaciones.SelectedRows.Count > 0 Then
            Dim frmPreparacion As New frmIndicarArticulosPreparacionPedidosSalidaTermAlm
            frmPreparacion.NPreparacion = dgPreparaciones.SelectedRows(0).Cells(Me.cNPreparacion.Name).Value

            If clsPreparacionPedidos.NumeroEstado(dgPreparaciones.SelectedRows(0).Cells(Me.cEstado.Name).Value) = clsPreparacionPedidos.EstadosPreparacion.Pendiente Then
                clsPreparacionPedidos.CambiarEstadoPreparacion(frmPreparacion.NPreparacion, clsPreparacionPedidos.EstadosPreparacion.EnCurso)
            End If

            If Devoluciones Then
                Principal.AbrirForm(frmPreparacion, "Preparación de Devoluciones Nº " & frmPreparacion.NPreparacion)
            Else
                Principal.AbrirForm(frmPreparacion, "Preparación de Pedidos Nº " & frmPreparacion.NPreparacion)
            End If
        Else
            MsgBox("Seleccione una preparación para poder continuar.", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Exactly one row is required. The dialog starts on the current state name; on OK the new
    ''' state is saved, the preparation's quantities are recalculated and the grid is reloaded.
    ''' </summary>
    Private Sub btnCambiarEstado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarEstado.Click
        If dgPreparaciones.SelectedRows.Count = 1 Then
            Dim fEstadoPreparacion As New dlgCambiarEstadoPreparacionTermAlm
            fEstadoPreparacion.Owner = Me
            fEstadoPreparacion.Estado = dgPreparaciones.SelectedRows(0).Cells(Me.cEstado.Name).Value

            If fEstadoPreparacion.ShowDialog() = Windows.Forms.DialogResult.OK Then
                clsPreparacionPedidos.CambiarEstadoPreparacion(dgPreparaciones.SelectedRows(0).Cells(Me.cNPreparacion.Name).Value, clsPreparacionPedidos.NumeroEstado(fEstadoPreparacion.Estado))

                clsPreparacionPedidos.ActualizarCantidadesPreparacionPedidos(dgPreparaciones.SelectedRows(0).Cells(Me.cNPreparacion.Name).Value)

                GenerarTabla()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Delivery notes are generated only once: a preparation that already has some is refused.
    ''' After a successful generation it is set to finished and its quantities are recalculated. If
    ''' it is incomplete, a new preparation can be made with the pending quantities.
    ''' </summary>
    Private Sub btnAlbaranar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlbaranar.Click
        If dgPreparaciones.SelectedRows.Count > 0 Then
            Dim NPreparacion As String = dgPreparaciones.SelectedRows(0).Cells(Me.cNPreparacion.Name).Value

            If clsPreparacionPedidos.CargarAlbaranesPreparacion(NPreparacion).Rows.Count <= 0 Then
                If MsgBox("¿Esta seguro de albaranar la preparación seleccionada y cambiar su estado a finalizada?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                    If clsPreparacionPedidos.GenerarAlbaranesPreparacion(NPreparacion) Then

                        clsPreparacionPedidos.CambiarEstadoPreparacion(NPreparacion, clsPreparacionPedidos.EstadosPreparacion.Finalizado)
                        clsPreparacionPedidos.ActualizarCantidadesPreparacionPedidos(NPreparacion)

                        If Not clsPreparacionPedidos.ComprobarPreparacionCompleta(NPreparacion) Then
                            If MsgBox("Atención: La preparación no está completa, ¿desea generar una nueva con las cantidades pendientes de preparar?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                                clsPreparacionPedidos.GenerarPreparacionCantidadesPendientes(NPreparacion)
                            End If
                        End If

                        ' Printing prompts apply only to normal preparations, not returns.
                        If Not Devoluciones Then
                            If MsgBox("¿Quiere imprimir los albaranes generados y las etiquetas de los bultos?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                                Dim fNumeroCopias As New dlgNumeroCopiasAlbaranTermAlm
                                fNumeroCopias.Owner = Me
                                If fNumeroCopias.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    ' Design "0" is passed when the configuration does not ask for
                                    ' a design.
                                    Dim NDiseño As String = "0"
                                    Dim ImprimirAlbaran As Boolean = False

                                    If Aplicacion.ImpresionAlbaranesPreparacionSolicitarDiseño Then
                                        Dim fTipoImpresion As New dlgTipoImpresion
                                        fTipoImpresion.Font = New Font(fTipoImpresion.Font.FontFamily, 16)
                                        fTipoImpresion.Owner = Me
                                        fTipoImpresion.rbValorado.Visible = False
                                        fTipoImpresion.rbNoValorado.Visible = False
                                        Dim dtDisenios As New DataTable

                                        ' The design of the first returned row is preselected in
                                        ' the dialog.
                                        dtDisenios = clsPreparacionPedidos.ObtenerDiseñosAlbaranesPreparacion(NPreparacion)

                                        If dtDisenios.Rows.Count > 0 Then
                                            fTipoImpresion.NDiseño = ExtraeCampo(dtDisenios.Rows(0)!NDiseño, "", "dd/MM/yy")
                                        End If

                                        fTipoImpresion.ShowDialog()

                                        ' Cancelling the design dialog skips both the delivery
                                        ' notes and the package labels.
                                        If fTipoImpresion.ok Then
                                            NDiseño = fTipoImpresion.NDiseño
                                            ImprimirAlbaran = True
                                        End If
                                    Else
                                        ImprimirAlbaran = True
                                    End If

                                    If ImprimirAlbaran Then
                                        clsPreparacionPedidos.ImprimirAlbaranesPreparacion(NPreparacion, fNumeroCopias.Copias, NDiseño)

                                        ' Labels print only when the label printer configuration
                                        ' check passes.
                                        If ComprobarConfigImpresoraEtiquetas() Then
                                            clsPreparacionPedidos.ImprimirEtiquetasBultosPreparacion(NPreparacion)
                                        End If

                                    End If


                                End If
                            End If

                            ' Asked even when the delivery-note printing was declined or
                            ' cancelled.
                            If MsgBox("¿Quiere imprimir los packing lists asociados a los albaranes seleccionados?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                                clsPreparacionPedidos.ImprimirPackingListsPreparacion(NPreparacion)
                            End If
                        End If

                        GenerarTabla()
                    Else
                        ' When generation fails, the state and quantities are left as they were.
                        MsgBox("No se han podido generar los albaranes. Consulte con su administrador de la aplicación", MsgBoxStyle.Critical)
                    End If
                End If
            Else
                MsgBox("Ya se han generado albaranes de esta preparación.", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only while this form is the active MDI child. The timer is stopped first so no tick can
    ''' re-enter during DoEvents or while the opened form is being set up, and it is restarted
    ''' afterwards.
    ''' </summary>
    Private Sub TimerLectorPuertoSerie_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLectorPuertoSerie.Tick
        If Not Principal.ActiveMdiChild Is Nothing Then
            If Principal.ActiveMdiChild Is Me Then
                'Detenemos el Timer, para evitar entradas múltiples al mismo tiempo
                TimerLectorPuertoSerie.Stop()
                TimerLectorPuertoSerie.Enabled = False

                If LectorPuertoSerie.DatosLeidos <> "" Then
                    ' The buffer is cleared right after reading so the same scan is not handled
                    ' twice.
                    Dim Letra As String = PermitirCaracteres(LectorPuertoSerie.DatosLeidos, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/*-+,.;:_#@|?¿¡!", 1, -1)

                    LectorPuertoSerie.DatosLeidos = ""

                    Application.DoEvents()

                    ' The first row whose number equals the filtered scan becomes the only
                    ' selected row, because btnPreparar uses the first selected row. A scan with
                    ' no match is dropped.
                    For Each RowD0 As DataGridViewRow In dgPreparaciones.Rows
                        If RowD0.Cells(cNPreparacion.Name).Value = Letra Then
                            While dgPreparaciones.SelectedRows.Count > 0
                                dgPreparaciones.SelectedRows(0).Selected = False
                            End While

                            RowD0.Selected = True

                            btnPreparar.PerformClick()
                            Exit For
                        End If
                    Next

                End If

                TimerLectorPuertoSerie.Enabled = True
                TimerLectorPuertoSerie.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' One-shot: stops itself before reloading, so InicializarTimer must restart it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Parar timer
        Timer1.Stop()
        Timer1.Enabled = False

        GenerarTabla()
    End Sub

    ''' <summary>
    ''' Exactly one row is required; its delivery notes are bound straight into the dialog's grid.
    ''' </summary>
    Private Sub btnVerAlbaranes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerAlbaranes.Click
        If dgPreparaciones.SelectedRows.Count = 1 Then
            Dim dtAlbaranes As DataTable = clsPreparacionPedidos.CargarAlbaranesPreparacion(dgPreparaciones.SelectedRows(0).Cells(Me.cNPreparacion.Name).Value)

            Dim fAlbaranes As New dlgAlbaranesPreparacionTermAlm
            fAlbaranes.Owner = Me
            fAlbaranes.dgAlbaranes.DataSource = dtAlbaranes
            fAlbaranes.lbNPreparacion.Text = dgPreparaciones.SelectedRows(0).Cells(Me.cNPreparacion.Name).Value
            fAlbaranes.ShowDialog()
        Else
            MsgBox("Seleccione una preparación para ver sus albaranes", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' The print type is chosen once, then applied to every selected preparation with the warehouse
    ''' origin.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        If dgPreparaciones.SelectedRows.Count > 0 Then
            Dim row As New DataGridViewRow

            Dim fImpresion As New dlgTipoImpresionPreparacionPedidos
            fImpresion.Owner = Me
            fImpresion.Font = New Font("Verdana", 14!, FontStyle.Bold, GraphicsUnit.Pixel)
            fImpresion.ShowDialog()

            If fImpresion.DialogResult = Windows.Forms.DialogResult.OK Then
                For Each row In dgPreparaciones.SelectedRows
                    clsPreparacionPedidos.Imprimir(row.Cells(Me.cNPreparacion.Name).Value,
                           clsPreparacionPedidos.OrigenesImpresion.Almacen,
                           fImpresion.TipoImpresion,
                           False,
                           False)
                Next
            End If
        Else
            MsgBox("Seleccione una o mas preparaciones a imprimir", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Stopped while reloading so a slow load does not pile up ticks; restarted afterwards for the
    ''' next cycle.
    ''' </summary>
    Private Sub TimerRefrescoTabla_Tick(sender As Object, e As EventArgs) Handles TimerRefrescoTabla.Tick
        TimerRefrescoTabla.Stop()
        TimerRefrescoTabla.Enabled = False

        GenerarTabla()

        TimerRefrescoTabla.Start()
        TimerRefrescoTabla.Enabled = True
    End Sub
End Class
