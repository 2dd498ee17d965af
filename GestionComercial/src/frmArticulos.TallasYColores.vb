' Keeps the size and colour grids of the article form valid and matched against the size group and
' colour group chosen for the article, and handles several other article fields: the discontinued
' date, the subfamily and its automatic reference, price recalculation and image section codes.
' Each grid follows the same cycle. EditingControlShowing attaches a TextChanged handler to the
' shared editing TextBox held in textoDgReferencias, CellEndEdit detaches it and normalises the
' value, and RowValidating flags rows that are unknown or duplicated. The add buttons rebuild a
' grid from the items checked in a dialog. The delete buttons remove selected rows unless
' clsDatosArticulo reports the value is used in movements.
Imports System.Data.SqlClient
Imports GestionComercial.ModuloComun
Imports Controld
Imports System.Drawing.Imaging
Imports iTextSharp.text.pdf
Imports iTextSharp.text.xml
Imports System.Web.UI
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Data
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its Tag holds the colour group code passed to every colour lookup below; when chColores is
    ''' unchecked the code "0" is used instead.
    ''' </summary>
    Friend WithEvents lbGrupoColores As System.Windows.Forms.Label

#Region "DATAGRIDVIEW TALLAS"
    ''' <summary>
    ''' Both handlers are removed because either one may have been attached in
    ''' EditingControlShowing. The grid reuses its editing TextBox, so handlers left attached would
    ''' pile up and fire several times on later edits.
    ''' </summary>
    Private Sub dgTallas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTallas.CellEndEdit
        If Not textoDgReferencias Is Nothing Then RemoveHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged : RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
        Dim nombreCol As String = dgTallas.Columns(e.ColumnIndex).Name
        ' Only the size column is resolved against the group. The typed text is replaced by the
        ' Talla value the lookup returns, and the English name is filled in. If the lookup finds
        ' no row, the typed text stays as entered.
        If nombreCol = cTallaTallas.Name Then
            If dgTallas.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' The group code is the last two characters of lbGrupoTallas, so "Grupo 05" gives
                ' "05"; when chTallas is unchecked "00" is used.
                Dim dt As DataTable = clsDatosArticulo.CargarTablaTallasGrupo(IIf(chTallas.Checked, Microsoft.VisualBasic.Right(lbGrupoTallas.Text, 2), "00"), dgTallas.Item(e.ColumnIndex, e.RowIndex).Value)
                If dt.Rows.Count > 0 Then
                    dgTallas.Item(e.ColumnIndex, e.RowIndex).Value = ExtraeCampo(dt.Rows(0).Item("Talla"), "")
                    dgTallas.Item(cTallaInglesTallas.Name, e.RowIndex).Value = ExtraeCampo(dt.Rows(0).Item("TallaIngles"), "")
                End If
            End If
        End If
    End Sub
    Private Sub dgTallas_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTallas.EditingControlShowing
        ' The column is taken from the first selected cell rather than from e. The TextBox is
        ' stored in the form field so that CellEndEdit can later detach the handler added here.
        If dgTallas.SelectedCells.Count > 0 Then
            Dim nombreCol As String = dgTallas.Columns(dgTallas.SelectedCells.Item(0).ColumnIndex).Name
            If nombreCol = cTallaTallas.Name Then
                textoDgReferencias = e.Control
                ' An empty filter loads every size in the group, and those rows become the
                ' autocomplete list for the size cell.
                Dim dt As DataTable = clsDatosArticulo.CargarTablaTallasGrupo(IIf(chTallas.Checked, Microsoft.VisualBasic.Right(lbGrupoTallas.Text, 2), "00"), "")
                GenerarAutoCompleteSourceTextBox(textoDgReferencias, dt)
                AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            Else
                textoDgReferencias = e.Control
                ' Autocomplete is switched off because the same TextBox instance may still carry
                ' the size list from an earlier edit.
                textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None
                AddHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub
    ''' <summary>
    ''' Validation only sets ErrorText and never sets e.Cancel, so a flagged row is marked but the
    ''' user can still leave it. The lookup runs before the new-row check, using whatever value the
    ''' size cell holds.
    ''' </summary>
    Private Sub dgTallas_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgTallas.RowValidating
        Dim dt As DataTable = clsDatosArticulo.CargarTablaTallasGrupo(IIf(chTallas.Checked, Microsoft.VisualBasic.Right(lbGrupoTallas.Text, 2), "00"), dgTallas.Item(cTallaTallas.Index, e.RowIndex).Value)
        If Not dgTallas.Rows(e.RowIndex).IsNewRow Then
            If dt.Rows.Count > 0 Then
                dgTallas.Rows(e.RowIndex).ErrorText = ""
            Else
                dgTallas.Rows(e.RowIndex).ErrorText = "No existe la talla especificada en el grupo de tallas."
            End If
            ' Every row is scanned, including the placeholder new row, and values are compared as
            ' strings. A duplicate message overwrites the not-found message, so a repeated size
            ' that is also unknown shows only "Ya existe".
            Dim existeRepetido As Boolean = False
            For Each fila As DataGridViewRow In dgTallas.Rows
                If CStr(dgTallas.Item(cTallaTallas.Name, e.RowIndex).Value) = CStr(fila.Cells(cTallaTallas.Name).Value) And fila.Index <> e.RowIndex Then
                    existeRepetido = True

                End If
            Next
            If existeRepetido Then
                dgTallas.Rows(e.RowIndex).ErrorText = "Ya existe esta talla en la tabla."
            Else

            End If
        Else

        End If
    End Sub
    Private Sub btnAñadirTallas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirTallas.Click
        ' With "00" the dialog opens without its list filled in, because of the check below.
        Dim codigoGrupoTalla As String = IIf(chTallas.Checked, Microsoft.VisualBasic.Right(lbGrupoTallas.Text, 2), "00")
        Dim dlg As New dlgAñadirTallas
        dlg.NGrupoTallas = codigoGrupoTalla
        dlg.NArticulo = lbNArticulo.Text
        dlg.Owner = Me
        ' Cargando is set before the list is filled and the items are checked.
        dlg.Cargando = True
        Dim dt As DataTable = clsDatosArticulo.CargarTablaTallasGrupo(codigoGrupoTalla, "")
        If dt.Rows.Count > 0 And codigoGrupoTalla <> "00" Then
            Dim item As ListViewItem
            For Each dr As DataRow In dt.Rows
                ' Each size in the group becomes a list item with its English name as a subitem.
                ' It starts checked when its Talla already appears in any grid row.
                item = dlg.lstTallas.Items.Add(ExtraeCampo(dr.Item("Talla"), ""))
                item.SubItems.Add(ExtraeCampo(dr.Item("TallaIngles"), ""))
                For Each fila As DataGridViewRow In dgTallas.Rows
                    If ExtraeCampo(dr.Item("Talla"), "") = fila.Cells(cTallaTallas.Name).Value Then item.Checked = True
                Next
            Next
        End If
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' On OK the grid is cleared and rebuilt from the checked items only, so unchecking a
            ' size in the dialog removes it from the article.
            dgTallas.Rows.Clear()
            For Each item As ListViewItem In dlg.lstTallas.CheckedItems
                Dim ind As Integer = dgTallas.Rows.Add()
                dgTallas.Rows(ind).Cells(cTallaTallas.Name).Value = item.SubItems(dlg.cTalla.Index).Text
                dgTallas.Rows(ind).Cells(cTallaInglesTallas.Name).Value = item.SubItems(dlg.cTallaIngles.Index).Text
            Next
        End If
    End Sub
    Private Sub btnEliminarTallas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarTallas.Click
        If dgTallas.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Each pass removes or deselects the first selected row until none remain. The placeholder
        ' new row cannot be removed, so it is deselected to let the loop end.
        While dgTallas.SelectedRows.Count > 0
            If Not dgTallas.SelectedRows(0).IsNewRow Then
                Dim ngt As String = IIf(chTallas.Checked, Microsoft.VisualBasic.Right(lbGrupoTallas.Text, 2), "00")
                ' The first cell of the row is checked against movements for this article and
                ' group. If it is in use the loop exits at once. Rows removed before it stay
                ' removed and later selected rows stay in the grid: with three rows selected and
                ' the second in use, only the first is removed.
                If clsDatosArticulo.ExisteTallaEnMovimientos(ngt, dgTallas.SelectedRows.Item(0).Cells.Item(0).Value, lbNArticulo.Text) Then MsgBox("No se puede eliminar el color '" & dgTallas.SelectedRows.Item(0).Cells.Item(0).Value & "'. se está utilizando en movimientos.", MsgBoxStyle.Information) : Exit Sub
                dgTallas.Rows.Remove(dgTallas.SelectedRows(0))
            Else
                dgTallas.SelectedRows(0).Selected = False
            End If
        End While
    End Sub
