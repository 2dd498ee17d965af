''' <summary>
''' A dialog that shows two tables of entry and exit priorities in two grids and lets the user move
''' rows up or down to reorder them. Each row has a height (Altura) and a lock flag (Bloqueo). Load
''' binds both grids to the public tables, so those tables must be filled before the form loads. All
''' four move buttons share one routine that changes the tables directly. Accept and Cancel only set
''' the dialog result, so moves already made stay in the tables either way.
''' </summary>
Public Class dlgPrioridadBloqueoAlturasEntradasSalidas
    Public NAlmacen As String
    Public NomAlmacen As String
    Public nPasillo As String
    Public hilera As String
    Public altura As String
    Private row As DataRow

    Public dtPrioridadEntradas As New DataTable
    Public dtPrioridadSalidas As New DataTable

    Private Sub dlgPrioridadBloqueoAlturasEntradasSalidas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These columns bind to table columns named Altura and Bloqueo.
        cAlturaEntrada.DataPropertyName = "Altura"
        cBloqueoEntrada.DataPropertyName = "Bloqueo"
        cAlturaSalida.DataPropertyName = "Altura"
        cBloqueoSalida.DataPropertyName = "Bloqueo"


        dgEntradas.DataSource = dtPrioridadEntradas
        dgSalidas.DataSource = dtPrioridadSalidas

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.ValidateChildren()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnSubirEntradas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubirEntradas.Click
        CambiarIndiceDatarow(dtPrioridadEntradas, dgEntradas, True)
    End Sub

    Private Sub btnBajarEntradas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBajarEntradas.Click
        CambiarIndiceDatarow(dtPrioridadEntradas, dgEntradas, False)
    End Sub

    Private Sub btnSubirSalidas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubirSalidas.Click
        CambiarIndiceDatarow(dtPrioridadSalidas, dgSalidas, True)
    End Sub

    Private Sub btnBajarSalidas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBajarSalidas.Click
        CambiarIndiceDatarow(dtPrioridadSalidas, dgSalidas, False)
    End Sub

    ''' <summary>
    ''' Moves a row only when exactly one row is selected and it is not already at the edge it is
    ''' moving toward.
    ''' </summary>
    Private Sub CambiarIndiceDatarow(ByRef dt As DataTable, ByRef Grid As DataGridView, ByVal Subir As Boolean)

        If Grid.SelectedRows.Count = 1 Then
            ' With 3 rows, moving up needs index 1 or 2, and moving down needs index 0 or 1.
            If (Grid.SelectedRows(0).Index > 0 And Subir) Or (Grid.SelectedRows(0).Index < Grid.Rows.Count - 1 And Subir = False) Then

                Dim rowView As DataRowView

                Dim drNew As DataRow
                rowView = CType(Grid.SelectedRows(0).DataBoundItem, DataRowView)
                ' The position comes from the table, not the grid.
                Dim Indice As Integer = dt.Rows.IndexOf(rowView.Row)

                ' The values are copied into a new row, the original is removed, and the copy is
                ' inserted one place away. For example, moving up from 2 removes at 2 and inserts
                ' at 1, which pushes the old row 1 down to 2.
                Dim RowValues() As Object = rowView.Row.ItemArray
                drNew = dt.NewRow()
                drNew.ItemArray = RowValues
                dt.Rows.RemoveAt(Indice)
                dt.Rows.InsertAt(drNew, Indice + IIf(Subir, -1, 1))
                ' Marks every row Unchanged, so the swap does not show as added or deleted rows.
                dt.AcceptChanges()

                ' Selects the moved row at its new position and clears every other selection, so
                ' repeated clicks keep moving the same row.
                Grid.Rows(Indice + IIf(Subir, -1, 1)).Selected = True
                For Each dr As DataGridViewRow In Grid.Rows
                    If dr.Index <> Indice + IIf(Subir, -1, 1) Then
                        dr.Selected = False
                    End If
                Next
            End If
        End If
    End Sub


End Class
