''' <summary>
''' Asks how to raise the selected sales objectives: by a percentage (rbPorcentaje, txtPorcentaje)
''' or by a fixed amount (txtValor). The caller reads them after an OK result.
''' </summary>
Public Class dlgIncrementarObjetivoSeleccion

    Private Sub Opcion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPorcentaje.CheckedChanged, rbValor.CheckedChanged
        txtPorcentaje.Enabled = rbPorcentaje.Checked
        txtValor.Enabled = rbValor.Checked
    End Sub

    Private Sub txtNumero_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPorcentaje.TextChanged, txtValor.TextChanged
        FormatoTextBox(sender, 7)
    End Sub

    Private Sub dlgIncrementarObjetivoSeleccion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtValor.Enabled = False
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If (rbPorcentaje.Checked And txtPorcentaje.Text = "") Or (rbValor.Checked And txtValor.Text = "") Then
            MsgBox("Debe indicar el incremento", MsgBoxStyle.Information)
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
