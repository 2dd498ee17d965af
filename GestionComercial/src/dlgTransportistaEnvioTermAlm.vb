''' <summary>
''' Shows the carriers from clsEnvio.CargarTablaTransportistas in a combo box and, on Aceptar, puts
''' the chosen carrier's number and name in the public fields and closes with OK. Cancelar closes
''' with Cancel and leaves the fields unset.
''' </summary>
Public Class dlgTransportistaEnvioTermAlm

    Public NTransportista As String
    Public NombreTransportista As String
    Dim dv As DataView
    

    Private Sub dlgTransportistaEnvioTermAlm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cbTransportista.DisplayMember = "Nombre"
        cbTransportista.ValueMember = "NTransportista"
        ' The display and value columns are set before DataSource, so binding uses "Nombre" and
        ' "NTransportista" from the start.
        cbTransportista.DataSource = clsEnvio.CargarTablaTransportistas

        ' With an empty table SelectedIndex stays -1, so Aceptar shows the prompt instead of
        ' closing.
        If cbTransportista.Items.Count > 0 Then
            cbTransportista.SelectedIndex = 0
        End If
        
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If cbTransportista.SelectedIndex >= 0 Then
            ' SelectedValue holds the row's NTransportista column value.
            NTransportista = cbTransportista.SelectedValue
            NombreTransportista = cbTransportista.Text
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox("Indique un Transportista", vbInformation)            
        End If
    End Sub
End Class
