''' <summary>
''' Lists operators' workday records for a date range, optionally narrowed by operator name, and for
''' the selected workday fills three detail grids: a combined timeline of order and task entries
''' with idle gaps, the production-order entries, and the task entries. Filtrar queries and formats
''' the workday grid, then calls CambioFila, which passes the selected operator and start/end times
''' to the three Cargar loaders. Each loader queries, sorts, fills its grid, colours rows and writes
''' an hh:mm total. All four grids share the pattern of a sort string built from column Tags, and
''' the Bloquear flag keeps selection events from loading details while dgOperarios is being
''' rebuilt.
''' </summary>
Public Class frmControlPresencia

    ''' <summary>
    ''' Sort expressions for the four grids, built by the header-click handlers as "Column, ID" or
    ''' "Column DESC , ID" from column Tags and applied through a DataView after each query. They
    ''' start as Nothing, which the handlers' &lt;&gt; "" test treats as empty, so the first header
    ''' click on a grid sorts ascending.
    ''' </summary>
    Private OrdenDatos As String
    Private OrdenResumen As String
    Private OrdenDetalleOrdenes As String
    Private OrdenDetalleTareas As String

    ''' <summary>
    ''' While True, CambioFila returns at once, so SelectionChanged events raised while dgOperarios
    ''' is refilled and restyled do not load detail grids for a partly built row set.
    ''' </summary>
    Private Bloquear As Boolean

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub


    Private Sub frmControlPresencia_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Filtrar clears this flag itself just before its own CambioFila call, so the details of
        ' the first selected workday are already loaded during this setup.
        Bloquear = True
        dtDesde.Value = Now.Date
        dtHasta.Value = Now.Date

        ' With AutoGenerateColumns off, only the designer columns are shown. Each Tag names the
        ' query column and is what the header-click handlers put into the DataView sort, so a Tag
        ' must match a column name or alias in the matching SELECT.
        dgOperarios.AutoGenerateColumns = False
        cID.Tag = "ID"
        cNOperario.Tag = "NOperario"
        cOperario.Tag = "Operario"
        cFecha.Tag = "Fecha"
        cInicioJornada.Tag = "InicioJornada"
        cFinJornada.Tag = "FinJornada"
        cTiempoPresencia.Tag = "TiempoJornada"

        dgResumenJornada.AutoGenerateColumns = False
        cIDResumen.Tag = "ID"
        cCodigoResumen.Tag = "Codigo"
        cDescripcionResumen.Tag = "Descripcion"
        cFechaEntradaResumen.Tag = "FechaEntrada"
        cFechaSalidaResumen.Tag = "FechaSalida"

        dgDetalleJornadaOrdenes.AutoGenerateColumns = False
        cIDDetalle.Tag = "ID"
        cNOrden.Tag = "NOrden"
        cReferencia.Tag = "Referencia"
        cArticulo.Tag = "Articulo"
        cTalla.Tag = "Talla"
        cColor.Tag = "Color"
        cProceso.Tag = "Proceso"
        cFechaEntrada.Tag = "FechaEntrada"
        cFechaSalida.Tag = "FechaSalida"


        dgDetalleJornadaTareas.AutoGenerateColumns = False
        cIDDetalleTarea.Tag = "ID"
        cNTarea.Tag = "NTarea"
        cDescripcion.Tag = "Descripcion"
        cFechaEntradaTarea.Tag = "FechaEntrada"
        cFechaSalidaTarea.Tag = "FechaSalida"


        ' First load covers today's date only, since both pickers were just set to today.
        Filtrar()
        Bloquear = False
    End Sub
    ''' <summary>
    ''' Rebuilds the workday list from the pickers and the optional name filter, converts each
    ''' workday time from seconds to hh:mm, and always ends with CambioFila so the detail panels
    ''' follow the new selection.
    ''' </summary>
    Private Sub Filtrar()
        Dim Tabla As New DataTable
        Dim Filtro As String
        Dim FiltroTabla As String
        Dim FiltroOperarios As String
        Dim Vista As DataView
        Dim TiempoTotal As Integer
        Dim Periodo As TimeSpan

        ' Dates are sent as dd/MM/yyyy text with no time part, and BETWEEN includes both ends. If
        ' Desde is later than Hasta, the range is empty and no rows come back.
        FiltroTabla = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" &
                                                Format(dtHasta.Value, "dd/MM/yyyy") & "' "

        If chOperario.Checked Then
            ' Doubling apostrophes keeps a typed name inside the string literal. The % on both
            ' sides matches the text anywhere in the name, so "Ana" also matches "Mariana".
            FiltroOperarios = " And Operarios.Nombre like '%" & txtOperario.Text.Replace("'", "''") & "%'"
        Else
            FiltroOperarios = ""
        End If

        Filtro = FiltroTabla & FiltroOperarios

        ' WHERE 1=1 lets every optional clause begin with AND whether or not any filter is
        ' present.
        ConsultaSQL("SELECT JornadasOperarios.ID, Operarios.NOperario, Operarios.Nombre AS Operario, " &
                    "JornadasOperarios.Fecha, JornadasOperarios.InicioJornada, JornadasOperarios.FinJornada, " &
                    "JornadasOperarios.TiempoJornada " &
                    "FROM JornadasOperarios INNER JOIN Operarios ON JornadasOperarios.NOperario = Operarios.NOperario " &
                    " WHERE 1=1 " & Filtro &
                    " ORDER BY Operarios.NOperario, JornadasOperarios.Fecha", Tabla, -1)

        ' Raised again because refilling the grid and touching its cells can fire
        ' SelectionChanged.
        Bloquear = True
        ' Ties on the clicked column fall back to ID. When OrdenDatos is empty, the view adds no
        ' sort of its own.
        Vista = New DataView(Tabla, "", OrdenDatos, DataViewRowState.CurrentRows)
        ActualizarDatosTabla(Vista.ToTable, dgOperarios, "", 0, False, Nothing)

        ' TiempoJornada arrives as seconds. Each row's value is read and added to the total before
        ' the same cell is overwritten with hh:mm text, so both reads must stay ahead of the
        ' write.
        For Each FilaOperario As DataGridViewRow In dgOperarios.Rows
            TiempoTotal += CInt(TextoNumerico(CStr(FilaOperario.Cells(cTiempoPresencia.Name).Value), "0", -1, False))
            Periodo = New TimeSpan(0, 0, CInt(TextoNumerico(CStr(FilaOperario.Cells(cTiempoPresencia.Name).Value), "0", -1, False)))
            ' Hours are shown as Days*24+Hours so long totals do not wrap at a day: 90000 s gives
            ' "25:00". Leftover seconds are dropped, so 3599 s shows "00:59".
            FilaOperario.Cells(cTiempoPresencia.Index).Value = Format(Periodo.Days * 24 + Periodo.Hours, "00") & ":" & Format(Periodo.Minutes, "00")
            ' An empty end value marks a workday still open: yellow date and grey end cell. A
            ' closed workday gets a green date and a white end cell.
            If FilaOperario.Cells(cFinJornada.Name).Value = "" Then
                FilaOperario.Cells(cFecha.Name).Style.BackColor = Color.LightYellow
                FilaOperario.Cells(cFinJornada.Name).Style.BackColor = Color.LightGray
            Else
                FilaOperario.Cells(cFecha.Name).Style.BackColor = Color.LightGreen
                FilaOperario.Cells(cFinJornada.Name).Style.BackColor = Color.White
            End If
        Next
        Bloquear = False
        ' Total presence across all listed rows, using the same hh:mm formula.
        Periodo = New TimeSpan(0, 0, TiempoTotal)
        lbTotalPresencia.Text = Format(Periodo.Days * 24 + Periodo.Hours, "00") & ":" & Format(Periodo.Minutes, "00")

        ' Selects the first row only when the refill left none selected. CambioFila then loads
        ' that row's details, or clears every detail panel when the list is empty.
        If dgOperarios.Rows.Count > 0 And dgOperarios.SelectedRows.Count = 0 Then
            dgOperarios.Rows(0).Selected = True
        End If
        CambioFila()
    End Sub


    ''' <summary>
    ''' The title-bar control box is hidden every time the form is resized, leaving btnCerrar as the
    ''' visible way to close it.
    ''' </summary>
    Private Sub frmControlPresencia_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Every change to either picker requeries at once.
    ''' </summary>
    Private Sub dtDesde_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtDesde.ValueChanged
        Filtrar()
    End Sub
    Private Sub dtHasta_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtHasta.ValueChanged
        Filtrar()
    End Sub

    ''' <summary>
    ''' Showing the name box and search button alone does not filter; Filtrar reads txtOperario only
    ''' while the box is checked, and it runs here in both directions.
    ''' </summary>
    Private Sub chOperario_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chOperario.CheckedChanged
        If chOperario.Checked Then
            txtOperario.Visible = True
            btnBuscarOperario.Visible = True
            txtOperario.Focus()
        Else
            txtOperario.Visible = False
            btnBuscarOperario.Visible = False
        End If
        Filtrar()
    End Sub

    ''' <summary>
    ''' The text box is updated and the list refiltered only when the dialog returns a non-empty
    ''' Codigo. The box then receives the operator's Nombre, which Filtrar matches with LIKE.
    ''' </summary>
    Private Sub btnBuscarOperario_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuscarOperario.Click
        Dim frmBusca As New dlgBuscador
        frmBusca.Owner = Me
        frmBusca.TipoBuscador = dlgBuscador.Buscadores.Operarios

        frmBusca.ShowDialog()

        If frmBusca.Codigo <> "" Then
            txtOperario.Text = frmBusca.Nombre
            Filtrar()
        End If

    End Sub
    ''' <summary>
    ''' Every keystroke reruns the workday query with the current text.
    ''' </summary>
    Private Sub txtOperario_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtOperario.TextChanged
        FormatoTextBox(sender, 55)
        Filtrar()
    End Sub

    ''' <summary>
    ''' Toggles on any header, not per column. Examples: click Fecha gives "Fecha, ID"; click Fecha
    ''' again gives "Fecha DESC , ID"; clicking Operario next gives "Operario, ID". The test looks
    ''' for "DESC " with its trailing space, which matches only because the descending form writes "
    ''' DESC , ".
    ''' </summary>
    Private Sub dgOperarios_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgOperarios.ColumnHeaderMouseClick
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = dgOperarios.Columns(e.ColumnIndex).Tag & " DESC , " & dgOperarios.Columns(cID.Name).Tag
        Else
            OrdenDatos = dgOperarios.Columns(e.ColumnIndex).Tag & ", " & dgOperarios.Columns(cID.Name).Tag
        End If
        Filtrar()
    End Sub
    Private Sub dgOperarios_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgOperarios.SelectionChanged
        CambioFila()
    End Sub
    ''' <summary>
    ''' Copies the selected workday's number, name and date to the labels and reloads the summary,
    ''' orders and tasks grids for it. It does nothing while Bloquear is set.
    ''' </summary>
    Private Sub CambioFila()
        If Bloquear Then Return

        If dgOperarios.SelectedRows.Count > 0 Then
            lbNOperario.Text = CStr(dgOperarios.Item(cNOperario.Name, dgOperarios.SelectedRows(0).Index).Value)
            lbOperario.Text = CStr(dgOperarios.Item(cOperario.Name, dgOperarios.SelectedRows(0).Index).Value)
            lbFecha.Text = CStr(dgOperarios.Item(cFecha.Name, dgOperarios.SelectedRows(0).Index).Value)

            'Si la Jornada no ha terminado, cargar los datos hasta el momento actual.
            If Not IsNothing(dgOperarios.Item(cInicioJornada.Name, dgOperarios.SelectedRows(0).Index).Value) Then
                ' For an open workday, 01/01/1900 is passed as the end. Each loader reads that
                ' date as "no upper bound" and includes every entry from the start time onward.
                If dgOperarios.Item(cFinJornada.Name, dgOperarios.SelectedRows(0).Index).Value = "" Then
                    CargarResumenJornada(CInt(dgOperarios.Item(cNOperario.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                         CStr(dgOperarios.Item(cFecha.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                         CDate(dgOperarios.Item(cInicioJornada.Name, dgOperarios.SelectedRows(0).Index).Value), CDate("01/01/1900"))
                    CargarDetalleJornadaOrdenes(CInt(dgOperarios.Item(cNOperario.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                                CStr(dgOperarios.Item(cFecha.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                                CDate(dgOperarios.Item(cInicioJornada.Name, dgOperarios.SelectedRows(0).Index).Value), CDate("01/01/1900"))
                    CargarDetalleJornadaTareas(CInt(dgOperarios.Item(cNOperario.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                                CStr(dgOperarios.Item(cFecha.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                                CDate(dgOperarios.Item(cInicioJornada.Name, dgOperarios.SelectedRows(0).Index).Value), CDate("01/01/1900"))
                Else
                    ' For a closed workday, the real end time bounds all three queries.
                    CargarResumenJornada(CInt(dgOperarios.Item(cNOperario.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                         CStr(dgOperarios.Item(cFecha.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                         CDate(dgOperarios.Item(cInicioJornada.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                         CDate(dgOperarios.Item(cFinJornada.Name, dgOperarios.SelectedRows(0).Index).Value))
                    CargarDetalleJornadaOrdenes(CInt(dgOperarios.Item(cNOperario.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                                CStr(dgOperarios.Item(cFecha.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                                CDate(dgOperarios.Item(cInicioJornada.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                                CDate(dgOperarios.Item(cFinJornada.Name, dgOperarios.SelectedRows(0).Index).Value))
                    CargarDetalleJornadaTareas(CInt(dgOperarios.Item(cNOperario.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                               CStr(dgOperarios.Item(cFecha.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                               CDate(dgOperarios.Item(cInicioJornada.Name, dgOperarios.SelectedRows(0).Index).Value), _
                                               CDate(dgOperarios.Item(cFinJornada.Name, dgOperarios.SelectedRows(0).Index).Value))
                End If
            End If

        Else
            ' With no selected row, every label and detail grid is emptied so nothing from a
            ' previous workday remains visible.
            lbNOperario.Text = ""
            lbOperario.Text = ""
            lbFecha.Text = ""
            dgResumenJornada.Rows.Clear()
            lbTotalTiempoResumen.Text = ""
            lbTotalTiempoMuerto.Text = ""
            dgDetalleJornadaOrdenes.Rows.Clear()
            lbTotalTiempoProcesos.Text = ""
            dgDetalleJornadaTareas.Rows.Clear()
            lbTotalTiempoTareas.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Builds the workday timeline by joining order entries and task entries, inserting TIEMPO
    ''' MUERTO rows for gaps between them, and showing worked and idle totals. Fecha does not enter
    ''' the query; the window comes from InicioJornada and FinJornada.
    ''' </summary>
    Private Sub CargarResumenJornada(ByVal NOperario As Integer, _
                                         ByVal Fecha As String, _
                                         ByVal InicioJornada As Date, _
                                         ByVal FinJornada As Date)
        Dim Tabla As New DataTable
        Dim FiltroHora As String
        Dim TablaOrdenada As DataTable
        Dim Vista As DataView
        Dim RowAux As DataRow
        Dim Indice As Integer
        Dim UltimaSalida As Date = CDate("01/01/1900 00:00:00")
        Dim Periodo As TimeSpan
        Dim TiempoTotal As Integer
        Dim TiempoMuerto As Integer

        ' The end is formatted with :59 seconds so exits anywhere in the final minute count:
        ' 17:30:20 becomes "... 17:30:59". Under this bound, entries whose FechaSalida is NULL
        ' fail the comparison, so open entries appear only for open workdays.
        If FinJornada <> CDate("01/01/1900") Then
            FiltroHora = "AND FechaSalida<='" & Format(FinJornada, "dd/MM/yyyy HH:mm:59") & "'"
        End If

        ' Both halves return the same five columns. Codigo holds NOrden for order entries and
        ' NTarea for task entries. The final ORDER BY sorts the combined result by entry time,
        ' which the gap pass below relies on. The start is cut to the minute, so it matches from
        ' HH:mm:00.
        ConsultaSQL("SELECT ValidacionOperariosProduccion.ID, ValidacionOperariosProduccion.NOrden AS Codigo, " &
                    "DetalleArticulosOrden.Referencia + ' - ' + DetalleArticulosOrden.Articulo + ' / ' + DetalleArticulosOrden.Talla + ' / ' + DetalleArticulosOrden.Color + '  (' + ProcesosProduccion.Nombre + ')' AS Descripcion, " &
                    "ValidacionOperariosProduccion.FechaEntrada, " &
                    "ValidacionOperariosProduccion.FechaSalida " &
                    "FROM ValidacionOperariosProduccion " &
                    "INNER JOIN DetalleArticulosOrden ON ValidacionOperariosProduccion.NOrden = DetalleArticulosOrden.NOrden AND " &
                    " ValidacionOperariosProduccion.IDLineaArticulo = DetalleArticulosOrden.Indice " &
                    "INNER JOIN ProcesosProduccion ON ValidacionOperariosProduccion.NProceso = ProcesosProduccion.Codigo " &
                    "WHERE ValidacionOperariosProduccion.NOperario='" & NOperario & "' " &
                    "AND FechaEntrada >= '" & Format(InicioJornada, "dd/MM/yyyy HH:mm") & "'" & FiltroHora &
                    " UNION " &
                    " SELECT ValidacionOperariosProduccion.ID, ValidacionOperariosProduccion.NTarea AS Codigo, " &
                    "Tareas.Descripcion, " &
                    "ValidacionOperariosProduccion.FechaEntrada, " &
                    "ValidacionOperariosProduccion.FechaSalida " &
                    "FROM ValidacionOperariosProduccion " &
                    "INNER JOIN Tareas ON ValidacionOperariosProduccion.NTarea = Tareas.NTarea " &
                    "WHERE ValidacionOperariosProduccion.NOperario='" & NOperario & "' " &
                    "AND FechaEntrada >= '" & Format(InicioJornada, "dd/MM/yyyy HH:mm") & "'" & FiltroHora &
                    " ORDER BY FechaEntrada", Tabla, -1)

        'Crear fila de tiempo muerto (dónde la entrada de la fila sea posterior a la última salida registrada)
        TablaOrdenada = New DataTable
        ' Iterates a copy so inserting into Tabla does not disturb the loop. Indice tracks the
        ' matching position in Tabla: it advances one per original row and one more per inserted
        ' gap, so each gap lands just before the row that follows it.
        TablaOrdenada = Tabla.Copy
        For Each Fila As DataRow In TablaOrdenada.Rows
            ' A gap is added only after some exit is known and the next entry starts later than
            ' the latest exit so far. Example: A 08:00–09:00, B 08:30–10:00, C 10:15–11:00. No gap
            ' is added before A. B overlaps, so there is no gap and the latest exit becomes 10:00.
            ' C adds a gap from 10:00 to 10:15 at position 2, giving A, B, gap, C.
            If CDate(Fila("FechaEntrada")) > UltimaSalida And UltimaSalida <> CDate("01/01/1900 00:00:00") Then
                RowAux = Tabla.NewRow
                RowAux("ID") = 0
                RowAux("Codigo") = ""
                RowAux("Descripcion") = "TIEMPO MUERTO"
                RowAux("FechaEntrada") = UltimaSalida
                RowAux("FechaSalida") = CDate(Fila("FechaEntrada"))
                Tabla.Rows.InsertAt(RowAux, Indice)
                Indice += 1
            End If
            ' Keeps the latest exit rather than the last one, so an entry nested inside a longer
            ' one cannot open a false gap. Entries without an exit leave the value unchanged.
            If Not IsDBNull(Fila("FechaSalida")) Then
                UltimaSalida = CDate(IIf(CDate(Fila("FechaSalida")) > UltimaSalida, CDate(Fila("FechaSalida")), UltimaSalida))
            End If
            Indice += 1
        Next

        ' Header sorting applies after gaps are inserted. Ties break on ID, and gap rows carry ID
        ' 0.
        Vista = New DataView(Tabla, "", OrdenResumen, DataViewRowState.CurrentRows)
        ActualizarDatosTabla(Vista.ToTable, dgResumenJornada, "", 0, False, Nothing)

        For Each FilaResumen As DataGridViewRow In dgResumenJornada.Rows
            ' Gap rows are tinted salmon and summed as idle time. Other rows count toward worked
            ' time only when they have an exit; open rows are shown grey and add nothing.
            If FilaResumen.Cells(cDescripcionResumen.Name).Value = "TIEMPO MUERTO" Then
                FilaResumen.Cells(cDescripcionResumen.Name).Style.BackColor = Color.Salmon
                TiempoMuerto += DateDiff(DateInterval.Second, CDate(FilaResumen.Cells(cFechaEntradaResumen.Name).Value), CDate(FilaResumen.Cells(cFechaSalidaResumen.Name).Value))
            Else
                FilaResumen.Cells(cDescripcionResumen.Name).Style.BackColor = Color.White
                If FilaResumen.Cells(cFechaSalidaResumen.Name).Value = "" Then
                    FilaResumen.Cells(cFechaSalidaResumen.Name).Style.BackColor = Color.LightGray
                Else
                    FilaResumen.Cells(cFechaSalidaResumen.Name).Style.BackColor = Color.White
                    TiempoTotal += DateDiff(DateInterval.Second, CDate(FilaResumen.Cells(cFechaEntradaResumen.Name).Value), CDate(FilaResumen.Cells(cFechaSalidaResumen.Name).Value))
                End If
            End If
        Next
        ' Worked and idle totals use the same hh:mm rule as the workday list, with hours not
        ' wrapped at 24 and seconds dropped.
        Periodo = New TimeSpan(0, 0, TiempoTotal)
        lbTotalTiempoResumen.Text = Format(Periodo.Days * 24 + Periodo.Hours, "00") & ":" & Format(Periodo.Minutes, "00")

        Periodo = New TimeSpan(0, 0, TiempoMuerto)
        lbTotalTiempoMuerto.Text = Format(Periodo.Days * 24 + Periodo.Hours, "00") & ":" & Format(Periodo.Minutes, "00")

    End Sub

    ''' <summary>
    ''' Lists only task entries in the same time window as the summary, sorted by
    ''' OrdenDetalleTareas, and totals their closed durations.
    ''' </summary>
    Private Sub CargarDetalleJornadaTareas(ByVal NOperario As Integer, _
                                            ByVal Fecha As String, _
                                            ByVal InicioJornada As Date, _
                                            ByVal FinJornada As Date)
        Dim Tabla As New DataTable
        Dim FiltroHora As String
        Dim Vista As DataView
        Dim TiempoTotal As Integer
        Dim Periodo As TimeSpan

        ' Same end bound as the summary: the minute extended to :59, and omitted for the
        ' 01/01/1900 end used for open workdays.
        If FinJornada <> CDate("01/01/1900") Then
            FiltroHora = "AND FechaSalida<='" & Format(FinJornada, "dd/MM/yyyy HH:mm:59") & "'"
        End If

        ConsultaSQL("SELECT ValidacionOperariosProduccion.ID, ValidacionOperariosProduccion.NTarea, " &
                    "Tareas.Descripcion, " &
                    "ValidacionOperariosProduccion.FechaEntrada, " &
                    "ValidacionOperariosProduccion.FechaSalida " &
                    "FROM ValidacionOperariosProduccion " &
                    "INNER JOIN Tareas ON ValidacionOperariosProduccion.NTarea = Tareas.NTarea " &
                    "WHERE ValidacionOperariosProduccion.NOperario='" & NOperario & "' " &
                    "AND FechaEntrada >= '" & Format(InicioJornada, "dd/MM/yyyy HH:mm") & "'" & FiltroHora &
                    " ORDER BY FechaEntrada", Tabla, -1)

        Vista = New DataView(Tabla, "", OrdenDetalleTareas, DataViewRowState.CurrentRows)
        ActualizarDatosTabla(Vista.ToTable, dgDetalleJornadaTareas, "", 0, False, Nothing)

        ' Open entries are greyed and left out of the total. Each closed entry adds its length in
        ' seconds.
        For Each FilaDetalle As DataGridViewRow In dgDetalleJornadaTareas.Rows
            If FilaDetalle.Cells(cFechaSalidaTarea.Name).Value = "" Then
                FilaDetalle.Cells(cFechaSalidaTarea.Name).Style.BackColor = Color.LightGray
            Else
                FilaDetalle.Cells(cFechaSalidaTarea.Name).Style.BackColor = Color.White
                TiempoTotal += DateDiff(DateInterval.Second, CDate(FilaDetalle.Cells(cFechaEntradaTarea.Name).Value), CDate(FilaDetalle.Cells(cFechaSalidaTarea.Name).Value))
            End If
        Next
        Periodo = New TimeSpan(0, 0, TiempoTotal)
        lbTotalTiempoTareas.Text = Format(Periodo.Days * 24 + Periodo.Hours, "00") & ":" & Format(Periodo.Minutes, "00")
    End Sub


    ''' <summary>
    ''' Lists only production-order entries, with article reference, name, size, colour and process,
    ''' in the same window as the summary. It totals closed durations into lbTotalTiempoProcesos.
    ''' </summary>
    Private Sub CargarDetalleJornadaOrdenes(ByVal NOperario As Integer, _
                                            ByVal Fecha As String, _
                                            ByVal InicioJornada As Date, _
                                            ByVal FinJornada As Date)
        Dim Tabla As New DataTable
        Dim FiltroHora As String
        Dim Vista As DataView

        Dim TiempoTotal As Integer
        Dim Periodo As TimeSpan


        If FinJornada <> CDate("01/01/1900") Then
            FiltroHora = "AND FechaSalida<='" & Format(FinJornada, "dd/MM/yyyy HH:mm:59") & "'"
        End If

        ConsultaSQL("SELECT ValidacionOperariosProduccion.ID, ValidacionOperariosProduccion.NOrden, " &
                    "DetalleArticulosOrden.Referencia, " &
                    "DetalleArticulosOrden.Articulo, " &
                    "DetalleArticulosOrden.Talla, " &
                    " DetalleArticulosOrden.Color, " &
                    "ProcesosProduccion.Nombre AS Proceso, " &
                    "ValidacionOperariosProduccion.FechaEntrada, " &
                    "ValidacionOperariosProduccion.FechaSalida " &
                    "FROM ValidacionOperariosProduccion " &
                    "INNER JOIN DetalleArticulosOrden ON ValidacionOperariosProduccion.NOrden = DetalleArticulosOrden.NOrden AND " &
                    " ValidacionOperariosProduccion.IDLineaArticulo = DetalleArticulosOrden.Indice " &
                    "INNER JOIN ProcesosProduccion ON ValidacionOperariosProduccion.NProceso = ProcesosProduccion.Codigo " &
                    "WHERE ValidacionOperariosProduccion.NOperario='" & NOperario & "' " &
                    "AND FechaEntrada >= '" & Format(InicioJornada, "dd/MM/yyyy HH:mm") & "'" & FiltroHora &
                    " ORDER BY FechaEntrada", Tabla, -1)

        Vista = New DataView(Tabla, "", OrdenDetalleOrdenes, DataViewRowState.CurrentRows)
        ActualizarDatosTabla(Vista.ToTable, dgDetalleJornadaOrdenes, "", 0, False, Nothing)

        ' Same rule as the task grid: only rows with an exit time add to the total, and open rows
        ' are greyed.
        For Each FilaDetalle As DataGridViewRow In dgDetalleJornadaOrdenes.Rows
            If FilaDetalle.Cells(cFechaSalida.Name).Value = "" Then
                FilaDetalle.Cells(cFechaSalida.Name).Style.BackColor = Color.LightGray
            Else
                FilaDetalle.Cells(cFechaSalida.Name).Style.BackColor = Color.White
                TiempoTotal += DateDiff(DateInterval.Second, CDate(FilaDetalle.Cells(cFechaEntrada.Name).Value), CDate(FilaDetalle.Cells(cFechaSalida.Name).Value))
            End If
        Next
        Periodo = New TimeSpan(0, 0, TiempoTotal)
        lbTotalTiempoProcesos.Text = Format(Periodo.Days * 24 + Periodo.Hours, "00") & ":" & Format(Periodo.Minutes, "00")

    End Sub


    ''' <summary>
    ''' Uses the same toggling rule as the workday grid. It then calls CambioFila, which requeries
    ''' and refills all three detail grids, not only this one.
    ''' </summary>
    Private Sub dgDetalleJornadaOrdenes_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgDetalleJornadaOrdenes.ColumnHeaderMouseClick
        If InStr(OrdenDetalleOrdenes, "DESC ") = 0 And OrdenDetalleOrdenes <> "" Then
            OrdenDetalleOrdenes = dgDetalleJornadaOrdenes.Columns(e.ColumnIndex).Tag & " DESC , " & dgDetalleJornadaOrdenes.Columns(cIDDetalle.Name).Tag
        Else
            OrdenDetalleOrdenes = dgDetalleJornadaOrdenes.Columns(e.ColumnIndex).Tag & ", " & dgDetalleJornadaOrdenes.Columns(cIDDetalle.Name).Tag
        End If
        CambioFila()
    End Sub

    ''' <summary>
    ''' Stores the new task sort, which takes effect when CambioFila reloads the task grid.
    ''' </summary>
    Private Sub dgDetalleJornadaTareas_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgDetalleJornadaTareas.ColumnHeaderMouseClick
        If InStr(OrdenDetalleTareas, "DESC ") = 0 And OrdenDetalleTareas <> "" Then
            OrdenDetalleTareas = dgDetalleJornadaTareas.Columns(e.ColumnIndex).Tag & " DESC , " & dgDetalleJornadaTareas.Columns(cIDDetalleTarea.Name).Tag
        Else
            OrdenDetalleTareas = dgDetalleJornadaTareas.Columns(e.ColumnIndex).Tag & ", " & dgDetalleJornadaTareas.Columns(cIDDetalleTarea.Name).Tag
        End If
        CambioFila()
    End Sub


    ''' <summary>
    ''' Stores the new timeline sort, including for the inserted gap rows, which takes effect when
    ''' CambioFila rebuilds the summary.
    ''' </summary>
    Private Sub dgResumenJornada_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgResumenJornada.ColumnHeaderMouseClick
        If InStr(OrdenResumen, "DESC ") = 0 And OrdenResumen <> "" Then
            OrdenResumen = dgResumenJornada.Columns(e.ColumnIndex).Tag & " DESC , " & dgResumenJornada.Columns(cIDResumen.Name).Tag
        Else
            OrdenResumen = dgResumenJornada.Columns(e.ColumnIndex).Tag & ", " & dgResumenJornada.Columns(cIDResumen.Name).Tag
        End If
        CambioFila()
    End Sub

    Private Sub dgOperarios_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOperarios.CellContentClick

    End Sub
End Class
