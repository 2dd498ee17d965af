''' <summary>
''' Modal dialog that reports the user's choice to its caller through DialogResult, with the Enter
''' key treated the same as pressing Accept.
''' </summary>
Public Class dlgTipoImpresionAgrupacion

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Setting DialogResult on a modally shown form closes it and makes ShowDialog return this
        ' value.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub dlgTipoImpresionAgrupacion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' PerformClick sends Enter through the Accept button's own handler, so the keyboard
            ' and mouse both end with OK.
            btnAceptar.PerformClick()
        End If
    End Sub

    Private Sub dlgTipoImpresionAgrupacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
