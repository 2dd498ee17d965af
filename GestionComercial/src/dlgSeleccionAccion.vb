''' <summary>
''' Pressing any of the three buttons closes the form and leaves that button's code, 0, 1 or 2, in
''' Accion for the caller. Closing the form some other way leaves Accion unchanged, which on a new
''' instance is 0.
''' </summary>
Public Class dlgSeleccionAccion
    Public Accion As Integer
    Private Sub btnFinalizarJornada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinalizarJornada.Click
        Me.Accion = 2
        Me.Close()
    End Sub

    Private Sub btnSalidaOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalidaOperario.Click
        Me.Accion = 1
        Me.Close()
    End Sub

    Private Sub btnEntradaOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntradaOperario.Click
        Me.Accion = 0
        Me.Close()
    End Sub
End Class