#End Region


#Region "DATAGRIDVIEW COLORES"
    ''' <summary>
    ''' Mirrors the size grid: either possible handler is detached from the shared TextBox, then a
    ''' typed colour is replaced by the stored Color and its English name.
    ''' </summary>
    Private Sub dgColores_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgColores.CellEndEdit
        If Not textoDgReferencias Is Nothing Then RemoveHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged : RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
        Dim nombreCol As String = dgColores.Columns(e.ColumnIndex).Name
        If nombreCol = cColorColores.Name Then
            If dgColores.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' Unlike sizes, the colour group code comes from lbGrupoColores.Tag rather than
                ' from the label text, with "0" when chColores is unchecked.
                Dim dt As DataTable = clsDatosArticulo.CargarTablaColoresGrupo(IIf(chColores.Checked, lbGrupoColores.Tag, "0"), dgColores.Item(e.ColumnIndex, e.RowIndex).Value)
                If dt.Rows.Count > 0 Then
                    dgColores.Item(e.ColumnIndex, e.RowIndex).Value = ExtraeCampo(dt.Rows(0).Item("Color"), "")
                    dgColores.Item(cColorInglesColores.Name, e.RowIndex).Value = ExtraeCampo(dt.Rows(0).Item("ColorIngles"), "")
                End If
            End If
        End If
    End Sub
    Private Sub dgColores_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgColores.EditingControlShowing
        If dgColores.SelectedCells.Count > 0 Then
            Dim nombreCol As String = dgColores.Columns(dgColores.SelectedCells.Item(0).ColumnIndex).Name
            If nombreCol = cColorColores.Name Then
                textoDgReferencias = e.Control
                ' An empty filter loads all colours of the group as the autocomplete source for
                ' the colour cell.
                Dim dt As DataTable = clsDatosArticulo.CargarTablaColoresGrupo(IIf(chColores.Checked, lbGrupoColores.Tag, "0"), "")
                GenerarAutoCompleteSourceTextBox(textoDgReferencias, dt)
                AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            Else
                textoDgReferencias = e.Control
                ' Other columns get no autocomplete and take the numeric TextChanged handler;
                ' CellEndEdit removes it again.
                textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None
                AddHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets ErrorText without cancelling. A duplicate colour message takes precedence over the
    ''' not-found message, and the scan also covers the new row.
    ''' </summary>
    Private Sub dgColores_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgColores.RowValidating
        Dim dt As DataTable = clsDatosArticulo.CargarTablaColoresGrupo(IIf(chColores.Checked, lbGrupoColores.Tag, "0"), dgColores.Item(cColorColores.Index, e.RowIndex).Value)
        If Not dgColores.Rows(e.RowIndex).IsNewRow Then
            If dt.Rows.Count > 0 Then
                dgColores.Rows(e.RowIndex).ErrorText = ""
            Else
                dgColores.Rows(e.RowIndex).ErrorText = "No existe el color especificado en el grupo de colores."
            End If
            Dim existeRepetido As Boolean = False
            For Each fila As DataGridViewRow In dgColores.Rows
                If CStr(dgColores.Item(cColorColores.Name, e.RowIndex).Value) = CStr(fila.Cells(cColorColores.Name).Value) And fila.Index <> e.RowIndex Then
                    existeRepetido = True

                End If
            Next
            If existeRepetido Then
                dgColores.Rows(e.RowIndex).ErrorText = "Ya existe este color en la tabla."
            Else

            End If
        Else

        End If
    End Sub
    Private Sub btnAñadirColores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirColores.Click
        ' With the group code "0" the dialog is shown without a preloaded list.
        Dim codigoGrupoColor As String = IIf(chColores.Checked, lbGrupoColores.Tag, "0")
        Dim dlg As New dlgAñadirColores
        dlg.NArticulo = lbNArticulo.Text
        dlg.NGrupoColores = codigoGrupoColor
        dlg.Owner = Me
        dlg.Cargando = True
        Dim dt As DataTable = clsDatosArticulo.CargarTablaColoresGrupo(codigoGrupoColor, "")
        If dt.Rows.Count > 0 And codigoGrupoColor <> "0" Then
            Dim item As ListViewItem
            ' Colours already present in the grid start checked, so confirming the dialog
            ' unchanged rebuilds the same set.
            For Each dr As DataRow In dt.Rows
                item = dlg.lstColores.Items.Add(ExtraeCampo(dr.Item("Color"), ""))
                item.SubItems.Add(ExtraeCampo(dr.Item("ColorIngles"), ""))
                For Each fila As DataGridViewRow In dgColores.Rows
                    If ExtraeCampo(dr.Item("Color"), "") = fila.Cells(cColorColores.Name).Value Then item.Checked = True
                Next
            Next
        End If
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The grid is rebuilt only from checked items; any colour left unchecked is dropped
            ' from the article.
            dgColores.Rows.Clear()
            For Each item As ListViewItem In dlg.lstColores.CheckedItems
                Dim ind As Integer = dgColores.Rows.Add()
                dgColores.Rows(ind).Cells(cColorColores.Name).Value = item.SubItems(dlg.cColor.Index).Text
                dgColores.Rows(ind).Cells(cColorInglesColores.Name).Value = item.SubItems(dlg.cColorIngles.Index).Text
            Next
        End If
    End Sub
    Private Sub btnEliminarColores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarColores.Click
        If dgColores.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Removes the first selected row on each pass and deselects the new row so the loop can
        ' end.
        While dgColores.SelectedRows.Count > 0
            If Not dgColores.SelectedRows(0).IsNewRow Then
                Dim ngc As String = IIf(chColores.Checked, lbGrupoColores.Tag, "0")
                ' A colour in use stops the whole delete at that row; rows removed earlier in the
                ' loop are not restored.
                If clsDatosArticulo.ExisteColorEnMovimientos(ngc, dgColores.SelectedRows.Item(0).Cells.Item(0).Value, lbNArticulo.Text) Then MsgBox("No se puede eliminar el color '" & dgColores.SelectedRows.Item(0).Cells.Item(0).Value & "'. se está utilizando en artículos.", MsgBoxStyle.Information) : Exit Sub
                dgColores.Rows.Remove(dgColores.SelectedRows(0))
            Else
                dgColores.SelectedRows(0).Selected = False
            End If
        End While
    End Sub
