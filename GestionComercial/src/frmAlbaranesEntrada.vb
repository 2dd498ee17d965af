' Lists goods-received notes from suppliers and lets the user filter, sort, open, delete, archive,
' invoice and print labels for them. Each filter control and each action ends in Filtrar, which
' turns the checked criteria into SQL conditions in the Filtro field; RedibujaTabla then loads the
' rows, sorts them by OrdenDatos, fills the list and updates the totals. The Archivado field
' decides whether the form shows archived or active notes. In the archived view the filter
' controls stop refreshing the list, and the btnFiltrar button is shown so the user can refresh it
' by hand. The list also reloads shortly after each activation of the form, through a one-shot
' timer.
Imports GestionComercial.ModuloComun

Public Class frmAlbaranesEntrada

    ''' <summary>
    ''' Ordenacion1/2, Columna1/2 and NAlbaran are assigned or declared here but none of them is
    ''' read by any of this form's sorting or filtering code.
    ''' </summary>
    Dim Ordenacion1, Ordenacion2 As Integer
    Dim Columna1, Columna2 As Integer
    ''' <summary>
    ''' Holds the SQL conditions built by Filtrar. Every clause starts with " AND ", and the string
    ''' is handed to clsAlbaranEntrada.CargarTablaAlbaranes.
    ''' </summary>
    Dim Filtro As String
    ''' <summary>
    ''' True while the archived view is shown. It picks the Archivado condition in Filtrar and stops
    ''' the filter controls from refreshing the list.
    ''' </summary>
    Dim Archivado As Boolean
    Dim NAlbaran As String

    ''' <summary>
    ''' DataView sort expression built from column Tags in Tabla_ColumnClick. While it is empty,
    ''' RedibujaTabla leaves the rows in the order they were loaded.
    ''' </summary>
    Dim OrdenDatos As String = ""

    Private Sub frmAlbaranesEntrada_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Lets pending window messages run before the reload. The timer puts off Filtrar until the
        ' next Tick, so the form is shown before the query runs.
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Each shortcut runs the same action as its toolbar button, and only while that button is both
    ''' enabled and visible. Shortcuts therefore follow the current view and the user's permissions.
    ''' </summary>
    Private Sub frmAlbaranesEntrada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim vb As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2
                vb = btnNuevo
                If vb IsNot Nothing Then
                    If vb.Enabled And vb.Visible Then Nuevo()
                End If
            Case Keys.F3
                vb = btnVer
                If vb IsNot Nothing Then
                    If vb.Enabled And vb.Visible Then Ver()
                End If
            Case Keys.Escape
                vb = btnCerrar
                If vb IsNot Nothing Then
                    If vb.Enabled And vb.Visible Then Close()
                End If
            Case Keys.F5
                vb = btnEliminar
                If vb IsNot Nothing Then
                    If vb.Enabled And vb.Visible Then Eliminar()
                End If
            Case Keys.Enter
                SendEnter(Me)
            ' Turns Aplicacion.MostrarSeriesOcultas on or off and filters again. Filtrar only adds
            ' the hidden-series condition while this flag is False.
            Case Keys.N And e.Control And e.Alt
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                Filtrar()
        End Select

    End Sub

    ''' <summary>
    ''' Sets button visibility and the column Tags before giving focus. The Tags must be set before
    ''' any column click can build OrdenDatos. The form opens in the active view.
    ''' </summary>
    Private Sub frmAlbaranesEntrada_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ConfiguracionVersionModulos()
        AplicarPermisos()
        AsociarDatasetTabla()
        txtCliente.Focus()
        Archivado = False
        MdiParent.Focus()
    End Sub

    Private Sub ConfiguracionVersionModulos()

        If VersionAutonomos Then
            btnVerPedidos.Visible = False
        End If

    End Sub

    Public Sub AplicarPermisos()

        ' The invoice button is shown only when the user has the supplier-invoice permission. The
        ' KeyDown handler has no shortcut for this button.
        btnFacturar.Visible = ValidarPermiso("FACTURAS PROVEEDORES", "", False)

    End Sub

    ''' <summary>
    ''' Each list column stores the name of its DataTable field in its Tag. Tabla_ColumnClick reads
    ''' these names to build the DataView sort expression.
    ''' </summary>
    Private Sub AsociarDatasetTabla()
        cNAlbaran.Tag = "NAlbaran"
        cNAlbaranProveedor.Tag = "AlbaranProveedor"
        cFecha.Tag = "Fecha"
        cProveedor.Tag = "Proveedor"
        cBaseImponible.Tag = "BaseImponible"
        cTipoIVA.Tag = "TipoIVA"
        cImporteIVA.Tag = "ImporteIVA"
        cTotal.Tag = "Total"
        cNFactura.Tag = "NFactura"
        cObservaciones.Tag = "Observaciones"

    End Sub

    Private Sub frmAlbaranesEntrada_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Hides the window buttons again on every resize. A form maximized inside the MDI parent
        ' would otherwise show them.
        ControlBox = False

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()

    End Sub


    Private Sub Nuevo()
        Dim dlg As New dlgDetalleAlbaranEntrada
        dlg.Text = "Nuevo Alb. Ent."
        Principal.AbrirForm(dlg, "Nuevo Alb. Ent.")
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub

    ''' <summary>
    ''' Opens the first selected note only, even when several are selected.
    ''' </summary>
    Private Sub Ver()

        If Tabla.SelectedItems.Count = 0 Then Exit Sub

        Dim dlg As New dlgDetalleAlbaranEntrada
        dlg.Text = "Alb. Ent. " & Tabla.SelectedItems(0).Text
        NAlbaran = Tabla.SelectedItems(0).SubItems(0).Text
        dlg.NAlbaran = Tabla.SelectedItems(0).Text
        ' A fifth column with any text is taken as an invoice number, which marks the note as
        ' already invoiced for the detail dialog.
        dlg.Facturado = IIf(Tabla.SelectedItems(0).SubItems(4).Text = "", False, True)
        dlg.Archivado = Archivado
        Principal.AbrirForm(dlg, "Alb. Ent. " & Tabla.SelectedItems(0).Text)

    End Sub

    Private Sub Eliminar()
        Dim Ds, DsFacturas, DsAlbaranes As New DataSet
        Dim Sql As String
        Dim i As Integer
        Dim Dr, Dr2 As DataRow
        Dim Err As Boolean

        ' Each selected note is deleted through clsAlbaranEntrada.Eliminar, one at a time. The
        ' list is refreshed once at the end, so the selection stays valid during the loop.
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea eliminar los albaranes seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For i = 0 To Tabla.SelectedItems.Count - 1
                    clsAlbaranEntrada.Eliminar(Tabla.SelectedItems(i).Text)
                Next
                Filtrar()
            End If
        End If

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub


    ''' <summary>
    ''' Finds a note through the search dialog, switches to the view that holds it, then selects and
    ''' scrolls to the matching row.
    ''' </summary>
    Private Sub Buscar()

        Dim Dlg As New dlgBuscador
        Dim Ds As New DataSet

        Dlg.Owner = Me
        Dlg.TipoBuscador = dlgBuscador.Buscadores.AlbaranesCompra
        Dlg.Cargar = False
        Dlg.ShowDialog()
        If Dlg.Codigo <> "" Then
            ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & Dlg.Codigo.Replace("'", "''") & "'", Ds)
            ' The stored Archivado flag decides the view. VerArchivados only clears the list, so
            ' Filtrar is called here, while VerNoArchivados reloads by itself.
            If ExtraeCampo(Ds.Tables(0).Rows(0).Item("Archivado"), False, "dd/MM/yy") = True Then
                VerArchivados()
                Filtrar()
            Else
                VerNoArchivados()
            End If
            ' Clears every other selection so that only the found row stays selected.
            For i As Integer = 0 To Tabla.Items.Count - 1
                Tabla.Items(i).Selected = False
                If Tabla.Items(i).Text = Dlg.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                    Tabla.Focus()
                End If
            Next
        End If

    End Sub

    Private Sub Archivar()

        Dim SQL As String
        Dim i As Integer

        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea archivar los albaranes seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For i = 0 To Tabla.SelectedItems.Count - 1
                    ' Sets the flag to '1'. Such rows then match only the archived view's
                    ' condition in Filtrar.
                    SQL = "UPDATE AlbaranesEntrada SET Archivado='1' WHERE NAlbaran='" & Tabla.SelectedItems(i).Text.Replace("'", "''") & "'"
                    EjecutaSQL(SQL, True, Nothing, Nothing)
                Next
                Filtrar()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each checked filter adds one condition and each unchecked one adds an empty string. The
    ''' pieces are joined into Filtro and the list is drawn again.
    ''' </summary>
    Private Sub Filtrar()
        Dim Where, WAr, WArTodos, WFe, WNa, WFa, WOp, WOcultas As String

        If chCliente.Checked Then
            ' The provider name is matched as a substring, and the collation ignores case and
            ' accents. Typed single quotes are doubled so that they stay inside the literal.
            WAr = " AND Proveedores.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtCliente.Text.Replace("'", "''") & "%'"
        Else
            WAr = ""
        End If

        If chFechaInicio.Checked Then
            ' The dates are written day/month/year, with 00:00:00 added to the start and 23:59:59
            ' to the end, so both end days are included whole.
            WFe = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & " 00:00:00' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        Else
            WFe = ""
        End If

        If Archivado Then
            WArTodos = " AND (Archivado =1) "
        Else
            ' A NULL flag counts as not archived, so notes that were never archived or unarchived
            ' still show in the active view.
            WArTodos = " AND (Archivado =0 OR Archivado IS NULL) "
        End If

        If chCodigo.Checked Then
            WNa = " AND AlbaranesEntrada.NAlbaran LIKE '%" & txtCodigo.Text.Replace("'", "''") & "%' "
        Else
            WNa = ""
        End If

        If chFacturacion.Checked Then
            ' A checked box shows all notes. An unchecked box keeps only the notes that have no
            ' invoice number yet.
            WFa = ""
        Else
            WFa = " AND AlbaranesEntrada.NFactura IS NULL"
        End If

        If chOperario.Checked Then
            ' The operator table is named through the database in ModuloComun.BasePrincipal with
            ' the default schema, so it is looked up in that database rather than the current one.
            WOp = " And  " & ModuloComun.BasePrincipal & "..Operarios.Nombre like '%" & txtOperario.Text.Replace("'", "''") & "%'"
        Else
            WOp = ""
        End If

        If Aplicacion.MostrarSeriesOcultas = False Then
            WOcultas = " AND isnull(SeriesAlbaranesEntrada.OcultarSerie,0)=0"
        End If

        Filtro = Where & WFe & WArTodos & WAr & WNa & WFa & WOp & WOcultas
        RedibujaTabla()

    End Sub

    ''' <summary>
    ''' Loads the rows for Filtro, sorts a copy through a DataView and fills Tabla from that copy.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim dts As DataTable
        Dim dtBases, dtIva, dtTotal, dsTemp As DataTable
        dts = clsAlbaranEntrada.CargarTablaAlbaranes(Filtro)

        Dim dv As DataView = New DataView(dts, "", OrdenDatos, DataViewRowState.CurrentRows)
        Dim dtDatos As DataTable = dv.ToTable

        ActualizarDatosTabla(dtDatos, Tabla, "ColorFila", 0, "", 0)

        ' The totals are summed over the loaded table. It holds the same rows as the sorted copy,
        ' so the order does not change them, and 0 is given as the fallback for an empty sum.
        lbTotalBase.Text = Format(ExtraeCampo(dts.Compute("SUM(BaseImponible)", ""), 0, "dd/MM/yy"), "#,##0.00")
        lbTotalIva.Text = Format(ExtraeCampo(dts.Compute("SUM(ImporteIva)", ""), 0, "dd/MM/yy"), "#,##0.00")
        lbTotalFactura.Text = Format(ExtraeCampo(dts.Compute("SUM(Total)", ""), 0, "dd/MM/yy"), "#,##0.00")

        ' Refilling the list can leave it with no selection, so the actions that need a selected
        ' row are turned off until SelectedIndexChanged turns them back on.
        If Tabla.SelectedItems.Count <= 0 Then
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The archived view does not allow new notes or invoicing, and it clears the list without
    ''' reloading it. Because its filter handlers skip Filtrar, btnFiltrar is shown so the user can
    ''' load the rows.
    ''' </summary>
    Private Sub VerArchivados()

        Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Me.Text = "Albaranes Entrada Archivados"
        btnNuevo.Enabled = False
        Tabla.Items.Clear()
        btnFacturar.Enabled = False
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = True

    End Sub

    ''' <summary>
    ''' Restores the active view's buttons and title, then reloads at once, because the filter
    ''' handlers refresh the list in this view.
    ''' </summary>
    Private Sub VerNoArchivados()

        Archivado = False
        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Me.Text = "Albaranes Entrada"
        btnNuevo.Enabled = True
        Tabla.Items.Clear()
        btnFacturar.Enabled = False
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnFiltrar.Visible = False
        Filtrar()
    End Sub

    Private Sub Desarchivar()

        Dim SQL As String
        Dim i As Integer

        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea desarchivar los albaranes seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For i = 0 To Tabla.SelectedItems.Count - 1
                    ' Sets the flag back to '0', which the active view's condition matches.
                    SQL = "UPDATE AlbaranesEntrada SET Archivado='0' WHERE NAlbaran='" & Tabla.SelectedItems(i).Text.Replace("'", "''") & "'"
                    EjecutaSQL(SQL, True, Nothing, Nothing)
                Next
                Filtrar()
            End If
        End If

    End Sub

    Private Sub btnFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacturar.Click
        Facturar()
    End Sub

    ''' <summary>
    ''' Opens a new supplier invoice built from the selected notes. It goes ahead only if none of
    ''' them is invoiced yet and all belong to the same provider.
    ''' </summary>
    Private Sub Facturar()
        Dim Ds, DsFac As New DataSet
        Dim dlg As frmDetalleFacturaEntrada
        Dim i As Integer
        Dim Prov As String
        Dim Err As Boolean
        Dim Albaranes() As String

        If Tabla.SelectedItems.Count = 0 Then Exit Sub

        ' The invoice is not opened when Principal.GetAvailableName returns False for the first
        ' selected note's window name.
        If ModuloComun.Principal.GetAvailableName("Alb. Ent. " & Tabla.SelectedItems(0).Text) = False Then Exit Sub

        Ds = New DataSet
        DsFac = New DataSet

        ' A note whose fifth column has text is already invoiced, and one such note stops the
        ' whole run.
        For i = 0 To Tabla.SelectedItems.Count - 1
            If Tabla.SelectedItems(i).SubItems(4).Text <> "" Then
                Err = True
                Exit For
            End If
        Next
        If Err Then
            MsgBox("No se pueden facturar albaranes de entrada ya facturados", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Tabla.SelectedItems.Count > 0 Then
            ' The provider is read from the fourth column of the first selected note and compared
            ' with each of the others.
            Prov = Tabla.SelectedItems(0).SubItems(3).Text
        Else
            Exit Sub
        End If

        ReDim Albaranes(Tabla.SelectedItems.Count)

        For i = 0 To Tabla.SelectedItems.Count - 1
            Albaranes(i) = Tabla.SelectedItems(i).Text
            If Prov <> Tabla.SelectedItems(i).SubItems(3).Text Then
                Err = True
                Exit For
            End If
        Next
        If Err Then
            MsgBox("No se pueden facturar albaranes de entrada de distintos proveedores", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        dlg = New frmDetalleFacturaEntrada
        dlg.Text = "Nueva Fact. Ent."
        ' The provider number is read from the stored record of the first note, because the list
        ' shows only the provider's name.
        ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & Tabla.SelectedItems(0).Text.Replace("'", "''") & "'", Ds)
        dlg.NProveedor = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NProveedor"), "", "dd/MM/yy")

        dlg.ProcedenteAlbaran = True
        ' The invoice form receives the selected note numbers together with their count. An empty
        ' invoice number means a new invoice is opened rather than an existing one.
        dlg.NAlbaranes = Tabla.SelectedItems.Count
        dlg.NFactura = ""
        dlg.Albaranes = Albaranes

        dlg.WindowState = FormWindowState.Maximized
        dlg.MdiParent = Me.ParentForm
        Principal.AbrirForm(dlg, "Nueva Fact. Ent.")

    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub

    ''' <summary>
    ''' Each click flips the direction, whichever column is clicked. From an empty order the clicked
    ''' field is sorted ascending, the next click gives for example "Fecha DESC , NAlbaran", and the
    ''' one after that goes back to ascending. NAlbaran is always added to settle ties.
    ''' </summary>
    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick

        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = Tabla.Columns(e.Column).Tag & " DESC " & ", " & Tabla.Columns(cNAlbaran.Index).Tag
        Else
            OrdenDatos = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns(cNAlbaran.Index).Tag
        End If
        Filtrar()
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub


    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Ver()
        End If
    End Sub

    ''' <summary>
    ''' Fires both when rows are selected and when they are deselected. The buttons are enabled on
    ''' each change and are turned off again only by RedibujaTabla.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        btnVer.Enabled = True
        btnEliminar.Enabled = True
        btnFacturar.Enabled = True
        btnArchivar.Enabled = True
        btnDesarchivar.Enabled = True
    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            txtCliente.Visible = True
            btnBuscarProveedor.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscarProveedor.Visible = False
        End If
        ' Filter changes refresh the list only in the active view. In the archived view they wait
        ' for btnFiltrar.
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub txtCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCliente.KeyDown
        ' The Down arrow moves from the search box into the list and selects its first row, if
        ' there is one.
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub btnBuscarProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProveedor.Click

        Dim Dlg As New dlgBuscador
        Dim Ds As New DataSet

        Dlg.Owner = Me
        Dlg.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        Dlg.Cargar = True
        Dlg.ShowDialog()
        If Dlg.Codigo <> "" Then
            ' The provider's name is copied into the box rather than its code, because Filtrar
            ' matches on Proveedores.Nombre.
            txtCliente.Text = Dlg.Nombre
            If Archivado = False Then Filtrar()
        End If

    End Sub

    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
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
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Archivado = False Then Filtrar()
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        If Archivado = False Then Filtrar()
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

    Private Sub chOperario_CheckedChanged(sender As Object, e As EventArgs) Handles chOperario.CheckedChanged
        If chOperario.Checked Then
            txtOperario.Visible = True
            btnBuscarOperario.Visible = True
            txtOperario.Focus()
        Else
            txtOperario.Visible = False
            btnBuscarOperario.Visible = False
        End If
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub btnBuscarOperario_Click(sender As Object, e As EventArgs) Handles btnBuscarOperario.Click
        Dim Dlg As New dlgBuscador

        Dlg.Owner = Me
        Dlg.TipoBuscador = dlgBuscador.Buscadores.Operarios
        Dlg.ShowDialog()
        If Dlg.Codigo <> "" Then
            txtOperario.Text = Dlg.Nombre
        End If
        ' The list is filtered again even when the dialog returns no operator.
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub txtOperario_KeyDown(sender As Object, e As KeyEventArgs) Handles txtOperario.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Archivado = False Then Filtrar()
        End If
    End Sub

    Private Sub txtOperario_TextChanged(sender As Object, e As EventArgs) Handles txtOperario.TextChanged
        FormatoTextBox(sender, 55)
        If Archivado = False Then Filtrar()
    End Sub

    ''' <summary>
    ''' A one-shot timer: it stops itself before filtering, so each activation of the form causes
    ''' one reload.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim Texto As String

        Timer1.Stop()
        Timer1.Enabled = False
        Filtrar()
    End Sub

    ''' <summary>
    ''' Lists the distinct order numbers found in the detail lines of the first selected note.
    ''' </summary>
    Private Sub btnVerPedidos_Click(sender As Object, e As EventArgs) Handles btnVerPedidos.Click
        Dim Ds As DataSet
        Dim Pedidos As String
        Dim Dr As DataRow

        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        Ds = New DataSet
        Pedidos = ""
        ConsultaSQL("Select Distinct(NPedido) from DetalleAlbaranEntrada Where NAlbaran='" & Tabla.SelectedItems(0).Text.Replace("'", "''") & "'", Ds)
        For Each Dr In Ds.Tables(0).Rows
            ' Empty order numbers are skipped and the others are joined with commas. For example,
            ' 12, NULL and 15 give "12,15," and the trailing comma is then cut, leaving "12,15".
            If ExtraeCampo(Dr("NPedido"), "", "dd/MM/yy") <> "" Then Pedidos = Pedidos & ExtraeCampo(Dr("NPedido"), "", "dd/MM/yy") & ","
        Next
        If Pedidos.Length > 0 Then Pedidos = Mid(Pedidos, 1, Pedidos.Length - 1)
        If Pedidos.Length > 0 Then
            MsgBox("Pedidos incluidos en el albarán: " & vbNewLine & Pedidos, MsgBoxStyle.Information)
        Else
            MsgBox("No hay pedidos incluidos en este albarán.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub chFacturacion_CheckedChanged(sender As Object, e As EventArgs) Handles chFacturacion.CheckedChanged
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub btnImprimirEtiq_Click(sender As Object, e As EventArgs) Handles btnImprimirEtiq.Click
        Dim DtDetalle As DataTable
        Dim DrDeta As DataRow

        Dim DlgTienda As dlgAgregarArticuloCola
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub


        If MsgBox("Se van a imprimir todas las etiquetas de los articulos incluidos en el albarán ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            DtDetalle = New DataTable

            ' The detail lines are the right side of the outer join, so a line is kept even when
            ' its article or size is missing. Only lines whose CompraVenta is 'True' are read,
            ' with NULL taken as false. Joining Tallas on the article's size group and the line's
            ' size lets the rows sort in size order.
            ConsultaSQL("SELECT DetalleAlbaranEntrada.*,Articulos.Nombre AS NomArt, TiposIva.Nombre as NomIva,Articulos.Referencia,Articulos.NModelo, Articulos.Referencia2,Familias.Nombre AS Familia,Calidades.Calidad,MArcas.MArca  " & _
                        "FROM Articulos LEFT OUTER JOIN " & _
                        "Familias On Articulos.NFamilia=Familias.NFamilia LEFT OUTER JOIN  " & _
                        "Calidades On Articulos.NCalidad=Calidades.NCalidad LEFT OUTER JOIN  " & _
                        "Marcas On Articulos.NMarca=Marcas.NMarca LEFT OUTER JOIN  " & _
                        "Tallas ON Articulos.NGrupoTallas = Tallas.NGrupoTallas RIGHT OUTER JOIN  " & _
                        "DetalleAlbaranEntrada ON Articulos.NArticulo = DetalleAlbaranEntrada.NArticulo AND Tallas.Talla = DetalleAlbaranEntrada.Talla  " & _
                        "LEFT OUTER JOIN TiposIva ON Articulos.NIva=TiposIva.NIva " & _
                        "WHERE NAlbaran='" & Tabla.SelectedItems(0).Text.Replace("'", "''") & "'  and isNull(DetalleAlbaranEntrada.CompraVenta,'False')='True' " & _
                        "ORDER BY NConcepto, NArticulo ,Tallas.Orden", DtDetalle, -1)

            For Each DrDeta In DtDetalle.Rows
                ' A label dialog is opened only for lines with a numeric article number. The
                ' dialogs open modally one after another, and each gets the line's quantity, with
                ' 1 as the fallback.
                If IsNumeric(ExtraeCampo(DrDeta!NArticulo, "", "dd/MM/yy")) Then

                    DlgTienda = New dlgAgregarArticuloCola

                    DlgTienda.Owner = Me
                    DlgTienda.nArticulo = ExtraeCampo(DrDeta!NArticulo, "", "dd/MM/yy")
                    DlgTienda.NombreArticulo = ExtraeCampo(DrDeta!NomArt, "", "dd/MM/yy")
                    DlgTienda.CantidadImprimir = ExtraeCampo(DrDeta!Cantidad, 1, "dd/MM/yy")
                    DlgTienda.LoteImprimir = ExtraeCampo(DrDeta!NLote, "", "dd/MM/yy")
                    DlgTienda.ShowDialog()
                End If
            Next
        End If
    End Sub
End Class
