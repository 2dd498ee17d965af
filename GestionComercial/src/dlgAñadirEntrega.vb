''' <summary>
''' Adds or edits one delivery (date and amount) of a customer's delivery plan. The caller passes
''' FechaEntrega and Entrega and reads them back after an OK result.
''' </summary>
Public Class dlgAñadirEntrega
    Public FechaEntrega As Date = Now.Date
    Public Entrega As String = ""
    Public OK As Boolean

    Private Sub dlgAñadirEntrega_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtFechaEntrega.Value = FechaEntrega
        txtEntrega.Text = Entrega
    End Sub

    Private Sub txtEntrega_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEntrega.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If txtEntrega.Text = "" Then
            MsgBox("Debe indicar la entrega", MsgBoxStyle.Information)
            txtEntrega.Focus()
            Exit Sub
        End If
        FechaEntrega = dtFechaEntrega.Value.Date
        Entrega = txtEntrega.Text
        OK = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        OK = False
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
