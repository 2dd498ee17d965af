''' <summary>
''' Dialog that lets the user reorder two lists of warehouses, entries and exits, each shown in its
''' own grid. Rows are moved one place up or down in the bound DataTable itself, so after the dialog
''' closes each public table's row order is the order the user chose. The tables must be filled
''' before the form loads, because Load binds them.
''' </summary>
Public Class dlgPrioridadBloqueoAlmacenesEntradasSalidas

    Dim row As DataRow
    Public dtPrioridadEntradas As New DataTable
    Public dtPrioridadSalidas As New DataTable

    Private Sub dlgPrioridadBloqueoAlmacenesEntradasSalidas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each grid's columns bind to "NAlmacen" and "Bloqueo", so both tables are expected to
        ' have columns with those names.
        cAlmacenEntrada.DataPropertyName = "NAlmacen"
        cBloqueoEntrada.DataPropertyName = "Bloqueo"

        cAlmacenSalida.DataPropertyName = "NAlmacen"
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
    ''' Moves the single selected row one place up (Subir True) or down, in both the table and the
    ''' grid. It does nothing unless exactly one row is selected or if the row is already at the
    ''' edge in that direction.
    ''' </summary>
    Private Sub CambiarIndiceDatarow(ByRef dt As DataTable, ByRef Grid As DataGridView, ByVal Subir As Boolean)

        Dim i As Integer

        Dim Fila As DataGridViewRow
        Dim allValues() As Object
        Dim rowView As DataRowView
        Dim NewRow As DataRow

        '-----------------------------------------------------------
        If Grid.SelectedRows.Count = 1 Then

            If (Grid.SelectedRows(0).Index > 0 And Subir) Or (Grid.SelectedRows(0).Index < Grid.Rows.Count - 1 And Not Subir) Then

                rowView = Grid.SelectedRows(0).DataBoundItem() '------objeto Filtrado
                ' The table index comes from the bound DataRow, not from the grid position.
                i = dt.Rows.IndexOf(rowView.Row)
                '----------------- Creamos la nueva fila
                allValues = rowView.Row.ItemArray
                ' The values are copied into a new row, which goes in at the target index. For
                ' example, with i = 2 moving up, the row is removed at 2 and the copy is inserted
                ' at 1.
                NewRow = dt.NewRow()
                NewRow.ItemArray = allValues

                dt.Rows.RemoveAt(i)
                dt.Rows.InsertAt(NewRow, i + IIf(Subir, -1, 1))

                ' Aceptamos los cambios en el DataSet
                dt.AcceptChanges()

                '----------- Fijamos con la fila seleccionada
                Grid.Rows(i + IIf(Subir, -1, 1)).Selected = True
                For Each Fila In Grid.Rows
                    If Fila.Index <> i + IIf(Subir, -1, 1) Then Fila.Selected = False
                Next

            End If
        End If

    End Sub

End Class
