''' <summary>
''' A dialog for editing a production quantity. The caller sets cantidad, shows the dialog, and then
''' reads ok and cantidad. Only the two buttons set ok, so closing the window any other way leaves
''' ok at its previous value.
''' </summary>
Public Class dlgCambioCantidadProducir

    Public cantidad As Double
    Public ok As Boolean
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ok = True
        ' cantidad is overwritten only on accept, so a cancelled dialog keeps the preset value.
        cantidad = TextoNumerico(txtCantidad.Text, "0", -1, False)
        Me.Close()
    End Sub

    Private Sub dlgCambioCantidadProducir_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        ElseIf e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub

    Private Sub dlgCambioCantidadProducir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCantidad.Text = cantidad.ToString()
        txtCantidad.Focus()
        ' The whole text is selected so that typing replaces the current quantity instead of
        ' appending to it.
        txtCantidad.SelectionStart = 0
        txtCantidad.SelectionLength = txtCantidad.Text.Length


    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub
End Class
