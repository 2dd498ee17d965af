' A dialog for finding articles by code, name and reference text, optionally narrowed by category,
' family, subfamily, brand, quality and season lookups, and then assigning or removing a
' characteristics template on the checked rows. Typing restarts a timer whose tick rebuilds the
' grid, while checkbox and lookup changes rebuild it at once. Load counts the articles for the
' label and fills the template combo from TipoProducto, so the caller sets the public flags before
' showing the form. F4 or Enter pass the chosen row's code, reference and name back through the
' public fields. The two action buttons update each checked article and patch its grid cells in
' place.
Imports System.Data.SqlClient


Public Class dlgFiltroPlantilla
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Load resets this to False, and only Enter on the grid sets it True. F4 fills Codigo,
    ''' Referencia and Nombre but leaves it False.
    ''' </summary>
    Public OK As Boolean
    ''' <summary>
    ''' Filled from the selected row's first column; Referencia and Nombre come from its second and
    ''' third columns.
    ''' </summary>
    Public Codigo As String
    Public Nombre As String
    Public Referencia As String
    Public TipoBuscador As Integer
    Public Cargar As Boolean = True
    Public SeleccionMultiple As Boolean
    Public Articulos() As String
    Public NPais As String
    Public NProvincia As String
    ''' <summary>
    ''' When set, both the total count and the search only include articles whose Compraventa is
    ''' 'True'.
    ''' </summary>
    Public compraventa As Boolean
    ''' <summary>
    ''' When set, the search excludes composite articles, treating a null Compuesto as not
    ''' composite. The count honours it only when compraventa is off.
    ''' </summary>
    Public SinCompuestos As Boolean
    ''' <summary>
    ''' The integer 1 is converted to the string "1". It is the value the template combo's query
    ''' filters GruposCaracteristicas.TipoProducto on.
    ''' </summary>
    Public TipoProducto As String = 1
    Public NPlantilla As String

    ''' <summary>
    ''' Last clicked column and its sort direction (0 or 1), kept between ColumnClick events so a
    ''' second click on the same column reverses the order.
    ''' </summary>
    Private Columna As Integer
    Private Ordenacion As Integer
    Private todos As Boolean


    Private Sub dlgFiltroPlantilla_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        OK = False

        CalculaTotal()

        txtCodigo.Focus()
        CargarComboPlantillas()
    End Sub

    ''' <summary>
    ''' ValorInicial is a position in the sorted list, not a template code.
    ''' </summary>
    Private Sub CargarComboPlantillas(Optional ByVal ValorInicial As Integer = 0)
        Dim dt As New DataTable
        Consultasql("SELECT nombre,codigo FROM GruposCaracteristicas where TipoProducto='" & Replace(TipoProducto, "'", "''") & "' ORDER BY Nombre ", dt, -1)
        ' The NINGUNA row with code 0 lets the user clear a template. Button1_Click_1 writes code
        ' 0 as NULL.
        dt.Rows.Add(New Object() {"NINGUNA", "0"})
        ' Sorting by codigo puts NINGUNA, code 0, ahead of positive codes, so the default index 0
        ' below selects it.
        Dim dv As New DataView(dt, "", "codigo asc", DataViewRowState.CurrentRows)
        ' ToTable copies the rows in the view's sorted order, so the combo binds in that order.
        dt = dv.ToTable()
        cbPlantillas.DataSource = dt
        cbPlantillas.DisplayMember = "nombre"
        cbPlantillas.ValueMember = "codigo"
        If ValorInicial <> 0 Then
            Try
                ' An index beyond the list throws, and the exception is swallowed, leaving the
                ' selection set by data binding.
                cbPlantillas.SelectedIndex = ValorInicial
            Catch
            End Try
        Else
            If cbPlantillas.Items.Count > 0 Then cbPlantillas.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' The branches are checked in order, so with both compraventa and SinCompuestos set, the label
    ''' counts only compraventa articles.
    ''' </summary>
    Private Sub CalculaTotal()
        Dim DS As New DataSet

        If compraventa Then
            Consultasql("SELECT Count(Narticulo) As Total FROM Articulos Where Compraventa='True'", DS)
            lbRegistros.Text = "Hay " & ExtraeCampo(DS.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos de compraventa dados de alta"
        ElseIf SinCompuestos Then
            Consultasql("SELECT Count(Narticulo) As Total FROM Articulos Where isNull(Compuesto,'False')='False'", DS)
            lbRegistros.Text = "Hay " & ExtraeCampo(DS.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos dados de alta"
        Else
            Consultasql("SELECT Count(Narticulo) As Total FROM Articulos", DS)
            lbRegistros.Text = "Hay " & ExtraeCampo(DS.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos dados de alta"
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the current filters. With nothing to filter on, it empties the grid
    ''' instead of listing every article.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim DS As New DataSet
        ' A lookup filter counts as active only if it is checked and its Tag is set. Subfamily is
        ' not tested here, and chkTodos forces a full query.
        If txtCodigo.Text <> "" Or txtNombre.Text <> "" Or txtReferencia.Text <> "" _
            Or (ckCategoria.Checked And lbRefCategoria.Tag IsNot Nothing) _
            Or (ckFamilia.Checked And lbRefFamilia.Tag IsNot Nothing) _
            Or (ckMarca.Checked And lbRefMarca.Tag IsNot Nothing) _
        Or (ckCalidad.Checked And lbRefCalidad.Tag IsNot Nothing) _
        Or (ckTemporada.Checked And lbRefTemporada.Tag IsNot Nothing) _
        Or chkTodos.Checked Then
            Dim CondicionCompraventa As String = ""
            Dim CondicionSinCompuestos As String = ""
            Dim CondicionSinTipos As String = ""
            If Me.compraventa Then
                CondicionCompraventa = " AND Compraventa='True'"
            End If
            If Me.SinCompuestos Then
                CondicionSinCompuestos = " AND isNull(Compuesto,'False')='False'"
            End If
            If ckCategoria.Checked Then
                ' The condition compares against the code held in Tag, but it is added only when
                ' the reference label has text. A checked lookup that was never filled adds
                ' nothing.
                CondicionSinTipos = CondicionSinTipos & IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & CStr(lbRefCategoria.Tag) & "'", "")
            End If
            If ckFamilia.Checked Then
                CondicionSinTipos = CondicionSinTipos & IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & CStr(lbRefFamilia.Tag) & "'", "")
                ' Subfamily narrows only while Familia is also checked, because the subfamily
                ' lookup is scoped to the chosen family.
                If ckSubfamilia.Checked Then
                    CondicionSinTipos = CondicionSinTipos & IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubfamilia='" & CStr(lbRefSubfamilia.Tag) & "'", "")
                End If
            End If

            If ckMarca.Checked Then
                CondicionSinTipos = CondicionSinTipos & IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & CStr(lbRefMarca.Tag) & "'", "")
            End If
            If ckCalidad.Checked Then
                CondicionSinTipos = CondicionSinTipos & IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & CStr(lbRefCalidad.Tag) & "'", "")
            End If
            If ckTemporada.Checked Then
                CondicionSinTipos = CondicionSinTipos & IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & CStr(lbRefTemporada.Tag) & "'", "")
            End If


            ' Each text box becomes a LIKE '%text%' match. For example, code "12" matches "A120".
            ' An empty box gives '%%', which matches any non-null value but excludes rows whose
            ' column is NULL. FichaUnica 0 shows as SI and anything else as NO.
            Consultasql("SELECT Articulos.NArticulo AS Codigo, Articulos.Referencia,Articulos.Nombre," _
                        & "isnull(gruposcaracteristicas.nombre,'SIN PLANTILLA') as Plantilla," _
                        & "case FichaUnica when 0 then 'SI' " _
                        & "when 1 then 'NO' else 'NO' end as Combinacion,Articulos.Observaciones " _
                        & " FROM Articulos left outer join gruposcaracteristicas on gruposcaracteristicas.codigo=articulos.nplantilla " _
                        & "WHERE Referencia LIKE '%" & Replace(Trim(txtReferencia.Text), "'", "''") & "%' And " _
                        & "Articulos.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND " _
                        & "NArticulo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'" _
                        & CondicionCompraventa _
                        & CondicionSinCompuestos _
                        & CondicionSinTipos _
                        & " ORDER BY NArticulo", DS)
            ' The column order must match the SubItems indexes used elsewhere: 1 Referencia, 2
            ' Nombre, 3 Plantilla, 4 Comb. T/C.
            Tabla.Columns.Clear()
            Tabla.Columns.Add("Código", 60, HorizontalAlignment.Left)
            Tabla.Columns.Add("Referencia", 120, HorizontalAlignment.Left)
            Tabla.Columns.Add("Nombre", 200, HorizontalAlignment.Left)
            Tabla.Columns.Add("Plantilla", 150, HorizontalAlignment.Left)
            Tabla.Columns.Add("Comb. T/C", 150, HorizontalAlignment.Left)
            Tabla.Columns.Add("Observaciones", 300, HorizontalAlignment.Left)
            ListaData(DS, Tabla, 0, False)
        Else
            Tabla.Items.Clear()
        End If
    End Sub


    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
        ' Each keystroke restarts the timer, so the query runs once after typing pauses rather
        ' than per character.
        InicializaTimer()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
        InicializaTimer()
    End Sub

    ''' <summary>
    ''' Ignored while Shift is held. F4 returns the selection without setting OK, while Enter sets
    ''' OK only when the grid has focus.
    ''' </summary>
    Private Sub dlgFiltroPlantilla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F4
                    If Tabla.SelectedItems.Count > 0 Then
                        Codigo = Tabla.SelectedItems(0).Text
                        Referencia = Tabla.SelectedItems(0).SubItems(1).Text
                        Nombre = Tabla.SelectedItems(0).SubItems(2).Text
                        Me.Close()
                    End If
                Case Keys.Escape
                    Me.Close()
                Case Keys.Enter
                    If Me.ActiveControl.Name = "Tabla" Then
                        If Tabla.SelectedItems.Count > 0 Then
                            OK = True
                            Codigo = Tabla.SelectedItems(0).Text
                            Referencia = Tabla.SelectedItems(0).SubItems(1).Text
                            Nombre = Tabla.SelectedItems(0).SubItems(2).Text
                            Me.Close()
                        End If
                    Else
                        SendEnter(Me)
                    End If
            End Select
        End If
    End Sub

    Private Sub txtNombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombre.KeyDown
        Select Case e.KeyCode
            Case Keys.Down
                ' Down moves focus into the results and selects the first row, so Enter can then
                ' accept it.
                Tabla.Focus()
                If Tabla.Items.Count > 0 Then
                    Tabla.Items(0).Selected = True
                End If
        End Select

    End Sub

    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        ' Unlike the name box, this selects the first row without moving focus to the grid.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Return Then
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Clearing Codigo lets the caller treat a cancelled dialog as having no selection.
        Codigo = ""
        OK = False
        Me.Close()
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick

        ' A repeat click on the same column flips the direction, and a new column starts at
        ' direction 0. Both fields start at 0, so a first click on column 0 takes the second
        ' branch and sorts with direction 1.
        If Columna = e.Column And Ordenacion = 1 Then
            Tabla.ListViewItemSorter = New ListViewItemComparer(e.Column, 0)
            Ordenacion = 0
        ElseIf Columna = e.Column And Ordenacion = 0 Then
            Tabla.ListViewItemSorter = New ListViewItemComparer(e.Column, 1)
            Ordenacion = 1
        Else
            Tabla.ListViewItemSorter = New ListViewItemComparer(e.Column, 0)
            Ordenacion = 0
        End If

        Columna = e.Column

    End Sub

    Private Sub InicializaTimer()
        ' Stopping before restarting resets the countdown, so the interval is measured from the
        ' latest keystroke.
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped first so a single pause triggers exactly one rebuild until the next
        ' keystroke restarts it.
        Timer1.Stop()
        Timer1.Enabled = False
        RedibujaTabla()
    End Sub
    Private Sub chkTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTodos.CheckedChanged
        RedibujaTabla()
    End Sub


    Private Sub txtReferencia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)
        chkTodos.Checked = False
        InicializaTimer()
    End Sub

    Private Sub ckCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        ' The panel holding the lookup is shown only while filtering by it. The rebuild applies
        ' the change, because RedibujaTabla reads the checkbox each time.
        If ckCategoria.Checked Then
            PanelCategoria.Visible = True
        Else
            PanelCategoria.Visible = False
        End If
        RedibujaTabla()
    End Sub

    Private Sub ckCalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCalidad.CheckedChanged
        If ckCalidad.Checked Then
            PanelCalidad.Visible = True
        Else
            PanelCalidad.Visible = False
        End If
        RedibujaTabla()
    End Sub

    Private Sub ckMarca_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        If ckMarca.Checked Then
            PanelMarca.Visible = True
        Else
            PanelMarca.Visible = False
        End If
        RedibujaTabla()
    End Sub

    Private Sub ckFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
        RedibujaTabla()
    End Sub

    Private Sub ckTemporada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTemporada.CheckedChanged
        If ckTemporada.Checked Then
            PanelTemporada.Visible = True
        Else
            PanelTemporada.Visible = False
        End If
        RedibujaTabla()
    End Sub
    Private Sub ckSubfamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSubfamilia.CheckedChanged
        If ckSubfamilia.Checked Then
            PanelSubfamilia.Visible = True
        Else
            PanelSubfamilia.Visible = False
        End If
        RedibujaTabla()
    End Sub
    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Categorias
        Buscador.ShowDialog()
        ' A cancelled or empty lookup leaves a non-numeric Codigo, so the current filter stays
        ' unchanged. Tag keeps the code used in SQL, and Text keeps the reference that enables the
        ' condition.
        If IsNumeric(Buscador.Codigo) Then
            lbRefCategoria.Tag = Buscador.Codigo
            lbRefCategoria.Text = Buscador.Referencia
            lbCategoria.Text = Buscador.Nombre
            RedibujaTabla()
        End If
    End Sub

    Private Sub btnBuscarCalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click

        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Calidades
        Buscador.ShowDialog()
        If IsNumeric(Buscador.Codigo) Then
            lbRefCalidad.Tag = Buscador.Codigo
            lbRefCalidad.Text = Buscador.Referencia
            lbCalidad.Text = Buscador.Nombre
            RedibujaTabla()
        End If

    End Sub

    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Marcas
        Buscador.ShowDialog()
        If IsNumeric(Buscador.Codigo) Then
            lbRefMarca.Tag = Buscador.Codigo
            lbRefMarca.Text = Buscador.Referencia
            lbMarca.Text = Buscador.Nombre
            RedibujaTabla()
        End If
    End Sub

    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Familias
        Buscador.ShowDialog()
        If IsNumeric(Buscador.Codigo) Then
            lbRefFamilia.Tag = Buscador.Codigo
            lbRefFamilia.Text = Buscador.Referencia
            lbFamilia.Text = Buscador.Nombre
            ' A new family invalidates any chosen subfamily. Emptying its Text drops the subfamily
            ' condition in RedibujaTabla.
            lbRefSubfamilia.Tag = ""
            lbRefSubfamilia.Text = ""
            lbSubfamilia.Text = "<NINGUNA>"

            RedibujaTabla()
        End If

    End Sub

    Private Sub btnBuscarTemporada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        Buscador.ShowDialog()
        If IsNumeric(Buscador.Codigo) Then
            lbRefTemporada.Tag = Buscador.Codigo
            lbRefTemporada.Text = Buscador.Referencia
            lbTemporada.Text = Buscador.Nombre
            RedibujaTabla()
        End If

    End Sub

    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        ' CStr of an unset Tag gives "", so this also blocks when no family was ever chosen. The
        ' family code is passed to scope the subfamily lookup.
        If CStr(lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
        Else
            Dim Buscador As New dlgBuscador
            Buscador.Owner = Me
            Buscador.NFamilia = CStr(lbRefFamilia.Tag)
            Buscador.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
            Buscador.ShowDialog()
            If IsNumeric(Buscador.Codigo) Then
                lbRefSubfamilia.Tag = Buscador.Codigo
                lbRefSubfamilia.Text = Buscador.Referencia
                lbSubfamilia.Text = Buscador.Nombre
                RedibujaTabla()
            End If
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If MsgBox("Seguro que desea eliminar la plantilla de los artículos listados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Only checked rows are touched, and each one gets its own two statements.
            For Each item As ListViewItem In Tabla.Items
                If item.Checked Then
                    ' FichaUnica=1 is what the grid query shows as NO, and nplantilla=NULL shows
                    ' as SIN PLANTILLA, so the cell texts below match a fresh query.
                    EjecutaSQL("Update articulos set FichaUnica=1,nplantilla=NULL where narticulo='" & Replace(item.Text, "'", "''") & "'", True, Nothing, Nothing)
                    ' The article's stored characteristic rows are removed along with the template
                    ' link.
                    EjecutaSQL("delete from CaracteristicasArticulosCompraVenta where narticulo='" & Replace(item.Text, "'", "''") & "'", True, Nothing, Nothing)
                    item.SubItems(3).Text = "SIN PLANTILLA"
                    item.SubItems(4).Text = "NO"
                End If
            Next
        End If
    End Sub

    Private Sub btnMarcar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarcar.Click
        For Each item As ListViewItem In Tabla.Items
            ' This inverts each row's check rather than checking all of them, so pressing it twice
            ' restores the original marks.
            item.Checked = Not item.Checked
        Next
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Tabla.Items.Count > 0 Then
            For Each item As ListViewItem In Tabla.Items
                If item.Checked Then
                    ' For example, with template code 7 and ckCombinacion checked, article A1 gets
                    ' "Update articulos set FichaUnica='0',nplantilla='7' where narticulo='A1'".
                    ' With NINGUNA (code 0) selected, nplantilla becomes NULL.
                    EjecutaSQL("Update articulos set FichaUnica='" & IIf(ckCombinacion.Checked, 0, 1) & "',nplantilla=" & IIf(cbPlantillas.SelectedValue = 0, "NULL", "'" & cbPlantillas.SelectedValue & "'") & "  where narticulo='" & Replace(item.Text, "'", "''") & "'", True, Nothing, Nothing)
                    ' The grid takes the combo's display text, or SIN PLANTILLA for NINGUNA, so the
                    ' row shows the new template without another query.
                    item.SubItems(3).Text = IIf(cbPlantillas.SelectedValue = 0, "SIN PLANTILLA", cbPlantillas.Text)
                    ' FichaUnica 0 is shown as SI, matching the CASE in the grid query.
                    item.SubItems(4).Text = IIf(ckCombinacion.Checked, "SI", "NO")
                End If
            Next
        End If

    End Sub
End Class
