''' <summary>
''' Edits one local setting, whether fair-mode orders are printed, stored as a single row: loading
''' shows the saved value, Accept replaces it and saves, and Cancel closes without writing.
''' </summary>
Public Class dlgConfigModoFeria

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim DatosLocalesClass As New clsDatosLocales
        ' Clearing first keeps the table at one row, which the load handler reads as row 0.
        DatosLocalesClass.DatosLocales.ConfiguracionPedidosModoFeria.Rows.Clear()
        DatosLocalesClass.DatosLocales.ConfiguracionPedidosModoFeria.AddConfiguracionPedidosModoFeriaRow(chImprimir.Checked)
        DatosLocalesClass.Guardar()
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub dlgConfigModoFeria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DatosLocalesClass As New clsDatosLocales
        ' With no saved row, the checkbox keeps its designer state.
        If DatosLocalesClass.DatosLocales.ConfiguracionPedidosModoFeria.Rows.Count > 0 Then
            chImprimir.Checked = CBool(ExtraeCampo(DatosLocalesClass.DatosLocales.ConfiguracionPedidosModoFeria.Rows(0).Item("ImprimirPedido"), False, "dd/MM/yy"))
        End If
    End Sub
End Class
