' Handles the article filter on the pending-articles listing form: Enter in the reference box
' either opens an article search when the box is empty or loads the typed article, the checkbox
' shows or hides the article panel, and the filter button runs Filtrar.
Partial Public Class frmListadoArtPendServiryFactVentas
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Eventos Formulario"

    Private Sub txtRefArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' An empty box on Enter opens the search dialog, which puts the chosen reference in
            ' Text and the article code in Tag.
            If txtRefArticulo.Text = "" Then
                Using f As New dlgBuscadorArticulos

                f.Owner = Me
                f.ShowDialog()

                ' Only an accepted selection fills the box; cancelling leaves it empty and loads
                ' nothing.
                If f.OK Then
                    Me.txtRefArticulo.Text = f.Referencia
                    Me.txtRefArticulo.Tag = f.Codigo
                    CargarDatosArticulo()
                End If
                End Using
            Else
                CargarDatosArticulo()
            End If
        End If
    End Sub
    Private Sub txtRefArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged
        FormatoTextBox(sender, 56)
        ' Emptying the box also clears the code held in Tag, so no old article code stays behind a
        ' blank reference.
        If txtRefArticulo.Text = "" Then
            Me.txtRefArticulo.Tag = ""
            Me.txtRefArticulo.Text = ""
        End If
    End Sub
    Private Sub ckArticulo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckArticulo.CheckedChanged
        If ckArticulo.Checked Then
            PanelArticulo.Visible = True
            ' Focus moves to the box so the user can type straight away; hiding the panel does not
            ' clear the reference.
            txtRefArticulo.Focus()
        Else
            PanelArticulo.Visible = False
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

#End Region

End Class
