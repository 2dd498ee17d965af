''' <summary>
''' Lists articles filtered by code, name, reference and optional category, family, subfamily,
''' brand, quality and season codes, and lets the user assign or remove an escandallo group on the
''' checked rows. Callers set compraventa, SinCompuestos and TipoProducto before showing the form,
''' because Load uses them for the count and the template combo. Text boxes restart Timer1 and the
''' tick runs RedibujaTabla, while checkboxes and lookup dialogs redraw at once. The table's column
''' order (code, reference, name, escandallo) is shared by RedibujaTabla, the key handlers and both
''' bulk update buttons. After closing, callers read OK, Codigo, Referencia and Nombre.
''' </summary>
Public Class dlgFiltroEscandallo

    Public OK As Boolean
    Public Codigo As String
    Public Nombre As String
    Public Referencia As String

    Public TipoBuscador As Integer

    Public Cargar As Boolean = True
    Public SeleccionMultiple As Boolean
    Public Articulos() As String
    Public NPais As String
    Public NProvincia As String

    Public compraventa As Boolean
    Public SinCompuestos As Boolean
    ''' <summary>
    ''' The string "1" after implicit conversion; CargarComboPlantillas only lists GruposEscandallos
    ''' rows with this TipoProducto, with quotes doubled in the SQL literal.
    ''' </summary>
    Public TipoProducto As String = 1
    Public NEscandallo As String

    ''' <summary>
    ''' Columna and Ordenacion remember the last sorted column and its direction flag, so
    ''' Tabla_ColumnClick can flip the direction when the same header is clicked again.
    ''' </summary>
    Private Columna As Integer
    Private Ordenacion As Integer
    Private todos As Boolean

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' OK starts False, so only the Enter-on-table path in the KeyDown handler reports a selection;
    ''' the combo is loaded with index 0.
    ''' </summary>
    Private Sub dlgFiltroEscandallo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OK = False
        CalculaTotal()
        txtCodigo.Focus()

        CargarComboPlantillas(0)
    End Sub

    ''' <summary>
    ''' Adds a "SIN ESCANDALLO" row with code "0" to the templates for the query's TipoProducto,
    ''' re-sorts by codigo ascending and binds the result. If the stored codes are positive numbers
    ''' the sentinel sorts first, so index 0 selects "SIN ESCANDALLO". ValorInicial is a list index,
    ''' not a code; an index out of range throws, is swallowed and leaves the binding's default
    ''' selection.
    ''' </summary>
    Private Sub CargarComboPlantillas(Optional ByVal ValorInicial As Integer = 0)
        Dim dtPlantillas As New DataTable
        Call ConsultaSQL("SELECT nombre,codigo FROM GruposEscandallos where TipoProducto='" & Replace(TipoProducto, "'", "''") & "' ORDER BY Nombre ", dtPlantillas, -1)
        dtPlantillas.Rows.Add("SIN ESCANDALLO", "0")

        Dim dv As New DataView(dtPlantillas, "", "codigo asc", DataViewRowState.CurrentRows)
        dtPlantillas = dv.ToTable

        cbPlantillas.DataSource = dtPlantillas
        cbPlantillas.DisplayMember = "nombre"
        cbPlantillas.ValueMember = "codigo"
        If ValorInicial <> 0 Then
            Try
                cbPlantillas.SelectedIndex = ValorInicial
            Catch ex As Exception

            End Try
        Else
            If cbPlantillas.Items.Count > 0 Then
                cbPlantillas.SelectedIndex = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only one count query runs: compraventa wins over SinCompuestos, unlike RedibujaTabla where
    ''' both filters can apply together. isNull(Compuesto,'False') counts articles with a null
    ''' Compuesto as not compound.
    ''' </summary>
    Private Sub CalculaTotal()
        Dim Datos As New DataSet
        If compraventa = True Then
            Call ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos Where Compraventa='True'", Datos)
            lbRegistros.Text = "Hay " & ExtraeCampo(Datos.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos de compraventa dados de alta"
        ElseIf SinCompuestos = True Then
            Call ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos Where isNull(Compuesto,'False')='False'", Datos)
            lbRegistros.Text = "Hay " & ExtraeCampo(Datos.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos dados de alta"
        Else
            Call ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos", Datos)
            lbRegistros.Text = "Hay " & ExtraeCampo(Datos.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos dados de alta"
        End If
    End Sub

    ''' <summary>
    ''' Queries only when at least one criterion is active; an advanced filter counts only if its
    ''' box is checked and its Tag has been set by a lookup, otherwise the items are cleared and the
    ''' columns kept. Empty text boxes give LIKE '%%', which matches every non-null value, so
    ''' articles with a null Referencia, Nombre or code never appear. Example: with only chkTodos
    ''' checked, every article passing the compraventa and SinCompuestos flags is listed.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim Datos As New DataSet
        Dim Consulta As String

        If txtCodigo.Text <> "" Or txtNombre.Text <> "" Or txtReferencia.Text <> "" Or
            (ckCategoria.Checked = True And Not lbRefCategoria.Tag Is Nothing) Or
            (ckFamilia.Checked = True And Not lbRefFamilia.Tag Is Nothing) Or
            (ckMarca.Checked = True And Not lbRefMarca.Tag Is Nothing) Or
            (ckCalidad.Checked = True And Not lbRefCalidad.Tag Is Nothing) Or
            (ckTemporada.Checked = True And Not lbRefTemporada.Tag Is Nothing) Or
            chkTodos.Checked = True Then

            Dim compraventaAlta As String = ""
            Dim SinCompuestosAlta As String = ""
            Dim FiltroAvanzado As String = ""

            If compraventa = True Then
                compraventaAlta = " AND Compraventa='True'"
            End If

            If SinCompuestos = True Then
                SinCompuestosAlta = " AND isNull(Compuesto,'False')='False'"
            End If

            ' Each advanced filter is added only when its reference label has text; the Tag values
            ' come from lookups that accepted only numeric codes, and they are inserted without
            ' quote doubling.
            If ckCategoria.Checked = True Then
                FiltroAvanzado = FiltroAvanzado & IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & CStr(lbRefCategoria.Tag) & "'", "")
            End If
            If ckFamilia.Checked = True Then
                FiltroAvanzado = FiltroAvanzado & IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & CStr(lbRefFamilia.Tag) & "'", "")
                ' Subfamily is checked only inside the family branch, so a subfamily filter
                ' without the family box checked is ignored.
                If ckSubfamilia.Checked = True Then
                    FiltroAvanzado = FiltroAvanzado & IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubfamilia='" & CStr(lbRefSubfamilia.Tag) & "'", "")
                End If
            End If
            If ckMarca.Checked = True Then
                FiltroAvanzado = FiltroAvanzado & IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & CStr(lbRefMarca.Tag) & "'", "")
            End If
            If ckCalidad.Checked = True Then
                FiltroAvanzado = FiltroAvanzado & IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & CStr(lbRefCalidad.Tag) & "'", "")
            End If
            If ckTemporada.Checked = True Then
                FiltroAvanzado = FiltroAvanzado & IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & CStr(lbRefTemporada.Tag) & "'", "")
            End If

            Consulta = "SELECT Articulos.NArticulo AS Codigo, Articulos.Referencia,Articulos.Nombre,isnull(GruposEscandallos.nombre,'SIN ESCANDALLO') as Escandallo,Articulos.Observaciones  FROM Articulos left outer join GruposEscandallos on GruposEscandallos.codigo=articulos.NEscandallo " _
                & "WHERE Referencia LIKE '%" & Replace(Trim(txtReferencia.Text), "'", "''") & "%' " _
                & "And Articulos.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' " _
                & "AND NArticulo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'" _
                & compraventaAlta _
                & SinCompuestosAlta _
                & FiltroAvanzado _
                & " ORDER BY NArticulo"


            Call ConsultaSQL(Consulta, Datos)
            ' Columns are rebuilt on each query in the order of the SELECT list; the key handlers
            ' read SubItems 1 and 2, and the bulk buttons write SubItems 3, so both must change if
            ' this order changes.
            Tabla.Columns.Clear()
            Tabla.Columns.Add("Código", 60, HorizontalAlignment.Left)
            Tabla.Columns.Add("Referencia", 120, HorizontalAlignment.Left)
            Tabla.Columns.Add("Nombre", 200, HorizontalAlignment.Left)
            Tabla.Columns.Add("Escandallo", 150, HorizontalAlignment.Left)
            Tabla.Columns.Add("Observaciones", 300, HorizontalAlignment.Left)
            Call ListaData(Datos, Tabla, 0, False)
        Else
            Tabla.Items.Clear()
        End If
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        ' Each keystroke restarts the debounce timer instead of querying, so the list refreshes
        ' only once typing pauses.
        FormatoTextBox(sender, 55)
        InicializaTimer()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
        InicializaTimer()
    End Sub

    ''' <summary>
    ''' Holding Shift disables all these shortcuts. F4 copies the selected row into Codigo,
    ''' Referencia and Nombre and closes without setting OK; Enter on the table does the same and
    ''' sets OK to True. Enter anywhere else is passed to SendEnter.
    ''' </summary>
    Private Sub dlgFiltroEscandallo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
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
                    If ActiveControl.Name = "Tabla" Then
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

    ''' <summary>
    ''' Down arrow moves focus into the table and selects its first row, so Enter can then pick it.
    ''' </summary>
    Private Sub txtNombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombre.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Selects the first row on Down or Enter but leaves focus in the code box.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter) Then
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears Codigo as well as OK, so a caller testing either sees no selection.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Codigo = ""
        OK = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' The second comparer argument alternates between 0 and 1 on repeated clicks of one column and
    ''' resets to 0 on a new column. Because both fields start at 0, the first click on column 0
    ''' takes the second branch and sorts with 1; clicking column 2, then 2 again, then 3 gives 0,
    ''' 1, 0.
    ''' </summary>
    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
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

    ''' <summary>
    ''' Stopping and re-enabling restarts the full interval, so only the last change in a burst of
    ''' typing reaches Timer1_Tick.
    ''' </summary>
    Private Sub InicializaTimer()
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Stopped before the redraw so each pause in typing runs the query once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        Call RedibujaTabla()
    End Sub

    Private Sub chkTodos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTodos.CheckedChanged
        ' Redraws immediately; a checked chkTodos alone is enough for RedibujaTabla to list all
        ' articles.
        Call RedibujaTabla()
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)
        ' Unchecking chkTodos raises its CheckedChanged when it was checked, causing an immediate
        ' redraw before the debounced one.
        chkTodos.Checked = False
        InicializaTimer()
    End Sub

    ''' <summary>
    ''' Panel visibility follows the box, and the redraw adds or drops the category condition at
    ''' once; the same pattern repeats for each filter below.
    ''' </summary>
    Private Sub ckCategoria_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        If ckCategoria.Checked = True Then
            PanelCategoria.Visible = True
        Else
            PanelCategoria.Visible = False
        End If

        Call RedibujaTabla()
    End Sub

    Private Sub ckCalidad_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCalidad.CheckedChanged
        If ckCalidad.Checked = True Then
            PanelCalidad.Visible = True
        Else
            PanelCalidad.Visible = False
        End If

        Call RedibujaTabla()
    End Sub

    Private Sub ckMarca_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        If ckMarca.Checked = True Then
            PanelMarca.Visible = True
        Else
            PanelMarca.Visible = False
        End If

        Call RedibujaTabla()
    End Sub

    Private Sub ckFamilia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked = True Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If

        Call RedibujaTabla()
    End Sub

    Private Sub ckTemporada_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckTemporada.CheckedChanged
        If ckTemporada.Checked = True Then
            PanelTemporada.Visible = True
        Else
            PanelTemporada.Visible = False
        End If

        Call RedibujaTabla()
    End Sub

    Private Sub ckSubfamilia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSubfamilia.CheckedChanged
        If ckSubfamilia.Checked = True Then
            PanelSubfamilia.Visible = True
        Else
            PanelSubfamilia.Visible = False
        End If

        Call RedibujaTabla()
    End Sub

    ''' <summary>
    ''' The lookup dialog is modal; a non-numeric Codigo, such as after cancelling, leaves the
    ''' previous filter untouched. Tag keeps the code used in the SQL, while the reference text
    ''' decides whether the filter applies.
    ''' </summary>
    Private Sub btnBuscarCategoria_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click

        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Categorias
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefCategoria.Tag = f.Codigo
            lbRefCategoria.Text = f.Referencia
            lbCategoria.Text = f.Nombre
            Call RedibujaTabla()
        End If

    End Sub

    Private Sub btnBuscarCalidad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click

        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Calidades
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefCalidad.Tag = f.Codigo
            lbRefCalidad.Text = f.Referencia
            lbCalidad.Text = f.Nombre
            Call RedibujaTabla()
        End If

    End Sub

    Private Sub btnBuscarMarca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click

        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Marcas
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefMarca.Tag = f.Codigo
            lbRefMarca.Text = f.Referencia
            lbMarca.Text = f.Nombre
            Call RedibujaTabla()
        End If

    End Sub

    Private Sub btnBuscarFamilia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click

        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Familias
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefFamilia.Tag = f.Codigo
            lbRefFamilia.Text = f.Referencia
            lbFamilia.Text = f.Nombre
            ' A new family invalidates any chosen subfamily; clearing its reference text removes
            ' the subfamily condition from the query.
            lbRefSubfamilia.Tag = ""
            lbRefSubfamilia.Text = ""
            lbSubfamilia.Text = "<NINGUNA>"

            Call RedibujaTabla()
        End If

    End Sub

    Private Sub btnBuscarTemporada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click

        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefTemporada.Tag = f.Codigo
            lbRefTemporada.Text = f.Referencia
            lbTemporada.Text = f.Nombre
            Call RedibujaTabla()
        End If

    End Sub

    Private Sub btnBuscarSubfamilia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        ' CStr of a Nothing Tag gives an empty string, so this also stops the search when no
        ' family was ever picked.
        If CStr(lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim f As New dlgBuscador
        f.Owner = Me
        ' Passes the chosen family code so the lookup offers subfamilies of that family only.
        f.NFamilia = CStr(lbRefFamilia.Tag)
        f.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefSubfamilia.Tag = f.Codigo
            lbRefSubfamilia.Text = f.Referencia
            lbSubfamilia.Text = f.Nombre
            Call RedibujaTabla()
        End If
    End Sub

    ''' <summary>
    ''' The bar's maximum is set before the confirmation so its range matches the checked rows. For
    ''' each checked row, the article's NEscandallo is nulled and its EscandallosArticulos rows
    ''' deleted, then the visible cell is updated and clsDatosArticulo is notified with 0, the same
    ''' code the combo uses for "SIN ESCANDALLO". DoEvents lets the bar repaint during the loop.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Barra.Minimum = 0
        Barra.Value = 0
        Barra.Maximum = Tabla.CheckedItems.Count
        If MsgBox("Seguro que desea eliminar el escandallo de los artículos marcados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each articulo As ListViewItem In Tabla.CheckedItems
                Barra.Value += 1
                System.Windows.Forms.Application.DoEvents()

                EjecutaSQL("UPDATE articulos SET nEscandallo=NULL where narticulo='" & Replace(articulo.Text, "'", "''") & "'", True, Nothing, Nothing)
                EjecutaSQL("DELETE FROM EscandallosArticulos where narticulo='" & Replace(articulo.Text, "'", "''") & "'", True, Nothing, Nothing)

                articulo.SubItems(3).Text = "SIN ESCANDALLO"

                clsDatosArticulo.ActualizarEscandalloArticulo(articulo.Text, 0)
            Next
            MsgBox("Eliminacion completada", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnMarcar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMarcar.Click
        ' Inverts each row's check state rather than checking all; checked rows become unchecked.
        For Each articulo As ListViewItem In Tabla.Items
            articulo.Checked = Not articulo.Checked
        Next
    End Sub

    ''' <summary>
    ''' Applies the combo's template to every checked row without confirmation. The sentinel code 0
    ''' writes NULL, matching what the delete button stores; any other code is written as a quoted
    ''' literal. Unlike btnEliminar_Click, rows in EscandallosArticulos are not deleted here.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Barra.Minimum = 0
        Barra.Value = 0
        Barra.Maximum = Tabla.CheckedItems.Count
        If Tabla.Items.Count > 0 Then
            For Each articulo As ListViewItem In Tabla.CheckedItems
                Barra.Value += 1
                System.Windows.Forms.Application.DoEvents()
                EjecutaSQL("Update articulos set nEscandallo=" & IIf(cbPlantillas.SelectedValue = 0, "NULL", "'" & Replace(CStr(cbPlantillas.SelectedValue), "'", "''") & "'") & "  where narticulo='" & Replace(articulo.Text, "'", "''") & "'", True, Nothing, Nothing)

                ' The displayed name is copied into the Escandallo column so the table reflects
                ' the change without a new query.
                articulo.SubItems(3).Text = cbPlantillas.Text

                clsDatosArticulo.ActualizarEscandalloArticulo(articulo.Text, CInt(cbPlantillas.SelectedValue))

            Next
            MsgBox("Asignacion completada", MsgBoxStyle.Information)
        End If
    End Sub

End Class
