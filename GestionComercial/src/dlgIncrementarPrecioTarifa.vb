''' <summary>
''' Dialog that collects either a percentage or a value. A radio button switches which input box is
''' shown, and both boxes are reformatted as the user types. The caller reads DialogResult, which
''' the two buttons set to OK or Cancel; on a modally shown form this also closes it.
''' </summary>
Public Class dlgIncrementarPrecioTarifa

    Private Sub dlgIncrementarPrecioTarifa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' This runs only when rbPorcentaje changes state. When it is checked, the percentage box and
    ''' its label show; otherwise the value box shows instead.
    ''' </summary>
    Private Sub rbPorcentaje_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPorcentaje.CheckedChanged
        txtPorcentaje.Visible = rbPorcentaje.Checked
        Label2.Visible = rbPorcentaje.Checked
        txtValor.Visible = Not rbPorcentaje.Checked
    End Sub

    ''' <summary>
    ''' Both input boxes pass 6 to ModuloComun.FormatoTextBox on every text change.
    ''' </summary>
    Private Sub txtPorcentaje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPorcentaje.TextChanged
        ModuloComun.FormatoTextBox(sender, 6)
    End Sub

    Private Sub txtValor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValor.TextChanged
        ModuloComun.FormatoTextBox(sender, 6)
    End Sub
End Class
