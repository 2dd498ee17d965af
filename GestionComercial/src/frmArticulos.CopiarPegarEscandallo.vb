' Handles several interactions on the article form: client autocomplete and lookup in the client
' references grid, drag-reordering of rows in the escandallo grid, switching panels between single
' and per size/colour raw materials and prices, and copying and pasting one size-colour
' combination's escandallo onto others. Copying only stores the article code, the size (column 0
' of the row) and the colour (column name) in public fields. Pasting reads those fields, so a
' paste needs an earlier copy on the same article. For each target cell, pasting deletes and
' re-inserts the EscandallosArticulos and PreciosCosteArticulos rows, then rebuilds both
' combination tables. SQL text is built by concatenation, with values passed through EscaparSQL.
Imports System.Drawing.Printing

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Last escandallo copy. ToolStripMenuItem2_Click fills it and mnuPegarEscandallo_Click reads
    ''' it and compares the article code with txtCodigo.Text.
    ''' </summary>
    Public CombinacionEscandalloNArticuloCopia As String
    Public CombinacionEscandalloColorCopia As String
    Public CombinacionEscandalloTallaCopia As String
    ''' <summary>
    ''' Last copy taken from the FT combinations grid. ToolStripMenuItem5_Click fills it.
    ''' </summary>
    Public CombinacionFTNArticuloCopia As String
    Public CombinacionFTColorCopia As String
    Public CombinacionFTTallaCopia As String

    Friend WithEvents gbMateriasPrimasUnicas As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' The editing control comes from e.Control. The client number and client name columns get a
    ''' suggestion list read from Clientes each time editing starts. Any other column drops
    ''' autocomplete and gets the TextChanged handler, which CellEndEdit detaches.
    ''' </summary>
    Private Sub dgReferenciasClientes_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgReferenciasClientes.EditingControlShowing
        'dependiendo de la columna, pondremos autocompletar
        If dgReferenciasClientes.SelectedCells.Count > 0 Then
            ' The column is taken from the first selected cell, not from e, so this relies on the
            ' edited cell being the selected one.
            Select Case dgReferenciasClientes.Columns.Item(dgReferenciasClientes.SelectedCells.Item(0).ColumnIndex).Name


                Case cNClienteRefCli.Name
                    textoDgReferencias = e.Control
                    Dim tablaClientes As New DataSet
                    textoDgReferencias.AutoCompleteSource = AutoCompleteSource.CustomSource
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.SuggestAppend

                    Dim Sugerencias As New AutoCompleteStringCollection
                    ' The whole client list is reloaded on every edit start. With no clients the
                    ' suggestion list stays empty.
                    ConsultaSQL("SELECT NCliente FROM Clientes", tablaClientes)
                    For Each drw As DataRow In tablaClientes.Tables(0).Rows
                        Sugerencias.Add(drw.Item("NCliente"))
                    Next
                    textoDgReferencias.AutoCompleteCustomSource = Sugerencias
                Case cClienteRefCli.Name
                    textoDgReferencias = e.Control
                    Dim tablaClientes As New DataSet
                    textoDgReferencias.AutoCompleteSource = AutoCompleteSource.CustomSource
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.SuggestAppend

                    Dim Sugerencias As New AutoCompleteStringCollection
                    ConsultaSQL("SELECT Nombre FROM Clientes", tablaClientes)
                    For Each drw As DataRow In tablaClientes.Tables(0).Rows
                        Sugerencias.Add(drw.Item("Nombre"))
                    Next
                    textoDgReferencias.AutoCompleteCustomSource = Sugerencias

                ' For other columns, autocomplete is turned off because the same editing control
                ' is reused across columns and may still carry the client settings.
                Case Else
                    textoDgReferencias = e.Control
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            End Select
        End If

    End Sub
    ''' <summary>
    ''' After an edit, detaches the text handlers and, for the client code or name columns, looks
    ''' the value up in Clientes. If a client is found, code and name are both written from the
    ''' first matching row, so typing either one fills the other. With no match, the typed text
    ''' stays as it is.
    ''' </summary>
    Private Sub dgReferenciasClientes_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferenciasClientes.CellEndEdit
        If Not textoDgReferencias Is Nothing Then
            ' Both handlers are removed whatever the column. Removing one that was never attached
            ' has no effect.
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgNumeroReferencias_TextChanged
        End If
        Dim DtsClientes As New DataSet
        Select Case dgReferenciasClientes.Columns.Item(e.ColumnIndex).Name
            Case cNClienteRefCli.Name
                ' An empty cell skips the lookup, so clearing the code does not clear the name.
                If dgReferenciasClientes(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Clientes WHERE NCLiente='" & EscaparSQL(dgReferenciasClientes(e.ColumnIndex, e.RowIndex).Value) & "'", DtsClientes)

                    If DtsClientes.Tables(0).Rows.Count > 0 Then

                        dgReferenciasClientes(cNClienteRefCli.Name, e.RowIndex).Value = ExtraeCampo(DtsClientes.Tables(0).Rows(0).Item("NCliente"), "", "dd/MM/yy")
                        dgReferenciasClientes(cClienteRefCli.Name, e.RowIndex).Value = ExtraeCampo(DtsClientes.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")

                    End If
                End If

            Case cClienteRefCli.Name
                If dgReferenciasClientes(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Clientes WHERE Nombre='" & EscaparSQL(dgReferenciasClientes(e.ColumnIndex, e.RowIndex).Value) & "'", DtsClientes)
                    If DtsClientes.Tables(0).Rows.Count > 0 Then

                        dgReferenciasClientes(cNClienteRefCli.Name, e.RowIndex).Value = ExtraeCampo(DtsClientes.Tables(0).Rows(0).Item("NCliente"), "", "dd/MM/yy")
                        dgReferenciasClientes(cClienteRefCli.Name, e.RowIndex).Value = ExtraeCampo(DtsClientes.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Nothing and DBNull become "". Otherwise each single quote is doubled, e.g. D'Or becomes
    ''' D''Or, so the value stays inside the quoted SQL literal it is concatenated into.
    ''' </summary>
    Private Function EscaparSQL(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(CStr(valor), "'", "''")
    End Function

    ''' <summary>
    ''' Drop target: the screen point is converted to grid coordinates and hit-tested. A drop
    ''' outside any row ends here. The dragged row is removed and then inserted at targetRow.Index,
    ''' which is read after the removal. For example, dragging row 1 onto row 4 inserts it at index
    ''' 3, and dragging row 4 onto row 1 inserts it at index 1.
    ''' </summary>
    Private Sub dgEscandallo_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgEscandallo.DragDrop

        Dim clientPoint As Point = dgEscandallo.PointToClient(New Point(e.X, e.Y))
        Dim indiceDestino As Integer = dgEscandallo.HitTest(clientPoint.X, clientPoint.Y).RowIndex
        If indiceDestino < 0 Then Exit Sub
        Dim targetRow As DataGridViewRow = dgEscandallo.Rows(indiceDestino)

        If targetRow.Index >= 0 And targetRow.Index < dgEscandallo.Rows.Count Then
            ' The row object placed in the drag data by dgEscandallo_MouseDown.
            Dim filaArrastrada As DataGridViewRow = CType(e.Data.GetData(GetType(DataGridViewRow)), DataGridViewRow)
            If targetRow.Index <> filaArrastrada.Index Then
                dgEscandallo.Rows.RemoveAt(filaArrastrada.Index)
                dgEscandallo.Rows.Insert(targetRow.Index, filaArrastrada)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Accepting Copy matches the effect offered by DoDragDrop in MouseDown. Without it the drop
    ''' would not be allowed and DragDrop would not fire.
    ''' </summary>
    Private Sub dgEscandallo_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgEscandallo.DragEnter
        e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' A drag starts only with the left button inside a 38-pixel strip at the grid's left edge.
    ''' Clicks elsewhere keep normal cell selection and editing.
    ''' </summary>
    Private Sub dgEscandallo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgEscandallo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If CBool(e.X < 38) Then
                Dim MouseDownInfo As DataGridView.HitTestInfo = dgEscandallo.HitTest(e.X, e.Y)

                If MouseDownInfo.RowIndex >= 0 Then
                    Dim filaArrastrada As DataGridViewRow = dgEscandallo.Rows(MouseDownInfo.RowIndex)
                    If Not filaArrastrada Is Nothing Then dgEscandallo.DoDragDrop(CType(filaArrastrada, DataGridViewRow), DragDropEffects.Copy)

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so this single handler covers both
    ''' radio states. Price mode can only be chosen while raw materials are single.
    ''' </summary>
    Private Sub rbMateriasPrimasTallaColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMateriasPrimasTallaColor.CheckedChanged
        If rbMateriasPrimasUnicas.Checked Then
            gbMateriasPrimasUnicas.Visible = True
            gbMateriasPrimasCombinaciones.Visible = False
            pMedidaMP.Visible = True
            rbPrecioUnico.Enabled = True
            rbPrecioTallaColor.Enabled = True
        Else
            gbMateriasPrimasUnicas.Visible = False
            gbMateriasPrimasCombinaciones.Visible = True
            pMedidaMP.Visible = False
            rbPrecioUnico.Enabled = False
            rbPrecioTallaColor.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Every change reformats the box and recomputes the raw-material percentages.
    ''' </summary>
    Private Sub txtBaseMedida_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseMedida.TextChanged
        FormatoTextBox(sender, 6)
        RecalcularPorcentajesMateriasPrimas()
    End Sub

    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        clsDatosArticulo.ActualizarEscandalloArticulo(txtCodigo.Text, -1)
    End Sub

    ''' <summary>
    ''' Cancelling the event stops the grid from raising the exception for an invalid cell value.
    ''' </summary>
    Private Sub dgMateriasPrimas_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgMateriasPrimas.DataError
        e.Cancel = True
    End Sub


    ''' <summary>
    ''' Loads the first selected combination only when the article has a numeric Tag and the form is
    ''' in edit mode (btnGuardar enabled). Column 0 holds sizes, so it is not a combination.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If dgCombinacionesEscandallo.SelectedCells.Count > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
            If dgCombinacionesEscandallo.SelectedCells.Item(0).ColumnIndex > 0 Then
                CargarDatosCombinacionEscandallo(dgCombinacionesEscandallo.SelectedCells.Item(0).ColumnIndex, dgCombinacionesEscandallo.SelectedCells.Item(0).RowIndex)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Copying only remembers which combination to read. Nothing is read from the database until
    ''' the paste.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If dgCombinacionesEscandallo.SelectedCells.Count > 0 AndAlso dgCombinacionesEscandallo.SelectedCells(0).ColumnIndex > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
            CombinacionEscandalloNArticuloCopia = txtCodigo.Text
            ' Size comes from column 0 of the row and colour from the column Name, not HeaderText.
            ' The paste queries key on these values.
            CombinacionEscandalloTallaCopia = dgCombinacionesEscandallo.Rows.Item(dgCombinacionesEscandallo.SelectedCells.Item(0).RowIndex).Cells(0).Value
            CombinacionEscandalloColorCopia = dgCombinacionesEscandallo.Columns.Item(dgCombinacionesEscandallo.SelectedCells.Item(0).ColumnIndex).Name
            mnuPegarEscandallo.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' The paste requires the copied code to be a number above zero and equal to the article on
    ''' screen, so escandallos are only pasted within one article. The source escandallo and prices
    ''' are read once before the loop. If the source cell is among the targets, it is rewritten with
    ''' the same rows.
    ''' </summary>
    Private Sub mnuPegarEscandallo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPegarEscandallo.Click
        If dgCombinacionesEscandallo.SelectedCells.Count > 0 Then
            If CInt(TextoNumerico(CombinacionEscandalloNArticuloCopia, "0", -1, False)) > 0 And IsNumeric(txtCodigo.Tag) And CombinacionEscandalloNArticuloCopia = txtCodigo.Text Then
                If MsgBox("Se va a copiar el escandallo del articulo  " & txtCodigo.Text & ", color " & CombinacionEscandalloColorCopia & ", talla " & CombinacionEscandalloTallaCopia & " a las combinaciones seleccionadas,¿Desea Continuar?", vbYesNo) = vbYes Then
                    Dim DtsEscandallo As New DataSet
                    Dim DtbPreciosCoste As New DataTable
                    ' ISNULL(...,'') lets a NULL size or colour in the table match an empty copied
                    ' value.
                    ConsultaSQL("Select EscandallosArticulos.* from EscandallosArticulos Where NArticulo='" & EscaparSQL(CombinacionEscandalloNArticuloCopia) & "' and ISNULL(Color,'')='" & EscaparSQL(CombinacionEscandalloColorCopia) & "' and ISNULL(Talla,'')='" & EscaparSQL(CombinacionEscandalloTallaCopia) & "'", DtsEscandallo)
                    ' PrecioEscandallado falls back to PrecioCoste when it is NULL.
                    ConsultaSQL("Select PreciosCosteArticulos.PrecioCoste,isnull(PreciosCosteArticulos.PrecioEscandallado,PreciosCosteArticulos.PrecioCoste) as precioEscandallado from PreciosCosteArticulos Where NArticulo='" & EscaparSQL(CombinacionEscandalloNArticuloCopia) & "' and ISNULL(Color,'')='" & EscaparSQL(CombinacionEscandalloColorCopia) & "' and ISNULL(Talla,'')='" & EscaparSQL(CombinacionEscandalloTallaCopia) & "'", DtbPreciosCoste, -1)


                    For Each Celda As DataGridViewCell In dgCombinacionesEscandallo.SelectedCells
                        ' Skips the size column and any cell showing "X".
                        If Celda.ColumnIndex >= 1 And Celda.Value <> "X" Then
                            'Borramos el escandallo anterior
                            EjecutaSQL("Delete EscandallosArticulos Where NArticulo='" & EscaparSQL(txtCodigo.Text) & "' and ISNULL(Talla,'')='" & EscaparSQL(dgCombinacionesEscandallo.Rows.Item(Celda.RowIndex).Cells(0).Value) & "' and ISNULL(Color,'')='" & EscaparSQL(dgCombinacionesEscandallo.Columns.Item(Celda.ColumnIndex).Name) & "'", True, Nothing, Nothing)
                            ' Each source row is re-inserted with the target's size and colour. An
                            ' empty size or colour is stored as NULL, which the ISNULL filters
                            ' above still match. Commas in Valor become dots, e.g. 1,25 is written
                            ' as '1.25'.
                            For Each drwselec As DataRow In DtsEscandallo.Tables(0).Rows
                                EjecutaSQL("Insert into EscandallosArticulos (NArticulo,Indice,Talla,Color,Valor,NCaracteristica) values ('" & EscaparSQL(txtCodigo.Text) & "','" & EscaparSQL(ExtraeCampo(drwselec.Item("Indice"), "", "dd/MM/yy")) & "'," & IIf(dgCombinacionesEscandallo.Rows.Item(Celda.RowIndex).Cells(0).Value = "", "null", "'" & EscaparSQL(dgCombinacionesEscandallo.Rows.Item(Celda.RowIndex).Cells(0).Value) & "'") & "," & IIf(dgCombinacionesEscandallo.Columns.Item(Celda.ColumnIndex).Name = "", "null", "'" & EscaparSQL(dgCombinacionesEscandallo.Columns.Item(Celda.ColumnIndex).Name) & "'") & ",'" & Replace(ExtraeCampo(drwselec.Item("Valor"), "", "dd/MM/yy"), ",", ".") & "','" & EscaparSQL(ExtraeCampo(drwselec.Item("NCaracteristica"), "", "dd/MM/yy")) & "')", True, Nothing, Nothing)
                            Next
                            ' Prices are replaced only when the source has a price row. Otherwise
                            ' the target keeps its existing prices. Only the first price row is
                            ' used.
                            If DtbPreciosCoste.Rows.Count > 0 Then
                                EjecutaSQL("Delete PreciosCosteArticulos Where NArticulo='" & EscaparSQL(txtCodigo.Text) & "' and ISNULL(Talla,'')='" & EscaparSQL(dgCombinacionesEscandallo.Rows.Item(Celda.RowIndex).Cells(0).Value) & "' and ISNULL(Color,'')='" & EscaparSQL(dgCombinacionesEscandallo.Columns.Item(Celda.ColumnIndex).Name) & "'", True, Nothing, Nothing)
                                EjecutaSQL("Insert into PreciosCosteArticulos (NArticulo,Talla,Color,PrecioCoste,PrecioEscandallado) values ('" & EscaparSQL(txtCodigo.Text) & "'," & IIf(dgCombinacionesEscandallo.Rows.Item(Celda.RowIndex).Cells(0).Value = "", "null", "'" & EscaparSQL(dgCombinacionesEscandallo.Rows.Item(Celda.RowIndex).Cells(0).Value) & "'") & "," & IIf(dgCombinacionesEscandallo.Columns.Item(Celda.ColumnIndex).Name = "", "null", "'" & EscaparSQL(dgCombinacionesEscandallo.Columns.Item(Celda.ColumnIndex).Name) & "'") & ",'" & Replace(ExtraeCampo(DtbPreciosCoste.Rows.Item(0).Item("PrecioCoste"), "", "dd/MM/yy"), ",", ".") & "','" & Replace(ExtraeCampo(DtbPreciosCoste.Rows.Item(0).Item("PrecioEscandallado"), "", "dd/MM/yy"), ",", ".") & "')", True, Nothing, Nothing)
                            End If
                        End If
                    Next
                    ' Both grids are rebuilt once, after all targets are written, so they show the
                    ' stored result.
                    GeneraTablaCombinacionesEscandallo()
                    GeneraTablaCombinacionesPrecios()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires on both check and uncheck, so it runs whichever price radio changes. It shows the
    ''' single-price group or the combinations group.
    ''' </summary>
    Private Sub rbPrecioTallaColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPrecioTallaColor.CheckedChanged
        MostrarTablaEscandallo()
        If rbPrecioUnico.Checked Then
            gbPrecioUnico.Visible = True
            gbPreciosCombinaciones.Visible = False
        Else
            gbPrecioUnico.Visible = False
            gbPreciosCombinaciones.Visible = True
        End If
    End Sub

    Private Sub dgCombinacionesEscandallo_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCombinacionesEscandallo.CellContentClick

    End Sub

    Private Sub dgTarifas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTarifas.CellContentClick

    End Sub

    Private Sub dgMateriasPrimas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriasPrimas.CellContentClick

    End Sub

    Private Sub txtCosteTotalMateriasPrimas_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCosteTotalMateriasPrimas.TextChanged
        ' Mirrors the total raw-material cost with purchase decimals. This assignment raises
        ' txtPrecioCosteMP_TextChanged, which recomputes the escandallo cost price.
        txtPrecioCosteMP.Text = Format(CDbl(TextoNumerico(txtCosteTotalMateriasPrimas.Text, "0", -1, False)), Aplicacion.Decimales.DecimCompra)
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub


    Private Sub dgEscandallo_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEscandallo.CellContentClick

    End Sub

    Private Sub txtPrecioUltimasCompras_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioUltimasCompras.TextChanged
        FormatoTextBox(sender, 6)
        ' The recalculation runs only while Panel1 of scPrecios is visible.
        If scPrecios.Panel1Collapsed = False Then RecalculaPrecioCosteEscandallo()
    End Sub

    Private Sub txtPrecioCosteMP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioCosteMP.TextChanged
        RecalculaPrecioCosteEscandallo()
        If scPrecios.Panel1Collapsed = False Then RecalculaPrecioCosteEscandallo()
    End Sub

    ''' <summary>
    ''' MouseClick runs after the click has checked the button. If prices are single, it switches
    ''' back to single raw materials, and CheckedChanged then restores the single panels.
    ''' </summary>
    Private Sub rbMateriasPrimasTallaColor_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbMateriasPrimasTallaColor.MouseClick

        If rbPrecioUnico.Checked Then
            MsgBox("Los precios del artículo deben calcularse por combinacion de Talla y Color para poder asignar combinacion de Materias Primas", MsgBoxStyle.Information)
            rbMateriasPrimasUnicas.Checked = True
            Exit Sub
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Queues one label for the article with the fixed size and colour values NINGUNA and
        ' NINGUNO instead of a combination.
        clsDiseñosEtiquetas.AñadirArticuloAlBufer(txtCodigo.Text, "NINGUNA", "NINGUNO", 1, "", -1, "", 1.0)
        MsgBox("Artículo añadido correctamente a la cola de impresión", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Labels can only be queued while the article is not being edited (btnGuardar disabled). One
    ''' label is queued per selected cell outside column 0, with the size from column 0 and the
    ''' colour from the column HeaderText. The message appears even if every selected cell was in
    ''' column 0.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If IsNumeric(txtCodigo.Tag) And Not btnGuardar.Enabled Then
            If dgCombinacionesStock.SelectedCells.Count > 0 Then
                For Each Celda As DataGridViewCell In dgCombinacionesStock.SelectedCells
                    If Celda.ColumnIndex > 0 Then
                        Dim talla As String = dgCombinacionesStock.Rows.Item(Celda.RowIndex).Cells(0).Value
                        Dim color As String = dgCombinacionesStock.Columns.Item(Celda.ColumnIndex).HeaderText
                        clsDiseñosEtiquetas.AñadirArticuloAlBufer(txtCodigo.Text, talla, color, 1, "", -1, "", 1.0)
                    End If
                Next
                MsgBox("Artículo añadido correctamente a la cola de impresión", MsgBoxStyle.Information)

            End If
        Else
            MsgBox("Solo se pueden añadir etiquetas si el articulo no se está modificando.", MsgBoxStyle.Information)

        End If
    End Sub


    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Same rules as the escandallo load: numeric Tag, edit mode, and a cell outside the size
        ' column. Only the first selected cell is used.
        If dgCombinacionesFT.SelectedCells.Count > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
            If dgCombinacionesFT.SelectedCells.Item(0).ColumnIndex > 0 Then
                CargarDatosCombinacionFT(dgCombinacionesFT.SelectedCells.Item(0).ColumnIndex, dgCombinacionesFT.SelectedCells.Item(0).RowIndex)
            End If

        End If
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        ' Stores the FT source combination the same way as the escandallo copy, with colour from
        ' the column Name, and enables mnuPegarFT.
        If dgCombinacionesFT.SelectedCells.Count > 0 AndAlso dgCombinacionesFT.SelectedCells(0).ColumnIndex > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
            CombinacionFTNArticuloCopia = txtCodigo.Text
            CombinacionFTTallaCopia = dgCombinacionesFT.Rows.Item(dgCombinacionesFT.SelectedCells.Item(0).RowIndex).Cells(0).Value
            CombinacionFTColorCopia = dgCombinacionesFT.Columns.Item(dgCombinacionesFT.SelectedCells.Item(0).ColumnIndex).Name
            mnuPegarFT.Enabled = True

        End If
    End Sub

End Class
