' Loads the production parameters, machines and balance levels of one order line and process into
' their grids, checks and saves parameter edits, and manages the raw material and attached
' document grids. Each Mostrar method filters a table held by Orden by line (and process) and
' rebuilds its grid from scratch. The Tag of each parameter value cell records its data type,
' which the editing and validation handlers read later. When a parameter edit ends,
' GuardarParametros is called for the selected article and process. A document file is opened as a
' stream when chosen, read into a byte array held in the new row's Tag, and then the stream is
' closed.
Imports GestionComercial.ModuloComun
Imports GestionComercial.ModuloFacturacion
Imports CrystalDecisions.Shared
Imports Controld
Imports System.Windows.Forms.DataVisualization.Charting
Imports ExpandableGridView
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.IO

Partial Public Class frmDetalleOrdenProduccion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears dgParametros and adds a row for each parameter of the given line and process,
    ''' building the value cell to match TipoDato: 0 plain text, 1 number with min/max, 2 check box,
    ''' 3 combo box of allowed values.
    ''' </summary>
    Private Sub MostrarParametros(ByVal IDLinea As Integer, ByVal NProceso As Integer)
        Dim NFila As Integer
        Dim dtConfiguracion As New DataTable
        Dim dtValoresCaracteristicas As New DataTable
        dgParametros.Rows.Clear()
        ' All special characteristic values are read in one query, then filtered per parameter in
        ' case 3 rather than queried once per row.
        ConsultaSQL("Select NCaracteristica AS NParametro,valor,indice from ValoresCaracteristicasEspecialesProduccion", dtValoresCaracteristicas, -1)
        Dim TablaInfo As dsAplicacion.DetalleParametrosArticuloOrdenDataTable = Orden.dtDetalleParametrosArticulo
        ' The filter quotes both integers as text, so the DataView filter compares them as strings
        ' against the columns.
        Dim VistaInfo As DataView = New DataView(TablaInfo, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", "", DataViewRowState.CurrentRows)
        dtConfiguracion = VistaInfo.ToTable
        For Each Fila As DataRow In dtConfiguracion.Rows
            ' TipoDato is read with -1 as the second argument; a value that matches none of the
            ' cases adds no row.
            Select Case ExtraeCampo(Fila("TipoDato"), -1, "dd/MM/yy")
                Case Is = 0
                    NFila = dgParametros.Rows.Add()
                    dgParametros.Rows(NFila).Cells(cParametro.Index).Value = ExtraeCampo(Fila("Parametro"), "", "dd/MM/yy")
                    ' Tag 0 marks a free-text value; dgParametros_EditingControlShowing uses it to
                    ' attach the text filter.
                    dgParametros.Rows(NFila).Cells(cValor.Index).Tag = 0
                    dgParametros.Rows(NFila).Cells(cValor.Index).Value = ExtraeCampo(Fila("Valor"), "", "dd/MM/yy")
                    ' A row without a parameter name has nothing to fill in, so its value cell is
                    ' locked.
                    If ExtraeCampo(Fila("Parametro"), "", "dd/MM/yy") = "" Then
                        dgParametros.Rows(NFila).Cells(cValor.Index).ReadOnly = True
                    End If
                Case Is = 1
                    NFila = dgParametros.Rows.Add()
                    dgParametros.Rows(NFila).Cells(cParametro.Index).Value = ExtraeCampo(Fila("Parametro"), "", "dd/MM/yy")
                    ' Tag 1 marks a numeric value; CellValidating checks it against cValorMinimo
                    ' and cValorMaximo, and the editing control gets the numeric filter.
                    dgParametros.Rows(NFila).Cells(cValor.Index).Tag = 1
                    dgParametros.Rows(NFila).Cells(cValor.Index).Value = ExtraeCampo(Fila("Valor"), "", "dd/MM/yy")
                    dgParametros.Rows(NFila).Cells(cValorMinimo.Index).Value = ExtraeCampo(Fila("ValorMinimo"), "", "dd/MM/yy")
                    dgParametros.Rows(NFila).Cells(cValorMaximo.Index).Value = ExtraeCampo(Fila("ValorMaximo"), "", "dd/MM/yy")
                    dgParametros.Rows(NFila).Cells(cValor.Index).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                Case Is = 2
                    NFila = dgParametros.Rows.Add()
                    dgParametros.Rows(NFila).Cells(cParametro.Index).Value = ExtraeCampo(Fila("Parametro"), "", "dd/MM/yy")
                    ' The default text cell is replaced by a check box cell before the value is
                    ' set, so the value goes into a cell of the right type.
                    Dim cb = New DataGridViewCheckBoxCell
                    dgParametros.Rows(NFila).Cells(cValor.Index) = cb
                    dgParametros.Rows(NFila).Cells(cValor.Index).Tag = 2
                    dgParametros.Rows(NFila).Cells(cValor.Index).Value = ExtraeCampo(Fila("Valor"), "", "dd/MM/yy")
                    dgParametros.Rows(NFila).Cells(cValor.Index).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case Is = 3
                    NFila = dgParametros.Rows.Add()
                    dgParametros.Rows(NFila).Cells(cParametro.Index).Value = ExtraeCampo(Fila("Parametro"), "", "dd/MM/yy")
                    ' Only the stored values whose NCaracteristica equals this row's NParametro
                    ' become combo items.
                    Dim vistaTabla As New DataView(dtValoresCaracteristicas, "NParametro='" & ExtraeCampo(Fila("NParametro"), 0, "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                    Dim cb = New DataGridViewComboBoxCell
                    For Each Fila2 As DataRow In vistaTabla.ToTable.Rows
                        cb.Items.Add(ExtraeCampo(Fila2("Valor"), "", "dd/MM/yy"))
                    Next
                    dgParametros.Rows(NFila).Cells(cValor.Index) = cb
                    dgParametros.Rows(NFila).Cells(cValor.Index).Tag = 3
                    ' The value is set after the combo cell is in the row and its items are
                    ' loaded.
                    dgParametros.Rows(NFila).Cells(cValor.Index).Value = ExtraeCampo(Fila("Valor"), Nothing, "dd/MM/yy")
            End Select
            If ExtraeCampo(Fila("TipoDato"), -1, "dd/MM/yy") <> -1 Then
                ' For every recognised type, the cParametro Tag keeps NParametro, and the unit and
                ' required flag are filled.
                dgParametros.Rows(NFila).Cells(cParametro.Index).Tag = ExtraeCampo(Fila("NParametro"), "", "dd/MM/yy")
                dgParametros.Rows(NFila).Cells(cUnidadMedida.Index).Value = ExtraeCampo(Fila("Unidad"), "", "dd/MM/yy")
                dgParametros.Rows(NFila).Cells(cRequerido.Index).Value = ExtraeCampo(Fila("Requerido"), False, "dd/MM/yy")
            End If
        Next


    End Sub
    ''' <summary>
    ''' Rebuilds dgMachines from Orden's machine table for the given line and process; PiezasMolde
    ''' is read with 1 as the second argument.
    ''' </summary>
    Private Sub MostrarMaquinas(ByVal IDLinea As Integer, ByVal NProceso As Integer)
        Dim NFila As Integer
        Dim dtMaquinas As New DataTable
        dgMaquinas.Rows.Clear()
        Dim TablaInfo As dsAplicacion.DetalleMaquinasArticuloOrdenDataTable = Orden.dtDetalleMaquinasArticulo
        Dim VistaInfo As DataView = New DataView(TablaInfo, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", "", DataViewRowState.CurrentRows)
        dtMaquinas = VistaInfo.ToTable

        For Each Maquina As DataRow In dtMaquinas.Rows
            NFila = dgMaquinas.Rows.Add()
            dgMaquinas.Rows(NFila).Cells(cNMaquina.Index).Value = ExtraeCampo(Maquina("NMaquina"), "", "dd/MM/yy")
            dgMaquinas.Rows(NFila).Cells(cMaquina.Index).Value = ExtraeCampo(Maquina("Maquina"), "", "dd/MM/yy")
            dgMaquinas.Rows(NFila).Cells(cCantidadMolde.Index).Value = ExtraeCampo(Maquina("PiezasMolde"), 1, "dd/MM/yy")
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds dgNivelesSaldo for one line and checks each row as soon as it is filled; the filter
    ''' here compares IDLineaArticulo as a number, without quotes.
    ''' </summary>
    Private Sub MostrarNivelesSaldo(ByVal IDLinea As Integer)
        Dim NFila As Integer
        Dim VistaInfo As DataView = New DataView(Orden.dtDetalleNivelesSaldo, "IDLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows)
        dgNivelesSaldo.Rows.Clear()
        For Each Info As DataRow In VistaInfo.ToTable.Rows
            NFila = dgNivelesSaldo.Rows.Add()
            dgNivelesSaldo.Columns(cNivelSaldo.Name).ReadOnly = True
            ' The row Tag holds NArticulo and the level cell Tag holds NNivel as an Integer, so
            ' other code can find the article and level without parsing the visible text.
            dgNivelesSaldo.Rows(NFila).Tag = ExtraeCampo(Info("NArticulo"), "", "dd/MM/yy")
            dgNivelesSaldo.Rows(NFila).Cells(cNivelSaldo.Name).Value = ExtraeCampo(Info("NivelSaldo"), "", "dd/MM/yy")
            dgNivelesSaldo.Rows(NFila).Cells(cNivelSaldo.Name).Tag = CInt(ExtraeCampo(Info("NNivel"), "", "dd/MM/yy"))
            dgNivelesSaldo.Rows(NFila).Cells(cReferenciaNivelesSaldo.Name).Value = ExtraeCampo(Info("Referencia"), "", "dd/MM/yy")
            dgNivelesSaldo.Rows(NFila).Cells(cArticuloNivelesSaldo.Name).Value = ExtraeCampo(Info("Articulo"), "", "dd/MM/yy")
            dgNivelesSaldo.Rows(NFila).Cells(cTallaNivelesSaldo.Name).Value = ExtraeCampo(Info("Talla"), "", "dd/MM/yy")
            dgNivelesSaldo.Rows(NFila).Cells(cColorNivelesSaldo.Name).Value = ExtraeCampo(Info("Color"), "", "dd/MM/yy")
            ' Validation runs after all cells of the row are filled, because it may read any of
            ' them.
            ValidarDatosFilaNivelesSaldo(NFila)
        Next
    End Sub


    ''' <summary>
    ''' Detaches the numeric text filter from the shared editing control; it has no Handles clause,
    ''' so it runs only if wired elsewhere.
    ''' </summary>
    Private Sub tgParametros_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        If Not EditingControlTexto Is Nothing Then RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
    End Sub

    ''' <summary>
    ''' Each finished edit is saved straight away for the currently selected article row and
    ''' process, so the order's parameter data follows the grid.
    ''' </summary>
    Private Sub dgParametros_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgParametros.CellEndEdit
        If dgParametros.Rows.Count > 0 Then GuardarParametros(FilaArticuloSeleccionado, NProcesoSeleccionado)
    End Sub

    ''' <summary>
    ''' DataGridView reuses its editing control between cells, so both text handlers are removed
    ''' first; without this, handlers would stack and fire more than once per keystroke.
    ''' </summary>
    Private Sub dgParametros_EditingControlShowing(sender As System.Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgParametros.EditingControlShowing
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
        End If
        If dgParametros.SelectedCells.Count > 0 Then
            ' The column is taken from the first selected cell, not CurrentCell.
            Select Case dgParametros.Columns(dgParametros.SelectedCells(0).ColumnIndex).Name
                Case cValor.Name
                    ' Only Tags 0 and 1 get a handler; check box and combo cells (Tags 2 and 3) do
                    ' not host a text box, so the cast is not attempted for them.
                    Select Case dgParametros.Rows(dgParametros.SelectedCells(0).RowIndex).Cells(cValor.Name).Tag
                        Case Is = 0
                            EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                            AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                        Case Is = 1
                            EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                            AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
                    End Select

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Keeps the grid from cancelling on a data error; it has no Handles clause.
    ''' </summary>
    Private Sub tgParametros_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' Sets a row error icon but never cancels, so an out-of-range value is still committed. The
    ''' checks run in order (required, maximum, minimum) and a later message replaces an earlier
    ''' one.
    ''' </summary>
    Private Sub dgParametros_CellValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgParametros.CellValidating
        If e.ColumnIndex = cValor.Index Then
            dgParametros.Rows(e.RowIndex).ErrorText = ""
            If dgParametros.Item(cRequerido.Index, e.RowIndex).Value = True Then
                ' The required error is shown when TextoNumerico returns an empty string for the
                ' typed value.
                If TextoNumerico(e.FormattedValue, "0", -1, False) = "" Then dgParametros.Rows(e.RowIndex).ErrorText = "Atención: Valor requerido"
            End If
            If dgParametros.Item(cValor.Index, e.RowIndex).Tag = 1 Then
                ' Example: with a minimum of 10 and a maximum of 20, typing 25 sets the maximum
                ' message, typing 5 sets the minimum message, and 15 leaves ErrorText empty.
                If CDec(TextoNumerico(e.FormattedValue, "0", -1, False)) > CDec(TextoNumerico(dgParametros.Item(cValorMaximo.Index, e.RowIndex).Value, "0", -1, False)) Then dgParametros.Rows(e.RowIndex).ErrorText = "Atención: Valor superior al valor máximo permitido"
            End If
            If dgParametros.Item(cValor.Index, e.RowIndex).Tag = 1 Then
                If CDec(TextoNumerico(e.FormattedValue, "0", -1, False)) < CDec(TextoNumerico(dgParametros.Item(cValorMinimo.Index, e.RowIndex).Value, "0", -1, False)) Then dgParametros.Rows(e.RowIndex).ErrorText = "Atención: Valor inferior al valor mínimo permitido"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes every selected raw material row except the uncommitted new row.
    ''' </summary>
    Private Sub btnEliminarMateriaPrima_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminarMateriaPrima.Click
        If dgMateriasPrimasArticulos.SelectedRows.Count < 1 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The loop always works on SelectedRows(0); the new row is deselected instead of removed,
        ' because it cannot be removed and would otherwise keep the loop running forever.
        While dgMateriasPrimasArticulos.SelectedRows.Count > 0
            If dgMateriasPrimasArticulos.SelectedRows(0).IsNewRow = False Then
                dgMateriasPrimasArticulos.Rows.Remove(dgMateriasPrimasArticulos.SelectedRows(0))
            Else
                dgMateriasPrimasArticulos.SelectedRows(0).Selected = False
            End If

        End While

    End Sub

    Private Sub dgMateriasPrimasArticulos_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriasPrimasArticulos.CellEndEdit
        ' Detaches the numeric filter attached when the quantity cell was edited.
        If Not textoDgReferencias Is Nothing Then RemoveHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged
    End Sub

    Private Sub dgMateriasPrimasArticulos_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgMateriasPrimasArticulos.DataError
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' Asks for a raw material through dlgBuscador and adds a row filled from its record, placed
    ''' above the selected row when exactly one row is selected.
    ''' </summary>
    Private Sub btnBuscarMateriaPrima_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscarMateriaPrima.Click

        Dim fila As Integer

        If dgArticulos.Rows.Count = 0 Then
            MsgBox("Atención: Debe añadir un artículo a la orden", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Commits any pending cell edit before rows are added or moved.
        dgMateriasPrimasArticulos.EndEdit()
        Dim dlgBuscar As New dlgBuscador
        Dim dsBuscar As New DataSet
        dlgBuscar.Owner = Me
        dlgBuscar.TipoBuscador = dlgBuscador.Buscadores.MateriasPrimas
        dlgBuscar.ShowDialog()
        If dlgBuscar.Codigo <> "" Then
            ' Single quotes in the code are doubled before it is placed in the SQL text.
            ConsultaSQL("SELECT StockMateriasPrimas.Color, MateriasPrimas.* FROM MateriasPrimas left outer join StockMateriasPrimas on StockMateriasPrimas.NMateriaPrima=MateriasPrimas.NMateriaPrima WHERE MateriasPrimas.NMateriaPrima='" & Replace(dlgBuscar.Codigo, "'", "''") & "'", dsBuscar)
            If dsBuscar.Tables(0).Rows.Count > 0 Then
                ' The row is added at the end, then copied to the selected position, and the
                ' original is removed. Example: rows 0 to 2 with row 1 selected, Add gives 3,
                ' InsertCopy puts the copy at 1 and pushes the selected row to 2 and the added row
                ' to 4, RemoveAt(4) drops it, and fila becomes 2 - 1 = 1.
                fila = dgMateriasPrimasArticulos.Rows.Add
                If dgMateriasPrimasArticulos.SelectedRows.Count = 1 Then
                    dgMateriasPrimasArticulos.Rows.InsertCopy(fila, dgMateriasPrimasArticulos.SelectedRows(0).Index)
                    dgMateriasPrimasArticulos.Rows.RemoveAt(fila + 1)
                    fila = dgMateriasPrimasArticulos.SelectedRows(0).Index - 1
                End If
                dgMateriasPrimasArticulos.Rows(fila).Cells(cNMateriaPrimaMPA.Name).Value = dlgBuscar.Codigo
                dgMateriasPrimasArticulos.Rows(fila).Cells(cMateriaPrimaMPA.Name).Value = ExtraeCampo(dsBuscar.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                dgMateriasPrimasArticulos.Rows(fila).Cells(cUnidadMPA.Name).Value = ExtraeCampo(dsBuscar.Tables(0).Rows(0).Item("Medida"), "", "dd/MM/yy")
                dgMateriasPrimasArticulos.Rows(fila).Cells(cReferenciaMPA.Name).Value = ExtraeCampo(dsBuscar.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                dgMateriasPrimasArticulos.Rows(fila).Cells(cColorMPA.Name).Value = ExtraeCampo(dsBuscar.Tables(0).Rows(0).Item("Color"), "", "dd/MM/yy")
                dgMateriasPrimasArticulos.Rows(fila).Cells(cControlarLotesMP.Name).Value = ExtraeCampo(dsBuscar.Tables(0).Rows(0).Item("ControlLotes"), False, "dd/MM/yy")
                ' The color text cell is replaced by a combo of the distinct stock colors for this
                ' material, with the first one preselected when any exist.
                Dim cbColor As New DataGridViewComboBoxCell
                Dim dsBuscarColores As New DataSet
                ConsultaSQL("SELECT DISTINCT Color FROM StockMateriasPrimas where NMateriaPrima='" & Replace(dlgBuscar.Codigo, "'", "''") & "'", dsBuscarColores)
                For Each FilaColor As DataRow In dsBuscarColores.Tables(0).Rows
                    cbColor.Items.Add(FilaColor.Item("Color"))
                Next
                If cbColor.Items.Count > 0 Then cbColor.Value = cbColor.Items(0)
                dgMateriasPrimasArticulos.Rows(fila).Cells(cColorMPA.Name) = cbColor
            End If

        End If
    End Sub

    ''' <summary>
    ''' Adds an empty raw material row using the same insert-above-selection steps as the search
    ''' button; it has no Handles clause.
    ''' </summary>
    Private Sub btnAñadirMateriaPrima_Click(sender As System.Object, e As System.EventArgs)
        Dim Fila As Integer
        Fila = dgMateriasPrimasArticulos.Rows.Add
        If dgMateriasPrimasArticulos.SelectedRows.Count = 1 Then
            dgMateriasPrimasArticulos.Rows.InsertCopy(Fila, dgMateriasPrimasArticulos.SelectedRows(0).Index)
            dgMateriasPrimasArticulos.Rows.RemoveAt(Fila + 1)
        End If
    End Sub

    ''' <summary>
    ''' Only the required quantity column gets the numeric text filter;
    ''' dgMateriasPrimasArticulos_CellEndEdit removes it again.
    ''' </summary>
    Private Sub dgMateriasPrimasArticulos_EditingControlShowing(sender As System.Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMateriasPrimasArticulos.EditingControlShowing

        If dgMateriasPrimasArticulos.SelectedCells.Count > 0 Then
            Select Case dgMateriasPrimasArticulos.Columns(dgMateriasPrimasArticulos.CurrentCell.ColumnIndex).Name
                Case cCantidadNecesarioaMPA.Name

                    textoDgReferencias = CType(e.Control, DataGridViewTextBoxEditingControl)
                    textoDgReferencias.AutoCompleteMode = False
                    AddHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Clears the description and its Tag before the file dialog opens, so a new description must
    ''' be typed for the chosen file.
    ''' </summary>
    Private Sub btnBuscarDocumento_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscarDocumento.Click
        txtDescripcionDocumento.Text = ""
        txtDescripcionDocumento.Tag = ""
        AbrirDocumento.ShowDialog()


    End Sub
    ''' <summary>
    ''' Any stream left from an earlier choice is closed before a new one is opened, so only one
    ''' file is held open at a time.
    ''' </summary>
    Private Sub AbrirDocumento_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles AbrirDocumento.FileOk
        ' The stream opened here is read and closed when the document is added.
        If strDocumento IsNot Nothing Then strDocumento.Close()
        strDocumento = AbrirDocumento.OpenFile
        NombreDocumento = System.IO.Path.GetFileName(AbrirDocumento.FileName)
        ExtensionDocumento = System.IO.Path.GetExtension(AbrirDocumento.FileName)
        txtPathDocumento.Text = AbrirDocumento.FileName
    End Sub


    ''' <summary>
    ''' Adds the chosen file as a row in dgDocumentacion: the name as the cell value, the extension
    ''' in that cell's Tag, the description in its column, and the file's bytes in the row Tag.
    ''' </summary>
    Private Sub btnAñadirDocumento_Click(sender As System.Object, e As System.EventArgs) Handles btnAñadirDocumento.Click
        If txtDescripcionDocumento.Text = "" Then
            MsgBox("Debe especificar una descripción para el documento", MsgBoxStyle.Information)
            txtDescripcionDocumento.Focus()
            Exit Sub
        ElseIf System.IO.File.Exists(txtPathDocumento.Text) = False Then
            MsgBox("El documento indicado no existe, indique otro", MsgBoxStyle.Information)
            ' When the path does not exist, the file dialog is opened again instead of adding the
            ' row.
            btnBuscarDocumento.PerformClick()
            Exit Sub
        End If
        Dim Buffer As Byte()
        ' If no stream is held (for example after a previous add cleared it), the file is reopened
        ' through the dialog.
        If strDocumento Is Nothing Then strDocumento = AbrirDocumento.OpenFile
        Dim fs = CType(strDocumento, System.IO.FileStream)
        dgDocumentacion.Rows.Add()
        dgDocumentacion.Rows(dgDocumentacion.Rows.Count - 1).Cells(cNombreDocumentacion.Index).Value = NombreDocumento
        dgDocumentacion.Rows(dgDocumentacion.Rows.Count - 1).Cells(cNombreDocumentacion.Index).Tag = ExtensionDocumento
        dgDocumentacion.Rows(dgDocumentacion.Rows.Count - 1).Cells(cDescripcionDocumentacion.Index).Value = txtDescripcionDocumento.Text
        ' The array size is Length - 1 because ReDim takes an upper bound: a 1,024-byte file gives
        ' Buffer(1023), which has 1,024 elements.
        ReDim Buffer(CInt(fs.Length - 1))
        ' The row Tag holds a reference to the same array, so the bytes read into Buffer below
        ' also appear in the Tag.
        dgDocumentacion.Rows(dgDocumentacion.Rows.Count - 1).Tag = Buffer
        fs.Position = 0
        fs.Read(Buffer, 0, fs.Length)
        fs.Close()
        ' Clearing the field makes the next add open the file again instead of using a closed
        ' stream.
        strDocumento = Nothing


    End Sub

    ''' <summary>
    ''' Asks for confirmation by file name and removes only the first selected document row.
    ''' </summary>
    Private Sub btnEliminarDocumento_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminarDocumento.Click
        Dim respuesta
        If dgDocumentacion.SelectedRows.Count > 0 Then
            respuesta = MsgBox("¿Desea eliminar el documento " & dgDocumentacion.SelectedRows(0).Cells(cNombreDocumentacion.Index).Value + " ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
            If respuesta = MsgBoxResult.Yes Then
                dgDocumentacion.Rows.Remove(dgDocumentacion.SelectedRows(0))
            End If
        Else
            MsgBox("Debe seleccionar un documento para poder eliminarlo", MsgBoxStyle.Information)
        End If
    End Sub



End Class
