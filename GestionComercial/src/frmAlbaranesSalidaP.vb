''' <summary>
''' Lists supplier outgoing delivery notes (the AlbaranesSalidaP table) and lets the user open,
''' create, delete, archive and unarchive them, or turn a selection into a new incoming delivery
''' note. Every refresh goes through Filtrar. Filtrar builds a SQL condition from the filter
''' controls into Filtro, then RedibujaTabla loads the rows with that condition, sorts them by
''' OrdenDatos and repaints the list and totals. The Archivado field switches between the live and
''' archived views. Every filter handler except the state combo refreshes only in the live view, so
''' the archived view is reloaded by btnFiltrar, the state combo, column clicks or the activation
''' timer.
''' </summary>
Public Class frmAlbaranesSalidaP
    Private Ordenacion1 As Integer
    Private Ordenacion2 As Integer
    Private Columna1 As Integer
    Private Columna2 As Integer
    ''' <summary>
    ''' Condition fragment handed to CargarTablaAlbaranes, made of clauses that each begin with "
    ''' AND". It always contains at least the archived clause.
    ''' </summary>
    Private Filtro As String
    ''' <summary>
    ''' True while the archived view is shown. It is passed to the detail form in Ver and blocks
    ''' most automatic refreshes.
    ''' </summary>
    Private Archivado As Boolean
    ''' <summary>
    ''' Number of the note last opened by Ver; it is only ever assigned.
    ''' </summary>
    Private NAlbaran As String
    ''' <summary>
    ''' DataView sort expression built by Tabla_ColumnClick; empty keeps the order the query
    ''' returned.
    ''' </summary>
    Private OrdenDatos As String = ""

    ''' <summary>
    ''' The refresh is deferred to Timer1, which stops itself on its first tick, so each activation
    ''' gives exactly one reload, for example when focus comes back after a detail form closes.
    ''' </summary>
    Private Sub frmAlbaranesSalidaP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
        Timer1.Enabled = True : Timer1.Start()
    End Sub
    ''' <summary>
    ''' Each shortcut acts only when its toolbar button is both enabled and visible, so permissions
    ''' and view mode (such as btnNuevo being disabled in the archived view) also apply to the
    ''' keyboard.
    ''' </summary>
    Private Sub frmAlbaranesSalidaP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim Ctrl As ToolStripButton = Nothing

        Select Case e.KeyCode
            Case Keys.F2    'Nuevo
                Ctrl = btnNuevo
                If Not Ctrl Is Nothing Then
                    If Ctrl.Enabled = True And Ctrl.Visible = True Then Nuevo()
                End If

                Exit Sub
            Case Keys.F3    'Ver
                Ctrl = btnVer
                If Not Ctrl Is Nothing Then
                    If Ctrl.Enabled = True And Ctrl.Visible = True Then Ver()
                End If

                Exit Sub
            Case Keys.Escape    'Salir
                Ctrl = btnCerrar
                If Not Ctrl Is Nothing Then
                    If Ctrl.Enabled = True And Ctrl.Visible = True Then Me.Close()
                End If

                Exit Sub
            Case Keys.F5    'Eliminar
                Ctrl = btnEliminar
                If Not Ctrl Is Nothing Then
                    If Ctrl.Enabled = True And Ctrl.Visible = True Then Eliminar()
                End If

                Exit Sub
            Case Keys.Enter 'Enviar un enter al formulario activo

                SendEnter(Me)

                Exit Sub

            ' Flips the global hidden-series flag and reloads at once; Filtrar reads the flag to
            ' add or drop the hidden-series clause.
            Case Keys.N And e.Control And e.Alt
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                Filtrar()

        End Select
    End Sub
    Private Sub frmAlbaranesSalidaP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' ConfiguracionVersionModulos currently does nothing in either version.
        ConfiguracionVersionModulos()

        'Aplicar permisos
        AplicarPermisos()

        'asociamos con el dataset
        AsociarDatasetTabla()

        txtCliente.Focus()
        ' CargaComboEstado runs last because setting SelectedIndex to 0 raises
        ' cbEstado_SelectedIndexChanged, which performs the first Filtrar.
        Archivado = False

        'carga de combo de estados
        CargaComboEstado()
        Me.MdiParent.Focus()
    End Sub

    ''' <summary>
    ''' Index 0 means no state filter; the other entries are compared literally with the Estado
    ''' column in Filtrar, so they must match the stored values exactly.
    ''' </summary>
    Private Sub CargaComboEstado()

        cbEstado.Items.Clear()

        cbEstado.Items.Add(" - Todos - ")

        cbEstado.Items.Add("PENDIENTE")
        cbEstado.Items.Add("SERVIDO PARC")
        cbEstado.Items.Add("SERVIDO")

        cbEstado.SelectedIndex = 0
    End Sub

    Private Sub ConfiguracionVersionModulos()
        If VersionAutonomos Then
        End If
    End Sub
    Sub AplicarPermisos()
        ' The entry button is shown only when ValidarPermiso grants the supplier invoices
        ' permission, which hides the Facturar path otherwise.
        btnCrearEntrada.Visible = ModuloComun.ValidarPermiso("FACTURAS PROVEEDORES", "", False)
    End Sub
    Private Sub AsociarDatasetTabla()
        ' These tags hold the data column names that Tabla_ColumnClick puts into the DataView
        ' sort, so a renamed query column must be renamed here too.
        cNAlbaran.Tag = "NAlbaran"
        cNAlbaranProveedor.Tag = "AlbaranProveedor"
        cFecha.Tag = "Fecha"
        cProveedor.Tag = "Proveedor"
        cEstado.Tag = "Estado"
        cBaseImponible.Tag = "BaseImponible"
        cTipoIVA.Tag = "TipoIVA"
        cImporteIVA.Tag = "ImporteIVA"
        cTotal.Tag = "Total"
        cObservaciones.Tag = "Observaciones"
    End Sub
    Private Sub frmAlbaranesSalidaP_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, so the control box stays off even after an MDI maximise or
        ' restore.
        ControlBox = False
    End Sub

