''' <summary>
''' Dialog that reports the user's choice through two public fields, read by the caller after it
''' closes. ok says whether Aceptar or Cancelar closed it, and valorado is set True only when
''' Aceptar is pressed with rbValorado checked. Checking chStockGeneral disables Panel1; unchecking
''' it enables Panel1 again.
''' </summary>
Public Class dlgElegirValorado

    Public ok As Boolean
    Public valorado As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAceptar.Click
        ok = True
        If rbValorado.Checked = True Then
            valorado = True
        End If
        Me.Close()
    End Sub

    Private Sub dlgElegirValorado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub chStockGeneral_CheckedChanged(sender As Object, e As EventArgs) Handles chStockGeneral.CheckedChanged
        If chStockGeneral.Checked = True Then
            Panel1.Enabled = False
        Else
            Panel1.Enabled = True
        End If
    End Sub

End Class
