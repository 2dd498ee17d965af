' Lists order preparations in the ListView Tabla and runs actions on the selected rows: view,
' delete, archive, unarchive, generate delivery notes and print. GenerarTabla turns the filter
' controls into a chain of SQL " AND ..." conditions and passes it to
' clsPreparacionPedidos.CargarTablaPreparacionesPedidos. It sorts the result with OrdenDatos,
' fills Tabla, and then replaces the state codes with their names. Text boxes and date pickers
' restart Timer1, so one reload runs after the user stops typing; checkbox changes reload at once.
' The Archivado flag switches between the archived and active lists, and while it is set,
' automatic reloads are skipped, so btnFiltrar has to be used.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmPreparacionesPedidos

    Dim Ordenacion1 As Integer
    Dim Ordenacion2 As Integer
    Dim Columna1 As Integer
    Dim Columna2 As Integer
    ''' <summary>
    ''' Holds the last condition string built by GenerarTabla.
    ''' </summary>
    Dim Filtro As String
    ''' <summary>
    ''' True while the archived list is shown; every automatic reload path checks it and does
    ''' nothing when it is True.
    ''' </summary>
    Dim Archivado As Boolean
    ''' <summary>
    ''' Set by Ver to the preparation that was opened last; GenerarTabla declares a local variable
    ''' with the same name for its own filter text.
    ''' </summary>
    Dim NPreparacion As String
    '************************************************************************************************
    '* Subrutina-Función:                                                          30/11/08 - 07/11/09
    '************************************************************************************************
    '* frmAlbaranes_Activated                                                      30/11/08 - 07/11/09
    '*-----------------------------------------------------------------------------------------------
    '* Al activarse la ventana procesa los eventos pendientes y reinicia el timer
    '************************************************************************************************
    Private Sub frmAlbaranes_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Application.DoEvents()
        InicializarTimer()
    End Sub

    '************************************************************************************************
    '* InicializarTimer                                                            01/12/08 - 07/11/09
    '************************************************************************************************
    '* Establece la parada del timer y lo reinicia
    '************************************************************************************************
    Private Sub InicializarTimer()
        ' Stopping the timer and toggling Enabled resets the countdown, so each call pushes the
        ' next Tick a full interval further away; a burst of keystrokes then ends in a single
        ' reload.
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Each shortcut acts only when its toolbar button is enabled and visible, so keys follow the
    ''' same permission and selection state as the buttons.
    ''' </summary>
    Private Sub frmPreparacionesPedidos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim btnBoton As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F3
                btnBoton = btnVer
                If Not btnBoton Is Nothing Then
                    If btnBoton.Enabled And btnBoton.Visible Then
                        Ver()
                    End If
                End If
            Case Keys.Escape
                btnBoton = btnCerrar
                If Not btnBoton Is Nothing Then
                    If btnBoton.Enabled And btnBoton.Visible Then
                        Close()
                    End If
                End If
            Case Keys.F5
                btnBoton = btnEliminar
                If Not btnBoton Is Nothing Then
                    If btnBoton.Enabled And btnBoton.Visible Then
                        Eliminar()
                    End If
                End If
            Case Keys.Enter
                SendEnter(Me)
            Case Keys.N And e.Control And e.Alt
                ' Flips the global hidden-series flag; GenerarTabla reads it to decide whether to
                ' add the OcultarSerie condition, so the reload right after shows or hides those
                ' series.
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                GenerarTabla()
        End Select
    End Sub

    ''' <summary>
    ''' No reload happens here; the list first fills when Activated restarts Timer1 and the Tick
    ''' calls GenerarTabla, which runs because Archivado has just been set to False.
    ''' </summary>
    Private Sub frmPreparacionesPedidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AplicarPermisos()
        AsociarDatasetTabla()
        Archivado = False
        CargarCombos()
        MdiParent.Focus()
    End Sub

#Region " Permisos "

    Sub AplicarPermisos()
        ' The delivery-note button only appears when ValidarPermiso grants the "ALBARANES
        ' CLIENTES" permission.
        btnAlbaranar.Visible = ValidarPermiso("ALBARANES CLIENTES", "", False)
    End Sub

#End Region

    Private Sub AsociarDatasetTabla()
        ' Each Tag is the column name that Tabla_ColumnClick puts into the DataView sort
        ' expression, so it has to match a column of the table returned by
        ' CargarTablaPreparacionesPedidos.
        cNPreparacion.Tag = "NPreparacion"
        cFecha.Tag = "Fecha"
        cDescripcion.Tag = "Descripcion"
        cOperario.Tag = "Operario"
        cCantidadPreparar.Tag = "CantidadPreparar"
        cCantidadPreparada.Tag = "CantidadPreparada"
        cNumeroBultos.Tag = "NumeroBultos"
        cEstado.Tag = "Estado"
    End Sub

    Private Sub CargarCombos()
        Dim dtbCombo As DataTable = clsPreparacionPedidos.CargarTablaEstadosPreparacion()
        Dim Fila As DataRow

        cbEstado.Items.Clear()
        For Each Fila In dtbCombo.Rows
            ' The combo holds state names taken from the first column of each row; GenerarTabla
            ' maps the selected text back to a code with NumeroEstado.
            cbEstado.Items.Add(CStr(ExtraeCampo(Fila.Item(0), "", "dd/MM/yy")))
        Next
        ' Preselecting the first state keeps cbEstado.Text non-empty when the state filter is
        ' switched on.
        If cbEstado.Items.Count > 0 Then cbEstado.SelectedIndex = 0
    End Sub

    Private Sub frmPreparacionesPedidos_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The control box is hidden again on every resize, so the form is closed with btnCerrar or
        ' Escape.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub

    ''' <summary>
    ''' Only the first selected row is opened, even when several rows are selected.
    ''' </summary>
    Private Sub Ver()
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        Dim frm As New frmDetallePreparacionPedidos()
        frm.Text = "Preparación Pedidos " & Tabla.SelectedItems(0).Text
        ' SubItems(0) is the item's own text, so this stores the same preparation number that is
        ' passed to the detail form on the next line.
        NPreparacion = Tabla.SelectedItems(0).SubItems(0).Text
        frm.NPreparacionCargar = Tabla.SelectedItems(0).Text
        Principal.AbrirForm(frm, "Preparación Pedidos " & Tabla.SelectedItems(0).Text)
    End Sub

    ''' <summary>
    ''' Deletes each selected preparation in turn. A non-empty message from
    ''' clsPreparacionPedidos.Eliminar is shown, and the loop goes on with the next row. The list is
    ''' rebuilt once at the end.
    ''' </summary>
    Private Sub Eliminar()
        Dim Item As ListViewItem
        Dim Mensaje As String
        Dim dtbCargar As New DataTable

        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        If MsgBox("¿Desea eliminar las preparaciones de pedidos seleccionadas?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each Item In Tabla.SelectedItems
                Mensaje = clsPreparacionPedidos.Eliminar(Item.Text)
                If Mensaje <> "" Then
                    MsgBox(Mensaje, MsgBoxStyle.Exclamation)
                End If
            Next
            GenerarTabla()
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    ''' <summary>
    ''' Switches to archived mode, clears the list and does not reload it; the rows appear only when
    ''' the user presses btnFiltrar, which is visible only in this mode. Action buttons stay
    ''' disabled until a row is selected.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Me.Text = "Preparaciones Pedidos Archivadas"
        Tabla.Items.Clear()

        btnAlbaranar.Enabled = False
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = True
    End Sub

    ''' <summary>
    ''' Returns to active mode and reloads at once, because automatic reloads apply again in this
    ''' mode.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False
        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Me.Text = "Preparaciones Pedidos"
        Tabla.Items.Clear()
        btnAlbaranar.Enabled = False
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = False
        GenerarTabla()
    End Sub

    ''' <summary>
    ''' Each filter adds its condition only when its checkbox is ticked, and adds nothing otherwise.
    ''' Single quotes in typed text are doubled before the text goes into the literal.
    ''' </summary>
    Private Sub GenerarTabla()
        Dim Archivados As String
        Dim SeriesPreparaciones As String
        Dim Descripcion As String
        Dim Estado As String
        Dim Fecha As String
        Dim NPreparacion As String
        Dim Operario As String
        Dim NPedido As String
        Dim dtbTabla As DataTable
        Dim dtvDatos As DataView
        Dim Datos As New DataTable
        Dim Item As ListViewItem

        '*************************************************************************************************
        '* Generación de la cláusula Where para el listado estándar de preparaciones de pedidos
        '*************************************************************************************************
        '*-----------------------------------------------------------------------------------------------
        '* Si se ha marcado filtrar por descripción, filtra por la descripción que hay en el campo txtDescripcion
        '*-----------------------------------------------------------------------------------------------
        If Me.ckDescripcion.Checked Then
            ' The CI_AI collation makes the match ignore case and accents, and the wildcards on
            ' both sides make it a substring search.
            Descripcion = " AND PreparacionesPedidos.Descripcion COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtDescripcion.Text, "'", "''") & "%'"
        Else
            Descripcion = ""
        End If

        '*-----------------------------------------------------------------------------------------------
        '* Si esta marcada la opcion filtrar por fechas 
        '* filtramos por fecha. Usamos la fecha de la preparación
        '*-----------------------------------------------------------------------------------------------
        If chFechaInicio.Checked Then
            ' BETWEEN includes both dtDesde and dtHasta as bounds.
            Fecha = " AND PreparacionesPedidos.Fecha BETWEEN '" & SqlFecha(dtDesde.Value, False) & "' AND '" & SqlFecha(dtHasta.Value, False) & "' "
        Else
            Fecha = ""
        End If

        '*-----------------------------------------------------------------------------------------------
        '* Si esta marcado el check de Archivados se muestran solo los archivados
        '* si no todos los que no estan archivados
        '*-----------------------------------------------------------------------------------------------
        If Me.Archivado Then
            Archivados = " AND (PreparacionesPedidos.Archivado='1') "
        Else
            ' Rows with NULL Archivado count as not archived.
            Archivados = " AND (ISNULL(PreparacionesPedidos.Archivado,'0')='0') "
        End If

        '*-----------------------------------------------------------------------------------------------
        '* Si esta marcada la opcion de nº de preparación, filtramos por el nº de preparación
        '*-----------------------------------------------------------------------------------------------
        If Me.ckNPreparacion.Checked Then
            NPreparacion = " AND PreparacionesPedidos.NPreparacion LIKE '%" & Replace(txtNPreparacion.Text, "'", "''") & "%' "
        Else
            NPreparacion = ""
        End If

        '*-----------------------------------------------------------------------------------------------
        '* Si esta marcada la opcion de estado, filtramos por el código del estado
        '*-----------------------------------------------------------------------------------------------
        If Me.ckEstado.Checked Then
            ' The selected state name is turned back into its stored code by NumeroEstado.
            Estado = " AND PreparacionesPedidos.Estado='" & clsPreparacionPedidos.NumeroEstado(cbEstado.Text) & "' "
        Else
            Estado = ""
        End If
        '*-----------------------------------------------------------------------------------------------
        '* Si esta marcada la opcion de operario, filtramos por el operario
        '*-----------------------------------------------------------------------------------------------
        If Me.chOperario.Checked Then
            ' The condition refers to the Operarios table in the database named by BasePrincipal
            ' and matches part of the operator name.
            Operario = " And " & BasePrincipal & "..Operarios.Nombre like '%" & Replace(txtOperario.Text, "'", "''") & "%'"
        Else
            Operario = ""
        End If
        If Me.ckNPedido.Checked Then
            ' Unlike the other text filters, this one needs an exact order number and refers to
            ' the DetallePreparacionPedidos table.
            NPedido = "And DetallePreparacionPedidos.NPedido='" & Replace(txtNPedido.Text, "'", "''") & "' "
        Else
            NPedido = ""
        End If


        ' When hidden series are shown, SeriesPreparaciones stays Nothing, and VB concatenation
        ' treats that as an empty string.
        If Not Aplicacion.MostrarSeriesOcultas Then SeriesPreparaciones = " AND isnull(SeriesPreparacionesPedidos.OcultarSerie,0)=0"

        ' Example: only the description "caja" is ticked, the active list is shown and hidden
        ' series are hidden. Filtro then holds the description LIKE '%caja%' condition, then the
        ' ISNULL Archivado='0' condition, then the OcultarSerie=0 condition, in that order.
        Filtro = Descripcion & NPreparacion & Fecha & Archivados & NPedido & Operario & Estado & SeriesPreparaciones


        Datos = clsPreparacionPedidos.CargarTablaPreparacionesPedidos(Filtro)
        ' Sorting happens on the data before it reaches the ListView; an empty OrdenDatos keeps
        ' the order returned by the query.
        dtvDatos = New DataView(Datos, "", OrdenDatos, DataViewRowState.CurrentRows)
        dtbTabla = dtvDatos.ToTable
        ActualizarDatosTabla(dtbTabla, Tabla, "ColorFila", 0, "", 0)
        For Each Item In Tabla.Items
            ' The Estado column arrives as a numeric code and is replaced here by the state name.
            ' Sorting on that column therefore follows the code, not the name shown.
            Item.SubItems(cEstado.Index).Text = clsPreparacionPedidos.NombreEstado(TextoNumerico(Item.SubItems(cEstado.Index).Text, "0", -1, False))
        Next
        ' After a reload with no selection, these buttons are disabled again; btnAlbaranar is not
        ' part of this group.
        If Tabla.SelectedItems.Count <= 0 Then
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
        End If
    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub

    ''' <summary>
    ''' Runs one UPDATE per selected row, then recalculates that preparation's quantities, and
    ''' reloads the list once after the loop.
    ''' </summary>
    Private Sub Archivar()
        Dim Album As String
        Dim Cont As Integer

        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        '*-----------------------------------------------------------------------------------------------
        '* Recorre el bucle una vez por cada línea seleccionada marcando la opción de archivado como si
        '*-----------------------------------------------------------------------------------------------
        If MsgBox("¿Desea archivar las preparaciones de pedidos seleccionadas?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Cont = 0 To Tabla.SelectedItems.Count - 1
                ' Quotes in the preparation number are doubled so the literal stays intact.
                Album = "UPDATE PreparacionesPedidos SET Archivado='1' WHERE NPreparacion='" & Replace(Tabla.SelectedItems(Cont).Text, "'", "''") & "'"
                EjecutaSQL(Album, True, Nothing, Nothing)
                clsPreparacionPedidos.ActualizarCantidadesPreparacionPedidos(Tabla.SelectedItems(Cont).Text)
            Next
            GenerarTabla()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Archivar: it sets Archivado back to '0' and recalculates the quantities of each
    ''' selected preparation.
    ''' </summary>
    Private Sub Desarchivar()
        Dim Album As String
        Dim Cont As Integer

        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        '*-----------------------------------------------------------------------------------------------
        '* Recorre el bucle una vez por cada línea seleccionada desmarcando la opción de archivado como
        '* si se hubiera desarchivado
        '*-----------------------------------------------------------------------------------------------
        If MsgBox("¿Desea desarchivar las preparaciones de pedidos seleccionadas?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Cont = 0 To Tabla.SelectedItems.Count - 1
                Album = "UPDATE PreparacionesPedidos SET Archivado='0' WHERE NPreparacion='" & Replace(Tabla.SelectedItems(Cont).Text, "'", "''") & "'"
                EjecutaSQL(Album, True, Nothing, Nothing)
                clsPreparacionPedidos.ActualizarCantidadesPreparacionPedidos(Tabla.SelectedItems(Cont).Text)
            Next
            GenerarTabla()
        End If
    End Sub

    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        ' Shows the date range controls only while the date filter is active.
        If chFechaInicio.Checked Then
            dtDesde.Visible = True
            dtHasta.Visible = True
            Label4.Visible = True
            Label2.Visible = True

            dtDesde.Focus()
        Else
            dtDesde.Visible = False
            dtHasta.Visible = False
            Label4.Visible = False
            Label2.Visible = False
        End If
        ' Toggling the filter reloads at once in active mode; in archived mode it waits for
        ' btnFiltrar.
        If Not Archivado Then
            GenerarTabla()
        End If
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        ' Date changes are debounced through Timer1 instead of reloading on every step of the
        ' picker.
        InicializarTimer()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        InicializarTimer()
    End Sub

    Private Sub ckNPreparacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckNPreparacion.CheckedChanged
        ' Shows the number box only while its filter is active, and focuses it so the user can
        ' type straight away.
        If ckNPreparacion.Checked Then
            txtNPreparacion.Visible = True
            txtNPreparacion.Focus()
        Else
            txtNPreparacion.Visible = False
        End If
        If Not Archivado Then
            GenerarTabla()
        End If
    End Sub

    Private Sub txtNPreparacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNPreparacion.TextChanged
        FormatoTextBox(sender, 1)
        ' Typing restarts the timer, so the list reloads once after the pause.
        InicializarTimer()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        GenerarTabla()
    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub


    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer stops itself, so each restart gives exactly one Tick and one reload; archived
        ' mode skips the reload.
        Timer1.Stop()
        Timer1.Enabled = False
        If Not Archivado Then
            GenerarTabla()
        End If
    End Sub

    Dim OrdenDatos As String = ""
    Private Sub Tabla_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' Clicking alternates between ascending and descending whatever column was clicked, and
        ' the preparation number is added as a tie-breaker. Example: click Fecha gives "Fecha,
        ' NPreparacion"; click Descripcion next gives "Descripcion DESC , NPreparacion"; a third
        ' click goes back to ascending. The check for "DESC " with a trailing space matches the "
        ' DESC , " text built here.
        If (InStr(OrdenDatos, "DESC ") = 0) And (OrdenDatos <> "") Then
            OrdenDatos = Tabla.Columns(e.Column).Tag & " DESC , " & Tabla.Columns(cNPreparacion.Index).Tag
        Else
            OrdenDatos = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns(cNPreparacion.Index).Tag
        End If
        GenerarTabla()
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub

    Private Sub Tabla_KeyDown(sender As System.Object, ByVal e As KeyEventArgs) Handles Tabla.KeyDown
        ' Key code 13 is Enter, so Enter on the list opens the selected preparation like a double
        ' click.
        If e.KeyCode = 13 Then Ver()
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        ' Any change of selection enables every action, even when the selection has just become
        ' empty; each action checks SelectedItems itself before doing anything.
        btnVer.Enabled = True
        btnEliminar.Enabled = True
        btnAlbaranar.Enabled = True
        btnArchivar.Enabled = True
        btnDesarchivar.Enabled = True
    End Sub

    Private Sub btnAlbaranar_Click(sender As Object, e As EventArgs) Handles btnAlbaranar.Click
        Albaranar()
    End Sub
    Private Sub Albaranar()
        Dim ItemCargado As String
        ' Works only with exactly one selected row; with none or several, nothing happens.
        If Tabla.SelectedItems.Count = 1 Then
            Dim Item As ListViewItem = Tabla.SelectedItems(0)
            ' Refuses to run again when delivery notes already exist for this preparation.
            If clsPreparacionPedidos.CargarAlbaranesPreparacion(Item.SubItems(cNPreparacion.Index).Text).Rows.Count <= 0 Then
                If MsgBox("¿Esta seguro de albaranar la preparación de pedidos seleccionada y cambiar su estado a finalizada?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' When generation succeeds, the state is set to Finalizado and the quantities
                    ' are recalculated before the print prompt. When it fails, only the error
                    ' message is shown and the list is not reloaded.
                    If clsPreparacionPedidos.GenerarAlbaranesPreparacion(Item.SubItems(cNPreparacion.Index).Text) Then
                        clsPreparacionPedidos.CambiarEstadoPreparacion(Item.SubItems(cNPreparacion.Index).Text, clsPreparacionPedidos.EstadosPreparacion.Finalizado)
                        clsPreparacionPedidos.ActualizarCantidadesPreparacionPedidos(Item.SubItems(cNPreparacion.Index).Text)
                        If MsgBox("¿Quiere imprimir los albaranes generados y las etiquetas de los bultos?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            ' "0" is the design passed when no design dialog is asked for. If that
                            ' dialog is cancelled, Cargar stays False and nothing is printed.
                            ItemCargado = "0"
                            Dim Cargar As Boolean = False
                            If Aplicacion.ImpresionAlbaranesPreparacionSolicitarDiseño Then
                                Dim dlg As New dlgTipoImpresion()
                                dlg.Owner = Me
                                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    ItemCargado = dlg.NDiseño
                                    Cargar = True
                                End If
                            Else
                                Cargar = True
                            End If

                            If Cargar Then
                                clsPreparacionPedidos.ImprimirAlbaranesPreparacion(Item.SubItems(cNPreparacion.Index).Text, 1, ItemCargado)
                                ' Bundle labels print only when ComprobarConfigImpresoraEtiquetas
                                ' returns True; the delivery notes have already been sent by then.
                                If ComprobarConfigImpresoraEtiquetas() Then
                                    clsPreparacionPedidos.ImprimirEtiquetasBultosPreparacion(Item.SubItems(cNPreparacion.Index).Text)
                                End If

                            End If
                        End If
                        ' Reloads after a successful generation, whether or not anything was
                        ' printed.
                        GenerarTabla()
                    Else
                        MsgBox("No se han podido generar los albaranes. Consulte con su administrador de la aplicación", MsgBoxStyle.Critical)
                    End If

                End If
            Else
                MsgBox("Ya se han generado albaranes de esta preparación.", MsgBoxStyle.Information)
            End If
        End If
    End Sub
    Private Sub chOperario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chOperario.CheckedChanged
        ' Shows the operator box and its search button only while the operator filter is active.
        If chOperario.Checked Then
            txtOperario.Visible = True
            btnBuscarOperario.Visible = True
            txtOperario.Focus()

        Else
            txtOperario.Visible = False
            btnBuscarOperario.Visible = False
        End If
        If Not Archivado Then
            GenerarTabla()
        End If
    End Sub

    Private Sub btnBuscarOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
        Dim dlg As New dlgBuscador

        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Operarios
        dlg.ShowDialog()

        ' The name is copied only when the search dialog returned a code. Writing it raises
        ' TextChanged, which reloads the list.
        If dlg.Codigo <> "" Then
            txtOperario.Text = dlg.Nombre
        End If
        dlg.Dispose()
    End Sub

    Private Sub txtOperario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOperario.TextChanged
        ' Unlike the other text boxes, this handler reloads on every change instead of going
        ' through Timer1.
        FormatoTextBox(sender, 55)
        If Not Archivado Then
            GenerarTabla()
        End If
    End Sub

    Private Sub btnImprimir_Click(sender As System.Object, e As EventArgs) Handles btnImprimir.Click
        Dim dlg As New dlgTipoImpresionPreparacionPedidos()
        dlg.Owner = Me
        dlg.ShowDialog()
        ' Printing starts only when the dialog closes with OK.
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            Imprimir(dlg.TipoImpresion)
        End If
    End Sub

    Private Sub Imprimir(TipoImpresion As clsPreparacionPedidos.TiposImpresion)
        Dim Datasettemporal As New DataSetImp
        Dim Item As ListViewItem

        ' Sends one print job per selected preparation, with the Oficina origin and the chosen
        ' print type; with no selection nothing is printed.
        For Each Item In Tabla.SelectedItems
            clsPreparacionPedidos.Imprimir(Item.Text, clsPreparacionPedidos.OrigenesImpresion.Oficina, TipoImpresion, False, False)
        Next
    End Sub
    Private Sub ckNPedido_CheckedChanged(sender As System.Object, e As EventArgs) Handles ckNPedido.CheckedChanged
        ' Shows the order number box only while its filter is active, and focuses it.
        If ckNPedido.Checked Then
            txtNPedido.Visible = True
            txtNPedido.Focus()
        Else
            txtNPedido.Visible = False
        End If
        If Not Archivado Then
            GenerarTabla()
        End If
    End Sub

    Private Sub txtNPedido_TextChanged(sender As System.Object, e As EventArgs) Handles txtNPedido.TextChanged
        ' Debounced through Timer1 like the preparation number box.
        FormatoTextBox(sender, 1)
        InicializarTimer()
    End Sub

    Private Sub ckEstado_CheckedChanged(sender As Object, e As EventArgs) Handles ckEstado.CheckedChanged
        ' Shows the state combo only while the state filter is active; changing the combo itself
        ' triggers no reload.
        If ckEstado.Checked Then
            cbEstado.Visible = True
        Else
            cbEstado.Visible = False
        End If
        If Not Archivado Then
            GenerarTabla()
        End If
    End Sub

    Private Sub ckDescripcion_CheckedChanged(sender As Object, e As EventArgs) Handles ckDescripcion.CheckedChanged
        ' Shows the description box only while its filter is active.
        If ckDescripcion.Checked Then
            txtDescripcion.Visible = True
        Else
            txtDescripcion.Visible = False
        End If
        If Not Archivado Then
            GenerarTabla()
        End If
    End Sub

    Private Sub txtDescripcion_TextChanged(sender As Object, e As EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
        ' Typing in the description restarts Timer1 instead of reloading on each keystroke.
        InicializarTimer()
    End Sub

End Class