#End Region

    ''' <summary>
    ''' lbFechaBaja.Tag holds a stored discontinued date. When it parses as a date it is shown;
    ''' otherwise today is shown as dd/MM/yyyy. Unchecking clears only the Text and keeps the Tag,
    ''' so checking again restores the stored date.
    ''' </summary>
    Private Sub ckDescatalogado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckDescatalogado.CheckedChanged
        If ckDescatalogado.Checked Then
            PanelFechaBaja.Visible = True
            If IsDate(lbFechaBaja.Tag) Then
                lbFechaBaja.Text = CStr(lbFechaBaja.Tag)
            Else
                lbFechaBaja.Text = Now.ToString("dd/MM/yyyy")
            End If
        Else
            PanelFechaBaja.Visible = False
            lbFechaBaja.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' The composition total is recomputed after any row removal so the cost stays consistent with
    ''' the remaining rows.
    ''' </summary>
    Private Sub dgComposicion_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgComposicion.RowsRemoved
        CalcularCosteTotalComposicion()
    End Sub
    Private Sub btnBuscarSubFamila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubFamila.Click
        ' A subfamily belongs to a family, so the search is blocked until lbRefFamilia.Tag holds a
        ' family code.
        If CStr(lbRefFamilia.Tag) = "" Then MsgBox("Atención: Debe elegir una familia para el artículo", MsgBoxStyle.Information) : Exit Sub
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.NFamilia = CStr(lbRefFamilia.Tag)
        dlg.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        dlg.ShowDialog()
        ' A non-numeric Codigo is treated as no selection, and then nothing on the form changes.
        If IsNumeric(dlg.Codigo) Then
            lbRefSubFamilia.Tag = dlg.Codigo
            lbRefSubFamilia.Text = dlg.Referencia
            lbSubFamilia.Text = dlg.Nombre

            ' When automatic references apply, the reference is rebuilt from the code and the
            ' reference labels. If Modificado is true and the result differs, the user is asked
            ' before txtReferencia is replaced. If Modificado is false it is replaced without
            ' asking. An empty result leaves the reference untouched.
            If clsDatosArticulo.ComprobarComposicionReferenciaArticuloAutomatica(1) Then
                Dim referenciaGenerada As String = clsDatosArticulo.GenerarReferenciaArticuloAutomatica(txtCodigo.Text, lbRefCategoria.Text, lbRefFamilia.Text, lbRefSubFamilia.Text, lbRefMarca.Text, lbRefTemporada.Text, lbRefCalidad.Text)
                If referenciaGenerada <> "" Then
                    If txtReferencia.Text <> referenciaGenerada And Modificado Then
                        Dim res As Boolean = MsgBox("Atención: Se va a cambiar la referencia actual del artículo por haber cambiado algún parámetro vinculado al cálculo de la referencia, ¿Desea realmente cambiarla?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes
                        If res Then txtReferencia.Text = referenciaGenerada
                    ElseIf Not Modificado Then
                        txtReferencia.Text = referenciaGenerada
                    End If
                End If

            End If

        End If
        ' The dialog is disposed only after its Codigo, Referencia and Nombre have been read.
        dlg.Dispose()
    End Sub
    Private Sub btnSubFamilias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubFamilias.Click
        ' The same family precondition applies as for the search button, because the dialog lists
        ' subfamilies of that family.
        If CStr(lbRefFamilia.Tag) = "" Then MsgBox("Atención: Debe elegir una familia para el artículo", MsgBoxStyle.Information) : Exit Sub
        Dim dlg As New dlgSubFamilias
        dlg.NFamilia = CStr(lbRefFamilia.Tag)
        dlg.Origen = True
        dlg.Owner = Me
        dlg.ShowDialog()
        ' Acceptance is read from dlg.Ok. The Tag takes dlg.NFamilia as the dialog returns it, and
        ' the reference is then regenerated under the same confirm-or-overwrite rules as the
        ' search.
        If dlg.Ok Then
            lbRefSubFamilia.Tag = dlg.NFamilia
            lbRefSubFamilia.Text = dlg.Referencia
            lbSubFamilia.Text = dlg.Nombre
            If clsDatosArticulo.ComprobarComposicionReferenciaArticuloAutomatica(1) Then
                Dim referenciaGenerada As String = clsDatosArticulo.GenerarReferenciaArticuloAutomatica(txtCodigo.Text, lbRefCategoria.Text, lbRefFamilia.Text, lbRefSubFamilia.Text, lbRefMarca.Text, lbRefTemporada.Text, lbRefCalidad.Text)
                If referenciaGenerada <> "" Then
                    If txtReferencia.Text <> referenciaGenerada And Modificado Then
                        Dim res As Boolean = MsgBox("Atención: Se va a cambiar la referencia actual del artículo por haber cambiado algún parámetro vinculado al cálculo de la referencia, ¿Desea realmente cambiarla?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes
                        If res Then txtReferencia.Text = referenciaGenerada
                    ElseIf Not Modificado Then
                        txtReferencia.Text = referenciaGenerada
                    End If
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Either margin mode changes the price figures, so tariffs are recalculated first and then the
    ''' price combinations table is regenerated.
    ''' </summary>
    Private Sub rbBeneficioCoste_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBeneficioCoste.CheckedChanged
        RecalculaTablaTarifas()
        GeneraTablaCombinacionesPrecios()
    End Sub
    Private Sub rbBeneficioPrecio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBeneficioPrecio.CheckedChanged
        RecalculaTablaTarifas()
        GeneraTablaCombinacionesPrecios()
    End Sub
    ''' <summary>
    ''' A different VAT type changes prices with tax, so both price tables are rebuilt the same way.
    ''' </summary>
    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        RecalculaTablaTarifas()
        GeneraTablaCombinacionesPrecios()
    End Sub
    ''' <summary>
    ''' The text is reformatted as a percentage on every change.
    ''' </summary>
    Private Sub txtSubventas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubventas.TextChanged
        FormatoTextBox(sender, TipoFormato.Porcentaje)
    End Sub
    ''' <summary>
    ''' Returns the next two-digit section code for an image group whose name matches nomSeccion,
    ''' ignoring case and surrounding spaces. The first subitem of the group's last item is read as
    ''' a number, 1 is added and the result is formatted "00": a last item "07" gives "08". If no
    ''' group matches, or there are no groups, it returns "01". When several groups match, the last
    ''' one wins.
    ''' </summary>
    Private Function codigoSeccion(ByVal nomSeccion As String) As String
        Dim codSeccion As String = ""
        Dim sw As Boolean = False
        If listaImagenes.Groups.Count > 0 Then
            For i As Integer = 0 To listaImagenes.Groups.Count - 1
                If listaImagenes.Groups(i).Name.ToUpper.Trim = nomSeccion.ToUpper.Trim Then
                    codSeccion = Format((CDbl(listaImagenes.Groups(i).Items(listaImagenes.Groups(i).Items.Count - 1).SubItems(0).Text) + 1), "00")
                    sw = True
                End If
            Next
            If Not sw Then codSeccion = "01"
        Else
            codSeccion = "01"
        End If
        Return codSeccion

    End Function


End Class
