''' <summary>
''' Collects a royalty type and value; the caller fills dtTiposRoyalties before showing the dialog,
''' Load binds it to the combo, and the buttons set DialogResult so the caller can read the choice
''' afterwards.
''' </summary>
Public Class dlgAsignarValoresRoyalties
    Public dtTiposRoyalties As New DataTable

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If cbTipo.SelectedIndex < 0 Then
            MsgBox("Seleccione un tipo de royaltie.", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The value must be numeric only when the fixed-value option is chosen; otherwise any text
        ' is accepted.
        If rbValorFijo.Checked And Not IsNumeric(txtValor.Text) Then
            MsgBox("Indique un valor de royaltie correcto.", MsgBoxStyle.Information)
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub dlgAsignarValoresRoyalties_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cbTipo.DisplayMember = "Tipo"
        cbTipo.ValueMember = "NTipo"
        cbTipo.DataSource = dtTiposRoyalties
        ' With an empty table nothing is selected, so Accept keeps refusing.
        If cbTipo.Items.Count > 0 Then cbTipo.SelectedIndex = 0


    End Sub

    Private Sub txtValor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValor.TextChanged
        FormatoTextBox(sender, 6)
    End Sub
End Class
