' Loads and edits the mail settings used to receive orders by email. On load, the send-address and
' subject controls are hidden unless VersionRepresentantes is True. Activation and polling minutes
' come from the first row of local data, and server, account and port fields come from the first
' row of the ConfiguracionSincronizacionCorreo table. TextChanged handlers pass each box to
' FormatoTextBox, with 1 for the polling and port boxes and 55 for the text boxes. The checkbox
' handlers keep the polling group box and the POP3 port in step with their checkboxes, and setting
' those checkboxes during load fires these handlers too.
Partial Public Class dlgConfigRecepcionCorreos

    Public Sub New()
        InitializeComponent()
        ' Hooked up here, after InitializeComponent has created btnAceptar; if it were placed
        ' before that call, btnAceptar would still be Nothing.
        AddHandler btnAceptar.Click, AddressOf btnAceptar_Click
    End Sub

    Private Sub dlgConfigRecepcionCorreos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
       
    End Sub

    Private Sub dlgConfigRecepcionCorreos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If VersionRepresentantes = True Then

        Else
            'Somos Distribuidor, ocultamos las opciones que no nos interesan
            txtDireccionEnvio.Visible = False
            txtAsunto.Visible = False
            lbDirEnvio.Visible = False
            lbAsuntoDef.Visible = False

        End If
        ' Each source is read on its own. When a source has no rows, its controls keep their
        ' designer values, and only row 0 of either source is ever read.
        Dim DatosLocales As New clsDatosLocales
        If DatosLocales.DatosLocales.ConfiguracionCorreoRecepcionPedido.Rows.Count > 0 Then
            ' Setting Checked fires chActivar_CheckedChanged when the value changes, so
            ' gbComprobacion's enabled state follows the stored flag.
            chActivar.Checked = ExtraeCampo(DatosLocales.DatosLocales.ConfiguracionCorreoRecepcionPedido.Rows(0)("Activado"), False, "dd/MM/yy")
            txtTSondeo.Text = ExtraeCampo(DatosLocales.DatosLocales.ConfiguracionCorreoRecepcionPedido.Rows(0)("MinutosConsulta"), 0, "dd/MM/yy")
        End If

        Dim tbl As New DataTable
        ConsultaSQL("Select * from ConfiguracionSincronizacionCorreo", tbl, -1)
        If tbl.Rows.Count > 0 Then
            txtPop3.Text = ExtraeCampo(tbl.Rows(0)("POP3"), "", "dd/MM/yy")
            txtSMTP.Text = ExtraeCampo(tbl.Rows(0)("SMTP"), "", "dd/MM/yy")
            txtDireccion.Text = ExtraeCampo(tbl.Rows(0)("Direccion"), "", "dd/MM/yy")
            txtUsuario.Text = ExtraeCampo(tbl.Rows(0)("Usuario"), "", "dd/MM/yy")
            txtContraseña.Text = ExtraeCampo(tbl.Rows(0)("Contraseña"), "", "dd/MM/yy")
            chHabilitarSSL.Checked = ExtraeCampo(tbl.Rows(0)("HabilitarSSL"), False, "dd/MM/yy")
            chRequerirAutentificacion.Checked = ExtraeCampo(tbl.Rows(0)("RequerirAutentificacion"), False, "dd/MM/yy")
            ' The port fields get numeric second arguments (25 here, 110 for POP3), while the text
            ' fields get an empty string.
            txtPuertoSMTP.Text = ExtraeCampo(tbl.Rows(0)("PuertoSMTP"), 25, "dd/MM/yy")
            txtAsunto.Text = ExtraeCampo(tbl.Rows(0)("AsuntoPorDefecto"), "", "dd/MM/yy")
            txtDireccionEnvio.Text = ExtraeCampo(tbl.Rows(0)("DireccionEnvio"), "", "dd/MM/yy")
            ' This line runs after chHabilitarSSL is set, so the stored POP3 port replaces the 995
            ' or 110 that chHabilitarSSL_CheckedChanged may have just written.
            txtPuertoPOP3.Text = ExtraeCampo(tbl.Rows(0)("PuertoPOP3"), 110, "dd/MM/yy")
        End If
    End Sub

    ''' <summary>
    ''' Closes without writing any control values back to either source.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub txtTSondeo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTSondeo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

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

    Private Sub chActivar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chActivar.CheckedChanged
        If chActivar.Checked Then
            gbComprobacion.Enabled = True
        Else
            gbComprobacion.Enabled = False
        End If
    End Sub

    Private Sub txtPuertoSMTP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPuertoSMTP.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtAsunto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAsunto.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtDireccionEnvio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDireccionEnvio.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtPuertoPOP3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPuertoPOP3.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Any toggle replaces the POP3 port with 995 for SSL or 110 without it, discarding a port the
    ''' user typed by hand.
    ''' </summary>
    Private Sub chHabilitarSSL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chHabilitarSSL.CheckedChanged
        If chHabilitarSSL.Checked = True Then
            txtPuertoPOP3.Text = "995"
        Else
            txtPuertoPOP3.Text = "110"
        End If
    End Sub
End Class
