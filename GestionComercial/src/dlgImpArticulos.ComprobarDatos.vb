' Checks the rows of an article-import grid against the database and lets the user assign family,
' subfamily, brand and season codes to selected rows. ComprobarDatos reads the existing articles,
' with their stocked size/color combinations, and the lookup tables once. It then turns each
' marked row's names into codes and colors the row by whether it is a new combination, one already
' in stock, or a new article with no family. Resolved codes are cached in each cell's Tag, and a
' lookup runs only while that Tag is empty, so codes set earlier by the Asignar menu handlers are
' kept. Each handler opens a dlgBuscador picker, writes the chosen name and code to the selected
' rows, and copies them to unselected rows that share the same reference.
Partial Public Class dlgImpArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Status label, shown only while ComprobarDatos runs.
    ''' </summary>
    Friend WithEvents lbEspera As System.Windows.Forms.Label
    ''' <summary>
    ''' Checkbox column; ComprobarDatos resolves and colors only the rows whose value here evaluates
    ''' to True.
    ''' </summary>
    Friend WithEvents cMarcar As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Article reference column: the key matched against existing articles and used to spread
    ''' assignments across all rows of one article.
    ''' </summary>
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Runs in one pass on the UI thread, calling Application.DoEvents so the label and bar
    ''' repaint. Final colors are green for a reference/size/color combination not yet in stock,
    ''' yellow for one already present, and gray for a new article without a family.
    ''' </summary>
    Private Sub ComprobarDatos()
        Barra.Value = 0
        ' Maximum is the full row count, so the bar advances once for every row, marked or not.
        Barra.Maximum = dgArticulos.Rows.Count
        lbEspera.Text = "Comprobando Datos Espere..."
        lbEspera.Visible = True
        ' Lets the label paint before the blocking queries below.
        Application.DoEvents()

        Dim dsArt As DataSet
        ' Each result row is one article paired with one distinct Talla/Color from StockArticulos.
        ' Because of the inner join, an article with no stock rows does not appear here and is
        ' treated below as new.
        ConsultaSQL("Select a.NArticulo,a.Referencia,a.NGrupoTallas,a.NGrupoColores,s.Talla,s.Color From Articulos a INNER JOIN (SELECT NArticulo,Talla,Color FROM StockArticulos GROUP BY NArticulo,Talla,Color) s ON a.NArticulo=s.NArticulo ", dsArt)
        Dim dtTemporadas As New DataTable
        Dim dtCategorias As New DataTable
        Dim dtGrupoTallas As New DataTable
        Dim dtGrupoColores As New DataTable
        Dim dtTallas As New DataTable
        Dim dtColores As New DataTable
        Dim dtAlmacenes As New DataTable
        Dim dtIvas As New DataTable
        Dim dtPlantillas As New DataTable
        Dim dsFamilias As DataSet
        Dim dsSubfamilias As DataSet
        Dim dsMarcas As DataSet
        ' Lookup tables are read once and then filtered in memory by name for every grid row,
        ' instead of querying the database per row.
        ConsultaSQL("Select NFamilia,Nombre from Familias", dsFamilias)
        ConsultaSQL("Select NFamilia,NSubfamilia,Nombre from Subfamilias", dsSubfamilias)
        ConsultaSQL("Select NMarca,Marca as Nombre from Marcas", dsMarcas)
        ConsultaSQL("Select NTemporada,Nombre from Temporadas", dtTemporadas, -1)
        ConsultaSQL("Select NCategoria,Nombre from Categorias", dtCategorias, -1)
        ConsultaSQL("Select NGrupoTallas,Nombre from GruposTallas", dtGrupoTallas, -1)
        ConsultaSQL("Select NGrupoColores,Nombre from GruposColores", dtGrupoColores, -1)
        ConsultaSQL("Select NGrupoTallas, Talla from Tallas", dtTallas, -1)
        ConsultaSQL("Select NGrupoColores, Color from Colores", dtColores, -1)
        ConsultaSQL("Select NIVA, Nombre from TiposIVA", dtIvas, -1)
        ConsultaSQL("Select Codigo, Nombre from GruposCaracteristicas", dtPlantillas, -1)
        ConsultaSQL("Select * from Almacenes", dtAlmacenes, -1)

        Dim dtTipoIvaPred As New DataTable
        ' Concatenating True produces the text "True" for the comparison. The first default VAT
        ' type found becomes the fallback for rows whose VAT name matches nothing.
        ConsultaSQL("Select NIva from TiposIva Where Predefinido='" & True & "'", dtTipoIvaPred, -1)
        Dim nTipoIva As String
        If dtTipoIvaPred.Rows.Count > 0 Then
            nTipoIva = ExtraeCampo(dtTipoIvaPred.Rows(0).Item("NIva"), "", "dd/MM/yy")
        Else
            ' With no default type, an unmatched VAT name leaves the Tag empty, so the lookup is
            ' tried again on the next check.
            nTipoIva = ""
        End If
        For Each fila As DataGridViewRow In dgArticulos.Rows
            ' Unmarked rows keep their current color but still advance the progress bar below.
            If ExtraeCampo(fila.Cells(cMarcar.Index).Value, True, "dd/MM/yy") = True Then
                Dim OKTallaColor As Boolean = False

                ' With sizes and colors disabled, every row gets the zero group codes, which later
                ' makes ValorTalla and ValorColor fall back to NINGUNA and NINGUNO.
                If moduloSinTallaColor Then
                    fila.Cells(cGrupoTallas.Name).Tag = "00"
                    fila.Cells(cGrupoColores.Name).Tag = "0"
                Else
                    ' Group codes are resolved for every marked row, new or existing, because they
                    ' decide below whether the row's size and color are used at all. Unmatched
                    ' group names get "00" or "0", which later read as zero.
                    If CStr(fila.Cells(cGrupoTallas.Name).Tag) = "" Then
                        Dim dv As New DataView(dtGrupoTallas, "Nombre='" & SqlStr(CStr(fila.Cells(cGrupoTallas.Name).Value)) & "'", "", DataViewRowState.CurrentRows)
                        If dv.ToTable.Rows.Count > 0 Then
                            fila.Cells(cGrupoTallas.Name).Tag = CStr(ExtraeCampo(dv.ToTable.Rows(0).Item("NGrupoTallas"), "00", "dd/MM/yy"))
                        Else
                            fila.Cells(cGrupoTallas.Name).Tag = "00"
                        End If
                    End If
                    If CStr(fila.Cells(cGrupoColores.Name).Tag) = "" Then
                        Dim dv As New DataView(dtGrupoColores, "Nombre='" & SqlStr(CStr(fila.Cells(cGrupoColores.Name).Value)) & "'", "", DataViewRowState.CurrentRows)
                        If dv.ToTable.Rows.Count > 0 Then
                            fila.Cells(cGrupoColores.Name).Tag = CStr(ExtraeCampo(dv.ToTable.Rows(0).Item("NGrupoColores"), 0, "dd/MM/yy"))
                        Else
                            fila.Cells(cGrupoColores.Name).Tag = "0"
                        End If
                    End If
                End If

                ' The first lookup is by reference only. No match means a new article, whose
                ' descriptive fields must be resolved. A match means the article exists, and only
                ' its size/color combination is checked later.
                Dim dv1 As New DataView(dsArt.Tables(0), "Referencia='" & SqlStr(CStr(fila.Cells(cReferencia.Name).Value)) & "'", "", DataViewRowState.CurrentRows)
                If dv1.ToTable.Rows.Count <= 0 Then
                    OKTallaColor = False
                    If CStr(fila.Cells(cFamilia.Name).Tag) = "" Then
                        If CStr(fila.Cells(cFamilia.Name).Value) <> "" Then
                            ' The name is cut to 50 characters before matching, so a longer
                            ' imported value matches a stored name equal to its first 50
                            ' characters.
                            Dim dv As New DataView(dsFamilias.Tables(0), "Nombre='" & SqlStr(Mid(fila.Cells(cFamilia.Name).Value, 1, 50)) & "'", "", DataViewRowState.CurrentRows)
                            If dv.ToTable.Rows.Count > 0 Then
                                fila.Cells(cFamilia.Name).Tag = CStr(ExtraeCampo(dv.ToTable.Rows(0).Item("NFamilia"), "", "dd/MM/yy"))
                            End If
                        End If
                    End If
                    ' A subfamily is looked up together with its family code, so this step needs
                    ' the family resolved just above and is skipped while the family Tag is empty.
                    If CStr(fila.Cells(cSubfamilia.Name).Tag) = "" And CStr(fila.Cells(cFamilia.Name).Tag) <> "" Then
                        If CStr(fila.Cells(cSubfamilia.Name).Value) <> "" Then
                            ' The family Tag is converted to an integer through TextoNumerico,
                            ' with "0" as its fallback, before it is put into the filter.
                            Dim dv As New DataView(dsSubfamilias.Tables(0), "NFamilia='" & CInt(TextoNumerico(fila.Cells(cFamilia.Name).Tag, "0", -1, False)) & "' and Nombre='" & SqlStr(Mid(fila.Cells(cSubfamilia.Name).Value, 1, 50)) & "'", "", DataViewRowState.CurrentRows)
                            If dv.ToTable.Rows.Count > 0 Then
                                fila.Cells(cSubfamilia.Name).Tag = CStr(ExtraeCampo(dv.ToTable.Rows(0).Item("NSubFamilia"), "", "dd/MM/yy"))
                            End If
                        End If
                    End If
                    If CStr(fila.Cells(cMarca.Name).Tag) = "" Then
                        Dim dv As New DataView(dsMarcas.Tables(0), "Nombre='" & SqlStr(CStr(fila.Cells(cMarca.Name).Value)) & "'", "", DataViewRowState.CurrentRows)
                        If dv.ToTable.Rows.Count > 0 Then
                            fila.Cells(cMarca.Name).Tag = CStr(ExtraeCampo(dv.ToTable.Rows(0).Item("NMarca"), "", "dd/MM/yy"))
                        End If
                    End If
                    ' With VersionArticulosWeb set, season and category are not resolved, and
                    ' their Tags stay as they are.
                    If Not VersionArticulosWeb Then
                        If CStr(fila.Cells(cTemporada.Name).Tag) = "" Then
                            Dim dv As New DataView(dtTemporadas, "Nombre='" & SqlStr(CStr(fila.Cells(cTemporada.Name).Value)) & "'", "", DataViewRowState.CurrentRows)
                            If dv.ToTable.Rows.Count > 0 Then
                                fila.Cells(cTemporada.Name).Tag = CStr(ExtraeCampo(dv.ToTable.Rows(0).Item("NTemporada"), "", "dd/MM/yy"))
                            End If
                        End If
                        If CStr(fila.Cells(cCategoria.Name).Tag) = "" Then
                            Dim dv As New DataView(dtCategorias, "Nombre='" & SqlStr(CStr(fila.Cells(cCategoria.Name).Value)) & "'", "", DataViewRowState.CurrentRows)
                            If dv.ToTable.Rows.Count > 0 Then
                                fila.Cells(cCategoria.Name).Tag = CStr(ExtraeCampo(dv.ToTable.Rows(0).Item("NCategoria"), "", "dd/MM/yy"))
                            End If
                        End If
                    End If
                    If CStr(fila.Cells(cTipoIVA.Name).Tag) = "" Then
                        Dim dv As New DataView(dtIvas, "Nombre='" & SqlStr(CStr(fila.Cells(cTipoIVA.Name).Value)) & "'", "", DataViewRowState.CurrentRows)
                        If dv.ToTable.Rows.Count > 0 Then
                            fila.Cells(cTipoIVA.Name).Tag = CStr(ExtraeCampo(dv.ToTable.Rows(0).Item("NIVA"), "", "dd/MM/yy"))
                        Else
                            ' An unmatched VAT name takes the default type loaded above.
                            fila.Cells(cTipoIVA.Name).Tag = nTipoIva
                        End If
                    End If
                    If CStr(fila.Cells(cPlantilla.Name).Tag) = "" Then
                        ' The template lookup runs only for a non-empty name, and no default is
                        ' applied when the name is not found.
                        If CStr(fila.Cells(cPlantilla.Name).Value) <> "" Then
                            Dim dv As New DataView(dtPlantillas, "Nombre='" & SqlStr(CStr(fila.Cells(cPlantilla.Name).Value)) & "'", "", DataViewRowState.CurrentRows)
                            If dv.ToTable.Rows.Count > 0 Then
                                fila.Cells(cPlantilla.Name).Tag = CStr(ExtraeCampo(dv.ToTable.Rows(0).Item("Codigo"), "", "dd/MM/yy"))
                            End If
                        End If
                    End If
                    ' Family is the only field required for a new article. The test reads the cell
                    ' Value, not the Tag, so a family name that matched nothing in Familias still
                    ' passes. Without a family, OKTallaColor stays False and the row ends gray
                    ' below, with this error text attached.
                    If CStr(fila.Cells(cFamilia.Name).Value) = "" Then
                        fila.DefaultCellStyle.BackColor = Color.LightSalmon
                        fila.ErrorText = "No se ha especificado una familia."
                    Else
                        OKTallaColor = True
                    End If
                Else
                    OKTallaColor = True
                End If
                ' Size becomes NINGUNA when the cell is empty or the size group code is zero. For
                ' example, talla "M" with group Tag "00" gives NINGUNA, so the row is matched
                ' against the article's entry without sizes. The value is cut to 10 characters,
                ' and color to 100.
                Dim ValorTalla As String = Mid(IIf(CStr(fila.Cells(cTalla.Name).Value) = "" Or CInt(TextoNumerico(fila.Cells(cGrupoTallas.Name).Tag, "0", -1, False)) = 0, "NINGUNA", CStr(fila.Cells(cTalla.Name).Value)), 1, 10)
                Dim ValorColor As String = Mid(IIf(CStr(fila.Cells(cColor.Name).Value) = "" Or CInt(TextoNumerico(fila.Cells(cGrupoColores.Name).Tag, "0", -1, False)) = 0, "NINGUNO", CStr(fila.Cells(cColor.Name).Value)), 1, 100)
                ' The second lookup, by reference, size and color, tells a new combination apart
                ' from one already in stock.
                dv1 = New DataView(dsArt.Tables(0), "Referencia='" & SqlStr(fila.Cells(cReferencia.Name).Value) & "' AND Talla='" & SqlStr(ValorTalla) & "' AND Color='" & SqlStr(ValorColor) & "'", "", DataViewRowState.CurrentRows)
                If dv1.ToTable.Rows.Count <= 0 And OKTallaColor Then
                    fila.DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    If OKTallaColor Then
                        fila.DefaultCellStyle.BackColor = Color.LightYellow
                    Else
                        fila.DefaultCellStyle.BackColor = Color.LightGray
                    End If
                End If
            End If
            ' Keeps Value from going past Maximum.
            If Barra.Value < Barra.Maximum Then
                Barra.Value += 1
            End If
            ' Pumps messages every 20 rows; with 45 rows this happens at values 20 and 40.
            If Barra.Value Mod 20 = 0 Then
                Application.DoEvents()
            End If
        Next
        lbEspera.Visible = False
    End Sub

    Private Sub txtSeparador_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSeparador.TextChanged
    End Sub

    Private Sub AsignarFamiliaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AsignarFamiliaToolStripMenuItem.Click
        ' Does nothing without a selection. Otherwise it picks a family, applies it to the
        ' selected rows and spreads it to sibling rows.
        If dgArticulos.SelectedRows.Count <= 0 Then Exit Sub
        Dim DlgB As New dlgBuscador
        DlgB.Owner = Me
        DlgB.TipoBuscador = dlgBuscador.Buscadores.Familias
        DlgB.ShowDialog()
        ' An empty Codigo means the picker was closed without a choice, so no row changes.
        If Not (DlgB.Codigo = "") Then
            Dim referencia As String = ""
            For Each fila As DataGridViewRow In dgArticulos.SelectedRows
                fila.Cells(cFamilia.Name).Value = DlgB.Nombre
                fila.Cells(cFamilia.Name).Tag = DlgB.Codigo
                ' The subfamily is cleared because it belongs to the previous family. With an
                ' empty Value, ComprobarDatos will also skip its lookup.
                fila.Cells(cSubfamilia.Name).Value = ""
                fila.Cells(cSubfamilia.Name).Tag = ""
                ' referencia holds the last reference spread, so consecutive selected rows of one
                ' article skip the full-grid scan. Rows of the same article that are not
                ' consecutive trigger another scan.
                If referencia <> fila.Cells(cReferencia.Name).Value Then
                    referencia = fila.Cells(cReferencia.Name).Value
                    For Each fila2 As DataGridViewRow In dgArticulos.Rows
                        ' Only unselected rows with the same reference and a different family name
                        ' are updated, so all size/color rows of an article end with one family.
                        If Not (fila2.Selected) And fila2.Cells(cReferencia.Name).Value = fila.Cells(cReferencia.Name).Value And fila2.Cells(cFamilia.Name).Value <> fila.Cells(cFamilia.Name).Value Then
                            fila2.Cells(cFamilia.Name).Value = DlgB.Nombre
                            fila2.Cells(cFamilia.Name).Tag = DlgB.Codigo
                            fila2.Cells(cSubfamilia.Name).Value = ""
                            fila2.Cells(cSubfamilia.Name).Tag = ""
                        End If
                    Next
                End If
            Next
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so the picker is released
        ' here explicitly.
        DlgB.Dispose()
    End Sub

    Private Sub AsignarSubfamiliaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AsignarSubfamiliaToolStripMenuItem.Click
        If dgArticulos.SelectedRows.Count <= 0 Then Exit Sub
        Dim DlgB As New dlgBuscador
        ' The subfamily picker is filtered by the first selected row's family code, and that one
        ' choice is applied to every selected row.
        If CStr(dgArticulos.SelectedRows(0).Cells(cFamilia.Name).Tag) = "" Then
            MsgBox("Antes de elegir una subfamilia debe elegir una familia", MsgBoxStyle.Exclamation)
            DlgB.Dispose()
            Exit Sub
        End If
        DlgB.Owner = Me
        DlgB.NFamilia = dgArticulos.SelectedRows(0).Cells(cFamilia.Name).Tag
        DlgB.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        DlgB.ShowDialog()
        If Not (DlgB.Codigo = "") Then
            Dim referencia As String = ""
            For Each fila As DataGridViewRow In dgArticulos.SelectedRows
                fila.Cells(cSubfamilia.Name).Value = DlgB.Nombre
                fila.Cells(cSubfamilia.Name).Tag = DlgB.Codigo
                ' Spreads the subfamily to rows of the same reference in the same way the family
                ' handler does, but leaves their family as it is.
                If referencia <> fila.Cells(cReferencia.Name).Value Then
                    referencia = fila.Cells(cReferencia.Name).Value
                    For Each fila2 As DataGridViewRow In dgArticulos.Rows
                        If Not (fila2.Selected) And fila2.Cells(cReferencia.Name).Value = fila.Cells(cReferencia.Name).Value And fila2.Cells(cSubfamilia.Name).Value <> fila.Cells(cSubfamilia.Name).Value Then
                            fila2.Cells(cSubfamilia.Name).Value = DlgB.Nombre
                            fila2.Cells(cSubfamilia.Name).Tag = DlgB.Codigo
                        End If
                    Next
                End If
            Next
        End If
        DlgB.Dispose()
    End Sub

    Private Sub txtMarca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMarca.TextChanged
        ' The brand text box is reformatted on every change through the shared FormatoTextBox
        ' helper, with option 1.
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Follows the family handler's pattern for brands but does not touch the subfamily.
    ''' </summary>
    Private Sub AsginarMarcaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AsginarMarcaToolStripMenuItem.Click
        If dgArticulos.SelectedRows.Count <= 0 Then Exit Sub
        Dim DlgB As New dlgBuscador
        DlgB.Owner = Me
        DlgB.TipoBuscador = dlgBuscador.Buscadores.Marcas
        DlgB.ShowDialog()
        If Not (DlgB.Codigo = "") Then
            Dim referencia As String = ""
            For Each fila As DataGridViewRow In dgArticulos.SelectedRows
                fila.Cells(cMarca.Name).Value = DlgB.Nombre
                fila.Cells(cMarca.Name).Tag = DlgB.Codigo
                If referencia <> fila.Cells(cReferencia.Name).Value Then
                    referencia = fila.Cells(cReferencia.Name).Value
                    For Each fila2 As DataGridViewRow In dgArticulos.Rows
                        If Not (fila2.Selected) And fila2.Cells(cReferencia.Name).Value = fila.Cells(cReferencia.Name).Value And fila2.Cells(cMarca.Name).Value <> fila.Cells(cMarca.Name).Value Then
                            fila2.Cells(cMarca.Name).Value = DlgB.Nombre
                            fila2.Cells(cMarca.Name).Tag = DlgB.Codigo
                        End If
                    Next
                End If
            Next
        End If
        DlgB.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the season Tag whatever the value of VersionArticulosWeb, even though ComprobarDatos
    ''' skips resolving seasons when that flag is set.
    ''' </summary>
    Private Sub AsignarTemporadaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AsignarTemporadaToolStripMenuItem.Click
        If dgArticulos.SelectedRows.Count <= 0 Then Exit Sub
        Dim DlgB As New dlgBuscador
        DlgB.Owner = Me
        DlgB.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        DlgB.ShowDialog()
        If Not (DlgB.Codigo = "") Then
            Dim referencia As String = ""
            For Each fila As DataGridViewRow In dgArticulos.SelectedRows
                fila.Cells(cTemporada.Name).Value = DlgB.Nombre
                ' Writing the code into the Tag stops ComprobarDatos from looking the season up
                ' again by name.
                fila.Cells(cTemporada.Name).Tag = DlgB.Codigo
                If referencia <> fila.Cells(cReferencia.Name).Value Then
                    referencia = fila.Cells(cReferencia.Name).Value
                    For Each fila2 As DataGridViewRow In dgArticulos.Rows
                        If Not (fila2.Selected) And fila2.Cells(cReferencia.Name).Value = fila.Cells(cReferencia.Name).Value And fila2.Cells(cTemporada.Name).Value <> fila.Cells(cTemporada.Name).Value Then
                            fila2.Cells(cTemporada.Name).Value = DlgB.Nombre
                            fila2.Cells(cTemporada.Name).Tag = DlgB.Codigo
                        End If
                    Next
                End If
            Next
        End If
        DlgB.Dispose()
    End Sub
End Class
