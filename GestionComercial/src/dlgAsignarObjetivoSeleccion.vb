''' <summary>
''' Asks for the sales objective to set on the selected cells: an amount, or a percentage when the
''' caller sets Porcentaje. The caller reads txtValor after an OK result.
''' </summary>
Public Class dlgAsignarObjetivoSeleccion
    Public Porcentaje As Boolean

    Private Sub dlgAsignarObjetivoSeleccion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Porcentaje Then lbValor.Text = "Porcentaje (%) :"
    End Sub

    Private Sub txtValor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValor.TextChanged
        FormatoTextBox(sender, 7)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If txtValor.Text = "" Then
            MsgBox("Debe indicar el valor", MsgBoxStyle.Information)
            txtValor.Focus()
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
