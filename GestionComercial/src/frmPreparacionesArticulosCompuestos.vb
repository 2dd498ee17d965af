''' <summary>
''' Lists compound-article preparations and lets the user open, create, delete, archive, unarchive
''' and print them. GenerarTabla is the single reload path: it turns each ticked filter into an "
''' AND ..." SQL fragment, asks clsPreparacionArticulosCompuestos for the rows, sorts them with a
''' DataView using OrdenDatos, fills the ListView Tabla, and swaps state numbers for state names.
''' Filter changes reload either at once or through Timer1, which each change restarts so that a
''' burst of edits produces one reload. The Archivado field switches between the active and archived
''' views; in the archived view automatic reloads are skipped and btnFiltrar loads the rows. Actions
''' work on Tabla's selected rows and finish by calling GenerarTabla.
''' </summary>
Public Class frmPreparacionesArticulosCompuestos

    Dim Ordenacion1 As Integer
    Dim Ordenacion2 As Integer 'Para el control del Ascendente / Descendente

    Dim Columna1 As Integer
    Dim Columna2 As Integer 'Para el control de las Columnas

    ''' <summary>
    ''' Holds the WHERE fragment that GenerarTabla built most recently.
    ''' </summary>
    Dim Filtro As String
    Dim Archivado As Boolean
    ''' <summary>
    ''' Set by Ver from the first column of the first selected row.
    ''' </summary>
    Dim NPreparacion As String

    ''' <summary>
    ''' DataView sort expression built from column Tags in Tabla_ColumnClick; empty keeps the order
    ''' in which the rows were loaded.
    ''' </summary>
    Dim OrdenDatos As String = ""

    ''' <summary>
    ''' Restarting the timer reloads the list shortly after the form regains focus, but only in the
    ''' active view, because Timer1_Tick checks Archivado.
    ''' </summary>
    Private Sub frmAlbaranes_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
        InicializarTimer()
    End Sub

    ''' <summary>
    ''' Stopping and then starting resets the countdown, so calls made in quick succession end in a
    ''' single Tick.
    ''' </summary>
    Private Sub InicializarTimer()
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub frmPreparacionesArticulosCompuestos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Boton As ToolStripButton = Nothing

        ' Each shortcut acts only when its toolbar button is enabled and visible, matching what a
        ' mouse click could do.
        Select Case e.KeyCode
            Case Keys.F3
                Boton = btnVer
                If Boton IsNot Nothing Then
                    If (Boton.Enabled And Boton.Visible) Then Ver()
                End If

            Case Keys.Escape
                Boton = btnCerrar
                If Boton IsNot Nothing Then
                    If (Boton.Enabled And Boton.Visible) Then Close()
                End If

            Case Keys.F5
                Boton = btnEliminar
                If Boton IsNot Nothing Then
                    If (Boton.Enabled And Boton.Visible) Then Eliminar()
                End If

            Case Keys.Enter
                SendEnter(Me)

            Case Keys.N And e.Control And e.Alt
                ' Flips the application-wide MostrarSeriesOcultas flag, which GenerarTabla reads
                ' to decide whether hidden series are filtered out, then reloads.
                If Aplicacion.MostrarSeriesOcultas = True Then Aplicacion.MostrarSeriesOcultas = False Else Aplicacion.MostrarSeriesOcultas = True
                GenerarTabla()
        End Select
    End Sub

    Private Sub frmPreparacionesArticulosCompuestos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The Tags must be set before any column click, because Tabla_ColumnClick builds
        ' OrdenDatos from them.
        AsociarDatasetTabla()
        Archivado = False
        CargarCombos()
        MdiParent.Focus()
    End Sub

    ''' <summary>
    ''' Each column Tag names a field of the loaded data table, so a Tag can be used as a DataView
    ''' sort key.
    ''' </summary>
    Private Sub AsociarDatasetTabla()
        cNPreparacion.Tag = "NPreparacion"
        cFecha.Tag = "Fecha"
        cDescripcion.Tag = "Descripcion"
        cOperario.Tag = "Operario"
        cCantidadPreparar.Tag = "CantidadPreparar"
        cCantidadPreparada.Tag = "CantidadPreparada"
        cEstado.Tag = "Estado"

    End Sub

    ''' <summary>
    ''' Fills cbEstado with the first field of each state row and selects the first entry, so the
    ''' Estado filter always has a value while the list is not empty. GenerarTabla turns the chosen
    ''' text back into a number with NumeroEstado.
    ''' </summary>
    Private Sub CargarCombos()
        Dim TablaEstados As DataTable
        Dim Fila As DataRow

        TablaEstados = clsPreparacionArticulosCompuestos.CargarTablaEstadosPreparacion()

        cbEstado.Items.Clear()

        For Each Fila In TablaEstados.Rows
            cbEstado.Items.Add(CStr(ExtraeCampo(Fila(0), "", "dd/MM/yy")))
        Next

        If cbEstado.Items.Count > 0 Then
            cbEstado.SelectedIndex = 0
        End If

    End Sub

    Private Sub frmPreparacionesArticulosCompuestos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub

    ''' <summary>
    ''' Acts only on the first selected row. Its text, the preparation number, is passed to the
    ''' detail form and also forms the window name given to Principal.AbrirForm.
    ''' </summary>
    Private Sub Ver()
        Dim ObjetoForm As frmDetallePreparacionArticulos
        Dim NombreForm As String

        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        ObjetoForm = New frmDetallePreparacionArticulos
        ObjetoForm.Text = "Preparación Articulos Compuestos " & Tabla.SelectedItems(0).Text
        NPreparacion = Tabla.SelectedItems(0).SubItems(0).Text
        ObjetoForm.NPreparacionCargar = Tabla.SelectedItems(0).Text

        NombreForm = "Preparación Articulos Compuestos " & Tabla.SelectedItems(0).Text
        Principal.AbrirForm(ObjetoForm, NombreForm)
    End Sub

    Private Sub Nuevo()
        Dim ObjetoForm As frmDetallePreparacionArticulos
        Dim NombreForm As String

        ObjetoForm = New frmDetallePreparacionArticulos
        ObjetoForm.Text = "Nueva Preparación Articulos Compuestos"

        NombreForm = "Nueva Preparación Articulos Compuestos"
        Principal.AbrirForm(ObjetoForm, NombreForm)
    End Sub

    ''' <summary>
    ''' Deletes each selected row by its preparation number. A non-empty return string is shown as a
    ''' message, and the loop still goes on to the next row. The list is reloaded once, after all
    ''' rows are done.
    ''' </summary>
    Private Sub Eliminar()
        Dim MsgRetorno As String
        Dim Datos As New DataTable
        Dim Linea As ListViewItem

        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea eliminar las preparaciones de articulos seleccionadas?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each Linea In Tabla.SelectedItems
                    MsgRetorno = clsPreparacionArticulosCompuestos.Eliminar(Linea.Text)
                    If MsgRetorno <> "" Then MsgBox(MsgRetorno, MsgBoxStyle.Exclamation)
                Next
                GenerarTabla()
            End If
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    ''' <summary>
    ''' Clears the list without querying, so archived rows appear only after btnFiltrar is clicked.
    ''' The action buttons are disabled because the selection no longer exists.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True

        btnArchivar.Visible = False
        btnDesarchivar.Visible = True

        btnArchivado.Visible = False
        btnNoArchivado.Visible = True

        Text = "Preparaciones Articulos Archivadas"

        Tabla.Items.Clear()

        btnAlbaranar.Enabled = False
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False

        btnFiltrar.Visible = True
    End Sub

    ''' <summary>
    ''' Reloads at once and hides btnFiltrar, because in the active view the filter controls trigger
    ''' reloads themselves.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False

        btnArchivar.Visible = True
        btnDesarchivar.Visible = False

        btnArchivado.Visible = True
        btnNoArchivado.Visible = False

        Text = "Preparaciones Articulos Compuestos"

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
    ''' Every criterion adds an " AND ..." fragment or adds nothing. For example, with only
    ''' ckNPreparacion ticked, "12" typed and the active view shown, the fragments are the
    ''' NPreparacion LIKE '%12%' clause followed by the ISNULL(Archivado,'0')='0' clause.
    ''' </summary>
    Private Sub GenerarTabla()
        Dim Datos As New DataTable
        Dim Vista As DataView
        Dim Linea As ListViewItem
        Dim SQLArchivado As String
        Dim SQLRangoFecha As String
        Dim SQLDescripcion As String
        Dim SQLNPreparacion As String
        Dim SQLEstado As String
        Dim SQLOperario As String
        Dim FiltroSeries As String

        If ckDescripcion.Checked = True Then
            ' Doubling single quotes keeps the typed text inside the literal. The CI_AI collation
            ' makes the match ignore case and accents.
            SQLDescripcion = " AND PreparacionesArticulosCompuestos.Descripcion COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtDescripcion.Text, "'", "''") & "%'"
        Else
            SQLDescripcion = ""
        End If

        If chFechaInicio.Checked = True Then
            SQLRangoFecha = " AND PreparacionesArticulosCompuestos.Fecha BETWEEN '" & SqlFecha(dtDesde.Value, False) & "' AND '" & SqlFecha(dtHasta.Value, False) & "' "
        Else
            SQLRangoFecha = ""
        End If

        If Archivado = True Then
            SQLArchivado = " AND (PreparacionesArticulosCompuestos.Archivado='1') "
        Else
            ' A NULL Archivado counts as not archived, so rows that were never archived show up
            ' here.
            SQLArchivado = " AND (ISNULL(PreparacionesArticulosCompuestos.Archivado,'0')='0') "
        End If

        If ckNPreparacion.Checked = True Then
            SQLNPreparacion = " AND PreparacionesArticulosCompuestos.NPreparacion LIKE '%" & Replace(txtNPreparacion.Text, "'", "''") & "%' "
        Else
            SQLNPreparacion = ""
        End If

        If ckEstado.Checked = True Then
            ' Converts the state name shown in cbEstado back to its stored number.
            SQLEstado = " AND PreparacionesArticulosCompuestos.Estado='" & CInt(clsPreparacionArticulosCompuestos.NumeroEstado(cbEstado.Text)) & "' "
        Else
            SQLEstado = ""
        End If

        If chOperario.Checked = True Then
            SQLOperario = " And Operarios.Nombre like '%" & Replace(txtOperario.Text, "'", "''") & "%'"
        Else
            SQLOperario = ""
        End If

        If Aplicacion.MostrarSeriesOcultas = False Then
            ' When hidden series are shown, FiltroSeries stays Nothing, and concatenating Nothing
            ' in VB adds an empty string.
            FiltroSeries = " AND isnull(SeriesPreparacionesArticulosCompuestos.OcultarSerie,0)=0"
        End If

        Filtro = SQLDescripcion & SQLNPreparacion & SQLRangoFecha & SQLArchivado & SQLOperario & SQLEstado & FiltroSeries

        Datos = clsPreparacionArticulosCompuestos.CargarTablaPreparacionesArticulosCompuestos(Filtro)

        ' With an empty OrdenDatos the rows keep the order in which they were loaded.
        Vista = New DataView(Datos, "", OrdenDatos, DataViewRowState.CurrentRows)

        ActualizarDatosTabla(Vista.ToTable, Tabla, "ColorFila")

        ' The Estado column arrives as a number; text that is not numeric becomes "0" before
        ' NombreEstado maps it to a name.
        For Each Linea In Tabla.Items
            Linea.SubItems(Me.cEstado.Index).Text = clsPreparacionArticulosCompuestos.NombreEstado(CInt(TextoNumerico(Linea.SubItems(Me.cEstado.Index).Text, "0")))
        Next

        ' After a reload with no selection, the actions that need a row are disabled.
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
    ''' Runs one UPDATE per selected row, keyed by the escaped preparation number, then reloads
    ''' once. In the active view the archived rows then drop out of the list.
    ''' </summary>
    Private Sub Archivar()
        Dim Linea As Integer
        Dim SQL As String

        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea archivar las preparaciones de articulos seleccionadas?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Linea = 0 To Tabla.SelectedItems.Count - 1
                    SQL = "UPDATE PreparacionesArticulosCompuestos SET Archivado='1' WHERE NPreparacion='" & Replace(Tabla.SelectedItems(Linea).Text, "'", "''") & "'"
                    EjecutaSQL(SQL)
                Next
                GenerarTabla()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes '0', which matches the ISNULL(Archivado,'0')='0' condition, so the rows show up again
    ''' in the active view.
    ''' </summary>
    Private Sub Desarchivar()
        Dim Linea As Integer
        Dim SQL As String

        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea desarchivar las preparaciones de articulos seleccionadas?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Linea = 0 To Tabla.SelectedItems.Count - 1
                    SQL = "UPDATE PreparacionesArticulosCompuestos SET Archivado='0' WHERE NPreparacion='" & Replace(Tabla.SelectedItems(Linea).Text, "'", "''") & "'"
                    EjecutaSQL(SQL)
                Next
                GenerarTabla()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Shows or hides the date pickers and their labels. The reload is immediate, while edits to
    ''' the dates themselves go through the timer.
    ''' </summary>
    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        If chFechaInicio.Checked = True Then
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

        ' In the archived view the new filter takes effect only when btnFiltrar is clicked.
        If Archivado = False Then
            GenerarTabla()
        End If
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        InicializarTimer()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        InicializarTimer()
    End Sub

    Private Sub ckNPreparacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckNPreparacion.CheckedChanged
        If ckNPreparacion.Checked = True Then
            txtNPreparacion.Visible = True
            txtNPreparacion.Focus()
        Else
            txtNPreparacion.Visible = False
        End If
        If Archivado = False Then
            GenerarTabla()
        End If
    End Sub

    ''' <summary>
    ''' Typing is debounced through the timer instead of querying on every keystroke.
    ''' </summary>
    Private Sub txtNPreparacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNPreparacion.TextChanged
        FormatoTextBox(sender, 1)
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

    ''' <summary>
    ''' The timer stops itself, so each restart gives exactly one Tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False

        If Archivado = False Then
            GenerarTabla()
        End If
    End Sub

    ''' <summary>
    ''' The direction flips on every click, whichever column is clicked: a non-empty order without
    ''' "DESC " becomes descending, otherwise ascending. NPreparacion is always the second key. For
    ''' example, clicking Fecha gives "Fecha, NPreparacion", a second click gives "Fecha DESC ,
    ''' NPreparacion", and a third gives "Fecha, NPreparacion" again.
    ''' </summary>
    Private Sub Tabla_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = Tabla.Columns(e.Column).Tag & " DESC , " & Tabla.Columns(Me.cNPreparacion.Index).Tag
        Else
            OrdenDatos = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns(Me.cNPreparacion.Index).Tag
        End If

        GenerarTabla()
    End Sub

    Private Sub Tabla_DoubleClick(sender As Object, e As System.EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub

    Private Sub Tabla_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Ver()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every selection change, including one that leaves nothing selected. The handlers
    ''' behind these buttons check the selection count themselves.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        btnVer.Enabled = True
        btnEliminar.Enabled = True
        btnAlbaranar.Enabled = True
        btnArchivar.Enabled = True
        btnDesarchivar.Enabled = True
    End Sub

    ''' <summary>
    ''' Shows the operator text box and search button, and reloads at once in the active view.
    ''' </summary>
    Private Sub chOperario_CheckedChanged(sender As Object, e As System.EventArgs) Handles chOperario.CheckedChanged
        If chOperario.Checked = True Then
            txtOperario.Visible = True
            btnBuscarOperario.Visible = True
            txtOperario.Focus()
        Else
            txtOperario.Visible = False
            btnBuscarOperario.Visible = False
        End If
        If Archivado = False Then
            GenerarTabla()
        End If
    End Sub

    ''' <summary>
    ''' Opens the operator search modally. Copying the chosen name into txtOperario fires its
    ''' TextChanged handler, which reloads the list. An empty Codigo means nothing was chosen, and
    ''' the text is left as it was.
    ''' </summary>
    Private Sub btnBuscarOperario_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscarOperario.Click
        Dim frm As New dlgBuscador

        frm.Owner = Me
        frm.TipoBuscador = dlgBuscador.Buscadores.Operarios
        frm.ShowDialog()

        If frm.Codigo <> "" Then
            txtOperario.Text = frm.Nombre
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Unlike the description and number boxes, this box reloads on every keystroke instead of
    ''' through the timer.
    ''' </summary>
    Private Sub txtOperario_TextChanged(sender As Object, e As System.EventArgs) Handles txtOperario.TextChanged
        FormatoTextBox(sender, 55)
        If Archivado = False Then
            GenerarTabla()
        End If
    End Sub


    Private Sub btnImprimir_Click(sender As System.Object, e As System.EventArgs) Handles btnImprimir.Click
        Imprimir(clsPreparacionArticulosCompuestos.TiposImpresion.CantidadPrepararPorUbicaciones)
    End Sub

    ''' <summary>
    ''' Prints each selected preparation separately, with the office origin and the given print
    ''' type.
    ''' </summary>
    Private Sub Imprimir(ByVal TipoImpresion As clsPreparacionArticulosCompuestos.TiposImpresion)
        Dim Datos As DataSetImp
        Dim Linea As ListViewItem

        Datos = New DataSetImp

        For Each Linea In Tabla.SelectedItems
            clsPreparacionArticulosCompuestos.Imprimir(Linea.Text, clsPreparacionArticulosCompuestos.OrigenesImpresion.Oficina, TipoImpresion, False, False)
        Next

    End Sub

    ''' <summary>
    ''' Shows or hides cbEstado; the Estado filter uses whatever entry is selected.
    ''' </summary>
    Private Sub ckEstado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckEstado.CheckedChanged
        If ckEstado.Checked = True Then
            cbEstado.Visible = True
        Else
            cbEstado.Visible = False
        End If
        If Archivado = False Then
            GenerarTabla()
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the description box, and reloads at once in the active view.
    ''' </summary>
    Private Sub ckDescripcion_CheckedChanged(sender As Object, e As System.EventArgs) Handles ckDescripcion.CheckedChanged
        If ckDescripcion.Checked = True Then
            txtDescripcion.Visible = True
        Else
            txtDescripcion.Visible = False
        End If
        If Archivado = False Then
            GenerarTabla()
        End If
    End Sub

    ''' <summary>
    ''' Description typing is debounced through the timer, the same as the preparation number.
    ''' </summary>
    Private Sub txtDescripcion_TextChanged(sender As Object, e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
        InicializarTimer()
    End Sub

    Private Sub btnNuevo_Click(sender As System.Object, e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub
End Class
