''' <summary>
''' Chooses the label format to print a sheet of labels with; the caller fills cmbFormatoEtiq and
''' reads the choice after an OK result.
''' </summary>
Public Class dlgImprFormEtiq

    Private Sub dlgImprFormEtiq_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If cmbFormatoEtiq.SelectedIndex < 0 And cmbFormatoEtiq.Items.Count > 0 Then cmbFormatoEtiq.SelectedIndex = 0
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If cmbFormatoEtiq.SelectedIndex < 0 Then
            MsgBox("Debe seleccionar un formato de etiqueta", MsgBoxStyle.Information)
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
