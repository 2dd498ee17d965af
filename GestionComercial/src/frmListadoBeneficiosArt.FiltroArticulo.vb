' Drives the article filter on the listing form: Enter in the reference box opens an article
' search dialog or loads the typed article, the checkbox shows or hides the filter panel, and the
' button runs the filter.
Partial Public Class frmListadoBeneficiosArt
    Inherits System.Windows.Forms.Form

    Private Sub txtRefArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown

        If e.KeyCode = Keys.Enter Then
            If txtRefArticulo.Text = "" Then
                Using f As New dlgBuscadorArticulos
                f.Owner = Me
                f.ShowDialog()
                ' Only when the dialog is confirmed, the reference goes in Text and the article
                ' code in Tag before the article's data is loaded.
                If f.OK Then
                    txtRefArticulo.Text = f.Referencia
                    txtRefArticulo.Tag = f.Codigo
                    CargarDatosArticulo()
                End If
                End Using
            Else
                CargarDatosArticulo()
            End If
        End If

    End Sub

    Private Sub txtRefArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged

        ModuloComun.FormatoTextBox(sender, 56)
        If txtRefArticulo.Text = "" Then
            ' Emptying the box also clears the stored code, so no article code outlives an emptied
            ' reference.
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If

    End Sub

    Private Sub ckArticulo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckArticulo.CheckedChanged

        ' Focus moves to the reference box only when the panel is shown.
        If ckArticulo.Checked Then PanelArticulo.Visible = True : txtRefArticulo.Focus() Else PanelArticulo.Visible = False

    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click

        Filtrar()

    End Sub

End Class
