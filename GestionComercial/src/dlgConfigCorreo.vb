''' <summary>
''' Dialog that edits the single mail-account configuration row: on load it copies the first row of
''' ConfiguracionCorreos into the text boxes and check boxes, and on accept it checks that the five
''' server and account fields are filled in, then replaces the whole table's contents with one new
''' row built from the controls. Loading and saving use the same ten columns, so the table always
''' holds at most the one row that Load reads back. Toggling SSL rewrites the POP3 port, which makes
''' the order of assignments in Load significant.
''' </summary>
Public Class dlgConfigCorreo

    Private Sub dlgConfigCorreo_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub dlgConfigCorreo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Dt As New DataTable
        ' Only row 0 is read below. If the table is empty, every control keeps its designer value.
        ConsultaSQL("Select * from ConfiguracionCorreos", Dt, -1)
        If Dt.Rows.Count > 0 Then
            txtPop3.Text = ExtraeCampo(Dt.Rows(0).Item("POP3"), "", "dd/MM/yy")
            txtSMTP.Text = ExtraeCampo(Dt.Rows(0).Item("SMTP"), "", "dd/MM/yy")
            txtDireccion.Text = ExtraeCampo(Dt.Rows(0).Item("Direccion"), "", "dd/MM/yy")
            txtUsuario.Text = ExtraeCampo(Dt.Rows(0).Item("Usuario"), "", "dd/MM/yy")
            txtContraseña.Text = ExtraeCampo(Dt.Rows(0).Item("Contraseña"), "", "dd/MM/yy")
            ' Setting Checked here raises chHabilitarSSL_CheckedChanged whenever the value
            ' changes, which overwrites txtPuertoPOP3 with 995 or 110.
            chHabilitarSSL.Checked = ExtraeCampo(Dt.Rows(0).Item("HabilitarSSL"), False, "dd/MM/yy")
            chRequerirAutentificacion.Checked = ExtraeCampo(Dt.Rows(0).Item("RequerirAutentificacion"), False, "dd/MM/yy")
            txtPuertoSMTP.Text = ExtraeCampo(Dt.Rows(0).Item("PuertoSMTP"), 25, "dd/MM/yy")
            txtAsunto.Text = ExtraeCampo(Dt.Rows(0).Item("AsuntoPorDefecto"), "", "dd/MM/yy")
            ' Must stay after the SSL assignment so the stored POP3 port replaces the value
            ' written by the CheckedChanged handler. For example, a stored port of 1995 with SSL
            ' on shows 1995, not 995.
            txtPuertoPOP3.Text = ExtraeCampo(Dt.Rows(0).Item("PuertoPOP3"), 110, "dd/MM/yy")
        End If

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' Checks run in screen order, and the first empty field stops the save with a message and
        ' focus on that box. The test is an exact match against "", so a value of only spaces
        ' passes. Ports, subject and check boxes are not validated.
        If txtPop3.Text = "" Then
            MsgBox("Indique el servidor de correo entrante POP3", MsgBoxStyle.Information)
            SetFocus2(txtPop3)
            Exit Sub
        End If

        If txtSMTP.Text = "" Then
            MsgBox("Indique el servidor de correo saliente SMTP", MsgBoxStyle.Information)
            SetFocus2(txtSMTP)
            Exit Sub
        End If

        If txtDireccion.Text = "" Then
            MsgBox("Indique la direccion de correo electrónico", MsgBoxStyle.Information)
            SetFocus2(txtDireccion)
            Exit Sub
        End If

        If txtUsuario.Text = "" Then
            MsgBox("Indique el usuario de la cuenta de correo", MsgBoxStyle.Information)
            SetFocus2(txtUsuario)
            Exit Sub
        End If

        If txtContraseña.Text = "" Then
            MsgBox("Indique la contraseña del usuario", MsgBoxStyle.Information)
            SetFocus2(txtContraseña)
            Exit Sub
        End If

        ' The old rows are deleted before the insert so that the table keeps a single row,
        ' matching Load, which reads only row 0.
        EjecutaSQL("Delete from ConfiguracionCorreos", True, Nothing, Nothing)
        ' Each text value has its single quotes doubled so it stays inside its quoted literal, for
        ' example O'Brien is sent as O''Brien. The port values go through TextoNumerico, and the
        ' check box states go through SqlBooleano.
        EjecutaSQL("INSERT INTO ConfiguracionCorreos ([Direccion] ,[Usuario] ,[Contraseña] ,[POP3] ,[SMTP] ,[HabilitarSSL] ,[RequerirAutentificacion] ,[PuertoSMTP] ,[AsuntoPorDefecto],[PuertoPOP3]) VALUES  ('" & _
                    Replace(txtDireccion.Text, "'", "''") & "'  ,'" & _
                    Replace(txtUsuario.Text, "'", "''") & "' ,'" & _
                    Replace(txtContraseña.Text, "'", "''") & "'  ,'" & _
                    Replace(txtPop3.Text, "'", "''") & "'  ,'" & _
                    Replace(txtSMTP.Text, "'", "''") & "'  ,'" & _
                    SqlBooleano(chHabilitarSSL.Checked) & "'  ,'" & _
                    SqlBooleano(chRequerirAutentificacion.Checked) & "'  ,'" & _
                    TextoNumerico(txtPuertoSMTP.Text, "0", -1, False) & "'  ,'" & _
                    Replace(txtAsunto.Text, "'", "''") & "','" & _
                    TextoNumerico(txtPuertoPOP3.Text, "0", -1, False) & "')", True, Nothing, Nothing)

        ' The dialog closes only after both statements have run. A validation failure returns
        ' earlier and leaves the dialog open.
        Me.Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub txtTSondeo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' The text fields all pass 55 to FormatoTextBox, while the two port fields pass 1.
    ''' </summary>
    Private Sub txtPop3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPop3.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtUsuario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUsuario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtDireccion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDireccion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtSMTP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSMTP.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtContraseña_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtContraseña.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtPuertoSMTP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPuertoSMTP.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtAsunto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAsunto.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub TextBox1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtPuertoPOP3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPuertoPOP3.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub chHabilitarSSL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chHabilitarSSL.CheckedChanged
        ' Only the POP3 port follows the SSL box, switching between 995 and 110. The SMTP port is
        ' left as typed.
        If chHabilitarSSL.Checked Then
            txtPuertoPOP3.Text = "995"
        Else
            txtPuertoPOP3.Text = "110"
        End If
    End Sub

End Class
