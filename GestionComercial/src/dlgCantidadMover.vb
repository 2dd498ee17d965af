''' <summary>
''' Dialog that asks for a quantity no larger than the value the caller puts in cantidad before
''' showing it. After it closes, the caller reads the result from ok, cantidad and Eliminar. Enter
''' and Escape press the accept and cancel buttons. Clicking the text box opens an on-screen numeric
''' keypad that writes into it.
''' </summary>
Public Class dlgCantidadMover
    Public ok As Boolean
    Public cantidad As Double
    Public BotonEliminar As Boolean
    Public Eliminar As Boolean

    Private Sub dlgCantidadMover_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                btnAceptar.PerformClick()
            Case Keys.Escape
                btnCancelar.PerformClick()
        End Select
    End Sub

    Private Sub dlgCantidadMover_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Focus()
        txtCantidad.Text = cantidad
        txtCantidad.SelectionStart = 0
        txtCantidad.SelectionLength = txtCantidad.Text.Length
        txtCantidad.Focus()

        If BotonEliminar Then
            ' The delete button appears only when the caller allows it and the starting quantity
            ' is zero.
            btnEliminar.Visible = (cantidad = 0)
        Else
            btnEliminar.Visible = False
        End If

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If txtCantidad.Text <> "" Then
            ' Larger entries are ignored: with cantidad 5, typing 3 gives 3, but typing 8 leaves
            ' 5.
            If cantidad >= CDbl(txtCantidad.Text) Then
                cantidad = CDbl(txtCantidad.Text)
            End If
        Else
            ' An empty box counts as zero.
            cantidad = 0
        End If
        ok = True
        Me.Close()
    End Sub

    Private Sub txtCantidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.Click
        Dim dlg As New dlgTeclado
        dlg.Owner = Me
        dlg.Buffer = Me.txtCantidad.Text
        dlg.Foco = Me.txtCantidad
        dlg.numerico = True
        dlg.ShowDialog()
        dlg.Dispose()
        txtCantidad.SelectionStart = 0
        txtCantidad.SelectionLength = txtCantidad.Text.Length

    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Cancel leaves ok unchanged, so the caller sees whatever value ok had before.
        Me.Close()

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar = True
        ' Delete clears ok, so the caller can tell it apart from accept.
        ok = False
        Me.Close()
    End Sub
End Class
