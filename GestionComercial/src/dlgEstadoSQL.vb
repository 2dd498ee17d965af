''' <summary>
''' Dialog that closes itself while loading, after handling pending window messages once.
''' </summary>
Public Class dlgEstadoSQL
    Private Sub dlgEstadoSQL_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub
    Private Sub dlgEstadoSQL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Application.DoEvents()
        Call Iniciar()
    End Sub
    Private Sub Iniciar()
        ' Called from Load, so the form closes before appearing.
        Me.Close()
    End Sub
End Class
