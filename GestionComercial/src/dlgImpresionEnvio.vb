''' <summary>
''' Choice dialog: Aceptar stores whether rbNormal is checked in normal and sets ok, Cancelar clears
''' ok, and both close the form so the caller can read these fields.
''' </summary>
Public Class dlgImpresionEnvio

    Public normal As Boolean
    Public ok As Boolean
    Private Sub dlgImpresionEnvio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If rbNormal.Checked Then
            normal = True
        Else
            normal = False
        End If
        ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' normal is left unchanged here, so it is meaningful only when ok is True.
        ok = False
        Me.Close()
    End Sub
End Class
