Imports CrystalDecisions.CrystalReports.Engine
Imports GestionComercial.DataSetImp

''' <summary>
''' Lists budgets from the Presupuestos table in the Tabla grid. The filter controls are turned into
''' SQL fragments, and the buttons act on the selected rows. Most actions end by calling
''' GeneraTabla, so the grid shows the database state again afterwards.
''' </summary>
Public Class frmControlPresupuestos

    'Variables para la ordenación de la tabla según el Grid
    Dim Ordenacion1 As Integer
    Dim Ordenacion2 As Integer
    Dim Columna1 As Integer
    Dim Columna2 As Integer

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each time the form is activated, Timer1 is started. Its Tick runs GeneraTabla once, so the
    ''' list is reloaded whenever the user returns to the form. DoEvents first lets pending window
    ''' messages, such as painting, be handled.
    ''' </summary>
    Private Sub frmControlPresupuestos_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Each shortcut checks that its toolbar button is enabled and visible before acting. This
    ''' keeps the keyboard bound by the same rules as the toolbar, for example F5 does nothing while
    ''' btnEliminar is disabled because no row is selected.
    ''' </summary>
    Private Sub frmControlPresupuestos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btn As ToolStripButton = Nothing

        Select Case e.KeyCode
            Case Keys.F2
                btn = btnNuevo
                If Not btn Is Nothing Then
                    If btn.Enabled = True And btn.Visible = True Then Nuevo()
                End If
            Case Keys.F3
                btn = btnVer
                If Not btn Is Nothing Then
                    If btn.Enabled = True And btn.Visible = True Then Ver()
                End If
            Case Keys.Escape
                btn = btnCerrar
                If Not btn Is Nothing Then
                    If btn.Enabled = True And btn.Visible = True Then btnCerrar.PerformClick()
                End If
            Case Keys.F5
                btn = btnEliminar
                If Not btn Is Nothing Then
                    If btn.Enabled = True And btn.Visible = True Then Eliminar()
                End If
            Case Keys.Return 'Presionamos intro
                SendEnter(Me)
            Case Keys.N And e.Control And e.Alt
                ' Flips the shared MostrarSeriesOcultas flag and rebuilds the grid at once.
                ' GeneraTabla reads this flag to decide whether hidden series are excluded.
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                GeneraTabla()
        End Select
    End Sub

    ''' <summary>
    ''' Filtro holds the SQL condition built by GeneraTabla, but ImprimirLista overwrites it with
    ''' readable text. GeneraTabla always rebuilds it before use. Archivado selects which view is
    ''' listed, and NPresupuesto keeps the number last opened by Ver.
    ''' </summary>
    Dim Filtro As String
    Dim Archivado As Boolean
    Dim NPresupuesto As String

    ''' <summary>
    ''' All column headers share one context menu. It gets one item per column that has header text,
    ''' checked when that column is currently visible. Clicks on the items are handled by
    ''' MostrarOcultarColumna.
    ''' </summary>
    Private Sub CargarConfiguracionTabla()
        'Crear el menu contextual para controlar las columnas del grid
        Dim cms As New ContextMenuStrip
        For Each c As DataGridViewColumn In Tabla.Columns
            c.HeaderCell.ContextMenuStrip = cms
            ' Index > 1 keeps the first two columns out of the menu, so only columns from the
            ' third onward can be toggled.
            If c.HeaderText <> "" And c.Index > 1 Then
                Dim ch As New ToolStripMenuItem
                ch.Text = c.HeaderText
                ch.Checked = c.Visible
                cms.Items.Add(ch)
            End If
        Next
        AddHandler cms.ItemClicked, AddressOf MostrarOcultarColumna
    End Sub

    Dim cargado As Boolean
    ''' <summary>
    ''' The order matters. ConfiguracionVersionModulos hides the representative column before
    ''' CargarConfiguracionTabla reads c.Visible, so that column's menu item starts unchecked. The
    ''' column tags must exist before any header click builds a sort.
    ''' </summary>
    Private Sub frmControlPresupuestos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ConfiguracionVersionModulos()
        CargarConfiguracionTabla()
        'Para mostrar en el datagridview los datos
        AsociarDatasetTabla()

        ' CargaComboEstado sets SelectedIndex to 0, which raises cbEstado_SelectedIndexChanged.
        ' That means GeneraTabla already runs during Load, before the activation timer fires.
        cargado = False

        'Carga los Combos de estado
        CargaComboEstado()

        MDIParent.Focus()

        cargado = True
    End Sub

    ''' <summary>
    ''' Index 0 means no state filter. GeneraTabla and btnCambioEstado_Click use the other item
    ''' texts directly as Estado values, so each one must match the stored state text exactly.
    ''' </summary>
    Private Sub CargaComboEstado()
        With cbEstado
            .Items.Clear()
            .Items.Add(" - Todos - ")
            .Items.Add("PENDIENTE")
            .Items.Add("ACEPTADO")
            .Items.Add("RECHAZADO")
            .Items.Add("PASADO A PEDIDO")
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' With the representatives module off, the filter textbox is hidden and stays empty. The
    ''' representative condition is then never added to the query, and the grid column is hidden
    ''' too.
    ''' </summary>
    Private Sub ConfiguracionVersionModulos()
        If Not moduloRepresentantes Then
            lbLabelRepresentante.Visible = False
            txtRepresentante.Visible = False
            btnBuscarRepresentante.Visible = False
            Tabla.Columns(Me.cRepresentante.Index).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Each Tag holds the DataTable column name behind a grid column. Tabla_ColumnHeaderMouseClick
    ''' joins these names into the sort expression, for example "Fecha, NPresupuesto".
    ''' </summary>
    Private Sub AsociarDatasetTabla()
        cNPresupuesto.Tag = "NPresupuesto"
        cEstado.Tag = "Estado"
        cFecha.Tag = "Fecha"
        cFechaRespuesta.Tag = "FechaRespuesta"
        cCliente.Tag = "Cliente"
        cOperario.Tag = "Operario"
        cRepresentante.Tag = "Representante"
        cImporteTotal.Tag = "Total"
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        GeneraTabla()
    End Sub

    Dim OrdenDatos As String = ""
    ''' <summary>
    ''' Each filter control that is filled adds a fragment starting with " AND". The fragments are
    ''' joined into Filtro and passed to clsPresupuesto.CargarTablaPresupuestos. The result is
    ''' sorted through a DataView by OrdenDatos and handed to ActualizarDatosTabla.
    ''' </summary>
    Private Sub GeneraTabla()

        ' Closing is disabled while the grid reloads. Both the button and the Escape shortcut
        ' check Enabled, so neither can close the form until the reload ends.
        btnCerrar.Enabled = False

        Dim strWHERECodigo As String
        If txtCodigo.Text <> "" Then
            ' A LIKE pattern with % on both sides matches the text anywhere in the number. The
            ' CI_AI collation makes the match ignore case and accents. Quotes are doubled, so O'B
            ' becomes '%O''B%'.
            strWHERECodigo = " AND Presupuestos.NPresupuesto COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtCodigo.Text.Replace("'", "''") & "%'"
        Else
            strWHERECodigo = ""
        End If
        Dim strWHERECliente As String
        If txtCliente.Text <> "" Then
            strWHERECliente = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtCliente.Text.Replace("'", "''") & "%'"
        Else
            strWHERECliente = ""
        End If

        Dim strWHEREArchivado As String
        'Dependiendo de si queremos los presupuestos archivados o no
        If Archivado = True Then
            strWHEREArchivado = " AND (Presupuestos.Archivado =1) "
        Else    'Si no queremos los archivados, que ponga también si es nulo(los resultados antiguos son nulos)
            strWHEREArchivado = " AND (Presupuestos.Archivado =0 OR Presupuestos.Archivado IS NULL) "
        End If

        Dim strWHEREEstado As String
        If cbEstado.SelectedIndex > 0 Then
            strWHEREEstado = " AND Presupuestos.Estado='" & cbEstado.Text & "'"
        Else
            strWHEREEstado = ""
        End If

        Dim whereFechaPresupuesto As String
        If chFechaCreacion.Checked Then
            ' BETWEEN includes both ends. Both dates are sent as dd/MM/yyyy text literals.
            whereFechaPresupuesto = " AND Presupuestos.Fecha BETWEEN '" & Format(dtFechaCIni.Value, "dd/MM/yyyy") & "' AND " & "'" & Format(dtFechaCFin.Value, "dd/MM/yyyy") & "' "
        Else
            whereFechaPresupuesto = ""
        End If

        Dim whereFechaRespuesta As String
        If chFechaRespuesta.Checked Then
            whereFechaRespuesta = " AND Presupuestos.FechaRespuesta BETWEEN '" & Format(dtFechaFIni.Value, "dd/MM/yyyy") & "' AND " & "'" & Format(dtFechaFFin.Value, "dd/MM/yyyy") & "' "
        Else
            whereFechaRespuesta = ""
        End If

        Dim whereOperario As String
        If txtOperario.Text <> "" Then
            ' The three-part name with an empty schema reads Operarios from the database named by
            ' BasePrincipal, not from the current one.
            whereOperario = " AND  " & BasePrincipal & "..Operarios.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtOperario.Text.Replace("'", "''") & "%'"
        Else
            whereOperario = ""
        End If

        Dim whereRepresentante As String
        If txtRepresentante.Text <> "" Then
            whereRepresentante = " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtRepresentante.Text.Replace("'", "''") & "%'"
        Else
            whereRepresentante = ""
        End If

        Dim strWHERESerieOculta As String  'Para controlar si queremos mostrar las series ocultas
        ' isnull treats a series whose OcultarSerie is NULL as visible. So unless the flag is set,
        ' only series with 0 or NULL are listed.
        If Not Aplicacion.MostrarSeriesOcultas Then
            strWHERESerieOculta = " AND isnull(SeriesPresupuestos.OcultarSerie,0)=0"
        End If

        ' Filtro always begins with " AND", because the archived fragment is never empty. It can
        ' therefore only be appended after an existing condition.
        Filtro = whereRepresentante & strWHEREArchivado & strWHERECodigo & strWHERECliente & strWHEREEstado & whereFechaPresupuesto & whereFechaRespuesta & whereOperario & strWHERESerieOculta
        Dim DataSetPresupuestos As DataTable = clsPresupuesto.CargarTablaPresupuestos(Filtro, False)
        ' The row filter is empty, so every current row is kept. An empty OrdenDatos keeps the
        ' database order. ToTable copies the rows in sorted order into a new table for the grid.
        Dim dv As New DataView(DataSetPresupuestos, "", OrdenDatos, DataViewRowState.CurrentRows)
        Dim dt As DataTable = dv.ToTable

        ActualizarDatosTabla(dt, Tabla, "ColorFila", cNPresupuesto.Index, False, Nothing)

        ' Calcular el importe total de todos los presupuestos que aparecen en el listado
        Me.lbTotalImporte.Text = (CDec(ExtraeCampo(dt.Compute("SUM(Total)", ""), 0, "dd/MM/yy"))).ToString("#,###,##0.00")

        btnCerrar.Enabled = True
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    ''' <summary>
    ''' In the demo build, the count covers every row in Presupuestos, archived or not. A count of 4
    ''' still lets a new one open, while a count of 5 stops with a message.
    ''' </summary>
    Private Sub Nuevo()

        If versionDemo Then
            ' Si es la versión DEMO solamente se podrán crear un número de 5 presupuestos como máximo
            Dim DataSetVencimientos As New DataSet
            ConsultaSQL("Select Count(*) From Presupuestos", DataSetVencimientos)
            If DataSetVencimientos.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(DataSetVencimientos.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco presupuestos.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        ' The detail form is opened with an empty budget number.
        clsPresupuesto.AbrirFormDetallePresupuesto("", False)
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub

    ''' <summary>
    ''' Only the first selected row is opened, even when several are selected. Its number is kept in
    ''' the NPresupuesto field.
    ''' </summary>
    Private Sub Ver()
        If Tabla.SelectedRows.Count > 0 Then
            NPresupuesto = Tabla.SelectedRows(0).Cells(cNPresupuesto.Name).Value
            clsPresupuesto.AbrirFormDetallePresupuesto(NPresupuesto, False)
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtOperario_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtOperario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' The filter matches operators by name, so the chosen operator's Nombre is copied in, not its
    ''' code. An empty Codigo means nothing was picked, and the textbox is left as it was.
    ''' </summary>
    Private Sub btnBuscarOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
        Dim dlgBuscadorOperario As New dlgBuscador

        dlgBuscadorOperario.Owner = Me
        dlgBuscadorOperario.TipoBuscador = dlgBuscador.Buscadores.Operarios
        dlgBuscadorOperario.ShowDialog()

        If dlgBuscadorOperario.Codigo <> "" Then
            Me.txtOperario.Text = dlgBuscadorOperario.Nombre
        End If
    End Sub

    ''' <summary>
    ''' The timer stops itself before reloading. Each activation therefore gives exactly one
    ''' GeneraTabla call, not a repeating refresh.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' The control box is switched off again on every resize.
    ''' </summary>
    Private Sub frmControlPresupuestos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'Anular el control box
        Me.ControlBox = False
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    ''' <summary>
    ''' Every selected budget is deleted one by one through clsPresupuesto.Eliminar. The grid is
    ''' reloaded only once, after the loop.
    ''' </summary>
    Private Sub Eliminar()
        If Tabla.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea eliminar los presupuestos seleccionados?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each rw As DataGridViewRow In Tabla.SelectedRows
                    clsPresupuesto.Eliminar(CStr(rw.Cells(cNPresupuesto.Name).Value))
                Next
                GeneraTabla()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the panel's visibility changes here. GeneraTabla and ImprimirLista read the checkbox
    ''' itself to decide whether the date range applies.
    ''' </summary>
    Private Sub chFechaCreacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaCreacion.CheckedChanged
        If chFechaCreacion.Checked Then
            pFechaPresupuesto.Visible = True
        Else
            pFechaPresupuesto.Visible = False
        End If
    End Sub

    Private Sub chFechaRespuesta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaRespuesta.CheckedChanged, chFechaRespuesta.CheckedChanged
        If chFechaRespuesta.Checked Then
            pFechaRespuesta.Visible = True
        Else
            pFechaRespuesta.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Works like the operator search, but with client-specific dialog options. Only the client's
    ''' name is copied, to match the name-based LIKE filter.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim BD As New dlgBuscador

        BD.Owner = Me
        BD.TipoBuscador = dlgBuscador.Buscadores.Clientes
        BD.Cargar = True
        BD.mostrarNif = True
        BD.ShowDialog()

        If BD.Codigo <> "" Then
            Me.txtCliente.Text = BD.Nombre
        End If
    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    ''' <summary>
    ''' Sets Archivado=1 on each selected row. After the reload those rows drop out of the normal
    ''' view, which lists only 0 or NULL.
    ''' </summary>
    Private Sub Archivar()
        If Tabla.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea archivar los presupuestos seleccionados?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each rw As DataGridViewRow In Tabla.SelectedRows
                    EjecutaSQL("UPDATE Presupuestos SET Archivado=1 WHERE NPresupuesto='" & LiteralSQL(rw.Cells(cNPresupuesto.Name).Value) & "'", True, Nothing, Nothing)
                Next
                GeneraTabla()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets Archivado=0 on each selected row, so after the reload they leave the archived view.
    ''' </summary>
    Private Sub Desarchivar()
        If Tabla.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea desarchivar los presupuestos seleccionados?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each rw As DataGridViewRow In Tabla.SelectedRows
                    EjecutaSQL("UPDATE Presupuestos SET Archivado=0 WHERE NPresupuesto='" & LiteralSQL(rw.Cells(cNPresupuesto.Name).Value) & "'", True, Nothing, Nothing)
                Next
                GeneraTabla()
            End If
        End If
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing and DBNull into an empty string, and quotes are doubled. O'B
    ''' becomes O''B, which is safe to place between single quotes in the UPDATE statements.
    ''' </summary>
    Private Function LiteralSQL(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Any change of state reloads the grid at once, including the change made by CargaComboEstado
    ''' during Load.
    ''' </summary>
    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Switches to the normal view. The rows are cleared first and the selection-dependent buttons
    ''' are disabled until Tabla_SelectionChanged enables them again. New budgets are allowed and
    ''' the state filter is usable again.
    ''' </summary>
    Private Sub VerNoArchivados()

        Archivado = False

        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        Me.Text = "Presupuestos"
        btnNuevo.Enabled = True
        'Para que no haya problemas en la amtriz
        Tabla.Rows.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        cbEstado.Enabled = True

        btnArchivado.Visible = True
        btnNoArchivado.Visible = False

        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Switches to the archived view. Creating budgets and the state combo are disabled, and
    ''' Desarchivar replaces Archivar. This method does not reload itself, so the grid refills on
    ''' the next GeneraTabla call (filter button, sorting or activation timer).
    ''' </summary>
    Private Sub VerArchivados()

        Archivado = True

        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        Me.Text = "Presupuestos Archivados"
        btnNuevo.Enabled = False
        'Para que no haya problemas en la amtriz
        Tabla.Rows.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = True
        cbEstado.Enabled = False

        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub

    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub

    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim dlgBuscadorRepresentante As New dlgBuscador

        dlgBuscadorRepresentante.Owner = Me
        dlgBuscadorRepresentante.TipoBuscador = dlgBuscador.Buscadores.Representantes
        dlgBuscadorRepresentante.ShowDialog()

        If dlgBuscadorRepresentante.Codigo <> "" Then
            Me.txtRepresentante.Text = dlgBuscadorRepresentante.Nombre
        End If
    End Sub

    Private Sub txtRepresentante_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRepresentante.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ImprimirLista()
    End Sub

    ''' <summary>
    ''' Builds a readable summary of the active filters as the report's condition text. It adds one
    ''' listing row for every grid row, in the order shown, not just the selected ones. Everything
    ''' is loaded into the ListaPresu report and shown modally in dlgImprimir.
    ''' </summary>
    Private Sub ImprimirLista()
        Dim dlgVerImpresion As dlgImprimir
        Dim InformeACargar As ReportDocument
        Dim DSListado As DataSetImp

        Dim GrupoCodigo As String
        Dim GrupoCliente As String
        Dim GrupoArchivado As String
        Dim GrupoEstado As String
        Dim GrupoCreacion As String
        Dim GrupoRespuesta As String
        Dim GrupoOperario As String
        Dim GrupoRepresentante As String

        If txtCodigo.Text <> "" Then
            GrupoCodigo = "Presupuesto Nº " & txtCodigo.Text & vbCrLf
        Else
            GrupoCodigo = ""
        End If
        If txtCliente.Text <> "" Then
            GrupoCliente = "Presupuestos del cliente: " & txtCliente.Text & vbCrLf
        Else
            GrupoCliente = ""
        End If

        'Dependiendo de si queremos los presupuestos archivados o no
        If Archivado = True Then
            GrupoArchivado = "Presupuestos Archivados" & vbCrLf
        Else
            GrupoArchivado = ""
        End If

        If cbEstado.SelectedIndex > 0 Then
            GrupoEstado = "Presupuestos en estado " & cbEstado.Text & vbCrLf
        Else
            GrupoEstado = ""
        End If

        If chFechaCreacion.Checked Then
            GrupoCreacion = "Presupuestos realizados entre " & Format(dtFechaCIni.Value, "dd/MM/yyyy") & " y " & Format(dtFechaCFin.Value, "dd/MM/yyyy") & vbCrLf
        Else
            GrupoCreacion = ""
        End If


        If chFechaRespuesta.Checked Then
            GrupoRespuesta = "Presupuestos contestados entre " & Format(dtFechaFIni.Value, "dd/MM/yyyy") & " y " & Format(dtFechaFFin.Value, "dd/MM/yyyy") & vbCrLf
        Else
            GrupoRespuesta = ""
        End If

        If txtOperario.Text <> "" Then
            GrupoOperario = "Operario: " & txtOperario.Text & vbCrLf
        Else
            GrupoOperario = ""
        End If

        If txtRepresentante.Text <> "" Then
            GrupoRepresentante = "Representante: " & txtRepresentante.Text & vbCrLf
        Else
            GrupoRepresentante = ""
        End If

        ' The filter texts are joined in the same order as the SQL fragments in GeneraTabla, each
        ' ending in a line break.
        Filtro = GrupoRepresentante & GrupoArchivado & GrupoCodigo & GrupoCliente & GrupoEstado & GrupoCreacion & GrupoRespuesta & GrupoOperario

        ' Cargar el dataset de impresión para mandárselo al Listado
        DSListado = New DataSetImp()
        DSListado.CondicionesListado.AddCondicionesListadoRow("LISTADO DE PRESUPUESTOS", Filtro, "", "", "")

        ' Values are taken from the grid cells as displayed, not from the database. CStr turns an
        ' empty cell (Nothing) into an empty string.
        For Each fila As DataGridViewRow In Tabla.Rows
            DSListado.Listado.AddListadoRow(CStr(fila.Cells(cNPresupuesto.Index).Value), "", CStr(fila.Cells(cCliente.Index).Value), CStr(fila.Cells(cEstado.Index).Value), CStr(fila.Cells(cFecha.Index).Value), CStr(fila.Cells(cFechaRespuesta.Index).Value), CStr(fila.Cells(cImporteTotal.Index).Value), CStr(fila.Cells(cRepresentante.Index).Value), CStr(fila.Cells(cOperario.Index).Value), "", "", "", "", "", False, 0)
        Next

        dlgVerImpresion = New dlgImprimir()
        dlgVerImpresion.Owner = Me
        InformeACargar = New ListaPresu()
        InformeACargar.SetDataSource(DSListado)
        dlgVerImpresion.Impresora.ReportSource = InformeACargar
        dlgVerImpresion.Impresora.Refresh()
        ' ShowDialog blocks until the preview closes. Only then are the dialog and the report
        ' closed and disposed.
        dlgVerImpresion.ShowDialog()
        dlgVerImpresion.Dispose()
        InformeACargar.Close()
        InformeACargar.Dispose()

    End Sub

    ''' <summary>
    ''' Printing only starts if the design dialog returns ok. The chosen design number is passed on
    ''' to Imprimir.
    ''' </summary>
    Private Sub btnImprimir2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir2.Click
        Dim dlgTipoListado As New dlgTipoListadoPresupuesto

        dlgTipoListado.Owner = Me
        dlgTipoListado.ShowDialog()

        If dlgTipoListado.ok Then
            Imprimir(True, dlgTipoListado.NDiseño)
        End If
    End Sub

    ''' <summary>
    ''' The printer is chosen once, and every selected budget is sent to clsPresupuesto.Imprimir
    ''' with those same printer settings.
    ''' </summary>
    Private Sub Imprimir(ByVal español As Boolean, ByVal NDiseño As String)
        Dim dlg As New PrintDialog()
        dlg.PrinterSettings = New System.Drawing.Printing.PrinterSettings()

        If dlg.ShowDialog() = DialogResult.OK Then
            For Each rw As DataGridViewRow In Tabla.SelectedRows
                clsPresupuesto.Imprimir(rw.Cells(cNPresupuesto.Name).Value, True, NDiseño, False, False, dlg.PrinterSettings)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Left clicks alternate between ascending and descending order, whichever column was clicked.
    ''' The first click on Fecha gives "Fecha, NPresupuesto". The next click on any column has no
    ''' "DESC " yet, so it gives "X DESC , NPresupuesto", and the third goes back to ascending.
    ''' NPresupuesto is always appended as the tie-breaker.
    ''' </summary>
    Private Sub Tabla_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Tabla.ColumnHeaderMouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
                OrdenDatos = Tabla.Columns(e.ColumnIndex).Tag & " DESC , " & Tabla.Columns(cNPresupuesto.Name).Tag
            Else
                OrdenDatos = Tabla.Columns(e.ColumnIndex).Tag & ", " & Tabla.Columns(cNPresupuesto.Name).Tag
            End If
            GeneraTabla()
        End If
    End Sub

    Private Sub Tabla_DoubleClick(sender As Object, e As EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub

    Private Sub Tabla_KeyDown(sender As Object, e As KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then Ver()
    End Sub

    ''' <summary>
    ''' Every action button that needs a row is enabled or disabled together, depending on whether
    ''' any row is selected.
    ''' </summary>
    Private Sub Tabla_SelectionChanged(sender As Object, e As EventArgs) Handles Tabla.SelectionChanged
        If Tabla.SelectedRows.Count > 0 Then
            btnVer.Enabled = True
            btnEliminar.Enabled = True
            btnArchivar.Enabled = True
            btnDesarchivar.Enabled = True
            btnCambioEstado.Enabled = True
        Else
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
            btnCambioEstado.Enabled = False
        End If
    End Sub

    Private Sub txtCliente_TextChanged(sender As Object, e As EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnSeleccionarTodo_Click(sender As Object, e As EventArgs) Handles btnSeleccionarTodo.Click
        Tabla.SelectAll()
    End Sub

    ''' <summary>
    ''' The selected cells are put on the clipboard with copy set to True. The data stays available
    ''' after the application exits.
    ''' </summary>
    Private Sub btnCopiar_Click(sender As Object, e As EventArgs) Handles btnCopiar.Click
        Dim contenidoDeSeleccion As DataObject = Tabla.GetClipboardContent

        Clipboard.SetDataObject(contenidoDeSeleccion, True)
    End Sub

    ''' <summary>
    ''' The context menu items reuse the toolbar buttons' click handlers, so there is only one code
    ''' path for opening and deleting.
    ''' </summary>
    Private Sub tsAbrir_Click(sender As Object, e As EventArgs) Handles tsAbrir.Click
        btnVer.PerformClick()
    End Sub

    Private Sub tsEliminar_Click(sender As Object, e As EventArgs) Handles tsEliminar.Click
        btnEliminar.PerformClick()
    End Sub

    ''' <summary>
    ''' Only the first selected row changes state. The dialog starts with that row's current state
    ''' and response date, or with today when the date cell is empty.
    ''' </summary>
    Private Sub btnCambioEstado_Click(sender As Object, e As EventArgs) Handles btnCambioEstado.Click
        If Tabla.SelectedRows.Count <= 0 Then Exit Sub

        Dim dlgCambioEstado As New dlgCambioEstadoPresupuesto

        dlgCambioEstado.Owner = Me
        dlgCambioEstado.Estado = Tabla.SelectedRows(0).Cells(cEstado.Index).Value
        dlgCambioEstado.FechaResp = IIf(Tabla.SelectedRows(0).Cells(cFechaRespuesta.Index).Value = "", Now.Date, Tabla.SelectedRows(0).Cells(cFechaRespuesta.Index).Value)
        dlgCambioEstado.ShowDialog()

        If dlgCambioEstado.ok Then
            Dim strEstado As String
            strEstado = dlgCambioEstado.Estado
            ' PENDIENTE clears FechaRespuesta. ACEPTADO and RECHAZADO store the dialog's date,
            ' while PASADO A PEDIDO leaves the stored date as it is. Any other returned state
            ' changes nothing, but the grid is still reloaded.
            If strEstado = "PENDIENTE" Then
                EjecutaSQL("Update Presupuestos Set " &
                                       " Estado='" & dlgCambioEstado.Estado & "'" &
                                       ",FechaRespuesta=null Where NPresupuesto='" & LiteralSQL(Tabla.SelectedRows(0).Cells(cNPresupuesto.Index).Value) & "'", True, Nothing, Nothing)
            ElseIf strEstado = "ACEPTADO" Then
                EjecutaSQL("Update Presupuestos Set " &
                                       "Estado='" & dlgCambioEstado.Estado & "'" &
                                       ", FechaRespuesta='" & dlgCambioEstado.FechaResp & "'" &
                                       " Where NPresupuesto='" & LiteralSQL(Tabla.SelectedRows(0).Cells(cNPresupuesto.Index).Value) & "'", True, Nothing, Nothing)
            ElseIf strEstado = "RECHAZADO" Then
                EjecutaSQL("Update Presupuestos Set " &
                                       "Estado='" & dlgCambioEstado.Estado & "'" &
                                       ", FechaRespuesta='" & dlgCambioEstado.FechaResp & "'" &
                                       " Where NPresupuesto='" & LiteralSQL(Tabla.SelectedRows(0).Cells(cNPresupuesto.Index).Value) & "'", True, Nothing, Nothing)
            ElseIf strEstado = "PASADO A PEDIDO" Then
                EjecutaSQL("Update Presupuestos Set " &
                                       "Estado='" & dlgCambioEstado.Estado & "'" &
                                       " Where NPresupuesto='" & LiteralSQL(Tabla.SelectedRows(0).Cells(cNPresupuesto.Index).Value) & "'", True, Nothing, Nothing)
            End If

            GeneraTabla()
        End If
    End Sub

    Private Sub btnPasarAPedido_Click(sender As Object, e As EventArgs) Handles btnPasarAPedido.Click
        PasarAPedido()
    End Sub

    ''' <summary>
    ''' Converts the selected budgets into one new order. Every selected budget must belong to the
    ''' same client as the first selected row, and none may already be converted. Their numbers are
    ''' collected into a PresupuestosDataTable for dlgPedido, which Principal.AbrirForm opens.
    ''' </summary>
    Private Sub PasarAPedido()

        ' A confirmation is asked only for more than one row. A single budget goes straight on to
        ' the checks below.
        If Tabla.SelectedRows.Count > 1 Then
            If MsgBox("Al pasar a pedido varios presupuestos, se cargará la fecha de hoy en el pedido y se generarán de nuevo los vencimientos.¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        Dim Cliente As String
        If Tabla.SelectedRows.Count > 0 Then
            Cliente = Tabla.SelectedRows(0).Cells(cCliente.Name).Value
        Else
            Exit Sub
        End If

        ' All rows are checked before anything is collected. One already converted row stops the
        ' whole action, with nothing opened.
        For Each fila As DataGridViewRow In Tabla.SelectedRows
            If fila.Cells(cEstado.Name).Value = "PASADO A PEDIDO" Then
                MsgBox("No se pueden traspasar presupuestos ya traspasados a pedido", MsgBoxStyle.Information)
                Exit Sub
            End If
        Next

        Dim dstPresupuestos As New dsAplicacion.PresupuestosDataTable

        Dim ClientesDistintos As Boolean
        ' The loop stops at the first row whose client differs. Rows added before that point are
        ' dropped when the method exits.
        For Each rw As DataGridViewRow In Tabla.SelectedRows
            dstPresupuestos.AddPresupuestosRow(rw.Cells(cNPresupuesto.Name).Value)
            If Cliente <> rw.Cells(cCliente.Name).Value Then
                ClientesDistintos = True
                Exit For
            End If
        Next
        If ClientesDistintos Then
            MsgBox("No se pueden albaranar pedidos de distintos clientes", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim dlg As New dlgPedido
        dlg.Text = "Nuevo Pedido"
        ' An empty NPedidoCargar is passed to the order dialog together with the collected budget
        ' numbers.
        dlg.NPedidoCargar = ""
        dlg.dtPresupuestos = dstPresupuestos

        Principal.AbrirForm(dlg, "Nuevo Pedido")
    End Sub
End Class
