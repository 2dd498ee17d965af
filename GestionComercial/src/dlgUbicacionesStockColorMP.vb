''' <summary>
''' Lets the user review and rewrite the per-location stock of one raw material colour in one
''' warehouse, then applies the result as stock adjustments. The caller sets the public fields
''' before showing the form, and on load the grid is filled from the current available stock, one
''' row per aisle, row, height and lot. Adding rows, deleting rows and moving quantities between
''' rows only change the grid. Nothing is stored until the accept button reloads the stock, posts
''' the difference for each grid row and deletes the locations that no longer appear. While a
''' quantity cell is being edited, its text box carries a TextChanged handler that formats the
''' input, and that handler is removed again when editing ends.
''' </summary>
Public Class dlgUbicacionesStockColorMP
    ''' <summary>
    ''' Together with Color and NAlmacen, this identifies the stock being edited. All three must be
    ''' set before the form loads, because Load, accept, add and the movements view all read them.
    ''' </summary>
    Public NMateriaPrima As String
    Public Color As String
    Public NAlmacen As String
    ''' <summary>
    ''' The lot column is shown only when this and the global ModuloControlLotes flag are both true.
    ''' The value is also passed on to the add-location dialog.
    ''' </summary>
    Public ControlLotes As Boolean
    ''' <summary>
    ''' Holds the text box the grid is currently using to edit a quantity, so that CellEndEdit can
    ''' detach the handler that EditingControlShowing attached.
    ''' </summary>
    Private EditingControlNum As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Turns the grid into stock adjustments. Each grid quantity is the new target, so only its
    ''' difference from the stored stock is posted, and any stored location missing from the grid is
    ''' deleted. The form closes with OK only when the user confirms.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        'Introducir STOCKS
        If MsgBox("¿Está seguro de regularizar las ubicaciones de la materia prima con las cantidades especificadas?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim dtStockUbicaciones As DataTable
            ' The stock is reloaded here instead of reusing the load-time data, so the differences
            ' are taken against the stock as it stands at accept time.
            dtStockUbicaciones = clsMateriasPrimas.CargarUbicacionesStockDisponible(NMateriaPrima, "", Color, "", NAlmacen, clsMateriasPrimas.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, False)
            'Añadimos campo para marcar cuantos hemos bajado de stock para luego poder borrar los que se hayan quedado a 0.
            Dim columnaExistia As DataColumn = New DataColumn("Existe", GetType(Boolean))
            ' Every stored location starts as unmatched. Rows still False after the grid loop are
            ' the ones the user deleted from the grid.
            columnaExistia.DefaultValue = False
            dtStockUbicaciones.Columns.Add(columnaExistia)
            Dim dvStockUbicaciones As DataView = New DataView(dtStockUbicaciones)
            For Each fila As DataGridViewRow In dgUbicaciones.Rows
                Dim Restar As Decimal = 0
                Dim Cantidad As Decimal = TextoNumerico(fila.Cells(cCantidad.Name).Value, "0", -1, False)
                'Buscamos si existe stock en esa ubicacion y lote
                If dtStockUbicaciones.Rows.Count > 0 Then
                    ' Matches on aisle, row, height and lot together, so the same place with
                    ' another lot counts as a separate stock row.
                    dvStockUbicaciones.RowFilter = "NPasillo='" & CStr(fila.Cells(cPasillo.Name).Value) & "' AND Hilera='" & CStr(fila.Cells(cHilera.Name).Value) & "' AND Altura='" & CStr(fila.Cells(cAltura.Name).Value) & "' AND NLote='" & CStr(fila.Cells(cNLote.Name).Value) & "' "
                    If dvStockUbicaciones.Count > 0 Then
                        Restar = ExtraeCampo(dvStockUbicaciones(0)("Cantidad"), 0, "dd/MM/yy")
                        ' If the grid says 10 and 7 is stored, 3 is added. If the grid says 4 and
                        ' 7 is stored, -3 is posted through the Sumar operation, lowering the
                        ' stock. A new location with no stored match posts its full grid quantity.
                        Cantidad = Cantidad - Restar
                        dvStockUbicaciones(0).Row("Existe") = True
                    End If
                End If
                'Actualizamos el stock
                clsMateriasPrimas.OperacionStock(NMateriaPrima, Color, NAlmacen, fila.Cells(cPasillo.Name).Value, fila.Cells(cHilera.Name).Value, fila.Cells(cAltura.Name).Value, Cantidad, clsMateriasPrimas.OperacionesStock.Sumar, clsMateriasPrimas.TiposDocumentos.AjusteStock, "", 0, Now, NOperarioActual, True, fila.Cells(cNLote.Name).Value, Nothing)
            Next
            'Eliminamos stocks de ubicaciones que no se han visto sino que han sido eliminadas del stock
            If dtStockUbicaciones.Rows.Count > 0 Then
                ' After the grid loop, only the stored locations that no grid row matched remain
                ' in this view.
                dvStockUbicaciones.RowFilter = "Existe='False'"
                If dvStockUbicaciones.Count > 0 Then
                    For Each ubicacion As DataRowView In dvStockUbicaciones
                        clsMateriasPrimas.EliminarMateriaUbicacionStock(NMateriaPrima, Color, ubicacion("NLote"), NAlmacen, ubicacion("NPasillo"), ubicacion("Hilera"), ubicacion("Altura"))
                    Next
                End If
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Adds an empty row for a location chosen in another dialog. Its quantity is left for the user
    ''' to type and is only stored on accept.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim ventanaAgregarUbicacion As New dlgAgregarUbicacionStock
        ventanaAgregarUbicacion.Owner = Me
        ventanaAgregarUbicacion.ControlLotes = ControlLotes
        ventanaAgregarUbicacion.NAlmacen = NAlmacen
        If ventanaAgregarUbicacion.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A location picked in a different warehouse is dropped without a message, since this
            ' grid only holds stock of NAlmacen.
            If ventanaAgregarUbicacion.NAlmacen = NAlmacen Then
                ' Comprobrar si ya existe la ubicacion
                For Each rows As DataGridViewRow In dgUbicaciones.Rows
                    ' A duplicate means the same aisle, row, height and lot. It is reported, and
                    ' nothing is added.
                    If NAlmacen = ventanaAgregarUbicacion.NAlmacen And _
                        rows.Cells(cPasillo.Name).Value = ventanaAgregarUbicacion.Pasillo And rows.Cells(cHilera.Name).Value = ventanaAgregarUbicacion.Hilera And rows.Cells(cAltura.Name).Value = ventanaAgregarUbicacion.Altura And _
                        rows.Cells(cNLote.Name).Value = ventanaAgregarUbicacion.NLote Then
                        MsgBox("Ya se ha introducido esta ubicación en la tabla", MsgBoxStyle.Information)
                        Return
                    End If
                Next
                'Introducimos las filas de stock que no estén en la tabla ya
                Dim i As Integer = dgUbicaciones.Rows.Add()
                dgUbicaciones.Rows(i).Cells(cPasillo.Name).Value = ventanaAgregarUbicacion.Pasillo
                dgUbicaciones.Rows(i).Cells(cHilera.Name).Value = ventanaAgregarUbicacion.Hilera
                dgUbicaciones.Rows(i).Cells(cAltura.Name).Value = ventanaAgregarUbicacion.Altura
                dgUbicaciones.Rows(i).Cells(cNLote.Name).Value = ventanaAgregarUbicacion.NLote
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected rows from the grid, optionally moving their quantity to a remaining row
    ''' first. As with every grid change, the database is only touched on accept: the deleted
    ''' locations are removed there, and the receiving row's larger quantity is posted as a
    ''' difference.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If dgUbicaciones.SelectedRows.Count > 0 Then
            Dim stockCero As Boolean = False
            Dim PasilloAAlmacenar As Integer
            Dim HileraAAlmacenar As Integer
            Dim AlturaAAlmacenar As Integer
            Dim filaDestino As DataGridViewRow = Nothing
            Dim FilaElegida As DataGridViewRow = Nothing
            For Each rows As DataGridViewRow In dgUbicaciones.SelectedRows
                'Si hay stock en la ubicación preguntamos si quiere moverlo a otra ubicación
                If (CDec(TextoNumerico(rows.Cells(cCantidad.Name).Value, "0", -1, False)) <> Decimal.Zero) And dgUbicaciones.SelectedRows.Count < dgUbicaciones.Rows.Count Then
                    If dgUbicaciones.SelectedRows.Count < (dgUbicaciones.Rows.Count - 1) Then 'Ubicaciones por indicar a recibir stock
                        ' One answer covers all selected rows. Yes with a picked row, or No, ends
                        ' the scan, while Cancel here or in the picker returns without deleting
                        ' anything.
                        Select Case MsgBox("Hay stock de la materia prima en una o mas ubicaciones seleccionadas para eliminar." & vbNewLine & vbNewLine & "¿quiere mover el stock de las ubicaciones a eliminar a una de las ubicaciones no eliminadas?", MsgBoxStyle.YesNoCancel)
                            Case MsgBoxResult.Yes
                                Dim ventanaRecibirStock As New dlgIndicarUbicacionARecibirStock
                                ventanaRecibirStock.Owner = Me
                                For Each fila As DataGridViewRow In dgUbicaciones.Rows
                                    If Not fila.Selected Then
                                        Dim rowUbicacion As Integer = ventanaRecibirStock.dgUbicaciones.Rows.Add
                                        ' This grid's column indexes are reused on the picker's
                                        ' grid, so both grids must keep the same column order.
                                        ventanaRecibirStock.dgUbicaciones.Rows(rowUbicacion).Cells(cPasillo.Index).Value = fila.Cells(cPasillo.Index).Value
                                        ventanaRecibirStock.dgUbicaciones.Rows(rowUbicacion).Cells(cHilera.Index).Value = fila.Cells(cHilera.Index).Value
                                        ventanaRecibirStock.dgUbicaciones.Rows(rowUbicacion).Cells(cAltura.Index).Value = fila.Cells(cAltura.Index).Value
                                        ventanaRecibirStock.dgUbicaciones.Rows(rowUbicacion).Cells(cCantidad.Index).Value = fila.Cells(cCantidad.Index).Value
                                        ' The Tag links the picker row back to its grid row. This
                                        ' lets the destination be that exact row, even when
                                        ' another unselected row shares its aisle, row and height
                                        ' and differs only by lot.
                                        ventanaRecibirStock.dgUbicaciones.Rows(rowUbicacion).Tag = fila
                                    End If
                                Next
                                If ventanaRecibirStock.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    PasilloAAlmacenar = ventanaRecibirStock.dgUbicaciones.SelectedRows(0).Cells(ventanaRecibirStock.cPasillo.Index).Value
                                    HileraAAlmacenar = ventanaRecibirStock.dgUbicaciones.SelectedRows(0).Cells(ventanaRecibirStock.cHilera.Index).Value
                                    AlturaAAlmacenar = ventanaRecibirStock.dgUbicaciones.SelectedRows(0).Cells(ventanaRecibirStock.cAltura.Index).Value
                                    FilaElegida = CType(ventanaRecibirStock.dgUbicaciones.SelectedRows(0).Tag, DataGridViewRow)
                                    stockCero = True
                                    Exit For
                                Else
                                    Return
                                End If
                            Case MsgBoxResult.No
                                Exit For
                            Case Else
                                Return
                        End Select
                    Else
                        Select Case MsgBox("Hay stock de la materia prima en una o mas ubicaciones seleccionadas para eliminar." & vbNewLine & vbNewLine & "¿quiere mover el stock de las ubicaciones a eliminar a la ubicación no eliminada?", MsgBoxStyle.YesNoCancel)
                            Case MsgBoxResult.Yes
                                ' With only one unselected row left, that row becomes the
                                ' destination without asking which. FilaElegida stays Nothing
                                ' here, so the search below matches by coordinates alone.
                                For Each fila As DataGridViewRow In dgUbicaciones.Rows
                                    If Not fila.Selected Then
                                        PasilloAAlmacenar = fila.Cells(cPasillo.Index).Value
                                        HileraAAlmacenar = fila.Cells(cHilera.Index).Value
                                        AlturaAAlmacenar = fila.Cells(cAltura.Index).Value
                                        stockCero = True
                                        Exit For
                                    End If
                                Next
                            Case MsgBoxResult.No
                                Exit For
                            Case Else
                                Return
                        End Select
                    End If
                End If
            Next
            If stockCero Then
                ' The row picked by the user receives the stock; otherwise the first unselected
                ' row at that aisle, row and height does.
                For Each filaDestino In dgUbicaciones.Rows
                    If Not filaDestino.Selected And (FilaElegida Is Nothing OrElse filaDestino Is FilaElegida) And PasilloAAlmacenar = filaDestino.Cells(cPasillo.Index).Value And HileraAAlmacenar = filaDestino.Cells(cHilera.Index).Value And AlturaAAlmacenar = filaDestino.Cells(cAltura.Index).Value Then
                        Exit For
                    End If
                Next
                For Each rows As DataGridViewRow In dgUbicaciones.SelectedRows
                    'Movemos el stock al pasillo indicado
                    Dim Cantidad As Double = CDec(TextoNumerico(rows.Cells(cCantidad.Name).Value, "0", -1, False))
                    If Cantidad <> 0 Then
                        ' If the destination holds 5 and the deleted rows hold 3 and 2, the
                        ' destination ends with 10. Selected rows holding 0 are skipped.
                        filaDestino.Cells(cCantidad.Name).Value = CDec(TextoNumerico(filaDestino.Cells(cCantidad.Name).Value, "0", -1, False)) + Cantidad
                    End If
                Next
            End If
            'Eliminamos las ubicaciones
            Do While dgUbicaciones.SelectedRows.Count > 0
                ' Rows are removed one at a time in a Do loop because each removal changes
                ' SelectedRows, which a For Each over that collection could not survive.
                dgUbicaciones.Rows.Remove(dgUbicaciones.SelectedRows(0))
            Loop
        Else
            MsgBox("Seleccione una o mas ubicaciones a eliminar", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Sets up the grid columns and then fills the grid from the stored stock.
    ''' </summary>
    Private Sub dlgUbicacionesStockColorMP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Preparar Tabla
        If ModuloControlLotes And ControlLotes Then
            cNLote.Visible = True
        Else
            cNLote.Visible = False
        End If
        ' The quantity column is made editable because it holds the target quantity that the
        ' accept button posts.
        dgUbicaciones.Columns(cCantidad.Name).ReadOnly = False
        GenerarTabla()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch, with the largest quantities first. Missing location fields
    ''' become blank text, and a missing quantity becomes 0.
    ''' </summary>
    Private Sub GenerarTabla()
        dgUbicaciones.Rows.Clear()
        Dim dtStockUbicaciones As DataTable = clsMateriasPrimas.CargarUbicacionesStockDisponible(NMateriaPrima, "", Color, "", NAlmacen, clsMateriasPrimas.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, False)
        For Each filaStock As DataRow In dtStockUbicaciones.Rows
            Dim i As Integer = dgUbicaciones.Rows.Add()
            dgUbicaciones.Rows(i).Cells(cPasillo.Index).Value = ExtraeCampo(filaStock("NPasillo"), "", "dd/MM/yy")
            dgUbicaciones.Rows(i).Cells(cHilera.Index).Value = ExtraeCampo(filaStock("Hilera"), "", "dd/MM/yy")
            dgUbicaciones.Rows(i).Cells(cAltura.Index).Value = ExtraeCampo(filaStock("Altura"), "", "dd/MM/yy")
            dgUbicaciones.Rows(i).Cells(cNLote.Index).Value = ExtraeCampo(filaStock("NLote"), "", "dd/MM/yy")
            dgUbicaciones.Rows(i).Cells(cCantidad.Index).Value = ExtraeCampo(filaStock("Cantidad"), 0, "dd/MM/yy")
        Next
    End Sub

    Private Sub dgUbicaciones_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellClick
        ' A RowIndex of 0 or more skips clicks on the column header. Only the movements column
        ' opens the history of that row's location and lot.
        If e.RowIndex >= 0 And e.ColumnIndex = cMovimientos.Index Then
            Dim Ventana As New dlgMovimientosMateriaPrimaUbicacion
            Ventana.Owner = Me
            Ventana.NMateriaPrima = NMateriaPrima
            Ventana.Color = Color
            Ventana.NLote = dgUbicaciones.Rows(e.RowIndex).Cells(cNLote.Name).Value
            Ventana.NAlmacen = NAlmacen
            Ventana.NPasillo = dgUbicaciones.Rows(e.RowIndex).Cells(cPasillo.Name).Value
            Ventana.Hilera = dgUbicaciones.Rows(e.RowIndex).Cells(cHilera.Name).Value
            Ventana.Altura = dgUbicaciones.Rows(e.RowIndex).Cells(cAltura.Name).Value
            ' The title joins the warehouse, aisle, row and height with dashes.
            Ventana.Text = "Movimientos de la materia prima en la Ubicación " & NAlmacen & "-" & Ventana.NPasillo.ToString & "-" & Ventana.Hilera.ToString & "-" & Ventana.Altura.ToString & ""
            Ventana.ShowDialog()
        End If
    End Sub

    Private Sub dgUbicaciones_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellContentClick

    End Sub

    ''' <summary>
    ''' The grid reuses the same text box for later edits, so the handler is removed here. Without
    ''' this, each edit would add another handler, and formatting would also fire while editing
    ''' other columns.
    ''' </summary>
    Private Sub dgUbicaciones_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellEndEdit
        'Finalizar uso de TextBox
        If EditingControlNum IsNot Nothing Then
            RemoveHandler EditingControlNum.TextChanged, AddressOf textoDgDecimal_TextChanged
        End If
    End Sub

    Private Sub dgUbicaciones_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUbicaciones.EditingControlShowing
        'Iniciar el uso de Textbox
        If dgUbicaciones.SelectedCells.Count > 0 Then
            ' The column is taken from the first selected cell, and only the quantity column gets
            ' the formatting handler.
            Select Case dgUbicaciones.Columns(dgUbicaciones.SelectedCells(0).ColumnIndex).Name
                Case cCantidad.Name
                    'Colocamos el control actual de editar
                    EditingControlNum = e.Control
                    AddHandler EditingControlNum.TextChanged, New EventHandler(AddressOf textoDgDecimal_TextChanged)
            End Select
        End If
    End Sub

    Public Sub textoDgDecimal_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Reformats the quantity text on each change through FormatoTextBox while the user types.
        FormatoTextBox(sender, 6)
    End Sub
End Class
