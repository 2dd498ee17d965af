''' <summary>
''' Dialog for choosing a raw-material batch. The caller sets NMateriaPrima, MateriaPrima, Color,
''' Cantidad and Salida before showing it. On load it fills the grid from
''' clsMateriasPrimas.CargarTablaLotes and colours each row by stock. Accepting, through the button
''' or a double-click, writes the chosen batch to NLote and returns OK.
''' </summary>
Public Class dlgSeleccionLoteLineaAlbaranMP
    Public NMateriaPrima, MateriaPrima, Color, NLote As String
    Public Cantidad As Decimal
    ''' <summary>
    ''' When True, Aceptar warns before accepting a batch whose stock is below Cantidad.
    ''' </summary>
    Public Salida As Boolean


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    Private Sub Aceptar()
        ' Only the first selected row is used.
        If dgLotes.SelectedRows.Count = 0 Then
            MsgBox("Debe seleccionar un lote", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Only outgoing batches are checked, and only a stock below Cantidad asks for
        ' confirmation. With And, not AndAlso, the stock cell is read even when Salida is False.
        If Salida And dgLotes.SelectedRows.Item(0).Cells(cStock.Name).Value < Cantidad Then
            If MsgBox("Atención: No existe stock del lote seleccionado, ¿desea continuar de todos modos?", vbYesNo + vbInformation) = vbNo Then
                Exit Sub
            End If
        End If


        ' NLote is set only after the checks pass, so it is meaningful only when the dialog
        ' returns OK.
        NLote = dgLotes.SelectedRows.Item(0).Cells(cNLote.Name).Value
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dlgSeleccionLoteLineaAlbaranMP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbMateriaPrima.Text = MateriaPrima
        lbColor.Text = Color
        lbCantidad.Text = Cantidad

        dgLotes.DataSource = clsMateriasPrimas.CargarTablaLotes(NMateriaPrima, Color, Nothing, Nothing, Nothing, Nothing)

        ' Color fila
        Dim fila As DataGridViewRow

        For Each fila In dgLotes.Rows
            ' With Cantidad 10, stock 10 is green and 9.5 is salmon.
            If fila.Cells(cStock.Name).Value >= Cantidad Then
                fila.DefaultCellStyle.BackColor = System.Drawing.Color.LightGreen
            Else
                fila.DefaultCellStyle.BackColor = System.Drawing.Color.Salmon
            End If

        Next

    End Sub

    ''' <summary>
    ''' Runs the same checks as the Accept button.
    ''' </summary>
    Private Sub dgLotes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgLotes.DoubleClick
        Aceptar()
    End Sub
End Class
