''' <summary>
''' Dialog that collects a discount tier: a lower and upper discount bound, a commission and an
''' offer commission. The caller sets Modificar and the four values before showing it so Load can
''' prefill the boxes. After the dialog closes, Ok tells the caller whether to read the values back.
''' Accepting requires all four boxes to be non-empty.
''' </summary>
Public Class dlgBaremoDtosComisiones
    Public Ok As Boolean
    Public Inferior As Double
    Public Superior As Double
    Public Comision As Double
    Public ComisionOferta As Double
    Public Modificar As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' False here tells the caller to ignore the four value fields.
        Ok = False
        Me.Close()
    End Sub

    Private Sub dlgBaremoDtosComisiones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            ' Escape takes the same path as Cancel, so Ok ends False.
            Case Keys.Enter : SendEnter(Me)

            Case Keys.Escape : btnCancelar.PerformClick()

        End Select
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Checks run in box order; the first empty box gets the message and focus, and the dialog
        ' stays open.
        If txtInferior.Text = "" Then
            MsgBox("Debe introducir el valor inferior del descuento", MsgBoxStyle.Information)
            txtInferior.Focus()
        ElseIf txtSuperior.Text = "" Then
            MsgBox("Debe introducir el valor superior del descuento", MsgBoxStyle.Information)
            txtSuperior.Focus()
        ElseIf txtComision.Text = "" Then
            MsgBox("Debe introducir el valor de la comisión para este baremo", MsgBoxStyle.Information)
            txtComision.Focus()
        ElseIf txtComisionOferta.Text = "" Then
            MsgBox("Debe introducir el valor de la comisión de ofertas para este baremo", MsgBoxStyle.Information)
            txtComisionOferta.Focus()
        Else
            ' Text becomes Double through Visual Basic's implicit string conversion, which uses
            ' the current culture.
            Inferior = txtInferior.Text
            Superior = txtSuperior.Text
            Comision = txtComision.Text
            ComisionOferta = txtComisionOferta.Text
            ' Ok is set only after all four fields are stored.
            Ok = True
            Me.Close()
        End If
    End Sub

    Private Sub txtInferior_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInferior.TextChanged
        ' All four boxes get the same FormatoTextBox call with argument 5 on every change.
        ModuloComun.FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtSuperior_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSuperior.TextChanged
        ModuloComun.FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtComision_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComision.TextChanged
        ModuloComun.FormatoTextBox(sender, 5)
    End Sub

    Private Sub dlgBaremoDtosComisiones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without Modificar the boxes start empty.
        If Modificar Then
            ' Assigning Text raises TextChanged, so prefilled values also pass through
            ' FormatoTextBox.
            txtInferior.Text = Inferior
            txtSuperior.Text = Superior
            txtComision.Text = Comision
            txtComisionOferta.Text = ComisionOferta
        End If
    End Sub

    Private Sub txtComisionOferta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComisionOferta.TextChanged
        ModuloComun.FormatoTextBox(sender, 5)
    End Sub
End Class
