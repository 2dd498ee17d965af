''' <summary>
''' Designer of the listings of frmListadosPersonalizados (table ListadosDiseñados): reference, name,
''' notes, the SQL of the listing with its filter variables, the filters (FiltrosListadoDiseñado),
''' the permission groups that may run it (PermisosListadoDiseñado) and the Crystal report it is
''' printed with. frmListadoPersonalizado runs the listings designed here.
''' </summary>
Public Class frmDiseñadorListados

    ''' <summary>
    ''' Code of the listing to open, set before the window is shown; 0 opens a new listing.
    ''' </summary>
    Public NListadoCargar As Integer = 0

    ''' <summary>
    ''' The listing being edited, created on Load. Filter and permission edits go straight into its
    ''' dtFiltros and dtPermisos. The text fields are copied in only by ActualizarDatosClase, just
    ''' before Guardar.
    ''' </summary>
    Private Listado As clsListadoDiseñado
    ''' <summary>
    ''' The permission groups, in the order of the items of clbGrupos.
    ''' </summary>
    Private dtGrupos As New DataTable

    Private Sub frmDiseñadorListados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A positive code loads that listing, passing the code as text. Zero or a negative value
        ' starts a new one.
        If NListadoCargar > 0 Then
            Listado = New clsListadoDiseñado(CStr(NListadoCargar))
        Else
            Listado = New clsListadoDiseñado
        End If

        ' CargarGrupos must run first. ActualizarDatosControles checks clbGrupos items by the row
        ' indexes of dtGrupos, and with dtGrupos still empty no group would be checked.
        CargarGrupos()
        ActualizarDatosControles()
    End Sub

    Private Sub frmDiseñadorListados_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    Private Sub frmDiseñadorListados_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape and F5 go through PerformClick, so the keys run exactly the same handlers as the
        ' buttons.
        Select Case e.KeyCode
            Case Keys.Escape
                btnCerrar.PerformClick()
            Case Keys.F5
                btnGuardar.PerformClick()
        End Select
    End Sub

    Private Sub CargarGrupos()
        Dim Rs As New DataSet

        ' Item i of clbGrupos is added from row i of dtGrupos. Both ActualizarDatosControles and
        ' ActualizarDatosClase rely on that index match to find a group's NGrupoPermisos.
        ConsultaSQLPrincipal("SELECT NGrupoPermisos, Nombre FROM GruposPermisos ORDER BY NGrupoPermisos", Rs)
        dtGrupos = Rs.Tables(0)
        clbGrupos.Items.Clear()
        For Each Fila As DataRow In dtGrupos.Rows
            clbGrupos.Items.Add(ExtraeCampo(Fila("Nombre"), ""))
        Next
    End Sub

    Private Sub ActualizarDatosControles()
        lbCodigo.Text = Listado.NListado
        txtReferencia.Text = Listado.Referencia
        txtNombre.Text = Listado.Nombre
        txtObservaciones.Text = Listado.Observaciones
        txtCodigoSQL.Text = Listado.CodigoSQL
        ' With no report bytes, "<NINGUNO>" is shown whatever NombreInforme holds.
        lbNombreInforme.Text = IIf(Listado.Informe Is Nothing, "<NINGUNO>", Listado.NombreInforme)

        CargarTablaFiltros()

        ' A group is checked when any permission row of the listing has its NGrupoPermisos. The
        ' match is on the code read as a string.
        For i As Integer = 0 To dtGrupos.Rows.Count - 1
            Dim Grupo As String = CStr(ExtraeCampo(dtGrupos.Rows(i)("NGrupoPermisos"), ""))
            Dim Marcado As Boolean = False
            For Each Permiso As dsAplicacion.PermisosListadoDiseñadoRow In Listado.dtPermisos.Rows
                If Permiso.NGrupoPermisos = Grupo Then Marcado = True
            Next
            clbGrupos.SetItemChecked(i, Marcado)
        Next
    End Sub

    Private Sub ActualizarDatosClase()
        Listado.Referencia = txtReferencia.Text
        Listado.Nombre = txtNombre.Text
        Listado.Observaciones = txtObservaciones.Text
        Listado.CodigoSQL = txtCodigoSQL.Text
        ' A listing with no report name gets an empty string, so Guardar never receives Nothing
        ' here.
        If Listado.NombreInforme Is Nothing Then Listado.NombreInforme = ""

        ' Permissions are rebuilt from scratch: every row is removed, then one row is added per
        ' checked group, in dtGrupos order. Unchecking a group therefore drops its row.
        Listado.dtPermisos.Rows.Clear()
        For i As Integer = 0 To dtGrupos.Rows.Count - 1
            If clbGrupos.GetItemChecked(i) Then
                Listado.dtPermisos.AddPermisosListadoDiseñadoRow(CStr(ExtraeCampo(dtGrupos.Rows(i)("NGrupoPermisos"), "")))
            End If
        Next
    End Sub

    ''' <summary>
    ''' One grid row per filter of the listing; the row's Tag is its NFiltro.
    ''' </summary>
    Private Sub CargarTablaFiltros()
        ' Tipos maps each NTipo to its display name. A filter whose type is not found shows an
        ' empty type, and if several rows match, the last one wins.
        Dim Tipos As DataTable = clsListadoDiseñado.CargarTablaTiposFiltros()

        dgFiltros.Rows.Clear()
        For Each Filtro As dsAplicacion.FiltrosListadoDiseñadoRow In Listado.dtFiltros.Rows
            Dim NombreTipo As String = ""
            For Each Tipo As DataRow In Tipos.Rows
                If Tipo("NTipo") = Filtro.TipoFiltro Then NombreTipo = Tipo("Nombre")
            Next
            Dim Fila As Integer = dgFiltros.Rows.Add()
            ' The Tag keeps NFiltro so that modify and delete can find the filter's data row
            ' through CargarDatosFiltro instead of relying on the grid row index.
            dgFiltros.Rows(Fila).Tag = Filtro.NFiltro
            dgFiltros.Rows(Fila).Cells(cNombre.Name).Value = Filtro.Nombre
            dgFiltros.Rows(Fila).Cells(cTipoFiltro.Name).Value = NombreTipo
            dgFiltros.Rows(Fila).Cells(cVariableSQL.Name).Value = Filtro.VariableSQL
            dgFiltros.Rows(Fila).Cells(cCodigoSQL.Name).Value = Filtro.CodigoSQL
            dgFiltros.Rows(Fila).Cells(cValorFiltroInactivo.Name).Value = Filtro.ValorFiltroInactivo
        Next
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim MensajeError As String = ""

        ActualizarDatosClase()
        ' On failure Guardar leaves its message in MensajeError. On success the code label is read
        ' again from NListado after the save.
        If Listado.Guardar(MensajeError) Then
            lbCodigo.Text = Listado.NListado
            MsgBox("El listado se ha guardado correctamente.", MsgBoxStyle.Information)
        Else
            MsgBox(MensajeError, MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        ' A listing that was never saved has nothing to delete.
        If Listado.NListadoModificando <= 0 Then Exit Sub
        ' The name shown comes from Listado, which takes txtNombre only when saving. After unsaved
        ' edits it can differ from the text box.
        If MsgBox("¿Está seguro de eliminar el listado '" & Listado.Nombre & "'?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The window closes right after deleting, so the deleted listing is never shown again.
            clsListadoDiseñado.Eliminar(Listado.NListado)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes the data of the listing's query (every filter inactive) to an XML file with its
    ''' schema, to design the Crystal report of the listing on it.
    ''' </summary>
    Private Sub btnGenerarXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerarXML.Click
        Dim Errores As String = ""

        ' The SQL is taken from the text box, not from the saved listing, so unsaved edits can be
        ' tried. Text of only spaces counts as empty.
        If txtCodigoSQL.Text.Trim = "" Then
            MsgBox("No se ha especificado el código SQL del listado", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        GuardarXML.Filter = "Archivos XML (*.xml)|*.xml"
        ' The suggested file name is the listing name plus ".xml".
        GuardarXML.FileName = txtNombre.Text & ".xml"
        If GuardarXML.ShowDialog = Windows.Forms.DialogResult.OK Then
            If clsListadoDiseñado.GenerarXMLConsulta(clsListadoDiseñado.QuitarVariablesConsulta(txtCodigoSQL.Text), GuardarXML.FileName, Errores) Then
                MsgBox("Se ha generado el archivo " & GuardarXML.FileName, MsgBoxStyle.Information)
            Else
                MsgBox("No se ha podido ejecutar la consulta del listado." & vbCrLf & "Error: " & Errores, MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    Private Sub btnCargarInforme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCargarInforme.Click
        AbrirInforme.Filter = "Informes de Crystal Reports (*.rpt)|*.rpt"
        If AbrirInforme.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The whole .rpt file is read into memory and kept in Listado. It reaches the database
            ' only when the listing is saved.
            Listado.Informe = IO.File.ReadAllBytes(AbrirInforme.FileName)
            Listado.NombreInforme = IO.Path.GetFileName(AbrirInforme.FileName)
            lbNombreInforme.Text = Listado.NombreInforme
        End If
    End Sub

    Private Sub btnAñadirFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirFiltro.Click
        Dim dlg As New dlgAñadirFiltroListadoDiseñado
        Dim NFiltro As Integer = 0

        dlg.Owner = Me
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The new filter takes the next number of the listing.
            For Each Filtro As dsAplicacion.FiltrosListadoDiseñadoRow In Listado.dtFiltros.Rows
                ' The new number is the highest existing NFiltro plus one; with no filters the
                ' first one gets 1. With filters 1, 2 and 5 the next is 6. Removed rows no longer
                ' count, so deleting 5 from 1, 2, 5 makes the next one 3.
                If Filtro.NFiltro > NFiltro Then NFiltro = Filtro.NFiltro
            Next
            ' The new row is filled before Rows.Add, so it enters the table already complete.
            Dim Fila As dsAplicacion.FiltrosListadoDiseñadoRow = Listado.dtFiltros.NewFiltrosListadoDiseñadoRow
            Fila.NFiltro = NFiltro + 1
            AsignarDatosFiltro(Fila, dlg)
            Listado.dtFiltros.Rows.Add(Fila)
            ' The grid is rebuilt entirely from dtFiltros, so its rows and Tags always follow the
            ' data rows.
            CargarTablaFiltros()
        End If
    End Sub

    Private Sub btnModificarFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarFiltro.Click
        ' Only the first selected row is modified.
        If dgFiltros.SelectedRows.Count = 0 Then Exit Sub

        Dim Fila As dsAplicacion.FiltrosListadoDiseñadoRow = Listado.CargarDatosFiltro(dgFiltros.SelectedRows(0).Tag)
        Dim dlg As New dlgAñadirFiltroListadoDiseñado
        dlg.Owner = Me
        dlg.Nombre = Fila.Nombre
        dlg.TipoFiltro = Fila.TipoFiltro
        dlg.TipoBuscador = Fila.TipoBuscador
        dlg.CodigoSQL = Fila.CodigoSQL
        dlg.VariableSQL = Fila.VariableSQL
        dlg.ValorFiltroInactivo = Fila.ValorFiltroInactivo
        ' Cancelling the dialog leaves the filter row unchanged.
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            AsignarDatosFiltro(Fila, dlg)
            CargarTablaFiltros()
        End If
    End Sub

    Private Sub btnEliminarFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarFiltro.Click
        If dgFiltros.SelectedRows.Count = 0 Then Exit Sub

        Dim Fila As dsAplicacion.FiltrosListadoDiseñadoRow = Listado.CargarDatosFiltro(dgFiltros.SelectedRows(0).Tag)
        ' A Detached row belongs to no table, so only an attached row is removed. Either way the
        ' grid is then rebuilt from dtFiltros.
        If Fila.RowState <> DataRowState.Detached Then Listado.dtFiltros.Rows.Remove(Fila)
        CargarTablaFiltros()
    End Sub

    Private Sub dgFiltros_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFiltros.CellDoubleClick
        ' Header double-clicks give RowIndex -1 and are ignored. The filter opened is the first
        ' selected row.
        If e.RowIndex >= 0 Then btnModificarFiltro.PerformClick()
    End Sub

    ''' <summary>
    ''' Both add and modify use this method, so both set the same six fields, including
    ''' TipoBuscador, which the grid does not show.
    ''' </summary>
    Private Sub AsignarDatosFiltro(ByVal Fila As dsAplicacion.FiltrosListadoDiseñadoRow, ByVal dlg As dlgAñadirFiltroListadoDiseñado)
        Fila.Nombre = dlg.Nombre
        Fila.TipoFiltro = dlg.TipoFiltro
        Fila.TipoBuscador = dlg.TipoBuscador
        Fila.CodigoSQL = dlg.CodigoSQL
        Fila.VariableSQL = dlg.VariableSQL
        Fila.ValorFiltroInactivo = dlg.ValorFiltroInactivo
    End Sub

End Class
