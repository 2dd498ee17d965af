' Drives the listing form's article filter. The checkbox shows or hides the article panel. Enter
' in the reference box loads the article, or opens a search dialog when the box is empty. The
' filter button runs Filtrar. The box keeps the shown reference in Text and the article code in
' Tag.
Imports System.Data.SqlClient

Imports GestionComercial.ModuloControles
Imports GestionComercial.ModuloFechas
Imports GestionComercial.ModuloGridView
Imports GestionComercial.ModuloCombo
Imports GestionComercial.ModuloDeHilos
Imports GestionComercial.ModuloExportar

Imports AdvancedDataGridView

Partial Public Class frmListadoVentasArtAlbaranes
    Inherits System.Windows.Forms.Form


#Region "Filtros"
    Private Sub txtRefArticulo_KeyDown(sender As Object, e As KeyEventArgs) _
                                      Handles txtRefArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' An empty box on Enter opens the search dialog; a typed reference goes straight to
            ' CargarDatosArticulo.
            If txtRefArticulo.Text = "" Then
                Dim f As New dlgBuscadorArticulos
                f.Owner = Me
                f.ShowDialog()

                If f.OK Then
                    txtRefArticulo.Text = f.Referencia
                    txtRefArticulo.Tag = f.Codigo
                    CargarDatosArticulo()
                End If
                ' Runs whether or not a selection was made, because a form shown with ShowDialog
                ' is not disposed when it closes.
                f.Dispose()
            Else
                CargarDatosArticulo()
            End If
        End If
    End Sub

    Private Sub txtRefArticulo_TextChanged(sender As Object, e As EventArgs) _
                                          Handles txtRefArticulo.TextChanged
        FormatoTextBox(sender, 56)

        If txtRefArticulo.Text = "" Then
            ' Clears the stored code so an emptied box keeps no article from an earlier selection.
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If
    End Sub

    Private Sub ckArticulo_CheckedChanged(sender As Object, e As EventArgs) _
                                         Handles ckArticulo.CheckedChanged
        If ckArticulo.Checked Then
            PanelArticulo.Visible = True

            txtRefArticulo.Focus()
        Else
            PanelArticulo.Visible = False
        End If
    End Sub

    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) _
                                Handles btnFiltrar.Click
        Filtrar()
    End Sub

#End Region


End Class
