''' <summary>
''' Adds or edits one contact of a customer or supplier. The caller fills the public fields (empty
''' for a new contact); after Aceptar, Ok is True and the fields hold what was typed.
''' </summary>
Public Class dlgAñadirContacto
    Public Nombre As String
    Public Dpto As String
    Public Telefonos As String
    Public Fax As String
    Public EMail As String
    Public Ok As Boolean

    Private Sub dlgAñadirContacto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNombre.Text = Nombre
        txtDpto.Text = Dpto
        txtTelefonos.Text = Telefonos
        txtFax.Text = Fax
        txtEMail.Text = EMail
        ' A non-empty Nombre on entry means editing; since Aceptar requires a name, any saved
        ' contact reopens titled Modificar Contacto.
        If Nombre <> "" Then Me.Text = "Modificar Contacto" Else Me.Text = "Añadir Contacto"
    End Sub

    Private Sub txtTexto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged, txtDpto.TextChanged, txtTelefonos.TextChanged, txtFax.TextChanged, txtEMail.TextChanged
        ' All five boxes share this handler, so each gets the same FormatoTextBox treatment with
        ' 55.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Only the name is required. Leaving here before the copies keeps the public fields and Ok
        ' as they were.
        If txtNombre.Text = "" Then
            MsgBox("Debe indicar el nombre del contacto", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If
        Nombre = txtNombre.Text
        Dpto = txtDpto.Text
        Telefonos = txtTelefonos.Text
        Fax = txtFax.Text
        EMail = txtEMail.Text
        Ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape goes through Cancelar so Ok is cleared the same way; Enter is handed to SendEnter
    ''' rather than clicking Aceptar.
    ''' </summary>
    Private Sub dlgAñadirContacto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        ElseIf e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub
End Class
