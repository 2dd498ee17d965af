''' <summary>
''' Modal choice of a collections printout: Aceptar sets listadoVencimientos from rbVencimientos and
''' ok to True, while Cancelar sets ok to False, and both close the form.
''' </summary>
Public Class dlgTipoImpresionCobros
    Public listadoVencimientos As Boolean
    Public ok As Boolean
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If rbVencimientos.Checked Then listadoVencimientos = True Else listadoVencimientos = False
        ok = True
        Me.Close()
    End Sub

End Class
