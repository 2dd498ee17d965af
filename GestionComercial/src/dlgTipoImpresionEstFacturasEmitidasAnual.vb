''' <summary>
''' Modal dialog whose buttons only set DialogResult, which closes the form when shown with
''' ShowDialog and tells the caller to proceed (OK) or abort (Cancel).
''' </summary>
Public Class dlgTipoImpresionEstFacturasEmitidasAnual

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
