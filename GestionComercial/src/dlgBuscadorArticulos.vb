''' <summary>
''' Article search dialog. The caller sets the public flags (compraventa, SinCompuestos,
''' SoloCompuestos, SeleccionMultiple) before showing it. The user types into the text boxes or
''' picks category, family, subfamily, brand, quality and season filters, and RedibujaTabla rebuilds
''' a WHERE clause and refills Tabla. Text edits go through Timer1, so the query runs once after
''' typing pauses, while checkbox and lookup changes refresh at once. Aceptar copies the selected
''' rows into Codigo/Referencia/Nombre or into Articulos, appends them to dtSeleccion and sets OK,
''' which the caller reads after the dialog closes.
''' </summary>
Public Class dlgBuscadorArticulos

    ''' <summary>
    ''' Set True only by btnAceptar_Click. Load and Cancel reset it to False, and F4 or Escape close
    ''' the dialog without touching it.
    ''' </summary>
    Public OK As Boolean
    ''' <summary>
    ''' Filled from the first selected row by Aceptar (single mode) or F4, and cleared by Cancel.
    ''' Nombre and Referencia are set at the same points but are not cleared on Cancel.
    ''' </summary>
    Public Codigo As String
    Public Nombre As String
    Public Referencia As String
    Public TipoBuscador As Integer
    Public Cargar As Boolean = True
    Public SeleccionMultiple As Boolean
    ''' <summary>
    ''' Re-dimensioned to the number of selected rows only in multiple-selection mode. Otherwise it
    ''' keeps whatever the caller left in it.
    ''' </summary>
    Public Articulos() As String
    Public NPais As String
    Public NProvincia As String

    ''' <summary>
    ''' compraventa, SinCompuestos and SoloCompuestos must be set before the form loads, because
    ''' CalculaTotal reads them once in Load.
    ''' </summary>
    Public compraventa As Boolean
    Public SinCompuestos As Boolean
    Public SoloCompuestos As Boolean
    ''' <summary>
    ''' Created with the form and never cleared here, so reusing one instance keeps appending rows
    ''' from each acceptance.
    ''' </summary>
    Public dtSeleccion As New dsAplicacion.ElementosDataTable
    ''' <summary>
    ''' Last clicked column and its current sort order (0 or 1), used by Tabla_ColumnClick to
    ''' alternate the order.
    ''' </summary>
    Private Columna As Integer
    Private Ordenacion As Integer
    Private todos As Boolean

    Private Sub dlgBuscadorArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' OK is reset on every load, so a reused instance does not report an earlier acceptance.
        OK = False

        CalculaTotal()
        txtCodigo.Focus()

    End Sub

    ''' <summary>
    ''' Only one count query runs, chosen in the order compraventa, SinCompuestos, SoloCompuestos.
    ''' If compraventa and SinCompuestos are both True, the label counts only compraventa articles,
    ''' while RedibujaTabla applies both conditions. isNull makes a NULL Compuesto count as 'False',
    ''' so such articles are treated as not compound.
    ''' </summary>
    Private Sub CalculaTotal()
        Dim DatasetAux As New DataSet
        If compraventa Then
            ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos Where Compraventa='True'", DatasetAux)
            lbRegistros.Text = "Hay " & ExtraeCampo(DatasetAux.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos de compraventa dados de alta"
        ElseIf SinCompuestos Then
            ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos Where isNull(Compuesto,'False')='False'", DatasetAux)
            lbRegistros.Text = "Hay " & ExtraeCampo(DatasetAux.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos dados de alta"
        ElseIf SoloCompuestos Then
            ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos Where isNull(Compuesto,'False')='True'", DatasetAux)
            lbRegistros.Text = "Hay " & ExtraeCampo(DatasetAux.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos dados de alta"
        Else
            ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos", DatasetAux)
            lbRegistros.Text = "Hay " & ExtraeCampo(DatasetAux.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos dados de alta"
        End If
    End Sub

    ''' <summary>
    ''' The query runs only if some text box has text, chkTodos is checked, or a checked filter has
    ''' a Tag. Otherwise the list is emptied. The guard tests Tag while the clauses below test Text.
    ''' Subfamily is not part of the guard: with only ckFamilia and ckSubfamilia checked and no
    ''' family chosen, the list is cleared.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim DatasetAux As New DataSet
        If txtCodigo.Text <> "" Or txtNombre.Text <> "" Or txtReferencia.Text <> "" Or txtReferenciaCliente.Text <> "" Or txtReferenciaProveedor.Text <> "" Or (ckCategoria.Checked = True And lbRefCategoria.Tag IsNot Nothing) Or (ckFamilia.Checked = True And lbRefFamilia.Tag IsNot Nothing) Or (ckMarca.Checked = True And lbRefMarca.Tag IsNot Nothing) Or (ckCalidad.Checked = True And lbRefCalidad.Tag IsNot Nothing) Or (ckTemporada.Checked = True And lbRefTemporada.Tag IsNot Nothing) Or chkTodos.Checked Then
            Dim Condicion As String = ""
            Dim Condicion2 As String = ""
            Dim Condicion3 As String = ""
            Dim CondicionFiltros As String = ""
            If compraventa Then
                Condicion = " AND Articulos.Compraventa='True'"
            End If
            ' If both SinCompuestos and SoloCompuestos are True, the second assignment wins and
            ' only compound articles are listed.
            If SinCompuestos Then
                Condicion3 = " AND isNull(Articulos.Compuesto,'False')='False'"
            End If
            If SoloCompuestos Then
                Condicion3 = " AND isNull(Articulos.Compuesto,'False')='True'"
            End If
            ' Discontinued articles are excluded unless chDescatalogados is checked. A NULL
            ' Descatalogado counts as not discontinued.
            If chDescatalogados.Checked = False Then
                Condicion2 = " AND isNull(Articulos.Descatalogado,'False')='False' "
            End If
            CondicionFiltros &= Condicion2
            If ckCategoria.Checked Then
                CondicionFiltros &= IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & CStr(lbRefCategoria.Tag) & "'", "")
            End If
            If ckFamilia.Checked Then
                CondicionFiltros &= IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & CStr(lbRefFamilia.Tag) & "'", "")
                ' The subfamily clause is added only inside the family branch, so a subfamily
                ' filter needs ckFamilia checked as well.
                If ckSubfamilia.Checked Then
                    CondicionFiltros &= IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubfamilia='" & CStr(lbRefSubfamilia.Tag) & "'", "")

                End If
            End If
            If ckMarca.Checked Then
                CondicionFiltros &= IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & CStr(lbRefMarca.Tag) & "'", "")
            End If
            If ckCalidad.Checked Then
                CondicionFiltros &= IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & CStr(lbRefCalidad.Tag) & "'", "")
            End If
            If ckTemporada.Checked Then
                CondicionFiltros &= IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & CStr(lbRefTemporada.Tag) & "'", "")
            End If

            ' A customer reference takes priority over a supplier reference: if both boxes have
            ' text, the supplier text is ignored. The LIKE on the joined reference column drops
            ' articles without a matching reference. DISTINCT keeps an article with several
            ' matching references to one row. Empty boxes become LIKE '%%', which matches any
            ' non-NULL value, and doubling quotes keeps typed apostrophes inside the string
            ' literals.
            If txtReferenciaCliente.Text <> "" Then
                ConsultaSQL("SELECT DISTINCT Articulos.NArticulo AS Codigo, Articulos.Referencia,Articulos.Nombre,CAST(Articulos.Observaciones AS VARCHAR(MAX))  FROM Articulos LEFT OUTER JOIN ReferenciasClientes ON Articulos.NArticulo = ReferenciasClientes.NArticulo WHERE Articulos.Referencia LIKE '%" & Replace(Trim(txtReferencia.Text), "'", "''") & "%' AND ReferenciasClientes.Referencia LIKE '%" & Replace(Trim(txtReferenciaCliente.Text), "'", "''") & "%' And Articulos.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND Articulos.NArticulo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'" & Condicion & Condicion3 & CondicionFiltros & " ORDER BY Articulos.NArticulo", DatasetAux)
            ElseIf txtReferenciaProveedor.Text <> "" Then
                ConsultaSQL("SELECT DISTINCT Articulos.NArticulo AS Codigo, Articulos.Referencia,Articulos.Nombre,CAST(Articulos.Observaciones AS VARCHAR(MAX))  FROM Articulos LEFT OUTER JOIN ReferenciasProveedores ON Articulos.NArticulo = ReferenciasProveedores.NArticulo WHERE Articulos.Referencia LIKE '%" & Replace(Trim(txtReferencia.Text), "'", "''") & "%' AND ReferenciasProveedores.Referencia LIKE '%" & Replace(Trim(txtReferenciaProveedor.Text), "'", "''") & "%'And Articulos.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND Articulos.NArticulo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'" & Condicion & Condicion3 & CondicionFiltros & " ORDER BY Articulos.NArticulo", DatasetAux)
            Else
                ConsultaSQL("SELECT DISTINCT Articulos.NArticulo AS Codigo, Articulos.Referencia,Articulos.Nombre,CAST(Articulos.Observaciones AS VARCHAR(MAX))  FROM Articulos WHERE Articulos.Referencia LIKE '%" & Replace(Trim(txtReferencia.Text), "'", "''") & "%' And Articulos.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND Articulos.NArticulo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'" & Condicion & Condicion3 & CondicionFiltros & " ORDER BY Articulos.NArticulo", DatasetAux)
            End If
            ' Headers are rebuilt on each refresh in the SELECT column order (code, reference,
            ' name, remarks). Aceptar and F4 rely on that order when reading Text, SubItems(1) and
            ' SubItems(2).
            Tabla.Columns.Clear()
            Tabla.Columns.Add("Código", 60, HorizontalAlignment.Left)
            Tabla.Columns.Add("Referencia", 120, HorizontalAlignment.Left)
            Tabla.Columns.Add("Nombre", 300, HorizontalAlignment.Left)
            Tabla.Columns.Add("Observaciones", 300, HorizontalAlignment.Left)
            ListaData(DatasetAux, Tabla, 0, False)
        Else
            ' Only the rows are cleared, so the previous headers stay visible.
            Tabla.Items.Clear()
        End If
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, TextBoxConFormatoVB.TipoDato.Texto)
        ' Each keystroke restarts the timer, so the search waits until typing pauses instead of
        ' querying on every character.
        InicializaTimer()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, TextBoxConFormatoVB.TipoDato.DatosNumericos)
        InicializaTimer()
    End Sub

    Private Sub dlgBuscadorArticulos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim No As System.Windows.Forms.ToolBarButton = Nothing
        ' Shift combinations are ignored entirely.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F4
                    If Tabla.SelectedItems.Count > 0 Then
                        ' F4 fills the single-selection fields and closes, but leaves OK False and
                        ' adds nothing to dtSeleccion, unlike Aceptar.
                        Codigo = Tabla.SelectedItems(0).Text
                        Referencia = Tabla.SelectedItems(0).SubItems(1).Text
                        Nombre = Tabla.SelectedItems(0).SubItems(2).Text
                        Me.Close()
                    End If
                Case Keys.Escape
                    Me.Close()
                Case Keys.Enter
                    If Me.ActiveControl.Name = "Tabla" Then
                        ' As Aceptar, so a multiple selection fills Articulos and dtSeleccion too.
                        If Tabla.SelectedItems.Count > 0 Then btnAceptar.PerformClick()
                    Else
                        SendEnter(Me)
                    End If
            End Select
        End If
    End Sub

    Private Sub txtNombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombre.KeyDown
        ' Down arrow moves focus from the name box into the list and selects its first row, so the
        ' arrow keys can continue there.
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub

    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        ' Down or Return in the code box selects the first row but, unlike the name box, leaves
        ' focus in the text box.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Return Then
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a row behaves exactly like Aceptar, including multiple-selection handling.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        btnAceptar.PerformClick()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' In single mode only the first selected row is used. In multiple mode, for example three
        ' selected rows, Articulos gets indexes 0 to 2 and dtSeleccion gains three rows. With
        ' nothing selected, neither branch acts and the dialog stays open.
        If Not SeleccionMultiple Then
            If Tabla.SelectedItems.Count > 0 Then
                Codigo = Tabla.SelectedItems(0).Text
                Referencia = Tabla.SelectedItems(0).SubItems(1).Text
                Nombre = Tabla.SelectedItems(0).SubItems(2).Text
                dtSeleccion.AddElementosRow(Tabla.SelectedItems(0).Text, Tabla.SelectedItems(0).SubItems(1).Text, Tabla.SelectedItems(0).SubItems(2).Text)
                OK = True
                Me.Close()
            End If
        Else
            If Tabla.SelectedItems.Count > 0 Then
                ReDim Articulos(Tabla.SelectedItems.Count - 1)
                For n = 0 To Tabla.SelectedItems.Count - 1
                    Articulos(n) = Tabla.SelectedItems(n).Text
                    dtSeleccion.AddElementosRow(Tabla.SelectedItems(n).Text, Tabla.SelectedItems(n).SubItems(1).Text, Tabla.SelectedItems(n).SubItems(2).Text)
                Next
                OK = True
                Me.Close()
            End If

        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Only Codigo is cleared. Nombre, Referencia, Articulos and dtSeleccion keep any earlier
        ' values.
        Codigo = ""
        OK = False
        Close()
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' Repeated clicks on the same column alternate between order 0 and order 1. A different
        ' column always starts at 0 and resets Ordenacion to 0.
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
    ''' Stopping and re-enabling restarts the countdown from zero, so each new keystroke postpones
    ''' the pending tick and only the last one in a burst triggers a query.
    ''' </summary>
    Private Sub InicializaTimer()
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped first, so a tick runs RedibujaTabla once per pause rather than
        ' repeating at every interval.
        Timer1.Stop()
        Timer1.Enabled = False

        RedibujaTabla()
    End Sub

    Private Sub chkTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTodos.CheckedChanged
        ' chkTodos satisfies the guard in RedibujaTabla by itself, so with all boxes empty it
        ' lists every article that passes the flags and the checked filters.
        RedibujaTabla()
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, TextBoxConFormatoVB.TipoDato.Texto)
        ' Unchecking chkTodos fires chkTodos_CheckedChanged, which refreshes immediately, and the
        ' timer refreshes again later. The name and code boxes do not uncheck it.
        chkTodos.Checked = False
        InicializaTimer()
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        ' Each selected row is deleted by its code through clsDatosArticulo.EliminarArticulo. The
        ' list is refreshed afterwards whether or not the user confirmed.
        If MsgBox("Se van a eliminar los artículos seleccionados, ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each coleccion As ListViewItem In Tabla.SelectedItems
                clsDatosArticulo.EliminarArticulo(coleccion.SubItems(0).Text)
            Next
        End If
        RedibujaTabla()
    End Sub

    Private Sub ckCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        ' Unchecking only hides the panel and drops the clause from the next query. The chosen Tag
        ' and Text are kept, so checking again restores the previous filter.
        If ckCategoria.Checked Then PanelCategoria.Visible = True Else PanelCategoria.Visible = False
        RedibujaTabla()
    End Sub

    Private Sub ckCalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCalidad.CheckedChanged
        If ckCalidad.Checked Then PanelCalidad.Visible = True Else PanelCalidad.Visible = False
        RedibujaTabla()

    End Sub

    Private Sub ckMarca_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        If ckMarca.Checked Then PanelMarca.Visible = True Else PanelMarca.Visible = False
        RedibujaTabla()
    End Sub


    Private Sub ckFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked Then PanelFamilia.Visible = True Else PanelFamilia.Visible = False
        RedibujaTabla()
    End Sub

    Private Sub ckTemporada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTemporada.CheckedChanged
        If ckTemporada.Checked Then PanelTemporada.Visible = True Else PanelTemporada.Visible = False
        RedibujaTabla()
    End Sub

    Private Sub ckSubfamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSubfamilia.CheckedChanged
        If ckSubfamilia.Checked Then PanelSubfamilia.Visible = True Else PanelSubfamilia.Visible = False
        RedibujaTabla()
    End Sub

    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Categorias
        Buscador.ShowDialog()
        ' A pick counts only if the returned code is numeric. Tag holds that code for the SQL
        ' clause, and Text holds the reference that the clause tests for emptiness.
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
            ' Choosing a family resets the subfamily: an empty Text makes the subfamily clause
            ' skip itself until a new subfamily is chosen for this family.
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
        ' CStr of a Tag never set yields "", so this check covers both a family that was never
        ' chosen and one that was cleared.
        If CStr(lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
        Else
            Dim Buscador As New dlgBuscador
            Buscador.Owner = Me
            ' Passes the current family code so the lookup can be restricted to that family's
            ' subfamilies.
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

    Private Sub txtReferenciaCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferenciaCliente.TextChanged
        FormatoTextBox(sender, TextBoxConFormatoVB.TipoDato.Texto)
        chkTodos.Checked = False
        InicializaTimer()
    End Sub

    Private Sub txtReferenciaProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferenciaProveedor.TextChanged
        FormatoTextBox(sender, TextBoxConFormatoVB.TipoDato.Texto)
        chkTodos.Checked = False
        InicializaTimer()
    End Sub

    Private Sub chDescatalogados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDescatalogados.CheckedChanged
        ' Switching the discontinued filter re-queries immediately instead of waiting for the
        ' timer.
        RedibujaTabla()
    End Sub
End Class
