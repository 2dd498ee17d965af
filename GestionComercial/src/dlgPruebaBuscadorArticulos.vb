''' <summary>
''' Tries the article search from the main window's tool bar: Buscar opens it and the article
''' chosen is shown.
''' </summary>
Public Class dlgPruebaBuscadorArticulos

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim Buscador As New dlgBuscadorArticulos
        Buscador.Owner = Me
        Buscador.ShowDialog()
        If Buscador.OK Then lbArticulo.Text = Buscador.Codigo & " - " & Buscador.Referencia & " - " & Buscador.Nombre
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
