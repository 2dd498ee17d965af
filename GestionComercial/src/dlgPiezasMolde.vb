''' <summary>
''' Asks how many pieces a machine's mould makes; the caller reads Cantidad after an OK result.
''' </summary>
Public Class dlgPiezasMolde
    ''' <summary>
    ''' Cantidad works both ways: a value the caller sets before showing the dialog appears as the
    ''' starting amount, and it is replaced only on a confirmed OK.
    ''' </summary>
    Public Cantidad As Integer = 1

    Private Sub dlgPiezasMolde_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCantidad.Text = CStr(Cantidad)
        ' Selecting the preset text lets the first keystroke replace it.
        txtCantidad.SelectAll()
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnTeclado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeclado.Click
        Dim Teclado As New dlgTeclado
        Teclado.Owner = Me
        Teclado.numerico = True
        Teclado.Buffer = txtCantidad.Text
        Teclado.Foco = txtCantidad
        Teclado.ShowDialog()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' A count of zero or less is rejected, and the dialog stays open for another try.
        If CInt(TextoNumerico(txtCantidad.Text, "0")) <= 0 Then
            MsgBox("Debe indicar las piezas por molde", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Cantidad changes only here, after validation.
        Cantidad = CInt(TextoNumerico(txtCantidad.Text, "0"))
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Cancel leaves Cantidad as the caller set it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
