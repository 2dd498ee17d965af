' Drives the article filter on this form: the checkbox shows or hides its panel, the reference box
' loads an article or opens a search dialog, and the filter button runs Filtrar.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports GestionComercial.ModuloComun

Partial Public Class frmListadoVentasArtPedidos
    Inherits System.Windows.Forms.Form

#Region "Eventos Txt"

    Private Sub txtRefArticulo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Pressing Enter on an empty box opens the search dialog instead; on OK the reference
            ' fills the box and the article code is kept in Tag before the data loads.
            If txtRefArticulo.Text = "" Then
                Using f As New dlgBuscadorArticulos
                f.Owner = Me
                f.ShowDialog()
                If f.OK Then
                    txtRefArticulo.Text = f.Referencia
                    txtRefArticulo.Tag = f.Codigo
                    CargarDatosArticulo()
                End If
                End Using
            Else
                ' A typed reference skips the dialog and loads the article data straight away.
                CargarDatosArticulo()
            End If
        End If
    End Sub

    Private Sub txtRefArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged
        FormatoTextBox(sender, 56)
        ' Clearing the box also clears Tag, so a stale article code is not left behind once its
        ' reference is gone.
        If txtRefArticulo.Text = "" Then
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If
    End Sub

#End Region

#Region "Eventos Ck"

    Private Sub ckArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckArticulo.CheckedChanged
        If ckArticulo.Checked Then
            PanelArticulo.Visible = True
            ' Focus moves to the reference box so the user can type or press Enter at once.
            txtRefArticulo.Focus()
        Else
            PanelArticulo.Visible = False
        End If
    End Sub


#End Region

#Region "Eventos Botones"

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

#End Region


End Class
