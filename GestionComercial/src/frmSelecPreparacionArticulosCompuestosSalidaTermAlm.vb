''' <summary>
''' Lists the unarchived compound-article preparations in a grid and lets the user filter them by
''' state, sort them by clicking column headers, print them, change their state, or open one to work
''' on by button, double-click or a code read from the serial port. Data comes from
''' clsPreparacionArticulosCompuestos into GenerarTabla, which filters, sorts with OrdenDatos, fills
''' dgPreparaciones and then replaces state codes with state names. Timers drive most of the work:
''' Timer1 gives one load after each activation, TimerLectorPuertoSerie polls the shared serial
''' reader, and each TimerRefrescoTabla tick reloads the grid. The serial port held by Principal is
''' reopened on activation and closed when the form closes.
''' </summary>
Public Class frmSelecPreparacionArticulosCompuestosSalidaTermAlm

    ''' <summary>
    ''' Sort expression for the DataView in GenerarTabla, built from column Tags on header clicks;
    ''' while empty, rows keep the order the loader returns.
    ''' </summary>
    Private OrdenDatos As String = ""
    ''' <summary>
    ''' Set by the caller before Load; in this form it only decides whether lbDevoluciones is shown.
    ''' </summary>
    Public Devoluciones As Boolean = False

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmSelecPreparacionArticulosCompuestosSalidaTermAlm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
        ' Restarting Timer1 here moves the grid reload out of the Activated event, so every return
        ' to this form refreshes the list.
        InicializarTimer()

        'arrancamos el puerto serie por si estaba cerrado
        If Principal.PuertoSerie.IsOpen = False Then
            Call Principal.IniciarLectorPuertoSerie()
        End If
    End Sub

    Private Sub InicializarTimer()
        ' Stop followed by Start resets the countdown, so quick repeated activations give a single
        ' reload one interval after the last one.
        Me.Timer1.Stop()
        Me.Timer1.Enabled = False
        Me.Timer1.Enabled = True
        Me.Timer1.Start()
    End Sub

    Private Sub frmSelecPreparacionArticulosCompuestosSalidaTermAlm_FormClosing(ByVal sender As Object, ByVal e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Principal.PuertoSerie.IsOpen = True Then
            Call Principal.CerrarLectorPuertoSerie()
            Call Principal.PuertoSerie.Close()
        End If
    End Sub

    Private Sub frmSelecPreparacionArticulosCompuestosSalidaTermAlm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Devoluciones = True Then
            Me.lbDevoluciones.Visible = True
        Else
            Me.lbDevoluciones.Visible = False
        End If

        ' Tags must be set before any header click, since OrdenDatos is built from them.
        AsociarDatasetTabla()
        CargarCombos()

        ' Only the scanner polling starts here; the grid is first filled by Timer1 after
        ' activation.
        Me.TimerLectorPuertoSerie.Enabled = True
        Me.TimerLectorPuertoSerie.Start()

    End Sub

    Private Sub AsociarDatasetTabla()

        ' Each Tag is a column name of the loaded table, because the DataView sort expression uses
        ' it directly.
        Me.cNPreparacion.Tag = "NPreparacion"
        Me.cFecha.Tag = "Fecha"
        Me.cDescripción.Tag = "Descripcion"
        Me.cEstado.Tag = "Estado"
        Me.cColorFila.Tag = "ColorFila"

    End Sub

    Private Sub CargarCombos()
        Dim TablaTemporal As DataTable
        Dim TemporalRow As DataRow

        ' Only column 0 of each state row becomes combo text; GenerarTabla turns that text back
        ' into a state number with NumeroEstado.
        TablaTemporal = clsPreparacionArticulosCompuestos.CargarTablaEstadosPreparacion()

        Me.cbEstado.Items.Clear()
        For Each TemporalRow In TablaTemporal.Rows
            Me.cbEstado.Items.Add(CStr(ExtraeCampo(TemporalRow.Item(0), "", "dd/MM/yy")))

        Next

        If Me.cbEstado.Items.Count > 0 Then Me.cbEstado.SelectedIndex = 0

    End Sub

    Private Sub GenerarTabla()
        Dim TablaTemporal As DataTable
        Dim VistaPorDefecto As DataView
        Dim TemporalRow As DataGridViewRow
        Dim Filtro As String
        Dim FiltroEstado As String
        'Filtrar
        If Me.ckEstado.Checked = True Then
            ' Unchecked, only Pendiente, EnCurso and Finalizada are listed, so any other state is
            ' reachable only by choosing it in the combo.
            FiltroEstado = " AND Estado='" & clsPreparacionArticulosCompuestos.NumeroEstado(Me.cbEstado.Text) & "'"
        Else
            FiltroEstado = " AND Estado IN ('" & clsPreparacionArticulosCompuestos.EstadosPreparacion.Pendiente & "','" & clsPreparacionArticulosCompuestos.EstadosPreparacion.EnCurso & "','" & clsPreparacionArticulosCompuestos.EstadosPreparacion.Finalizada & "')"
        End If

        ' Rows with Archivado 0 or NULL are kept; the combined text reads " AND (...Archivado...)
        ' AND Estado ...".
        Dim FiltroArchivo As String = " AND (PreparacionesArticulosCompuestos.Archivado =0 OR PreparacionesArticulosCompuestos.Archivado IS NULL) "
        Filtro = FiltroArchivo & FiltroEstado

        TablaTemporal = clsPreparacionArticulosCompuestos.CargarTablaPreparacionesArticulosCompuestos(Filtro)

        ' No row filter is applied; with OrdenDatos "Fecha DESC , NPreparacion" the copy from
        ' ToTable reaches the grid newest date first.
        VistaPorDefecto = New DataView(TablaTemporal, "", OrdenDatos, DataViewRowState.CurrentRows)

        Call ActualizarDatosTabla(VistaPorDefecto.ToTable, Me.dgPreparaciones, "ColorFila", 0, False, Nothing)

        TemporalRow = New DataGridViewRow
        ' Estado cells arrive as codes and are overwritten with names, so later reads of that cell
        ' get a name and convert it back with NumeroEstado.
        For Each TemporalRow In Me.dgPreparaciones.Rows
            TemporalRow.Cells(Me.cEstado.Name).Value = clsPreparacionArticulosCompuestos.NombreEstado(TemporalRow.Cells(Me.cEstado.Name).Value)
        Next

    End Sub

    Private Sub frmSelecPreparacionArticulosCompuestosSalidaTermAlm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False

    End Sub

    Private Sub dgPreparaciones_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgPreparaciones.CellDoubleClick
        ' A double-click on any cell acts like the Preparar button on the current selection.
        Me.btnPreparar.PerformClick()

    End Sub

    Private Sub dgPreparaciones_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgPreparaciones.ColumnHeaderMouseClick
        'Ordenamos
        If InStr(Me.OrdenDatos, "DESC ") = 0 And Me.OrdenDatos <> "" Then
            Me.OrdenDatos = Me.dgPreparaciones.Columns(e.ColumnIndex).Tag & " DESC , " & Me.dgPreparaciones.Columns(Me.cNPreparacion.Index).Tag
        Else
            Me.OrdenDatos = Me.dgPreparaciones.Columns(e.ColumnIndex).Tag & ", " & Me.dgPreparaciones.Columns(Me.cNPreparacion.Index).Tag
        End If

        Call Me.GenerarTabla()

    End Sub

    Private Sub ckEstado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckEstado.CheckedChanged
        'activamos o desactivamos
        If Me.ckEstado.Checked = True Then
            Me.cbEstado.Visible = True
        Else
            Me.cbEstado.Visible = False
        End If

        Call Me.GenerarTabla()
    End Sub

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        'filtramos solo si esta activado 
        If Me.ckEstado.Checked = True Then Call Me.GenerarTabla()

    End Sub

    Private Sub btnContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreparar.Click
        Dim MiNuevoFormulario As frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm

        ' With several rows selected only the first one is opened.
        If Me.dgPreparaciones.SelectedRows.Count > 0 Then
            'abrimos el formulario
            MiNuevoFormulario = New frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm
            MiNuevoFormulario.NPreparacion = Me.dgPreparaciones.SelectedRows.Item(0).Cells(Me.cNPreparacion.Name).Value
            ' A pending preparation is marked EnCurso in storage before its form opens; the grid
            ' row still shows Pendiente until the next reload.
            If clsPreparacionArticulosCompuestos.NumeroEstado(Me.dgPreparaciones.SelectedRows.Item(0).Cells(Me.cEstado.Name).Value) = clsPreparacionArticulosCompuestos.EstadosPreparacion.Pendiente Then
                'cambiamos el estado a en curso
                clsPreparacionArticulosCompuestos.CambiarEstadoPreparacion(MiNuevoFormulario.NPreparacion, clsPreparacionArticulosCompuestos.EstadosPreparacion.EnCurso)
            End If

            Call Principal.AbrirForm(MiNuevoFormulario, "Preparación de Articulos Compuestos Nº " & MiNuevoFormulario.NPreparacion)
        Else
            MsgBox("Seleccione una preparación para poder continuar.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCambiarEstado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarEstado.Click
        Dim MiNuevoFormulario As dlgCambiarEstadoPreparacionTermAlm

        ' Needs exactly one selected row; otherwise the click does nothing and shows no message.
        If Me.dgPreparaciones.SelectedRows.Count = 1 Then
            'abrimos el formulario
            MiNuevoFormulario = New dlgCambiarEstadoPreparacionTermAlm
            MiNuevoFormulario.Owner = Me
            ' The dialog gets the state name held in the cell and returns a name that NumeroEstado
            ' converts to the stored number.
            MiNuevoFormulario.Estado = Me.dgPreparaciones.SelectedRows.Item(0).Cells(Me.cEstado.Name).Value

            If MiNuevoFormulario.ShowDialog = Windows.Forms.DialogResult.OK Then
                'cambiar el estado
                clsPreparacionArticulosCompuestos.CambiarEstadoPreparacion(Me.dgPreparaciones.SelectedRows.Item(0).Cells(Me.cNPreparacion.Name).Value, clsPreparacionArticulosCompuestos.NumeroEstado(MiNuevoFormulario.Estado))
                Call Me.GenerarTabla()
            End If

        End If

    End Sub

    Private Sub TimerLectorPuertoSerie_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLectorPuertoSerie.Tick
        Dim DatosLeidos As String
        Dim FilaTemporal As DataGridViewRow

        ' Ticks are ignored unless this form is the active MDI child, so a scan only acts in the
        ' window in front; the timer keeps running meanwhile.
        If Principal.ActiveMdiChild Is Nothing Then Exit Sub

        ' Stopping the timer while handling keeps another tick from entering during DoEvents or
        ' the opened form.
        If Principal.ActiveMdiChild Is Me Then
            'paramos el timer
            Me.TimerLectorPuertoSerie.Stop()
            Me.TimerLectorPuertoSerie.Enabled = False

            'leemos los datos
            If LectorPuertoSerie.DatosLeidos <> "" Then
                ' Only the listed characters are kept, so anything else around the scanned code is
                ' dropped; the shared buffer is then cleared so one scan is handled once.
                DatosLeidos = PermitirCaracteres(LectorPuertoSerie.DatosLeidos, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/*-+,.;:_#@|?¿¡!", 1, -1)
                'Limpiamos los datos leidos
                LectorPuertoSerie.DatosLeidos = ""
                Application.DoEvents()

                'buscamos la preparación leída
                For Each FilaTemporal In dgPreparaciones.Rows
                    ' The first row whose NPreparacion equals the scan is made the only selected
                    ' row and opened as if Preparar were pressed.
                    If FilaTemporal.Cells(cNPreparacion.Name).Value = DatosLeidos Then
                        'limpiamos
                        Do While Me.dgPreparaciones.SelectedRows.Count > 0
                            'limpiamos el seleccionado
                            Me.dgPreparaciones.SelectedRows(0).Selected = False
                        Loop

                        'ponemos el seleccionado
                        FilaTemporal.Selected = True
                        Call Me.btnPreparar.PerformClick()

                        Exit For
                    End If
                Next
            End If

            'reactivamos el timer
            Me.TimerLectorPuertoSerie.Enabled = True
            ' Polling resumes whether or not anything was read or matched.
            Me.TimerLectorPuertoSerie.Start()

        End If
    End Sub

    ''' <summary>
    ''' One-shot: it is stopped on its first tick and only InicializarTimer starts it again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'paramos el timer
        Me.Timer1.Stop()
        Me.Timer1.Enabled = False

        'generamos la tabla
        Call GenerarTabla()

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim FilaAImprimir As DataGridViewRow

        If Me.dgPreparaciones.SelectedRows.Count > 0 Then
            FilaAImprimir = New DataGridViewRow
            ' Each selected row is printed on its own with the Almacen origin and quantities by
            ' location.
            For Each FilaAImprimir In Me.dgPreparaciones.SelectedRows
                'imprimimos
                Call clsPreparacionArticulosCompuestos.Imprimir(FilaAImprimir.Cells(Me.cNPreparacion.Name).Value, clsPreparacionArticulosCompuestos.OrigenesImpresion.Almacen, clsPreparacionArticulosCompuestos.TiposImpresion.CantidadPrepararPorUbicaciones, False, False)
            Next
        Else
            MsgBox("Seleccione una o mas preparaciones a imprimir", MsgBoxStyle.Information)
        End If
    End Sub

#Region "REFRESCO"

    ''' <summary>
    ''' The timer is halted during the reload so a slow load cannot stack ticks, then restarted.
    ''' </summary>
    Private Sub TimerRefrescoTabla_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRefrescoTabla.Tick
        'paramos el timer
        Me.TimerRefrescoTabla.Stop()
        Me.TimerRefrescoTabla.Enabled = False

        'generamos la tabla
        Me.GenerarTabla()

        'reactivamos el timer
        Me.TimerRefrescoTabla.Start()
        Me.TimerRefrescoTabla.Enabled = True
    End Sub
#End Region


End Class
