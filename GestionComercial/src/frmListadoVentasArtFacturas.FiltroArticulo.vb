' Handles the article part of the listing filter. Pressing Enter in the reference box opens the
' article search dialog when the box is empty, or loads the typed reference otherwise. The chosen
' article's code rides in the box's Tag, and the checkbox shows or hides the whole article panel.
Partial Public Class frmListadoVentasArtFacturas
    Inherits System.Windows.Forms.Form

    Private Sub txtRefArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim f As dlgBuscadorArticulos
            If txtRefArticulo.Text = "" Then
                f = New dlgBuscadorArticulos
                f.Owner = Me
                f.ShowDialog()
                If f.OK Then
                    txtRefArticulo.Text = f.Referencia
                    ' Tag holds the dialog's article code next to the visible reference.
                    txtRefArticulo.Tag = f.Codigo
                    CargarDatosArticulo()
                End If
                ' Runs whether or not an article was picked, because a form shown with ShowDialog
                ' is not disposed on close.
                f.Dispose()
            Else
                CargarDatosArticulo()
            End If
        End If
    End Sub

    Private Sub txtRefArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged
        FormatoTextBox(sender, 56)
        If txtRefArticulo.Text = "" Then
            ' Clearing Tag drops any code left from an earlier pick once the reference is erased.
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If
    End Sub

    Private Sub ckArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckArticulo.CheckedChanged
        If ckArticulo.Checked Then
            PanelArticulo.Visible = True
            ' Focus moves here so the user can type a reference or press Enter straight away.
            txtRefArticulo.Focus()
        Else
            PanelArticulo.Visible = False
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

End Class
