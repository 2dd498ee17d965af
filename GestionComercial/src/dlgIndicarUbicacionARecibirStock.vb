''' <summary>
''' Chooses, among the locations that stay, the one that receives the stock of the locations being
''' removed. The caller fills dgUbicaciones (columns in the order pasillo, hilera, altura,
''' cantidad, as in its own grid) and reads the selected row after an OK result.
''' </summary>
Public Class dlgIndicarUbicacionARecibirStock

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If dgUbicaciones.SelectedRows.Count = 0 Then
            MsgBox("Debe seleccionar una ubicación", MsgBoxStyle.Information)
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
