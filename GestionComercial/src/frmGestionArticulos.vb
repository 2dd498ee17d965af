Partial Public Class frmGestionArticulos
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Table bound to dgArticulos. ActualizarTabla replaces it with a new DataTable on every reload,
  ''' so any code that uses it works on whatever the latest query returned.
  ''' </summary>
  Dim dtArticulos As DataTable
  ''' <summary>
  ''' Copied from cbAgrupar.SelectedIndex in both AfterSelect and ActualizarTabla. Familia and
  ''' FamiliaSubfamilia share the value 0, so Select Case branches on either name match the same
  ''' grouping.
  ''' </summary>
  Private AgrupacionActual As AgrupacionesArbol
  ''' <summary>
  ''' These hold the Tag codes of the selected tree path as strings. "0" means no restriction at
  ''' that level: level 0 sets the first two to "0", and level 1 sets the second to "0".
  ''' ActualizarTabla reads all three to build its WHERE clause.
  ''' </summary>
  Private CodigoActual As String
  Private Codigo2Actual As String
  Private Codigo3Actual As String

  Friend WithEvents ckMostrarImagenes As System.Windows.Forms.CheckBox
  Friend WithEvents cImagen As System.Windows.Forms.DataGridViewImageColumn
  Friend WithEvents ckFiltrar As System.Windows.Forms.CheckBox
  Friend WithEvents cbFiltro As System.Windows.Forms.ComboBox
  Friend WithEvents txtTexto As System.Windows.Forms.TextBox
  Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
  Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
  Friend WithEvents pbProgreso As System.Windows.Forms.ProgressBar
  Friend WithEvents ckVerArticulosSubfamilias As System.Windows.Forms.CheckBox

  Private Sub CargarArbol(ByVal dt As DataTable, ByVal dt2 As DataTable, Optional ByVal dt3 As DataTable = Nothing)

    ' Limpia nodos o selecciones que hubieran
    tvAgrupacion.Nodes.Clear()

    Dim NodoTodos As TreeNode = tvAgrupacion.Nodes.Add("<Todos>", "<Todos>")
    Dim dvSub As New DataView
    ' A single view sorted by Referencia is reused for every family by changing its RowFilter. It
    ' is only created and filtered when dt2 has rows.
    If dt2.Rows.Count > 0 Then dvSub = New DataView(dt2, "", "Referencia", DataViewRowState.CurrentRows)

    Dim dvCat As New DataView
    If ModuloComun.CategoriaComoNivel3 And dt3 IsNot Nothing Then
      If dt3.Rows.Count > 0 Then dvCat = New DataView(dt3, "", "Referencia", DataViewRowState.CurrentRows)
    End If

    For Each dr As DataRow In dt.Rows
      Dim nodo1 As TreeNode = NodoTodos.Nodes.Add("P" & ExtraeCampo(dr("Codigo"), 0, "dd/MM/yy"), ExtraeCampo(dr("Referencia"), "", "dd/MM/yy") & " - " & ExtraeCampo(dr("Nombre"), "", "dd/MM/yy"))
      nodo1.Tag = CInt(ExtraeCampo(dr("Codigo"), 0, "dd/MM/yy"))

      If dt2.Rows.Count > 0 Then

        ' The filter compares CodigoPadre with the parent code as a quoted literal. For example,
        ' family code 7 gives "CodigoPadre='7'", which selects the subfamilies whose NFamilia was
        ' 7.
        dvSub.RowFilter = "CodigoPadre='" & ExtraeCampo(dr("Codigo"), 0, "dd/MM/yy") & "'"
        If dvSub.Count > 0 Then

          For Each drSub As DataRowView In dvSub
            Dim nodo2 As TreeNode = nodo1.Nodes.Add("S" & ExtraeCampo(drSub("Codigo"), 0, "dd/MM/yy"), ExtraeCampo(drSub("Referencia"), "", "dd/MM/yy") & " - " & ExtraeCampo(drSub("Nombre"), "", "dd/MM/yy"))
            nodo2.Tag = CInt(ExtraeCampo(drSub("Codigo"), 0, "dd/MM/yy"))

            If ModuloComun.CategoriaComoNivel3 And dt3 IsNot Nothing Then

              If dt3.Rows.Count > 0 Then

                ' The category view is filtered the same way, by the subfamily's code, so
                ' categories appear only under their own subfamily.
                dvCat.RowFilter = "CodigoPadre='" & ExtraeCampo(drSub("Codigo"), 0, "dd/MM/yy") & "'"
                If dvCat.Count > 0 Then
                  For Each drCat As DataRowView In dvCat
                    Dim nodo3 As TreeNode = nodo2.Nodes.Add("C" & ExtraeCampo(drCat("Codigo"), 0, "dd/MM/yy"), ExtraeCampo(drCat("Referencia"), "", "dd/MM/yy") & " - " & ExtraeCampo(drCat("Nombre"), "", "dd/MM/yy"))
                    nodo3.Tag = CInt(ExtraeCampo(drCat("Codigo"), 0, "dd/MM/yy"))
                  Next
                End If

              End If

            End If

          Next

        End If

      End If

    Next

    ' Expande el primer nodo cargado
    NodoTodos.Expand()

  End Sub

  ''' <summary>
  ''' Converts the selected node's depth into CodigoActual, Codigo2Actual and Codigo3Actual, sets
  ''' the caption and the menu items, and then reloads the grid. The menu items and the subfamily
  ''' checkbox are reset on every selection and turned back on only for family-tree nodes.
  ''' </summary>
  Private Sub tvAgrupacion_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvAgrupacion.AfterSelect

    AgrupacionActual = cbAgrupar.SelectedIndex
    miAsignarSubfamilia.Enabled = False
    ckVerArticulosSubfamilias.Visible = False
    If ModuloComun.CategoriaComoNivel3 Then miAsignarCategoria.Enabled = False

    ' With no node, the codes keep their previous values and the reload below reuses the previous
    ' filter.
    If Not e.Node Is Nothing Then
      If e.Node.Level = 0 Then
        ' Nodo Todos
        CodigoActual = "0"
        Codigo2Actual = "0"
        lbSeleccionActual.Text = "Todos los Artículos"
      ElseIf e.Node.Level = 1 Then
        ' The integer Tag is converted to its string form, so tag 12 becomes "12" for the quoted
        ' SQL comparison.
        CodigoActual = e.Node.Tag
        Codigo2Actual = "0"
        Select Case AgrupacionActual
          Case AgrupacionesArbol.Familia
            lbSeleccionActual.Text = "Familia: " & e.Node.Text
            miAsignarSubfamilia.Enabled = True
            ckVerArticulosSubfamilias.Visible = True
          Case AgrupacionesArbol.Marca
            lbSeleccionActual.Text = "Marca: " & e.Node.Text
          Case AgrupacionesArbol.Temporada
            lbSeleccionActual.Text = "Temporada: " & e.Node.Text
          Case AgrupacionesArbol.Categoria
            lbSeleccionActual.Text = "Categoria: " & e.Node.Text
          Case AgrupacionesArbol.Calidad
            lbSeleccionActual.Text = "Calidad: " & e.Node.Text
        End Select
      ElseIf e.Node.Level = 2 Then
        CodigoActual = e.Node.Parent.Tag
        Codigo2Actual = e.Node.Tag
        Codigo3Actual = "0"
        Select Case AgrupacionActual
          Case AgrupacionesArbol.FamiliaSubfamilia
            lbSeleccionActual.Text = "Familia: " & e.Node.Parent.Text & vbCrLf & "Subfamilia: " & e.Node.Text
            miAsignarSubfamilia.Enabled = True
            miAsignarCategoria.Enabled = True
        End Select
      ElseIf e.Node.Level = 3 Then
        CodigoActual = e.Node.Parent.Parent.Tag
        Codigo2Actual = e.Node.Parent.Tag
        Codigo3Actual = e.Node.Tag
        Select Case AgrupacionActual
          Case AgrupacionesArbol.FamiliaSubfamilia
            lbSeleccionActual.Text = "Familia: " & e.Node.Parent.Parent.Text & vbCrLf & "Subfamilia: " & e.Node.Parent.Text & vbCrLf & "Categoria: " & e.Node.Text
            miAsignarSubfamilia.Enabled = True
            miAsignarCategoria.Enabled = True
        End Select

      End If
    End If
    ActualizarTabla()

  End Sub

  ''' <summary>
  ''' Reloads the article list from the database using the tree selection and the filter panel. It
  ''' keeps the user's place: the NArticulo of each selected row and the top visible row index are
  ''' saved first, then restored after rebinding. Called after nearly every bulk action and filter
  ''' change.
  ''' </summary>
  Private Sub ActualizarTabla()

    Dim FilaSel As Integer = -1

    ' Guarda los articulos seleccionados para restaurarlos posteriormete
    Dim ArticulosSel As New dsAplicacion.ArticulosDataTable
    If dgArticulos.SelectedRows.Count > 0 Then
      For Each r As DataGridViewRow In dgArticulos.SelectedRows
        ArticulosSel.AddArticulosRow(r.DataBoundItem("NArticulo"))
      Next
    End If

    If dgArticulos.Rows.Count > 0 Then
      FilaSel = dgArticulos.FirstDisplayedScrollingRowIndex
    End If

    dgArticulos.AutoGenerateColumns = False
    ' The grid is unbound before the new table is created and filled, and rebound only once the
    ' query has run.
    dgArticulos.DataSource = Nothing
    dtArticulos = New DataTable
    AgrupacionActual = cbAgrupar.SelectedIndex

    Dim Condicion As String = ""
    If CodigoActual = "0" And Codigo2Actual = "0" Then
      Condicion = ""
    Else
      If CodigoActual <> "0" And Codigo2Actual = "0" Then
        Select Case AgrupacionActual
          Case AgrupacionesArbol.Familia
            Condicion = " AND a.NFamilia='" & CodigoActual & "'"
            ' When subfamily articles are hidden, only articles whose NSubfamilia is null or
            ' compares at or below '0' remain, so a family node alone lists just articles without
            ' a subfamily.
            If Not ckVerArticulosSubfamilias.Checked Then
              ' No ver los Articulos con informada la subfamilia (incluso la subfamilia Todos)
              Condicion = Condicion & " AND ISNULL(a.NSubfamilia,'0')<='0' "
            End If
          Case AgrupacionesArbol.Marca
            Condicion = " AND a.NMarca='" & CodigoActual & "'"
          Case AgrupacionesArbol.Temporada
            Condicion = " AND a.NTemporada='" & CodigoActual & "'"
          Case AgrupacionesArbol.Categoria
            Condicion = " AND a.NCategoria='" & CodigoActual & "'"
          Case AgrupacionesArbol.Calidad
            Condicion = " AND a.NCalidad='" & CodigoActual & "'"
        End Select
      Else
        ' Reached from levels 2 and 3 of the family tree. For example, family 3, subfamily 8 and
        ' category 2 give " AND a.NFamilia='3' AND a.NSubfamilia='8' AND a.NCategoria='2'". Level
        ' 2 sets Codigo3Actual to "0", so no category clause is added there.
        If CodigoActual <> "0" And Codigo2Actual <> "0" Then
          Select Case AgrupacionActual
            Case AgrupacionesArbol.FamiliaSubfamilia
              Condicion = " AND a.NFamilia='" & CodigoActual & "' AND a.NSubfamilia='" & Codigo2Actual & "'"
              If Not String.IsNullOrEmpty(Codigo3Actual) AndAlso Codigo3Actual <> "0" Then Condicion = Condicion & " AND a.NCategoria='" & Codigo3Actual & "'"
          End Select
        End If
      End If
    End If

    ' Componer los filtros del panel de accion
    If ckFiltrar.Checked Then
      ' Index values follow the Filtros enum order. Text filters match anywhere in the field. For
      ' the modification date, the upper bound is dtHasta plus one day, so a Hasta of day N gives
      ' a range ending at day N+1. The creation and removal ranges use dtHasta as it is.
      Select Case cbFiltro.SelectedIndex
        Case 0
          Condicion = Condicion & " AND a.Referencia LIKE '%" & ModuloComun.SqlStr(txtTexto.Text) & "%'"
        Case 1
          Condicion = Condicion & " AND a.Nombre LIKE '%" & ModuloComun.SqlStr(txtTexto.Text) & "%'"
        Case 2
          Condicion = Condicion & " AND (a.FechaCreacion BETWEEN '" & ModuloComun.SqlFecha(dtDesde.Value, False) & "' AND '" & ModuloComun.SqlFecha(dtHasta.Value, False) & "')"
        Case 3
          Condicion = Condicion & " AND (a.FechaModificacion BETWEEN '" & ModuloComun.SqlFecha(dtDesde.Value, False) & "' AND '" & ModuloComun.SqlFecha(dtHasta.Value.AddDays(1), False) & "')"
        Case 4
          Condicion = Condicion & " AND (a.FechaBaja BETWEEN '" & ModuloComun.SqlFecha(dtDesde.Value, False) & "' AND '" & ModuloComun.SqlFecha(dtHasta.Value, False) & "')"
      End Select
    End If

    ' LEFT OUTER JOINs keep articles that have no IVA type, template or production template, and
    ' those name columns come back null. The image column and its join are added only when images
    ' are shown, and take the Imagenes row with NSeccion '1'.
    ModuloComun.ConsultaSQL("SELECT ti.Nombre as TipoIVA, gc.Nombre as PlantillaFichaTecnica, gp.Nombre as PlantillaProduccion" & IIf(ckMostrarImagenes.Checked, ", i.Imagen", "") & ", a.* " & _
                            "FROM Articulos a " & _
                            "LEFT OUTER JOIN TiposIVA ti ON a.NIVA=ti.NIVA " & _
                            "LEFT OUTER JOIN GruposCaracteristicas gc ON a.NPlantilla=gc.Codigo " & _
                            "LEFT OUTER JOIN GruposProduccion gp ON a.NPlantillaProduccion=gp.Codigo " & _
                            IIf(ckMostrarImagenes.Checked, "LEFT OUTER JOIN (SELECT NArticulo,Imagen FROM Imagenes WHERE NSeccion='1') i ON a.NArticulo=i.NArticulo ", "") & _
                            "WHERE 1=1 " & Condicion & " ORDER BY a.Referencia", dtArticulos, -1)
    cImagen.Visible = ckMostrarImagenes.Checked
    ' Row height is set on the template before rebinding so the new rows use it: 80 with images,
    ' 22 without.
    If ckMostrarImagenes.Checked Then dgArticulos.RowTemplate.Height = 80 Else dgArticulos.RowTemplate.Height = 22
    dgArticulos.DataSource = dtArticulos

    ' Restaura los articulos seleccionados
    Dim SelArt As New DataView(ArticulosSel, "", "NArticulo", DataViewRowState.CurrentRows)

    ' The selection is cleared so that only the previously chosen articles end up selected after
    ' binding.
    dgArticulos.ClearSelection()
    If ArticulosSel.Rows.Count > 0 Then
      For Each r As DataGridViewRow In dgArticulos.Rows
        SelArt.RowFilter = "NArticulo='" & r.DataBoundItem("NArticulo") & "'"
        If SelArt.Count > 0 Then r.Selected = True
      Next
    End If

    ' The saved top row is restored only if that index still exists after reloading.
    If FilaSel < dgArticulos.Rows.Count And FilaSel >= 0 Then
      dgArticulos.FirstDisplayedCell = dgArticulos.Rows(FilaSel).Cells(IIf(ckMostrarImagenes.Checked, 1, 2))
    End If


  End Sub

  Private Sub miCambiarReferencia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miCambiarReferencia.Click
    ' Exactly one row is required. An empty InputBox result, as returned when the box is
    ' cancelled, changes nothing.
    If dgArticulos.SelectedRows.Count = 1 Then
      Dim Referencia = InputBox("Introduzca la Nueva Referencia", "Cambiar Referencia del Artículo")
      If Referencia <> "" Then
        Dim Fila As DataRowView = dgArticulos.SelectedRows(0).DataBoundItem
        ' Apostrophes in the new value are replaced by ´ so they cannot end the SQL string
        ' literal. The modification date is stamped at the same time.
        Dim iRes As Integer = EjecutaSQL("UPDATE Articulos SET Referencia='" & Replace(Referencia, "'", "´") & "', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & Fila("NArticulo") & "'", True, Nothing, Nothing)
        ActualizarTabla()
      End If
    Else
      MsgBox("Seleccione un artículo para cambiar la referéncia", MsgBoxStyle.Exclamation)
    End If

  End Sub

  Private Sub miCambiarNombre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miCambiarNombre.Click
    If dgArticulos.SelectedRows.Count > 0 Then
      Dim Nombre As String = InputBox("Introduzca el nuevo nombre", "Cambiar nombre del Artículo")
      If Nombre <> "" Then
        If MsgBox("¿Está seguro de cambiar el nombre a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
          ' Every selected article receives the same name in its own UPDATE, and the table is
          ' reloaded only once, after all of them.
          For Each rFila As DataGridViewRow In dgArticulos.SelectedRows
            Dim Fila As DataRowView = rFila.DataBoundItem
            Dim iRes As Integer = EjecutaSQL("UPDATE Articulos SET Nombre='" & Replace(Nombre, "'", "´") & "', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & Fila("NArticulo") & "'", True, Nothing, Nothing)
          Next
          ActualizarTabla()
        End If
      End If
    Else
      MsgBox("Seleccione uno o mas artículos para cambiar el nombre", MsgBoxStyle.Exclamation)
    End If
  End Sub

  Private Sub miDardeBaja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miDardeBaja.Click
    If dgArticulos.SelectedRows.Count > 0 Then
      If MsgBox("¿Está seguro de dar de baja los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        pbProgreso.Value = 0
        pbProgreso.Maximum = dgArticulos.SelectedRows.Count
        pbProgreso.Visible = True
        Application.DoEvents()
        For Each rFila As DataGridViewRow In dgArticulos.SelectedRows
          Dim Fila As DataRowView = rFila.DataBoundItem
          ' Only articles not already Descatalogado are updated, so an article already removed
          ' keeps its original FechaBaja. FechaBaja gets today's date without the time.
          If Not CType(ExtraeCampo(Fila("Descatalogado"), False, "dd/MM/yy"), Boolean) Then
            Dim iRes As Integer = EjecutaSQL("UPDATE Articulos SET Descatalogado='1', FechaBaja='" & SqlFecha(Now.Date, False) & "', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & Fila("NArticulo") & "'", True, Nothing, Nothing)
            If iRes > 0 Then
              Fila.Row("FechaBaja") = Now.Date
              Fila.Row("Descatalogado") = True
            End If
          End If
          pbProgreso.Value += 1
          Application.DoEvents()
        Next
        ' The reload replaces the in-memory row edits made above with the database values.
        ActualizarTabla()
        pbProgreso.Value = 0
        pbProgreso.Visible = False
        MsgBox("Operación Realizada", MsgBoxStyle.Information)
      End If
    Else
      MsgBox("Seleccione uno o mas artículos para darlos de baja", MsgBoxStyle.Exclamation)
    End If
  End Sub

  Private Sub miDardeAlta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miDardeAlta.Click
    If dgArticulos.SelectedRows.Count > 0 Then
      If MsgBox("¿Está seguro de dar de alta los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        pbProgreso.Value = 0
        pbProgreso.Maximum = dgArticulos.SelectedRows.Count
        pbProgreso.Visible = True
        Application.DoEvents()
        For Each rFila As DataGridViewRow In dgArticulos.SelectedRows
          Dim Fila As DataRowView = rFila.DataBoundItem
          ' Only Descatalogado articles are restored, and their FechaBaja is cleared to Null in
          ' the same UPDATE.
          If CType(ExtraeCampo(Fila("Descatalogado"), False, "dd/MM/yy"), Boolean) Then
            Dim iRes As Integer = EjecutaSQL("UPDATE Articulos SET Descatalogado='0', FechaBaja=Null, FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo='" & Fila("NArticulo") & "'", True, Nothing, Nothing)
          End If
          pbProgreso.Value += 1
          Application.DoEvents()
        Next
        ActualizarTabla()
        pbProgreso.Value = 0
        pbProgreso.Visible = False
        MsgBox("Operación Realizada", MsgBoxStyle.Information)
      End If
    Else
      MsgBox("Seleccione uno o mas artículos para darlos de alta", MsgBoxStyle.Exclamation)
    End If
  End Sub


End Class
