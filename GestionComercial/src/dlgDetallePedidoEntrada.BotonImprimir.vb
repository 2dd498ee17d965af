' Asks the user for listing options in a modal dialog, then prints the current order either as a
' line listing or as a cross table.
Partial Public Class dlgDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        Dim f As New dlgTipoListadoPedido
        f.Owner = Me
        f.ShowDialog()

        ' Nothing prints unless the dialog closes with ok set.
        If f.ok Then
            If f.listadoLineas Then
                ' The order key joins the series text directly to the code label, so series A with
                ' code 15 gives A15.
                Imprimir(cbSerie.Text + lbCodigo.Text, f.NDiseño, f.SinValorar, True, False)
            Else
                ImprimirTablaCruzada(cbSerie.Text + lbCodigo.Text, True, f.SinValorar, f.listadoPedido, True)
            End If
        End If

    End Sub


End Class
