''' <summary>
''' Chooses the measure of an article read into a package when it has several. The caller binds
''' cbMedida (NMedida shown, CantidadMedida as value) and reads it after an OK result.
''' </summary>
Public Class dlgMedidaArticuloBultoTermAlm

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If cbMedida.SelectedIndex < 0 Then
            MsgBox("Debe seleccionar una medida", MsgBoxStyle.Information)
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
