''' <summary>
''' Asks the warehouse terminal for a quantity. The caller may propose one in Cantidad; on OK
''' (DialogResult) Cantidad holds the quantity typed.
''' </summary>
Public Class dlgCantidadTermAlm
    ''' <summary>
    ''' Carries the quantity both ways. The caller may set it before showing the dialog, and
    ''' btnAceptar overwrites it with the quantity typed. After Cancel it keeps the value the caller
    ''' passed in.
    ''' </summary>
    Public Cantidad As Decimal

    Private Sub dlgCantidadTermAlm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Zero counts as no proposal, so the box keeps its initial text. SelectAll lets the first
        ' keystroke replace the proposed quantity.
        If Cantidad <> 0 Then txtCantidad.Text = CStr(Cantidad)
        txtCantidad.SelectAll()
        txtCantidad.Focus()
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub btnTeclado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeclado.Click
        ' The on-screen keypad writes straight into the quantity box.
        Dim Teclado As New dlgTeclado
        Teclado.Owner = Me
        Teclado.numerico = True
        Teclado.Buffer = txtCantidad.Text
        Teclado.Foco = txtCantidad
        Teclado.ShowDialog()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' OrElse stops CDec from running on an empty box. Zero and negative quantities are
        ' rejected as well, so OK only ever returns a positive Cantidad.
        If txtCantidad.Text = "" OrElse CDec(TextoNumerico(txtCantidad.Text, "0")) <= 0 Then
            MsgBox("Debe indicar una cantidad", MsgBoxStyle.Information)
            txtCantidad.Focus()
            Exit Sub
        End If
        Cantidad = CDec(TextoNumerico(txtCantidad.Text, "0"))
        ' The caller tells accept from cancel by the DialogResult that ShowDialog returns.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgCantidadTermAlm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter and Escape press the buttons, so the keyboard runs the same validation as the
        ' mouse.
        If e.KeyCode = Keys.Enter Then
            btnAceptar.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        End If
    End Sub
End Class
