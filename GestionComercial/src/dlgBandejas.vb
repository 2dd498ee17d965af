''' <summary>
''' Presents a modal-style form where the user picks a printer paper tray, then closes; the caller
''' reads ok, Bandeja and indiceBandeja afterwards to learn whether a tray was confirmed and which
''' one.
''' </summary>
Public Class dlgBandejas
    Public ok As Boolean
    Public Bandeja As String
    Public indiceBandeja As Integer

    Private Sub dlgBandejas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaComboBandejas()
    End Sub

    Private Sub CargaComboBandejas()
        Dim e As New EtiquetaEnvio
        ' Position 0 is a placeholder, so real trays occupy indices 1 through 11 in this exact
        ' order.
        cbBandejas.Items.Add("Seleccione")
        cbBandejas.Items.Add("BANDEJA SUPERIOR")
        cbBandejas.Items.Add("BANDEJA INFERIOR")
        cbBandejas.Items.Add("BANDEJA PAPEL CENTRAL")
        cbBandejas.Items.Add("ALIMENTACION PAPEL MANUAL")
        cbBandejas.Items.Add("BANDEJA PARA SOBRES")
        cbBandejas.Items.Add("BANDEJA PARA SOBRES MANUAL")
        cbBandejas.Items.Add("SELECCIONADA AUTOMATICAMENTE")
        cbBandejas.Items.Add("ALIMENTADOR DE TRACTOR")
        cbBandejas.Items.Add("BANDEJA DE PAPEL DE FORMATO PEQUEÑO")
        cbBandejas.Items.Add("BANDEJA DE PAPEL DE GRAN FORMATO")
        cbBandejas.Items.Add("BANDEJA DE PAPEL DE LARGA CAPACIDAD")
        ' Starting on the placeholder forces an explicit choice before Aceptar succeeds.
        cbBandejas.SelectedIndex = 0
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Index 0 is rejected as no selection; picking "BANDEJA INFERIOR" stores indiceBandeja 2.
        If cbBandejas.SelectedIndex > 0 Then
            Bandeja = cbBandejas.Text
            indiceBandeja = cbBandejas.SelectedIndex
            ok = True
            Close()
        Else
            MsgBox("Debe seleccionar una bandeja para poder imprimir.", vbInformation)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Bandeja and indiceBandeja are left untouched here, so callers must check ok first.
        ok = False
        Close()
    End Sub

End Class
