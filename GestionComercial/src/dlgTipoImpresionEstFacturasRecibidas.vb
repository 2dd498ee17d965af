''' <summary>
''' Asks which listing of the invoice statistics to print: the normal one (rbNormal) or the
''' grouped one. The caller reads rbNormal after an OK result.
''' </summary>
Public Class dlgTipoImpresionEstFacturasRecibidas

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
