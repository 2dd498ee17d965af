''' <summary>
''' Shows the warehouse locations that hold stock of one article, size and colour. Each location is
''' a pasillo, hilera and altura, plus a lot. The user can edit quantities and add or remove
''' locations, and on accept the grid is written back as stock adjustments. Load checks the
''' permission and fills the grid through GenerarTabla. btnAñadir and btnEliminar change only the
''' grid; btnAceptar reloads the stored locations, posts each grid row's difference with an
''' OperacionStock Sumar call, then deletes stored locations with no matching grid row. The public
''' fields must be set before ShowDialog, because Load and every handler read them.
''' </summary>
Public Class dlgUbicacionesCombinacion

    Public NArticulo As String
    Public Talla As String
    Public Color As String
    Public NAlmacen As String
    ''' <summary>
    ''' Shows the lot column only together with ModuloControlLotes, and is handed on to the
    ''' add-location dialog.
    ''' </summary>
    Public ControlLotes As Boolean


    ''' <summary>
    ''' The text box that edits a Cantidad cell, kept so CellEndEdit can detach the handler attached
    ''' in EditingControlShowing.
    ''' </summary>
    Dim EditingControlNum As DataGridViewTextBoxEditingControl
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Without the "MODIFICAR STOCK ACTUAL" permission, the dialog closes with OK and writes
        ' nothing.
        If ValidarPermiso("ARTICULOS", "MODIFICAR STOCK ACTUAL", False) = True Then

            If MsgBox("¿Está seguro de regularizar las ubicaciones del artículo con las cantidades especificadas?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                ' Reloads stock with the same query as GenerarTabla, so each difference is taken
                ' against what is stored now, not against what the grid held when it opened.
                Dim DtUbicacionesAsignadas As DataTable = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulo, Talla, Color, Nothing, NAlmacen, clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, False)

                ' Stored rows that some grid row matches are flagged here; after the loop, every
                ' row still False is one the user removed and gets deleted.
                Dim drDisponible As DataColumn = New DataColumn("Existe", GetType(Boolean))
                drDisponible.DefaultValue = False
                DtUbicacionesAsignadas.Columns.Add(drDisponible)
                Dim dvUbicaciones As New DataView(DtUbicacionesAsignadas)

                For Each fila As DataGridViewRow In dgUbicaciones.Rows
                    Dim CantidadCuerpo As Decimal = 0
                    Dim CantidadOriginal As Decimal = 0

                    ' The grid quantity is the desired final quantity; it becomes a delta once a
                    ' stored row matches.
                    CantidadCuerpo = TextoNumerico(fila.Cells(cCantidad.Name).Value, "0", -1, False)

                    If DtUbicacionesAsignadas.Rows.Count > 0 Then
                        ' A row matches only when pasillo, hilera, altura and lot are all equal,
                        ' so the same place with another lot counts as a different location.
                        dvUbicaciones.RowFilter = "NPasillo='" & fila.Cells(cPasillo.Name).Value & "' AND Hilera='" & fila.Cells(cHilera.Name).Value & "' AND Altura='" & fila.Cells(cAltura.Name).Value & "' AND NLote='" & fila.Cells(cNLote.Name).Value & "' "
                        If dvUbicaciones.Count > 0 Then
                            CantidadOriginal = ExtraeCampo(dvUbicaciones.Item(0)("Cantidad"), 0, "dd/MM/yy")
                            ' If stored is 10 and the grid shows 7, then -3 is summed. A new
                            ' location with 5 and no stored match sums +5.
                            CantidadCuerpo -= CantidadOriginal
                            dvUbicaciones(0).Row.Item("Existe") = True
                        End If
                    End If

                    ' Called for every grid row, including rows whose delta is zero, as an
                    ' AjusteStock document by the current operator.
                    Call clsDatosArticulo.OperacionStock(NArticulo, Talla, Color, NAlmacen, fila.Cells(cPasillo.Name).Value, fila.Cells(cHilera.Name).Value, fila.Cells(cAltura.Name).Value, _
                                                         CantidadCuerpo, clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.AjusteStock, _
                                                            "", 0, Now, NOperarioActual, True, Nothing, fila.Cells(cNLote.Name).Value)
                Next
                If DtUbicacionesAsignadas.Rows.Count > 0 Then
                    ' A DataView over the table itself, refiltered to the stored locations that no
                    ' grid row claimed.
                    dvUbicaciones.RowFilter = "Existe='False'"
                    If dvUbicaciones.Count > 0 Then
                        For Each drv As DataRowView In dvUbicaciones
                            ' Locations removed in the grid are deleted only here. Any quantity
                            ' moved off them by btnEliminar was already summed into the target row
                            ' above.
                            Call clsDatosArticulo.EliminarArticuloUbicacionStock(NArticulo, Talla, Color, NAlmacen, drv("NPasillo"), drv("Hilera"), drv("Altura"), drv("NLote"))
                        Next
                    End If
                End If
                DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Else
            DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Adds an empty grid row for a location picked in dlgAgregarUbicacionStock. It starts with
    ''' this dialog's warehouse and lot setting.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim dlgAgregarUbicacionStock As New dlgAgregarUbicacionStock
        dlgAgregarUbicacionStock.Owner = Me
        dlgAgregarUbicacionStock.ControlLotes = ControlLotes
        dlgAgregarUbicacionStock.NAlmacen = NAlmacen
        If dlgAgregarUbicacionStock.ShowDialog = DialogResult.OK Then
            ' If the user chose a different warehouse, nothing is added and no message is shown.
            If dlgAgregarUbicacionStock.NAlmacen = NAlmacen Then
                For Each fila As DataGridViewRow In dgUbicaciones.Rows
                    ' Rejects a location whose pasillo, hilera, altura and lot are already in the
                    ' grid, so btnAceptar never sees two rows for one stored location.
                    If NAlmacen = dlgAgregarUbicacionStock.NAlmacen And fila.Cells(cPasillo.Name).Value = dlgAgregarUbicacionStock.Pasillo And fila.Cells(cHilera.Name).Value = dlgAgregarUbicacionStock.Hilera And fila.Cells(cAltura.Name).Value = dlgAgregarUbicacionStock.Altura And fila.Cells(cNLote.Name).Value = dlgAgregarUbicacionStock.NLote Then
                        MsgBox("Ya se ha introducido esta ubicación en la tabla", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next
                Dim Posicion As Integer = dgUbicaciones.Rows.Add()
                dgUbicaciones.Rows.Item(Posicion).Cells(cPasillo.Name).Value = dlgAgregarUbicacionStock.Pasillo
                dgUbicaciones.Rows.Item(Posicion).Cells(cHilera.Name).Value = dlgAgregarUbicacionStock.Hilera
                dgUbicaciones.Rows.Item(Posicion).Cells(cAltura.Name).Value = dlgAgregarUbicacionStock.Altura
                dgUbicaciones.Rows.Item(Posicion).Cells(cNLote.Name).Value = dlgAgregarUbicacionStock.NLote
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected rows from the grid only. It may first move their quantities into a
    ''' surviving row so the total stock is kept.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim AlturaSeleccionada As Integer = 0
        Dim HileraSeleccionada As Integer = 0
        Dim PasilloSeleccionado As Integer = 0
        Dim filaDestino As DataGridViewRow = Nothing
        Dim FilaElegida As DataGridViewRow = Nothing
        Dim OperarioAutorizado As Boolean = False

        If dgUbicaciones.SelectedRows.Count > 0 Then

            For Each fila As DataGridViewRow In dgUbicaciones.SelectedRows
                ' The question comes up only for a selected row with a non-zero quantity, and only
                ' if at least one row stays unselected to receive it.
                If TextoNumerico(fila.Cells(cCantidad.Name).Value, "0", -1, False) <> 0 And dgUbicaciones.SelectedRows.Count < dgUbicaciones.Rows.Count Then
                    ' With two or more surviving rows the user picks the target in a dialog; with
                    ' exactly one, that row is the target without asking.
                    If dgUbicaciones.SelectedRows.Count < dgUbicaciones.Rows.Count - 1 Then
                        Select Case MsgBox("Hay stock del artículo en una o mas ubicaciones seleccionadas para eliminar." & vbCrLf & vbCrLf & "¿quiere mover el stock de las ubicaciones a eliminar a una de las ubicaciones no eliminadas?", MsgBoxStyle.YesNoCancel)
                            Case MsgBoxResult.Yes
                                Dim dlgIndicarUbicacionARecibirStock As New dlgIndicarUbicacionARecibirStock
                                dlgIndicarUbicacionARecibirStock.Owner = Me
                                ' Only unselected rows are offered. Each copy's Tag holds its
                                ' source row, because rows with the same pasillo, hilera and
                                ' altura can differ only by lot.
                                For Each fila2 As DataGridViewRow In dgUbicaciones.Rows
                                    If fila2.Selected = False Then
                                        Dim Posicion As Integer = dlgIndicarUbicacionARecibirStock.dgUbicaciones.Rows.Add()
                                        dlgIndicarUbicacionARecibirStock.dgUbicaciones.Rows.Item(Posicion).Cells(cPasillo.Index).Value = fila2.Cells(cPasillo.Index).Value
                                        dlgIndicarUbicacionARecibirStock.dgUbicaciones.Rows.Item(Posicion).Cells(cHilera.Index).Value = fila2.Cells(cHilera.Index).Value
                                        dlgIndicarUbicacionARecibirStock.dgUbicaciones.Rows.Item(Posicion).Cells(cAltura.Index).Value = fila2.Cells(cAltura.Index).Value
                                        dlgIndicarUbicacionARecibirStock.dgUbicaciones.Rows.Item(Posicion).Cells(cCantidad.Index).Value = fila2.Cells(cCantidad.Index).Value
                                        dlgIndicarUbicacionARecibirStock.dgUbicaciones.Rows.Item(Posicion).Tag = fila2
                                    End If
                                Next
                                ' Cancelling the chooser cancels the whole deletion, and no row is
                                ' removed.
                                If dlgIndicarUbicacionARecibirStock.ShowDialog = DialogResult.OK Then
                                    PasilloSeleccionado = dlgIndicarUbicacionARecibirStock.dgUbicaciones.SelectedRows(0).Cells(dlgIndicarUbicacionARecibirStock.cPasillo.Index).Value
                                    HileraSeleccionada = dlgIndicarUbicacionARecibirStock.dgUbicaciones.SelectedRows(0).Cells(dlgIndicarUbicacionARecibirStock.cHilera.Index).Value
                                    AlturaSeleccionada = dlgIndicarUbicacionARecibirStock.dgUbicaciones.SelectedRows(0).Cells(dlgIndicarUbicacionARecibirStock.cAltura.Index).Value
                                    FilaElegida = CType(dlgIndicarUbicacionARecibirStock.dgUbicaciones.SelectedRows(0).Tag, DataGridViewRow)
                                    OperarioAutorizado = True
                                    ' The first stocked row decides for all selected rows, so the
                                    ' question is asked once.
                                    Exit For
                                Else
                                    Exit Sub
                                End If
                            Case MsgBoxResult.No
                                ' No removes the rows without moving their stock, so that stock is
                                ' dropped at btnAceptar.
                                Exit For
                            Case MsgBoxResult.Cancel
                                Exit Sub
                        End Select
                    Else
                        Select Case MsgBox("Hay stock del artículo en una o mas ubicaciones seleccionadas para eliminar." & vbCrLf & vbCrLf & "¿quiere mover el stock de las ubicaciones a eliminar a la ubicación no eliminada?", MsgBoxStyle.YesNoCancel)
                            Case MsgBoxResult.Yes
                                ' Takes the one remaining unselected row's coordinates;
                                ' FilaElegida stays Nothing, so the search below matches by
                                ' coordinates.
                                For Each fila2 As DataGridViewRow In dgUbicaciones.Rows
                                    If fila2.Selected = False Then
                                        PasilloSeleccionado = fila2.Cells(cPasillo.Index).Value
                                        HileraSeleccionada = fila2.Cells(cHilera.Index).Value
                                        AlturaSeleccionada = fila2.Cells(cAltura.Index).Value
                                        OperarioAutorizado = True
                                        Exit For
                                    End If
                                Next
                            Case MsgBoxResult.No
                                Exit For
                            Case MsgBoxResult.Cancel
                                Exit Sub
                        End Select
                    End If
                End If
            Next

            If OperarioAutorizado Then
                For Each filaDestino In dgUbicaciones.Rows
                    ' The row picked by the user receives the stock; otherwise the first unselected
                    ' row at that pasillo, hilera and altura does.
                    If filaDestino.Selected = False And (FilaElegida Is Nothing OrElse filaDestino Is FilaElegida) And PasilloSeleccionado = filaDestino.Cells(cPasillo.Index).Value And HileraSeleccionada = filaDestino.Cells(cHilera.Index).Value And AlturaSeleccionada = filaDestino.Cells(cAltura.Index).Value Then
                        Exit For
                    End If
                Next
                ' The quantities of all selected rows are added to the target. For example,
                ' selected rows with 4 and 6 and a target with 2 leave the target at 12.
                For Each fila As DataGridViewRow In dgUbicaciones.SelectedRows
                    Dim Cantidad As Double = CDec(TextoNumerico(fila.Cells(cCantidad.Name).Value, "0", -1, False))
                    If Cantidad <> 0 Then
                        filaDestino.Cells(cCantidad.Name).Value = CDec(TextoNumerico(filaDestino.Cells(cCantidad.Name).Value, "0", -1, False)) + Cantidad
                    End If
                Next
            End If

            ' Always removes item 0, because each removal shrinks SelectedRows, which would break
            ' a For Each over it.
            While dgUbicaciones.SelectedRows.Count > 0
                dgUbicaciones.Rows.Remove(dgUbicaciones.SelectedRows.Item(0))
            End While
        Else
            ' Reached only when no row is selected.
            MsgBox("Seleccione una o mas ubicaciones a eliminar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub dlgUbicacionesCombinacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lot column shows only when the lot module is on and this article uses lots.
        If ModuloControlLotes And ControlLotes Then
            cNLote.Visible = True
        Else
            cNLote.Visible = False
        End If
        ' Without the permission the grid becomes a read-only view: Cantidad cannot be edited and
        ' add and delete are hidden.
        If ValidarPermiso("ARTICULOS", "MODIFICAR STOCK ACTUAL", False) = True Then
            dgUbicaciones.Columns(cCantidad.Name).ReadOnly = False
        Else
            cCantidad.ReadOnly = True
            btnAñadir.Visible = False
            btnEliminar.Visible = False
        End If
        ' Runs after the permission settings, so the rows are filled whether or not editing is
        ' allowed.
        Call GenerarTabla()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from stored stock, with the same query btnAceptar uses. If nothing is
    ''' edited, accept therefore finds matching rows with zero deltas and deletes nothing.
    ''' </summary>
    Private Sub GenerarTabla()
        dgUbicaciones.Rows.Clear()
        Dim DtUbicacionesConStock As DataTable = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulo, Talla, Color, Nothing, NAlmacen, clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, False)

        For Each drUbicacionConStock As DataRow In DtUbicacionesConStock.Rows
            Dim Posicion As Integer = dgUbicaciones.Rows.Add()
            ' A missing location field becomes an empty string and a missing quantity becomes 0.
            dgUbicaciones.Rows.Item(Posicion).Cells(cPasillo.Index).Value = ExtraeCampo(drUbicacionConStock("NPasillo"), "", "dd/MM/yy")
            dgUbicaciones.Rows.Item(Posicion).Cells(cHilera.Index).Value = ExtraeCampo(drUbicacionConStock("Hilera"), "", "dd/MM/yy")
            dgUbicaciones.Rows.Item(Posicion).Cells(cAltura.Index).Value = ExtraeCampo(drUbicacionConStock("Altura"), "", "dd/MM/yy")
            dgUbicaciones.Rows.Item(Posicion).Cells(cNLote.Index).Value = ExtraeCampo(drUbicacionConStock("NLote"), "", "dd/MM/yy")
            dgUbicaciones.Rows.Item(Posicion).Cells(cCantidad.Index).Value = ExtraeCampo(drUbicacionConStock("Cantidad"), 0, "dd/MM/yy")
        Next
    End Sub

    Private Sub dgUbicaciones_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellClick
        ' Opens the movement history for the clicked row's location and lot. Only clicks in the
        ' cMovimientos column count; RowIndex of -1, the header, is excluded.
        If e.RowIndex >= 0 And e.ColumnIndex = cMovimientos.Index Then
            Dim dlgMovimientosArticuloUbicacion As New dlgMovimientosArticuloUbicacion
            dlgMovimientosArticuloUbicacion.Owner = Me
            dlgMovimientosArticuloUbicacion.NArticulo = NArticulo
            dlgMovimientosArticuloUbicacion.Talla = Talla
            dlgMovimientosArticuloUbicacion.Color = Color
            dlgMovimientosArticuloUbicacion.NLote = dgUbicaciones.Rows(e.RowIndex).Cells(cNLote.Name).Value
            dlgMovimientosArticuloUbicacion.NAlmacen = NAlmacen
            dlgMovimientosArticuloUbicacion.NPasillo = dgUbicaciones.Rows(e.RowIndex).Cells(cPasillo.Name).Value
            dlgMovimientosArticuloUbicacion.Hilera = dgUbicaciones.Rows(e.RowIndex).Cells(cHilera.Name).Value
            dlgMovimientosArticuloUbicacion.Altura = dgUbicaciones.Rows(e.RowIndex).Cells(cAltura.Name).Value
            ' The title shows the location as warehouse-pasillo-hilera-altura; the lot is not in
            ' the title.
            dlgMovimientosArticuloUbicacion.Text = "Movimientos del Artículo en la Ubicación " & NAlmacen & "-" & dlgMovimientosArticuloUbicacion.NPasillo.ToString & "-" & dlgMovimientosArticuloUbicacion.Hilera.ToString & "-" & dlgMovimientosArticuloUbicacion.Altura.ToString & ""
            dlgMovimientosArticuloUbicacion.ShowDialog()
        End If
    End Sub

    Private Sub dgUbicaciones_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellContentClick

    End Sub

    Private Sub dgUbicaciones_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellEndEdit
        ' Detaching at the end of each edit stops handlers from piling up on the same editing
        ' control. Otherwise every later edit would fire FormatoTextBox several times.
        If Not EditingControlNum Is Nothing Then
            RemoveHandler EditingControlNum.TextChanged, AddressOf textoDgDecimal_TextChanged
        End If
    End Sub

    Private Sub dgUbicaciones_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUbicaciones.EditingControlShowing
        ' The column comes from the first selected cell, and only a Cantidad editor gets the
        ' formatting handler.
        If dgUbicaciones.SelectedCells.Count > 0 Then
            Dim campoDataGrid As String
            campoDataGrid = dgUbicaciones.Columns(dgUbicaciones.SelectedCells(0).ColumnIndex).Name
            Select Case campoDataGrid
                Case cCantidad.Name
                    ' Stored so CellEndEdit can remove this exact handler.
                    EditingControlNum = e.Control
                    AddHandler EditingControlNum.TextChanged, AddressOf textoDgDecimal_TextChanged
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Reformats the Cantidad editor's text through FormatoTextBox on every change while the user
    ''' types.
    ''' </summary>
    Public Sub textoDgDecimal_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

End Class
