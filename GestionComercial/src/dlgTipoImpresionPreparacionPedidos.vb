''' <summary>
''' A modal choice among the three preparation print layouts. Accept maps the selected radio button
''' to TipoImpresion and closes with OK. Cancel closes with Cancel, so callers should read
''' TipoImpresion only after an OK result.
''' </summary>
Public Class dlgTipoImpresionPreparacionPedidos

    Public TipoImpresion As clsPreparacionPedidos.TiposImpresion

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click

        ' When neither location option is checked, the prepare-and-prepared quantities layout is
        ' the fallback.
        If rbCantidadUbicaciones.Checked Then
            TipoImpresion = clsPreparacionPedidos.TiposImpresion.CantidadPrepararPorUbicaciones
        Else
            If rbCantidadUbicacionesPorPedido.Checked Then
                TipoImpresion = clsPreparacionPedidos.TiposImpresion.CantidadPrepararPorUbicacionesAgrupadaPorPedido
            Else
                TipoImpresion = clsPreparacionPedidos.TiposImpresion.CantidadPrepararyPreparadaPedidos
            End If
        End If

        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
