''' <summary>
''' Shows one row per warehouse with the current and minimum stock of the raw material and colour
''' given in the public fields, and fills the barcode box from the first row. The caller must set
''' those fields before the form loads, since the load query reads them. Clicking the detail column
''' opens a location dialog for that warehouse, and the grid is rebuilt when that dialog returns OK.
''' While a stock cell is being edited, its text box is hooked to a decimal formatter, and the hook
''' is removed when editing ends.
''' </summary>
Public Class dlgStockColorMP
    ' Datos recibidos
    Public NMateriaPrima As String
    Public Color As String
    Public ControlLotes As Boolean

    ' Objetos para almacenar los controles que se crean cuando se hace click en la datagrid
    Private textoDgReferencias As DataGridViewTextBoxEditingControl

    ' Objetos para almacenar los controles que se crean cuando se hace click en la datagrid, ESTOS ULTIMOS ESTAN ESPECIFICADOS PARA SER DECIMALES
    Private EditingControlNum As DataGridViewTextBoxEditingControl

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub dgReferenciasClientes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Clears the grid and refills it from one grouped query. Because of the outer joins, every
    ''' warehouse gets a row, even one with no stock record for this material and colour; such rows
    ''' carry null StockMin and StockActual.
    ''' </summary>
    Private Sub GenerarTablaStock()
        dgStockAlmacenes.Rows.Clear()
        Dim tbAux As New DataTable

        ' The material and colour filters sit inside the subquery and not in an outer WHERE, so
        ' warehouses without a matching record are kept. Doubling single quotes keeps a name like
        ' O'Brien inside the SQL literal. ISNULL on both sides lets an empty Color match a stored
        ' null colour. StockActual sums the quantities of every location in that warehouse.
        ConsultaSQL("Select Almacenes.NAlmacen,Almacenes.Nombre as NomAlmacen,T1.StockMin,ISNULL(T1.CodBarras,'') as CodBarras,SUM(StockUbicacionMP.Cantidad) AS StockActual" _
                         & " From Almacenes LEFT OUTER JOIN (SELECT NMateriaPrima,NAlmacen,Color,StockMin,CodBarras FROM StockMateriasPrimas WHERE StockMateriasPrimas.NMateriaPrima='" & Replace(NMateriaPrima, "'", "''") & "'" _
                         & " and isnull(StockMateriasPrimas.Color,'')='" & Replace(Color, "'", "''") & "') as T1" _
                         & " LEFT OUTER JOIN StockUbicacionMP ON T1.NMateriaPrima=StockUbicacionMP.NMateriaPrima AND isnull(T1.Color,'')=isnull(StockUbicacionMP.Color,'') AND T1.NAlmacen=StockUbicacionMP.NAlmacen" _
                         & " ON Almacenes.NAlmacen=T1.NAlmacen" _
                         & " GROUP BY Almacenes.NAlmacen,Almacenes.Nombre,T1.StockMin,ISNULL(T1.CodBarras,'')" _
                         & " ORDER BY Almacenes.NAlmacen", tbAux, -1)

        If tbAux.Rows.Count > 0 Then
            ' The barcode comes only from the lowest-numbered warehouse row. If that warehouse has
            ' no record, the ISNULL turns the barcode into ''.
            Me.txtCodBarras.Text = ExtraeCampo(tbAux.Rows(0).Item("CodBarras"), "", "dd/MM/yy")
            For Each registro As DataRow In tbAux.Rows
                ' Rows.Add returns the index of the new row, which is then used to fill its cells.
                Dim n As Integer = dgStockAlmacenes.Rows.Add()
                dgStockAlmacenes.Rows(n).Cells(cNAlmacenStock.Name).Value = ExtraeCampo(registro.Item("NAlmacen"), "", "dd/MM/yy")
                dgStockAlmacenes.Rows(n).Cells(cNomAlmacenStock.Name).Value = ExtraeCampo(registro.Item("NomAlmacen"), "", "dd/MM/yy")
                dgStockAlmacenes.Rows(n).Cells(cStockActual.Name).Value = ExtraeCampo(registro.Item("StockActual"), "", "dd/MM/yy")
                dgStockAlmacenes.Rows(n).Cells(cStockMinimo.Name).Value = ExtraeCampo(registro.Item("StockMin"), "", "dd/MM/yy")
            Next
        Else
            ' Reached only when Almacenes itself is empty, since the outer join otherwise yields
            ' at least one row.
            MsgBox("No hay almacenes. Cree un almacén como minimo para poder realizar operaciones de stock.", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub dgStockAlmacenes_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStockAlmacenes.CellClick
        If e.ColumnIndex = cDetalle.Index Then 'Si la columna donde se hace click el el botón de "Ubicaciones"
            ' RowIndex is -1 for a click on the column header, which must not open the dialog.
            If e.RowIndex >= 0 Then
                ' When moduloAlmacen is false, the click does nothing.
                If moduloAlmacen Then
                    Dim DG As New dlgUbicacionesStockColorMP
                    DG.Owner = Me
                    DG.NMateriaPrima = Me.NMateriaPrima
                    DG.Color = Me.Color
                    DG.ControlLotes = Me.ControlLotes
                    DG.NAlmacen = dgStockAlmacenes.Item(cNAlmacenStock.Name, e.RowIndex).Value
                    DG.ControlLotes = Me.ControlLotes
                    DG.Text = "Ubicaciones de la combinación en el Almacén '" & dgStockAlmacenes.Item(cNomAlmacenStock.Name, e.RowIndex).Value & "'"

                    ' The grid is refreshed only on OK, so stock changed in the location dialog
                    ' shows here.
                    If DG.ShowDialog = Windows.Forms.DialogResult.OK Then
                        GenerarTablaStock()
                    End If
                End If
            End If

        End If
    End Sub


    Private Sub dgStockAlmacenes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStockAlmacenes.CellContentClick

    End Sub

    ''' <summary>
    ''' EditingControlShowing adds the handler each time editing starts, and the grid may hand back
    ''' the same editing control. Removing the handler here stops it from piling up and running
    ''' several times per keystroke.
    ''' </summary>
    Private Sub dgStockAlmacenes_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStockAlmacenes.CellEndEdit
        If EditingControlNum IsNot Nothing Then
            RemoveHandler EditingControlNum.TextChanged, AddressOf textoDgDecimal_TextChanged
        End If
    End Sub

    Private Sub dgStockAlmacenes_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgStockAlmacenes.EditingControlShowing
        If dgStockAlmacenes.SelectedCells.Count > 0 Then
            ' The column is read from the first selected cell, so only stock columns get the
            ' decimal formatter.
            Select Case dgStockAlmacenes.Columns(dgStockAlmacenes.SelectedCells(0).ColumnIndex).Name
                Case cStockMinimo.Name, cStockActual.Name
                    EditingControlNum = e.Control
                    AddHandler EditingControlNum.TextChanged, AddressOf textoDgDecimal_TextChanged
            End Select
        End If
    End Sub

    Public Sub textoDgDecimal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Runs on every text change in a stock cell while editing, for as long as the handler is
        ' attached.
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub dlgStockColorMP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Builds the grid from NMateriaPrima and Color as they stand when the form is shown.
        GenerarTablaStock()
    End Sub

    Private Sub txtCodBarras_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodBarras.TextChanged

    End Sub
End Class
