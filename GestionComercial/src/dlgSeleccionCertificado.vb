''' <summary>
''' Lets the user choose a certificate from the current user's personal store, identified only by
''' its subject name. On load the combo box is filled from that store. Aceptar requires a non-empty
''' choice, copies it into PersonaCertificado, sets OK and closes. Cancelar, also reached with
''' Escape, clears OK and closes. Callers read OK and PersonaCertificado after the dialog closes.
''' </summary>
Public Class dlgSeleccionCertificado

    Public OK As Boolean
    Public PersonaCertificado As String


    Private Sub dlgSeleccionCertificado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Enter Then
            Call SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        End If

    End Sub

    Private Sub dlgSeleccionCertificado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CargarCertificados()

    End Sub

    Private Sub CargarCertificados()

        Dim personalStore As New System.Security.Cryptography.X509Certificates.X509Store(System.Security.Cryptography.X509Certificates.StoreName.My, System.Security.Cryptography.X509Certificates.StoreLocation.CurrentUser)
        personalStore.Open(System.Security.Cryptography.X509Certificates.OpenFlags.ReadOnly)
        Dim certEnum As System.Security.Cryptography.X509Certificates.X509Certificate2Enumerator = personalStore.Certificates.GetEnumerator()

        Dim cert As System.Security.Cryptography.X509Certificates.X509Certificate2
        While certEnum.MoveNext()
            cert = certEnum.Current
            ' Only the subject name string is kept, so callers must look the certificate up again
            ' by name, and certificates with identical subjects show as duplicate entries.
            cbCertificado.Items.Add(cert.SubjectName.Name)
        End While

        personalStore.Close()

        ' When the store is empty nothing is selected, so Text stays empty and Aceptar shows the
        ' warning instead of closing.
        If cbCertificado.Items.Count > 0 Then cbCertificado.SelectedIndex = 0

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If cbCertificado.Text = "" Then
            MsgBox("Debe seleccionar un certificado", MsgBoxStyle.Information)
            Exit Sub
        End If

        PersonaCertificado = cbCertificado.Text
        OK = True

        Me.Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        OK = False
        Me.Close()
    End Sub

End Class
