''' <summary>
''' Lets the user edit an article's units of measure in the dgMedidas grid and pick default units
''' for the article, purchases, sales and production from four combos. Each row is checked in
''' RowValidating, which sets the row's ErrorText for a blank or repeated unit or a non-numeric
''' quantity. After a valid edit and after row deletion, the grid is copied into dtMedidasArticulo,
''' and the combos are rebuilt from that table. Accept ends any pending edit and closes with OK only
''' when no row carries an error. The caller reads the result from dtMedidasArticulo and the combos.
''' </summary>
Public Class dlgMedidasCombinacion

    ''' <summary>
    ''' Holds the editing control of the cell currently being edited so CellEndEdit can detach the
    ''' TextChanged handler added in EditingControlShowing.
    ''' </summary>
    Dim EditingControlNum As DataGridViewTextBoxEditingControl
    Public dtMedidasArticulo As New dsAplicacion.MedidasArticuloDataTable 'recoge las medias del artículo

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Commits the cell still being edited so RowValidating has run on it before ValidarFilas
        ' reads each row's ErrorText.
        dgMedidas.EndEdit()
        Application.DoEvents()


        If Not (ValidarFilas()) Then
            MsgBox("Revise las filas de la tabla de medidas marcadas para poder aceptar.", MsgBoxStyle.Information)
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns False if any committed row still has an error message, but rebuilds
    ''' dtMedidasArticulo either way, leaving out rows that have errors.
    ''' </summary>
    Private Function ValidarFilas() As Boolean
        Dim filasValidas As Boolean = True

        For Each dgFila As DataGridViewRow In dgMedidas.Rows
            If Not dgFila.IsNewRow Then
                If dgFila.ErrorText <> "" Then filasValidas = False
            End If
        Next
        ActualizarDatasetMedidas()
        Return filasValidas
    End Function

    Private Sub dgMedidas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMedidas.CellEndEdit
        If Not EditingControlNum Is Nothing Then
            ' Detaching here matters because the grid can reuse the same editing control, and
            ' without this each edit would add another handler.
            RemoveHandler EditingControlNum.TextChanged, AddressOf textoDgDecimal_TextChanged
        End If
    End Sub

    Private Sub dgMedidas_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMedidas.EditingControlShowing

        If dgMedidas.SelectedCells.Count > 0 Then
            ' Only the unit-name column is edited freely; every other column is numeric and gets
            ' FormatoTextBox with argument 6 on each keystroke.
            Select Case dgMedidas.Columns(dgMedidas.CurrentCell.ColumnIndex).Name
                Case cNMedida.Name
                Case Else
                    'watch for the TextChanged event on the control
                    EditingControlNum = e.Control
                    AddHandler EditingControlNum.TextChanged, AddressOf textoDgDecimal_TextChanged
            End Select
        End If
    End Sub


    Public Sub textoDgDecimal_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub dgMedidas_RowValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgMedidas.RowValidating
        Dim filaRepetida As Boolean

        ' The blank new-row placeholder is skipped so it never gets an error and never blocks
        ' accepting.
        If dgMedidas.Rows(e.RowIndex).IsNewRow Then Exit Sub

        'pone el error a null
        dgMedidas.Rows(e.RowIndex).ErrorText = ""

        'comprueba si hay más de una fila con la misma descripción
        ' Check for duplicate key values.
        If dgMedidas(cNMedida.Name, e.RowIndex).Value = "" Then
            dgMedidas.Rows(e.RowIndex).ErrorText = "Indique una unidad de medida válida"
            Exit Sub
        End If

        ' Compares this row's unit with every other committed row. For example, if rows 0 and 2
        ' both say "Caja", validating row 2 finds row 0 and marks row 2 as repeated.
        For intRow As Integer = 0 To dgMedidas.Rows.Count - 1
            If Not dgMedidas.Rows(intRow).IsNewRow Then
                If dgMedidas(cNMedida.Name, e.RowIndex).Value = dgMedidas(cNMedida.Name, intRow).Value And intRow <> e.RowIndex Then
                    filaRepetida = True
                End If
            End If
        Next

        If filaRepetida Then
            dgMedidas.Rows(e.RowIndex).ErrorText = "Ya existe esta medidad en la tabla"
        Else
            ' Empty quantity and barcode-reader cells default to 1 before the numeric checks run.
            If dgMedidas(cCantidadUnidadMedida.Name, e.RowIndex).Value Is Nothing Then dgMedidas(cCantidadUnidadMedida.Name, e.RowIndex).Value = 1
            If dgMedidas(cUnidadesLector.Name, e.RowIndex).Value Is Nothing Then dgMedidas(cUnidadesLector.Name, e.RowIndex).Value = 1
            If Not IsNumeric(dgMedidas(cCantidadUnidadMedida.Name, e.RowIndex).Value) Then
                dgMedidas.Rows(e.RowIndex).ErrorText = "Indique una cantidad válida"
            End If
            ' If both quantities are non-numeric, this message overwrites the previous one, so
            ' only the reader message shows.
            If Not IsNumeric(dgMedidas(cUnidadesLector.Name, e.RowIndex).Value) Then
                dgMedidas.Rows(e.RowIndex).ErrorText = "Indique una cantidad válida para el lector de códigos de barras"
            End If
            ' Runs even when a quantity error was just set; that row is then left out of the table
            ' and out of the combos.
            ActualizarDatasetMedidas()
            ActualizarCombosMedidasDefecto()
        End If
    End Sub

    Private Sub ActualizarCombosMedidasDefecto()
        ' Saves each combo's text so the same unit can be selected again after the items are
        ' rebuilt.
        Dim textoCombo As String = Me.cbMedidaArticulo.Text
        Dim textoComboCompras As String = Me.cbMedidaCompras.Text
        Dim textoComboVentas As String = Me.cbMedidaVentas.Text
        Dim textoComboProduccion As String = Me.cbMedidaProduccion.Text

        Me.cbMedidaArticulo.Items.Clear()
        Me.cbMedidaCompras.Items.Clear()
        Me.cbMedidaVentas.Items.Clear()
        Me.cbMedidaProduccion.Items.Clear()

        For Each drMedida As DataRow In dtMedidasArticulo
            Me.cbMedidaArticulo.Items.Add(ExtraeCampo(drMedida("NMedida"), "", "dd/MM/yy"))
            Me.cbMedidaCompras.Items.Add(ExtraeCampo(drMedida("NMedida"), "", "dd/MM/yy"))
            Me.cbMedidaVentas.Items.Add(ExtraeCampo(drMedida("NMedida"), "", "dd/MM/yy"))
            Me.cbMedidaProduccion.Items.Add(ExtraeCampo(drMedida("NMedida"), "", "dd/MM/yy"))
        Next

        ' FindStringExact returns -1 when the old text is no longer in the list, for example after
        ' that unit was deleted.
        Me.cbMedidaArticulo.SelectedIndex = Me.cbMedidaArticulo.FindStringExact(textoCombo)
        Me.cbMedidaCompras.SelectedIndex = Me.cbMedidaCompras.FindStringExact(textoComboCompras)
        Me.cbMedidaVentas.SelectedIndex = Me.cbMedidaVentas.FindStringExact(textoComboVentas)
        Me.cbMedidaProduccion.SelectedIndex = Me.cbMedidaProduccion.FindStringExact(textoComboProduccion)

        ' Falls back to the first unit when the earlier choice is gone, unless the list is empty.
        If Me.cbMedidaArticulo.SelectedIndex < 0 And Me.cbMedidaArticulo.Items.Count > 0 Then Me.cbMedidaArticulo.SelectedIndex = 0
        If Me.cbMedidaCompras.SelectedIndex < 0 And Me.cbMedidaCompras.Items.Count > 0 Then Me.cbMedidaCompras.SelectedIndex = 0
        If Me.cbMedidaVentas.SelectedIndex < 0 And Me.cbMedidaVentas.Items.Count > 0 Then Me.cbMedidaVentas.SelectedIndex = 0
        If Me.cbMedidaProduccion.SelectedIndex < 0 And Me.cbMedidaProduccion.Items.Count > 0 Then Me.cbMedidaProduccion.SelectedIndex = 0
    End Sub

    Private Sub ActualizarDatasetMedidas()
        ' The table is rebuilt from scratch each time, so it always mirrors the grid's committed,
        ' error-free rows in grid order.
        dtMedidasArticulo.Rows.Clear()
        For Each drFila As DataGridViewRow In dgMedidas.Rows
            If drFila.ErrorText = "" And Not drFila.IsNewRow Then
                Me.dtMedidasArticulo.AddMedidasArticuloRow( _
                    CStr(ExtraeCampo(drFila.Cells(cNMedida.Name).Value, "", "dd/MM/yy")), _
                    CDbl(TextoNumerico(CStr(ExtraeCampo(drFila.Cells(cCantidadUnidadMedida.Name).Value, "1", "dd/MM/yy")), "1", -1, False)), _
                    CDbl(TextoNumerico(CStr(ExtraeCampo(drFila.Cells(cAltoCubicaje.Name).Value, "0", "dd/MM/yy")), "0", -1, False)), _
                    CDbl(TextoNumerico(CStr(ExtraeCampo(drFila.Cells(cAnchoCubicaje.Name).Value, "0", "dd/MM/yy")), "0", -1, False)), _
                    CDbl(TextoNumerico(CStr(ExtraeCampo(drFila.Cells(cProfundoCUbicaje.Name).Value, "0", "dd/MM/yy")), "0", -1, False)), _
                    CDbl(TextoNumerico(CStr(ExtraeCampo(drFila.Cells(cUnidadesLector.Name).Value, "1", "dd/MM/yy")), "1", -1, False)), _
                    CDbl(TextoNumerico(CStr(ExtraeCampo(drFila.Cells(cPeso.Name).Value, "0", "dd/MM/yy")), "0", -1, False)))
            End If
        Next
    End Sub

    Private Sub dgMedidas_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgMedidas.RowsRemoved
        ActualizarDatasetMedidas()
        ActualizarCombosMedidasDefecto()
    End Sub


    Private Sub dgMedidas_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgMedidas.DataError
        ' Handling this event keeps the grid from showing its own error dialog when a cell value
        ' fails to convert.
        e.Cancel = True
    End Sub

    Private Sub dlgMedidasCombinacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfiguracionVersionModulos()
    End Sub

    Private Sub ConfiguracionVersionModulos()
        ' The production default combo and its label appear only when moduloProduccion is set.
        If moduloProduccion Then
            Me.lbMedidaProduccion.Visible = True
            Me.cbMedidaProduccion.Visible = True
        Else
            Me.lbMedidaProduccion.Visible = False
            Me.cbMedidaProduccion.Visible = False
        End If
    End Sub

End Class
