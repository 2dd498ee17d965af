''' <summary>
''' Shows a read-only view of the outbound order whose number the caller puts in NPedido, filling
''' labels with its dates, customer data, carrier and notes, and closes on accept or when the order
''' isn't found.
''' </summary>
Public Class dlgVerPedidoSalidaTermAlm
    ''' <summary>
    ''' Must be set before the form is shown, because only the load handler reads it.
    ''' </summary>
    Public NPedido As String

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.Close()
    End Sub

    Private Sub dlgVerPedidoSalidaTermAlm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oPedido As New clsPedidoSalida(NPedido)
        ' The order counts as missing when NPedidoModificando differs from NPedido.
        If oPedido.NPedidoModificando <> oPedido.NPedido Then
            MsgBox("NO EXISTE EL PEDIDO ESPECIFICADO", MsgBoxStyle.Exclamation)
            Me.Close()
        Else
            lbNPedido.Text = oPedido.NPedido
            lbFechaPedido.Text = oPedido.FechaPedido
            lbFechaEntrega.Text = oPedido.FechaEntrega
            lbDatosCliente.Text = oPedido.DatosImpresionCliente
            lbTransportista.Text = oPedido.NombreTransportista
            lbObservaciones.Text = oPedido.Observaciones
        End If
    End Sub

End Class
