''' <summary>
''' Modal dialog that stores the chosen stock-need calculation mode in TipoCalculo and closes;
''' callers should read it only after an OK result.
''' </summary>
Public Class dlgTipoCalculoCantidadesPedidos
    Public TipoCalculo As clsPedidoSalida.TiposCalculosNecesidadesStock
    Public NPedidoOrden As String
    Private Sub dlgTipoCalculoCantidadesPedidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Closing with Cancel leaves TipoCalculo unchanged.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' Any state other than the global option, even none checked, yields the selected-orders
        ' mode.
        If rbCantidadNecesaria.Checked Then
            TipoCalculo = clsPedidoSalida.TiposCalculosNecesidadesStock.CantidadPendienteServirPedidosGlobal
        ElseIf rbCantidadPendienteServir.Checked Then
            TipoCalculo = clsPedidoSalida.TiposCalculosNecesidadesStock.CantidadPendienteServirPedidosSeleccionados
        Else
            TipoCalculo = clsPedidoSalida.TiposCalculosNecesidadesStock.CantidadPendienteServirPedidosSeleccionados
        End If
        ' Set last, so TipoCalculo is already assigned when the caller sees OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
