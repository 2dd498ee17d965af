''' <summary>
''' Asks the production terminal for a text (for example a raw material's reference), with the
''' on-screen keyboard at hand. The caller sets Descripcion and reads Valor after an OK result.
''' </summary>
Public Class dlgTecladoAlfanumerico
    Public Descripcion As String = ""
    Public Valor As String = ""

    Private Sub dlgTecladoAlfanumerico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbDescripcion.Text = Descripcion
        txtValor.Text = Valor
        txtValor.Focus()
    End Sub

    Private Sub btnTeclado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeclado.Click
        Dim Teclado As New dlgTeclado
        Teclado.Owner = Me
        Teclado.numerico = False
        Teclado.Buffer = txtValor.Text
        Teclado.Foco = txtValor
        Teclado.ShowDialog()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Valor = txtValor.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgTecladoAlfanumerico_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnAceptar.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        End If
    End Sub
End Class
