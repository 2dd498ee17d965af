''' <summary>
''' Shows a customer's risk figures: on load it computes the risk for the customer in NCliente,
''' fills each amount label and shows the exceeded-risk label only when risk exists; Accept just
''' closes the dialog.
''' </summary>
Public Class dlgRiesgoCliente

    ''' <summary>
    ''' Must be set before the form is shown, because Load reads it.
    ''' </summary>
    Public NCliente As String

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Close()
    End Sub

    Private Sub dlgRiesgoCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Riesgo As clsCliente.DetalleRiesgoCli
        Riesgo = clsCliente.CalcularRiesgoCliente(NCliente, Nothing)
        lbRiesgoSuperado.Visible = Riesgo.ExisteRiesgo
        ' Format gives thousands separators and two decimals, e.g. 1234.5 shows as 1,234.50 under
        ' the current culture.
        lbRiesgoPedidos.Text = Riesgo.Pedidos.ToString("#,##0.00")
        lbRiesgoAlbaranes.Text = Riesgo.Albaranes.ToString("#,##0.00")
        lbRiesgoFacturas.Text = Riesgo.Facturas.ToString("#,##0.00")
        lbTotalRiesgo.Text = Riesgo.Total.ToString("#,##0.00")
        lbRiesgoMaximo.Text = Riesgo.RiesgoMaximo.ToString("#,##0.00")
        lbTotalDisponible.Text = Riesgo.TotalDisponible.ToString("#,##0.00")
        lbTotalExcedido.Text = Riesgo.TotalExcedido.ToString("#,##0.00")
    End Sub
End Class
