' Event handlers for the article management form. Grid actions apply bulk operations to the
' selected rows: technical-sheet values, production template, deletion, web families, web
' relations and metatags. Most of them follow one sequence: require a selection, ask for
' confirmation, then loop over `dgArticulos.SelectedRows`, reading `NArticulo` from each bound
' `DataRowView`. They advance `pbProgreso` with `Application.DoEvents` so the bar repaints
' mid-loop, then reload through `ActualizarTabla` or show a message. Filter text and date edits
' are debounced through `Timer1`, and `cbAgrupar` chooses which grouping tables feed
' `CargarArbol`.
Imports GestionComercial.ModuloComun
Imports GestionComercial.ModuloInformes
Imports System.data.SqlClient
Imports GestionComercial.newFuncionesProyecto
Partial Public Class frmGestionArticulos
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelFiltro As System.Windows.Forms.Panel
    ''' <summary>
    ''' Shown only while `cbFiltro` is on one of the three date filters; `PanelTexto` takes its
    ''' place for Referencia and Nombre.
    ''' </summary>
    Friend WithEvents PanelFechas As System.Windows.Forms.Panel
    Friend WithEvents PanelTexto As System.Windows.Forms.Panel
    ''' <summary>
    ''' Debounce timer: each filter edit restarts it, and only its Tick reloads the list.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Values are compared directly with `cbAgrupar.SelectedIndex`, so each one must equal the
    ''' position of its item in that combo.
    ''' </summary>
    Public Enum AgrupacionesArbol As Integer
        FamiliaSubfamilia = 0
        ' The family level (level 1) of the family - subfamily tree.
        Familia = 0
        Marca = 1
        Temporada = 2
        Categoria = 3
        Calidad = 4
    End Enum

    ''' <summary>
    ''' Compared with `cbFiltro.SelectedIndex`, so the order must match the combo items; positions 0
    ''' and 1 switch to text input, and 2 to 4 switch to dates.
    ''' </summary>
    Public Enum Filtros As Integer
        Referencia = 0
        Nombre = 1
        FechaCreacion = 2
        FechaModificacion = 3
        FechaBaja = 4
    End Enum

    ''' <summary>
    ''' `NPlantilla` starts at 0 and takes the template of the first selected row that has one, so
    ''' every later row must match it. For example, templates 5, 0, 5 add two articles and open the
    ''' dialog for template 5, while 5 then 7 stops on the second row without opening anything.
    ''' </summary>
    Private Sub miAsignarValoresFichaTecnica_Click(sender As System.Object, e As System.EventArgs) Handles miAsignarValoresFichaTecnica.Click
        If dgArticulos.SelectedRows.Count > 0 Then
            Dim dlgAsignar As New dlgAsignarValoresFTArticulos
            dlgAsignar.Owner = Me
            dlgAsignar.NPlantilla = 0
            For Each FilaGrid As DataGridViewRow In dgArticulos.SelectedRows
                Dim FilaTabla As DataRowView
                FilaTabla = FilaGrid.DataBoundItem
                ' A conflict needs three things: a template already chosen, a row with a template,
                ' and a different number. Rows whose template extracts as 0 never trigger it.
                If dlgAsignar.NPlantilla <> CInt(ExtraeCampo(FilaTabla.Item("NPlantilla"), 0, "dd/MM/yy")) And CInt(ExtraeCampo(FilaTabla.Item("NPlantilla"), 0, "dd/MM/yy")) > 0 And dlgAsignar.NPlantilla > 0 Then
                    MsgBox("Ha seleccionado artículos con distintas plantilla de ficha técnica. No se pueden asignar valores masivamente si la ficha técnica no es la misma.", MsgBoxStyle.Exclamation)
                    Exit Sub
                Else
                    ' Rows without a template are skipped silently. `NPlantilla` and `Plantilla`
                    ' are rewritten on each match, but the check above keeps them equal to the
                    ' first value.
                    If CInt(ExtraeCampo(FilaTabla.Item("NPlantilla"), 0, "dd/MM/yy")) > 0 Then
                        dlgAsignar.dtArticulos.AddArticulosRow(FilaTabla.Item("NArticulo"))
                        dlgAsignar.NPlantilla = ExtraeCampo(FilaTabla.Item("NPlantilla"), 0, "dd/MM/yy")
                        dlgAsignar.Plantilla = ExtraeCampo(FilaTabla.Item("PlantillaFichaTecnica"), "", "dd/MM/yy")
                    End If
                End If
            Next
            ' `NPlantilla` is still 0 here only if none of the selected rows had a template.
            If dlgAsignar.NPlantilla > 0 Then
                dlgAsignar.ShowDialog()
            Else
                MsgBox("Los artículos seleccionados no tienen una ficha tecnica asignada", MsgBoxStyle.Exclamation)
            End If
        Else
            MsgBox("Seleccione uno o mas artículos para asignarles una ficha técnica", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Runs one UPDATE per selected article with the template picked in the search dialog, then
    ''' copies the result into the bound rows so the grid shows it without a reload.
    ''' </summary>
    Private Sub miAsignarPlantillaProduccion_Click(sender As System.Object, e As System.EventArgs) Handles miAsignarPlantillaProduccion.Click
        If dgArticulos.SelectedRows.Count > 0 Then
            Dim dlgPlantillas As New dlgBuscador

            dlgPlantillas.TipoBuscador = dlgBuscador.Buscadores.PlantillasProduccion
            dlgPlantillas.Owner = Me
            If dlgPlantillas.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If MsgBox("¿Está seguro de asignar la ficha de producción '" & dlgPlantillas.Nombre & "' a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Dim NRegs As Integer
                    Dim SQL As String

                    pbProgreso.Value = 0
                    pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                    pbProgreso.Visible = True
                    Application.DoEvents()
                    For Each FilaGrid As DataGridViewRow In dgArticulos.SelectedRows
                        Dim FilaTabla As DataRowView
                        FilaTabla = FilaGrid.DataBoundItem

                        ' The template code and article number travel as parameters; the
                        ' modification timestamp is written into the statement text through
                        ' `SqlFecha`.
                        SQL = "UPDATE Articulos SET NPlantillaProduccion=@NPlantillaProduccion, FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo=@NArticulo"
                        NRegs = EjecutaSQL(SQL, True, New SqlParameter() {New SqlParameter("@NPlantillaProduccion", dlgPlantillas.Codigo), New SqlParameter("@NArticulo", FilaTabla.Item("NArticulo"))}, Nothing)
                        ' The grid row is touched only when the database reports an affected row,
                        ' so a failed or missing article keeps its old values on screen.
                        If NRegs > 0 Then
                            FilaTabla.Row.Item("NPlantillaProduccion") = CInt(dlgPlantillas.Codigo)
                            FilaTabla.Row.Item("PlantillaProduccion") = dlgPlantillas.Nombre
                        End If
                        pbProgreso.Value += 1
                        Application.DoEvents()
                    Next
                    ' Marks the in-memory edits as unchanged so `dtArticulos` does not treat the
                    ' copied values as pending modifications.
                    dtArticulos.AcceptChanges()
                    pbProgreso.Value = 0
                    pbProgreso.Visible = False
                    MsgBox("Operación Realizada", MsgBoxStyle.Information)
                End If
            End If
        Else
            MsgBox("Seleccione uno o mas artículos para asignarles una ficha técnica", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnCerrar_Click(sender As System.Object, e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub ckMostrarImagenes_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckMostrarImagenes.CheckedChanged
        ActualizarTabla()
    End Sub

    Private Sub dgArticulos_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulos.CellContentClick

    End Sub

    ''' <summary>
    ''' `RowIndex` is -1 for a header double-click, which has no bound article.
    ''' </summary>
    Private Sub dgArticulos_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulos.CellDoubleClick
        If e.RowIndex >= 0 Then
            Dim Fila As DataRowView = dgArticulos.Rows(e.RowIndex).DataBoundItem
            AbrirArticulo(Fila.Item("NArticulo"))
        End If
    End Sub

    ''' <summary>
    ''' Opens the article editor modally on the given number, so the list stays blocked until it
    ''' closes.
    ''' </summary>
    Private Sub AbrirArticulo(ByVal NArt As Integer)
        Dim frmArticulo As New frmArticulos

        frmArticulo.NArticuloInicial = NArt
        frmArticulo.Owner = Me
        frmArticulo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Enter opens the article only when exactly one row is selected; with several rows it does
    ''' nothing.
    ''' </summary>
    Private Sub dgArticulos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgArticulos.KeyDown
        If e.KeyCode = Keys.Enter Then
            If dgArticulos.SelectedRows.Count = 1 Then
                Dim Fila As DataRowView = dgArticulos.SelectedRows(0).DataBoundItem
                AbrirArticulo(Fila.Item("NArticulo"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes each selected article through `clsDatosArticulo`, then reloads the whole list
    ''' because the deleted rows are still in the bound table.
    ''' </summary>
    Private Sub miEliminarArticulo_Click(sender As System.Object, e As System.EventArgs) Handles miEliminarArticulo.Click
        If dgArticulos.SelectedRows.Count > 0 Then
            If MsgBox("¿Está seguro de eliminar los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                pbProgreso.Value = 0
                pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                pbProgreso.Visible = True
                Application.DoEvents()
                For Each FilaGrid As DataGridViewRow In dgArticulos.SelectedRows
                    Dim FilaTabla As DataRowView
                    FilaTabla = FilaGrid.DataBoundItem

                    clsDatosArticulo.EliminarArticulo(FilaTabla.Item("NArticulo"))
                    pbProgreso.Value += 1
                    Application.DoEvents()
                Next
                ActualizarTabla()
                pbProgreso.Value = 0
                pbProgreso.Visible = False
                MsgBox("Operación Realizada", MsgBoxStyle.Information)
            End If
        Else
            MsgBox("Seleccione uno o mas artículos para cambiar el nombre", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Replaces each selected article's web families with the nodes checked in the dialog. For each
    ''' article it first deletes every existing row, then inserts the new set.
    ''' </summary>
    Private Sub miAsignarFamiliasWeb_Click(sender As System.Object, e As System.EventArgs) Handles miAsignarFamiliasWeb.Click
        If dgArticulos.SelectedRows.Count > 0 Then
            Dim dlgAsignar As New dlgAsignarFamiliasArticuloWeb
            dlgAsignar.Owner = Me
            If dlgAsignar.ShowDialog = Windows.Forms.DialogResult.OK Then
                If MsgBox("¿Está seguro de asignar las familias web indicadas a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    pbProgreso.Value = 0
                    pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                    pbProgreso.Visible = True
                    Application.DoEvents()
                    For Each FilaGrid As DataGridViewRow In dgArticulos.SelectedRows
                        Dim FilaTabla As DataRowView
                        FilaTabla = FilaGrid.DataBoundItem

                        EjecutaSQL("Delete FamiliasArticulosWeb Where NArticulo=@NArticulo", True, New SqlParameter() {New SqlParameter("@NArticulo", FilaTabla.Item("NArticulo"))}, Nothing)
                        ' A checked family inserts a row with a null subfamily. A checked
                        ' subfamily inserts its own row whether or not its family is checked. For
                        ' example, family 3 and its subfamily 8 both checked give (3, null) and
                        ' (3, 8).
                        For Each NodoFamilia As TreeNode In dlgAsignar.ArbolFamilias.Nodes
                            If NodoFamilia.Checked Then
                                EjecutaSQL("Insert into FamiliasArticulosWeb (NArticulo,NFamilia,NSubfamilia) values (@NArticulo,@NFamilia,null)", True, New SqlParameter() {New SqlParameter("@NArticulo", FilaTabla.Item("NArticulo")), New SqlParameter("@NFamilia", Convert.ToString(NodoFamilia.Tag))}, Nothing)
                            End If
                            For Each NodoSubfamilia As TreeNode In NodoFamilia.Nodes
                                If NodoSubfamilia.Checked Then
                                    EjecutaSQL("Insert into FamiliasArticulosWeb (NArticulo,NFamilia,NSubfamilia) values (@NArticulo,@NFamilia,@NSubfamilia)", True, New SqlParameter() {New SqlParameter("@NArticulo", FilaTabla.Item("NArticulo")), New SqlParameter("@NFamilia", Convert.ToString(NodoFamilia.Tag)), New SqlParameter("@NSubfamilia", Convert.ToString(NodoSubfamilia.Tag))}, Nothing)
                                End If
                            Next
                        Next

                        pbProgreso.Value += 1
                        Application.DoEvents()
                    Next
                    ' The list is reloaded only under family grouping, the only tree these
                    ' assignments can change.
                    If cbAgrupar.SelectedIndex = AgrupacionesArbol.FamiliaSubfamilia Then ActualizarTabla()
                    pbProgreso.Value = 0
                    pbProgreso.Visible = False
                    MsgBox("Operación Realizada", MsgBoxStyle.Information)
                End If
            End If
        Else
            MsgBox("Seleccione uno o mas artículos para asignarles una familia", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Needs at least two rows, because the articles are related to each other. Their numbers are
    ''' gathered into a typed table and passed in a single call.
    ''' </summary>
    Private Sub miRelacionarArticulosWeb_Click(sender As System.Object, e As System.EventArgs) Handles miRelacionarArticulosWeb.Click
        If dgArticulos.SelectedRows.Count > 1 Then
            Dim tbArticulos As New dsAplicacion.ArticulosDataTable

            If MsgBox("¿Está seguro de eliminar las relaciones existentes y relacionar entre si a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each FilaGrid As DataGridViewRow In dgArticulos.SelectedRows
                    Dim FilaTabla As DataRowView
                    FilaTabla = FilaGrid.DataBoundItem
                    tbArticulos.AddArticulosRow(FilaTabla.Item("NArticulo"))
                Next
                clsDatosArticulo.RelacionarArticulosWeb(tbArticulos)
            End If
        Else
            MsgBox("Seleccione varios artículos para relacionarlos entre si.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the filter panel and reloads at once, so unticking it restores the unfiltered
    ''' list.
    ''' </summary>
    Private Sub ckFiltrar_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckFiltrar.CheckedChanged
        PanelFiltro.Visible = ckFiltrar.Checked
        ActualizarTabla()
    End Sub

    ''' <summary>
    ''' Forces the typed text to upper case, then defers the reload through the timer so each
    ''' keystroke does not query on its own.
    ''' </summary>
    Private Sub txtTexto_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTexto.TextChanged
        FormatoTextBox(sender, Controld.TextBoxConFormato.Mayusculas)
        IniciarTimer()
    End Sub

    ''' <summary>
    ''' An index outside the enum, such as -1, leaves both panels as they were. The list reloads
    ''' only while filtering is active.
    ''' </summary>
    Private Sub cbFiltro_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbFiltro.SelectedIndexChanged
        Select Case cbFiltro.SelectedIndex
            Case Filtros.Referencia, Filtros.Nombre
                PanelTexto.Visible = True
                PanelFechas.Visible = False
            Case Filtros.FechaCreacion, Filtros.FechaBaja, Filtros.FechaModificacion
                PanelTexto.Visible = False
                PanelFechas.Visible = True
        End Select
        If ckFiltrar.Checked Then
            ActualizarTabla()
        End If
    End Sub

    ''' <summary>
    ''' Stopping the timer and toggling `Enabled` restarts the full interval, so a run of edits
    ''' pushes the reload back until the user pauses.
    ''' </summary>
    Private Sub IniciarTimer()
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' The timer is stopped before reloading, so each pause causes exactly one `ActualizarTabla`
    ''' rather than a repeat on every interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        ActualizarTabla()
    End Sub

    Private Sub dtDesde_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtDesde.ValueChanged
        IniciarTimer()
    End Sub

    Private Sub dtHasta_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtHasta.ValueChanged
        IniciarTimer()
    End Sub

    ''' <summary>
    ''' Calls `GenerarMetatags` once per selected article, then reloads the list only under family
    ''' grouping.
    ''' </summary>
    Private Sub miGenerarMetatags_Click(sender As System.Object, e As System.EventArgs) Handles miGenerarMetatags.Click
        If dgArticulos.SelectedRows.Count > 0 Then
            If MsgBox("¿Está seguro de generar los metatags de los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                pbProgreso.Value = 0
                pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                pbProgreso.Visible = True
                Application.DoEvents()
                For Each FilaGrid As DataGridViewRow In dgArticulos.SelectedRows
                    Dim FilaTabla As DataRowView
                    FilaTabla = FilaGrid.DataBoundItem

                    clsDatosArticulo.GenerarMetatags(FilaTabla.Item("NArticulo"))
                    pbProgreso.Value += 1
                    Application.DoEvents()
                Next
                If cbAgrupar.SelectedIndex = AgrupacionesArbol.FamiliaSubfamilia Then ActualizarTabla()
                pbProgreso.Value = 0
                pbProgreso.Visible = False
                MsgBox("Operación Realizada", MsgBoxStyle.Information)
            End If
        Else
            MsgBox("Seleccione uno o mas artículos para asignarles una familia", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnActualizar_Click(sender As System.Object, e As System.EventArgs) Handles btnActualizar.Click
        ActualizarTabla()
    End Sub

    Private Sub btnSeleccionarTodo_Click(sender As System.Object, e As System.EventArgs) Handles btnSeleccionarTodo.Click
        ' Selects every row of the grid, so the bulk actions above then apply to the whole list.
        dgArticulos.SelectAll()
    End Sub

    Private Sub ckVerArticulosSubfamilias_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckVerArticulosSubfamilias.CheckedChanged
        ActualizarTabla()
    End Sub

    Private Sub cbAgrupar_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbAgrupar.SelectedIndexChanged
        ' The tree shows the grouping chosen here (columns Codigo, Referencia, Nombre and, below a
        ' family, CodigoPadre); selecting a node (AfterSelect) then lists its articles.
        Dim dt As New DataTable, dt2 As New DataTable, dt3 As New DataTable
        ' Only the family grouping fills `dt2` and `dt3`; every other grouping passes them to
        ' `CargarArbol` as empty tables with no columns.
        Select Case cbAgrupar.SelectedIndex
            Case AgrupacionesArbol.FamiliaSubfamilia
                ConsultaSQL("SELECT NFamilia AS Codigo, Referencia, Nombre FROM Familias ORDER BY Referencia", dt, -1)
                ' Subfamilies carry their family in `CodigoPadre`, and categories carry their
                ' subfamily the same way, giving a three-level tree. These two queries have no
                ' ORDER BY, unlike the top-level ones.
                ConsultaSQL("SELECT NSubfamilia AS Codigo, Referencia, Nombre, NFamilia AS CodigoPadre FROM SubFamilias", dt2, -1)
                ConsultaSQL("SELECT NCategoria AS Codigo, Referencia, Nombre, NSubfamilia AS CodigoPadre FROM Categorias", dt3, -1)
            Case AgrupacionesArbol.Marca
                ConsultaSQL("SELECT NMarca AS Codigo, Referencia, Marca AS Nombre FROM Marcas ORDER BY Referencia", dt, -1)
            Case AgrupacionesArbol.Temporada
                ConsultaSQL("SELECT NTemporada AS Codigo, Referencia, Nombre FROM Temporadas ORDER BY Referencia", dt, -1)
            Case AgrupacionesArbol.Categoria
                ConsultaSQL("SELECT NCategoria AS Codigo, Referencia, Nombre FROM Categorias ORDER BY Referencia", dt, -1)
            Case AgrupacionesArbol.Calidad
                ConsultaSQL("SELECT NCalidad AS Codigo, Referencia, Calidad AS Nombre FROM Calidades ORDER BY Referencia", dt, -1)
        End Select
        CargarArbol(dt, dt2, dt3)
    End Sub
End Class
