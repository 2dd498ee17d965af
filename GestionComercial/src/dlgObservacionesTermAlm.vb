''' <summary>
''' Shows and edits the remarks of a preparation on the warehouse terminal; the caller fills
''' txtObservaciones and reads it back after an OK result.
''' </summary>
Public Class dlgObservacionesTermAlm

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
