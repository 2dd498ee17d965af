''' <summary>
''' Each button handler stores its own code, 0 to 3, in Accion and closes the form, so the caller
''' reads Accion once the form has closed. Tipo must be set before the form loads, because the load
''' handler uses it to make either the unblock or the block button visible.
''' </summary>
Public Class dlgSalidaOperario
    Public Tipo As Integer
    Public Accion As Integer
    Private Sub btnVolverPrincipal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolverPrincipal.Click
        Me.Accion = 0
        Me.Close()
    End Sub

    Private Sub btnBloquearProceso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBloquearProceso.Click
        Me.Accion = 1
        Me.Close()
    End Sub

    Private Sub btnSalidaOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalidaOperario.Click
        Me.Accion = 2
        Me.Close()
    End Sub

    Private Sub btnDesbloquearProceso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesbloquearProceso.Click
        Me.Accion = 3
        Me.Close()
    End Sub

    Private Sub dlgSalidaOperario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tipo values other than 0 and 1 change neither button.
        If Me.Tipo = 0 Then
            Me.btnDesbloquearProceso.Visible = True
        ElseIf Me.Tipo = 1 Then
            Me.btnBloquearProceso.Visible = True
        End If
    End Sub
End Class
