''' <summary>
''' Chooses the new state of an order or composite-article preparation on the warehouse terminal.
''' The caller passes the current state's name in Estado (PENDIENTE, EN CURSO, PREPARADO or
''' FINALIZADO, as the preparation classes name them); after an OK result Estado holds the name
''' chosen.
''' </summary>
Public Class dlgCambiarEstadoPreparacionTermAlm
    Public Estado As String = ""

    Private Function Botones() As RadioButton()
        Return New RadioButton() {rbEstado0, rbEstado1, rbEstado2, rbEstado3}
    End Function

    Private Sub dlgCambiarEstadoPreparacionTermAlm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each rb As RadioButton In Botones()
            If rb.Text = CStr(Estado).ToUpper Then rb.Checked = True
        Next
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        For Each rb As RadioButton In Botones()
            If rb.Checked Then
                Estado = rb.Text
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
                Exit Sub
            End If
        Next
        MsgBox("Debe seleccionar un estado", MsgBoxStyle.Information)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
