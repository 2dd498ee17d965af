''' <summary>
''' Asks for a number of copies; after the form closes, the caller reads ok, which is True only when
''' Aceptar accepted a non-empty quantity, and copias, which holds that quantity.
''' </summary>
Public Class dlgNumCopias

    Public ok As Boolean
    Public copias As Integer

    Private Sub txtCantidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        Call FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If txtCantidad.Text = "" Then
            MsgBox("Debe indicar la cantidad de duplicados que desea.", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The text is converted implicitly to Integer here, so empty input is stopped above.
        copias = txtCantidad.Text()
        ok = True
        Me.Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub
End Class
