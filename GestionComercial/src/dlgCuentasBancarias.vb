''' <summary>
''' Dialog for entering or editing one bank account. The caller fills the public fields before
''' showing it, Load copies them into the text boxes, and Aceptar writes the edited values back only
''' after validation. Every edit to the entity, office, DC or account box reruns
''' CalcularCuentaCorrecta, and then either shows the CalculoIBAN result in lbIBAN or clears it.
''' Callers should check Ok after the dialog closes, because the fields are rewritten only on a
''' successful accept.
''' </summary>
Public Class dlgCuentasBancarias
    ''' <summary>
    ''' Only Aceptar sets this to True. Cancel and Escape set it to False. Closing the form any
    ''' other way leaves its previous value, which is False for a new instance.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' These fields act as both input, read in Load, and output, written in Aceptar.
    ''' </summary>
    Public Nombre, IBAN, Oficina, Entidad, DC, Cuenta As String

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir un nombre para esta cuenta bancaria", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If

        ' Empty parts are caught before the validity check, so an incomplete number gets its own
        ' message.
        If txtEntidad.Text = "" Or txtOficina.Text = "" Or txtDC.Text = "" Or txtCuenta.Text = "" Then
            MsgBox("Atención: El número de cuenta bancaria no está completo", MsgBoxStyle.Exclamation)
            txtEntidad.Focus()
            Exit Sub
        End If

        If Not CalcularCuentaCorrecta(txtEntidad.Text, txtOficina.Text, txtDC.Text, txtCuenta.Text) Then
            MsgBox("Atención: El número de cuenta bancaria no es correcto", MsgBoxStyle.Exclamation)
            txtEntidad.Focus()
            Exit Sub
        End If

        Ok = True
        Nombre = txtNombre.Text
        ' The IBAN is taken from the label, not recomputed. The TextChanged handlers keep it
        ' matched to the current number once CalcularCuentaCorrecta returns True.
        IBAN = lbIBAN.Text
        Entidad = txtEntidad.Text
        Oficina = txtOficina.Text
        DC = txtDC.Text
        Cuenta = txtCuenta.Text
        Me.Close()
    End Sub

    Private Sub txtEntidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEntidad.TextChanged
        FormatoTextBox(sender, 1)

        ' If the check fails, the label is cleared, so a stale IBAN never stays next to an invalid
        ' number.
        If CalcularCuentaCorrecta(txtEntidad.Text, txtOficina.Text, txtDC.Text, txtCuenta.Text) Then
            Me.lbIBAN.Text = CalculoIBAN(txtEntidad.Text, txtOficina.Text, txtDC.Text, txtCuenta.Text)
        Else
            Me.lbIBAN.Text = ""
        End If
    End Sub


    Private Sub txtOficina_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOficina.TextChanged
        FormatoTextBox(sender, 1)

        If CalcularCuentaCorrecta(txtEntidad.Text, txtOficina.Text, txtDC.Text, txtCuenta.Text) Then
            Me.lbIBAN.Text = CalculoIBAN(txtEntidad.Text, txtOficina.Text, txtDC.Text, txtCuenta.Text)
        Else
            Me.lbIBAN.Text = ""
        End If
    End Sub

    Private Sub txtDC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDC.TextChanged
        FormatoTextBox(sender, 1)

        If CalcularCuentaCorrecta(txtEntidad.Text, txtOficina.Text, txtDC.Text, txtCuenta.Text) Then
            Me.lbIBAN.Text = CalculoIBAN(txtEntidad.Text, txtOficina.Text, txtDC.Text, txtCuenta.Text)
        Else
            Me.lbIBAN.Text = ""
        End If
    End Sub

    Private Sub txtCuenta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCuenta.TextChanged
        FormatoTextBox(sender, 1)

        If CalcularCuentaCorrecta(txtEntidad.Text, txtOficina.Text, txtDC.Text, txtCuenta.Text) Then
            Me.lbIBAN.Text = CalculoIBAN(txtEntidad.Text, txtOficina.Text, txtDC.Text, txtCuenta.Text)
        Else
            Me.lbIBAN.Text = ""
        End If
    End Sub

    Private Sub dlgCuentasBancarias_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' A Return key press is marked handled unless the active control is named
        ' txtObservaciones. KeyDown handles Enter through SendEnter.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub dlgCuentasBancarias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNombre.Text = Nombre
        ' The label is set first. Any later assignment that changes a box's text fires its
        ' TextChanged handler, which replaces this IBAN with a recomputed value or an empty
        ' string.
        Me.lbIBAN.Text = IBAN
        txtEntidad.Text = Entidad
        txtOficina.Text = Oficina
        txtDC.Text = DC
        txtCuenta.Text = Cuenta
    End Sub

    Private Sub dlgCuentasBancarias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Keys pressed with Shift are ignored. Escape behaves exactly like Cancelar.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.Escape
                    Ok = False
                    Me.Close()
                Case Keys.Enter
                    SendEnter(Me)
                Case Else
            End Select
        End If
    End Sub

End Class
