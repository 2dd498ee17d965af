''' <summary>
''' Asks the warehouse terminal how many copies of the delivery notes to print; the caller reads
''' Copias after an OK result.
''' </summary>
Public Class dlgNumeroCopiasAlbaranTermAlm
    Public Copias As Integer = 1

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Copias = CInt(udCopias.Value)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