#Region " Botones barra de desplazamiento "
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click

        Nuevo()

    End Sub
    Private Sub Nuevo()
        Dim MiDetalle As New dlgDetalleAlbaranSalidaP

        MiDetalle.Text = "Nuevo Alb. Sal. Prov."
        Principal.AbrirForm(MiDetalle, "Nuevo Alb. Sal. Prov.")
    End Sub
    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub
    Private Sub Ver()
        ' Works on the first selected row: its text is the note number, and a non-empty sub-item 4
        ' marks the note as invoiced for the detail form.
        If Tabla.SelectedItems.Count = 0 Then Exit Sub
        Dim MiDetalle As New dlgDetalleAlbaranSalidaP
        MiDetalle.Text = "Alb. Sal. Prov." & Tabla.SelectedItems(0).Text

        NAlbaran = Tabla.SelectedItems(0).SubItems(0).Text
        MiDetalle.NAlbaran = Tabla.SelectedItems(0).Text
        MiDetalle.Facturado = IIf(Tabla.SelectedItems(0).SubItems(4).Text = "", False, True)

        MiDetalle.Archivado = Archivado

        Principal.AbrirForm(MiDetalle, "Alb. Sal. Prov." & Tabla.SelectedItems(0).Text)
    End Sub
    ''' <summary>
    ''' A single confirmation covers the whole selection; each note is deleted by number, then
    ''' Filtrar reloads the list so the removed rows disappear.
    ''' </summary>
    Private Sub Eliminar()
        Dim Mensagebox As MsgBoxResult
        Dim i As Integer

        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        '------------------ Poner Mensaje de Aviso
        Mensagebox = MsgBox("¿Desea eliminar los albaranes seleccionados?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1)

        If Not Mensagebox = MsgBoxResult.Yes Then Exit Sub

        For i = 0 To Tabla.SelectedItems.Count - 1
            clsAlbaranSalidaP.Eliminar(Tabla.SelectedItems(i).Text)
        Next

        Filtrar()

    End Sub
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub
    ''' <summary>
    ''' Searches among all notes, archived ones included, and switches the view to match the one
    ''' found before selecting it.
    ''' </summary>
    Private Sub Buscar()
        Dim MiBuscador As New dlgBuscador, Datos As New DataSet
        Dim i As Integer

        MiBuscador.Owner = Me
        MiBuscador.TipoBuscador = dlgBuscador.Buscadores.AlbaranesCompra
        MiBuscador.Cargar = False

        MiBuscador.ShowDialog()

        ' An empty code means the dialog closed without a choice.
        If Not MiBuscador.Codigo = "" Then
            ConsultaSQL("SELECT * FROM AlbaranesSalidaP WHERE NAlbaran='" & Replace(MiBuscador.Codigo, "'", "''") & "'", Datos)

            ' VerArchivados only clears the list, so Filtrar must follow it; VerNoArchivados
            ' reloads by itself.
            If ExtraeCampo(Datos.Tables(0).Rows(0).Item("Archivado"), False, "dd/MM/yy") Then
                VerArchivados() : Filtrar()
            Else
                VerNoArchivados()
            End If

            ' Clears any previous selection, then selects the matching row and scrolls to it; if
            ' the current filters hide the note, nothing ends up selected.
            For i = 0 To Tabla.Items.Count - 1
                Tabla.Items.Item(i).Selected = False
                If Tabla.Items.Item(i).Text = MiBuscador.Codigo Then
                    Tabla.Items.Item(i).Selected = True
                    Tabla.EnsureVisible(i)
                    Tabla.Focus()
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Sends one UPDATE per selected note. The reload then drops those notes from the live view,
    ''' which requires Archivado to be 0 or NULL.
    ''' </summary>
    Private Sub Archivar()
        If Tabla.SelectedItems.Count > 0 Then
            Dim Mensagebox As MsgBoxResult, i As Integer

            Mensagebox = MsgBox("¿Desea archivar los albaranes seleccionados?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1)

            If Not Mensagebox = MsgBoxResult.Yes Then Exit Sub

            For i = 0 To Tabla.SelectedItems.Count - 1
                EjecutaSQL("UPDATE AlbaranesSalidaP SET Archivado='1' WHERE NAlbaran='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'", True, Nothing, Nothing)
            Next

            Filtrar()
        End If
    End Sub

    ''' <summary>
    ''' Each unchecked filter contributes an empty clause. Typed text has its quotes doubled so it
    ''' stays inside the SQL literal.
    ''' </summary>
    Private Sub Filtrar()
        Dim FiltroFechas As String, FiltroArchivado As String, FiltroCliente As String, FiltroFacturados As String
        Dim FiltroCodigo As String, FiltroOperario As String, FiltroSerieOculta As String, FiltroEstado As String

        If chCliente.Checked Then
            ' The CI_AI collation ignores case and accents, so typing "camion" also matches
            ' "Camión".
            FiltroCliente = " AND Proveedores.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else : FiltroCliente = ""
        End If

        If chFechaInicio.Checked Then
            ' The day bounds make the range inclusive: if both pickers show the same day, every
            ' time on that day from 00:00:00 to 23:59:59 is included.
            FiltroFechas = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & " 00:00:00' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        Else : FiltroFechas = ""
        End If

        If Archivado Then
            FiltroArchivado = " AND (Archivado =1) "
        Else : FiltroArchivado = " AND (Archivado =0 OR Archivado IS NULL) "
        End If

        If chCodigo.Checked Then
            FiltroCodigo = " AND AlbaranesSalidaP.NAlbaran LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else : FiltroCodigo = ""
        End If

        ' When checked, invoiced notes are shown as well; when unchecked, only notes whose
        ' NFactura is NULL are kept.
        If chFacturacion.Checked Then
            FiltroFacturados = ""
        Else : FiltroFacturados = " AND AlbaranesSalidaP.NFactura IS NULL"
        End If

        If chOperario.Checked Then
            ' Operarios is qualified with the BasePrincipal database name, so operator names are
            ' read from that database.
            FiltroOperario = " And " & BasePrincipal & "..Operarios.Nombre like '%" & Replace(txtOperario.Text, "'", "''") & "%'"
        Else : FiltroOperario = ""
        End If


        ' When hidden series are shown, the variable is left unassigned and adds nothing to the
        ' concatenation below.
        If Aplicacion.MostrarSeriesOcultas = False Then
            FiltroSerieOculta = " AND isnull(SeriesAlbaranesSalidaP.OcultarSerie,0)=0"
        End If

        If cbEstado.SelectedIndex > 0 Then
            FiltroEstado = " AND AlbaranesSalidaP.Estado='" & cbEstado.Text & "'"
        Else : FiltroEstado = ""
        End If

        ' Clause order does not matter, since every clause is joined with AND.
        Filtro = FiltroFechas & FiltroArchivado & FiltroCliente _
                    & FiltroCodigo & FiltroFacturados & FiltroOperario _
                    & FiltroSerieOculta & FiltroEstado

        RedibujaTabla()

    End Sub

    ''' <summary>
    ''' Loads the filtered rows, sorts a copy through a DataView using OrdenDatos, and fills Tabla
    ''' using the ColorFila column. Totals are taken from the unsorted table; for zero rows, SUM
    ''' returns DBNull and is passed to ExtraeCampo with 0 as its second argument.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim Proveedores As DataTable, DV As DataView, T As DataTable
        Proveedores = clsAlbaranSalidaP.CargarTablaAlbaranes(Filtro)

        DV = New DataView(Proveedores, "", OrdenDatos, DataViewRowState.CurrentRows)
        T = DV.ToTable
        ActualizarDatosTabla(T, Tabla, "ColorFila", 0, "", 0)

        lbTotalBase.Text = Format(ExtraeCampo(Proveedores.Compute("SUM(BaseImponible)", ""), 0, "dd/MM/yy"), "#,##0.00")
        lbTotalIva.Text = Format(ExtraeCampo(Proveedores.Compute("SUM(ImporteIva)", ""), 0, "dd/MM/yy"), "#,##0.00")
        lbTotalFactura.Text = Format(ExtraeCampo(Proveedores.Compute("SUM(Total)", ""), 0, "dd/MM/yy"), "#,##0.00")
        ' After a reload with no selection the action buttons are disabled;
        ' Tabla_SelectedIndexChanged enables them again.
        If Not Tabla.SelectedItems.Count > 0 Then
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Clears the list without reloading and shows btnFiltrar, since the filter handlers do not
    ''' refresh in this mode. New notes and incoming entries are disabled here.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True
        btnArchivar.Visible = False : btnDesarchivar.Visible = True
        btnArchivado.Visible = False : btnNoArchivado.Visible = True
        Me.Text = "Albaranes Sal. Prov. Archivados"
        btnNuevo.Enabled = False
        Tabla.Items.Clear()
        btnCrearEntrada.Enabled = False
        btnVer.Enabled = False : btnEliminar.Enabled = False : btnArchivar.Enabled = False : btnDesarchivar.Enabled = False
        btnFiltrar.Visible = True
    End Sub
    ''' <summary>
    ''' Restores the live-view toolbar and reloads immediately through Filtrar.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False
        btnArchivar.Visible = True : btnDesarchivar.Visible = False
        btnArchivado.Visible = True : btnNoArchivado.Visible = False
        Me.Text = "Albaranes Sal. Prov."
        btnNuevo.Enabled = True
        Tabla.Items.Clear()
        btnCrearEntrada.Enabled = False
        btnVer.Enabled = False : btnEliminar.Enabled = False : btnArchivar.Enabled = False : btnDesarchivar.Enabled = False
        btnFiltrar.Visible = False
        Filtrar()
    End Sub

    ''' <summary>
    ''' Mirror of Archivar: it sets the flag to 0, so the reload removes these notes from the
    ''' archived view.
    ''' </summary>
    Private Sub Desarchivar()
        If Tabla.SelectedItems.Count > 0 Then
            Dim Mensagebox As MsgBoxResult, i As Integer

            Mensagebox = MsgBox("¿Desea desarchivar los albaranes seleccionados?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1)

            If Not Mensagebox = MsgBoxResult.Yes Then Exit Sub

            For i = 0 To Tabla.SelectedItems.Count - 1
                EjecutaSQL("UPDATE AlbaranesSalidaP SET Archivado='0' WHERE NAlbaran='" & Replace(Tabla.SelectedItems(i).Text, "'", "''") & "'", True, Nothing, Nothing)
            Next

            Filtrar()
        End If
    End Sub

    Private Sub btnCrearEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrearEntrada.Click
        Facturar()
    End Sub

    ''' <summary>
    ''' Every selected note must belong to the supplier shown in column 2 of the first selected row.
    ''' The loop stops at the first mismatch and the dialog is not opened.
    ''' </summary>
    Private Sub Facturar()
        Dim Datos As New DataSet, NProveedor As String, i As Integer, Albs() As String, Ini As Boolean, Distinto As Boolean
        Dim Detalle As dlgDetalleAlbaranEntrada
        ' Ini is True only for multi-note selections. For example, three notes from one supplier
        ' give variosPedidos True and NAlbsSalidaP 3.
        If Tabla.SelectedItems.Count > 1 Then Ini = True

        If Tabla.SelectedItems.Count > 0 Then
            NProveedor = Tabla.SelectedItems.Item(0).SubItems(2).Text
        Else : Exit Sub
        End If
        ReDim Albs(Tabla.SelectedItems.Count)
        For i = 0 To Tabla.SelectedItems.Count - 1
            ' Numbers are collected in selection order and passed to the entry form as
            ' AlbsSalidaP.
            Albs(i) = Tabla.SelectedItems.Item(i).Text
            If Not NProveedor = Tabla.SelectedItems.Item(i).SubItems(2).Text Then
                Distinto = True
                Exit For
            End If
        Next

        If Distinto Then
            MsgBox("No se pueden realizar la entrada de albaranes de distintos proveedores.", MsgBoxStyle.Exclamation)
        Else
            Detalle = New dlgDetalleAlbaranEntrada
            ' The supplier code is read from the database row of the first note, because the list
            ' only holds display text.
            ConsultaSQL("SELECT * FROM AlbaranesSalidaP WHERE NAlbaran='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", Datos)
            Detalle.NProveedor = Datos.Tables(0).Rows(0).Item("NProveedor")
            Detalle.Text = "Nuevo Albarán Ent."
            Detalle.WindowState = FormWindowState.Maximized
            Detalle.variosPedidos = Ini
            Detalle.ProcedenteAlbSalidaP = True
            Detalle.NAlbsSalidaP = Tabla.SelectedItems.Count
            ' An empty NAlbaran makes the entry form a new note built from the collected outgoing
            ' notes.
            Detalle.NAlbaran = ""
            Detalle.AlbsSalidaP = Albs
            Detalle.MdiParent = Me.ParentForm
            Principal.AbrirForm(Detalle, "Nuevo Albarán Ent.")

        End If

    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' Trace: with an empty OrdenDatos, clicking Fecha gives "Fecha, NAlbaran". A second click
        ' finds no "DESC " and gives "Fecha DESC , NAlbaran". A third click finds it and returns
        ' to ascending. NAlbaran is always the tiebreaker.
        If InStr(OrdenDatos, "DESC ") = 0 And Not OrdenDatos = "" Then
            OrdenDatos = Tabla.Columns.Item(e.Column).Tag & " DESC , " & Tabla.Columns.Item(cNAlbaran.Index).Tag
        Else
            OrdenDatos = Tabla.Columns.Item(e.Column).Tag & ", " & Tabla.Columns.Item(cNAlbaran.Index).Tag
        End If
        Filtrar()
    End Sub
#End Region

#Region " Tabla "
    ''' <summary>
    ''' Double-click, like Enter below, opens the first selected note through Ver.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub
    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then Ver()
    End Sub
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        ' Any selection change enables all the action buttons; RedibujaTabla disables them again
        ' when a reload leaves nothing selected.
        btnVer.Enabled = True : btnEliminar.Enabled = True : btnCrearEntrada.Enabled = True
        btnArchivar.Enabled = True
        btnDesarchivar.Enabled = True
    End Sub
#End Region

    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        ' The supplier box and its search button are shown only while the filter is on. Unchecking
        ' hides them, and the text is then ignored by Filtrar.
        If chCliente.Checked Then
            txtCliente.Visible = True : btnBuscarProveedor.Visible = True : txtCliente.Focus()
        Else : txtCliente.Visible = False : btnBuscarProveedor.Visible = False
        End If

        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtCliente_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        ' The down arrow moves from the supplier box into the list and selects the first row for
        ' keyboard navigation.
        If e.KeyCode = Keys.Down Then
            Tabla.Focus() : If Tabla.Items.Count > 0 Then Tabla.Items.Item(0).Selected = True
        End If
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        If Not Archivado Then Filtrar()
    End Sub

    ''' <summary>
    ''' The chosen supplier's name is put into the text box, so the filter matches by name
    ''' substring, not by code.
    ''' </summary>
    Private Sub btnBuscarProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProveedor.Click
        Dim MiBuscador As New dlgBuscador

        MiBuscador.Owner = Me
        MiBuscador.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        MiBuscador.Cargar = True

        MiBuscador.ShowDialog()

        If Not MiBuscador.Codigo = "" Then
            txtCliente.Text = MiBuscador.Nombre

            If Not Archivado Then Filtrar()
        End If
    End Sub

    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        ' Shows or hides the pickers together with their labels, then reloads in the live view.
        If chFechaInicio.Checked Then
            dtDesde.Visible = True : dtHasta.Visible = True
            Label4.Visible = True : Label2.Visible = True
            dtDesde.Focus()
        Else : dtDesde.Visible = False : dtHasta.Visible = False
            Label4.Visible = False : Label2.Visible = False
        End If

        If Not Archivado Then Filtrar()
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        ' Shows the code box only while the filter is on; Filtrar matches any note number
        ' containing the text.
        If chCodigo.Checked Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else : txtCodigo.Visible = False
        End If

        If Not Archivado Then Filtrar()
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        ' Enter reloads as well, in addition to the reload on every keystroke through TextChanged.
        If e.KeyCode = Keys.Enter Then
            If Not Archivado Then Filtrar()
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        If Not Archivado Then Filtrar()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub

    Private Sub chOperario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chOperario.CheckedChanged
        ' Shows or hides the operator box and its search button, then reloads in the live view.
        If chOperario.Checked = True Then
            txtOperario.Visible = True
            btnBuscarOperario.Visible = True
            txtOperario.Focus()
        Else
            txtOperario.Visible = False
            btnBuscarOperario.Visible = False
        End If

        If Not Archivado Then Filtrar()
    End Sub
    ''' <summary>
    ''' Fills the box with the chosen operator's name; the reload below runs even if the dialog was
    ''' closed without a choice.
    ''' </summary>
    Private Sub btnBuscarOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
        Dim MiBuscador As New dlgBuscador
        MiBuscador.Owner = Me
        MiBuscador.TipoBuscador = dlgBuscador.Buscadores.Operarios

        MiBuscador.ShowDialog()

        If Not MiBuscador.Codigo = "" Then
            txtOperario.Text = MiBuscador.Nombre
        End If

        If Not Archivado Then Filtrar()
    End Sub
    Private Sub txtOperario_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOperario.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not Archivado Then Filtrar()
        End If
    End Sub

    Private Sub txtOperario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOperario.TextChanged
        ' The box is passed to FormatoTextBox with 55 before each reload.
        FormatoTextBox(sender, 55)
        If Not Archivado Then Filtrar()
    End Sub

    ''' <summary>
    ''' Stopping first makes this a one-shot, so it does not keep reloading after the activation
    ''' that started it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop() : Timer1.Enabled = False

        Filtrar()
    End Sub

    Private Sub chFacturacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFacturacion.CheckedChanged
        If Not Archivado Then Filtrar()
    End Sub

    ''' <summary>
    ''' This handler is not gated by Archivado, so changing the state also reloads the archived
    ''' view.
    ''' </summary>
    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        Filtrar()
    End Sub

End Class
