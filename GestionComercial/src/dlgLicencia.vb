' Shows a four-digit code generated when the form loads and collects a licence number, customer
' code and activation code. On accept, all four values go to the licence object's ReLi check. If
' it passes, the stored product-version row is replaced with the licence and customer values and
' saved, VersProd receives the licence, and versionDemo is cleared. CambioLicencia decides whether
' Cancel only closes the dialog or ends the application.
Option Explicit On
Public Class dlgLicencia
    Private Licencia As New Controld.Office
    Public VersProd As String
    Public CambioLicencia As Boolean = False
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

#End Region

    Private Sub txtActivacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtActivacion.TextChanged

        FormatoTextBox(sender, 56)

    End Sub

    Private Sub dlgLicencia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A new code is produced on every load and passed unchanged to ReLi along with the typed
        ' fields.
        txtGenerada.Text = ClaveGenerada()

    End Sub

    Private Sub dlgLicencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Enter Then

            SendEnter(Me)

        End If

    End Sub

    Private Function ClaveGenerada() As String

        Dim i, n As Integer
        Dim c As Char
        Dim MACill As String = ""

        Dim c2 As String

        ' Seeds Rnd from the system timer so each opening gives a different sequence.
        Randomize()

        For i = 1 To 4 Step 1

            ' Se crea un numero aleatorio y se forma una cadena por caracteres

            n = Int((10 * Rnd() + 48))
            c = Chr((n))

            MACill = MACill & c

        Next

        c2 = MACill
        Return UCase(c2)

    End Function

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' The &H prefix makes IsNumeric accept hexadecimal text, so a licence such as 1A2F gets
        ' past this filter to ReLi.
        If IsNumeric("&H" & txtProducto.Text) Then
            If Licencia.ReLi(txtProducto.Text, txtCliente.Text, txtGenerada.Text, txtActivacion.Text) Then

                Dim Datos As New clsDatosLocales
                With Datos.DatosLocales
                    ' Clearing first leaves only the newly registered row.
                    .VersionProducto.Rows.Clear()
                    .VersionProducto.AddVersionProductoRow(txtProducto.Text, txtCliente.Text)
                End With
                Datos.Guardar()

                VersProd = txtProducto.Text

                versionDemo = False
                MsgBox("¡La Aplicación Ha Sido Registrada Satisfactoriamente!", MsgBoxStyle.Information)
                Me.Close()
            Else
                MsgBox("El Nº de Licencia o el Código de activación no son correctos", MsgBoxStyle.Critical)
                SetFocus2(txtProducto)
            End If
        Else
            MsgBox("El Nº de Licencia o el Código de activación no son correctos", MsgBoxStyle.Critical)
            SetFocus2(txtProducto)
        End If

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        ' When false, Cancel stops the whole application with End instead of returning to the
        ' caller.
        If CambioLicencia Then
            Me.Close()
        Else
            End
        End If

    End Sub

    Private Sub txtProducto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProducto.TextChanged

        FormatoTextBox(sender, 58)

        ' After four characters, SendEnter runs, the same call the form makes for the Enter key.
        If Len(txtProducto.Text) = 4 Then

            SendEnter(Me)

        End If

    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged

        FormatoTextBox(sender, 58)

        If Len(txtCliente.Text) = 4 Then

            SendEnter(Me)

        End If

    End Sub

    Private Sub lnkRegistro_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRegistro.LinkClicked
        Dim appInfo As New ProcessStartInfo("http://www.softwarehouse.example/registro")
        appInfo.UseShellExecute = True
        Process.Start(appInfo)
    End Sub

    Private Sub btnPegar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPegar.Click

        If My.Computer.Clipboard.ContainsText Then

            ' The paste replaces the field's content, and its TextChanged handler then runs
            ' FormatoTextBox on the pasted text.
            Me.txtActivacion.Text = My.Computer.Clipboard.GetText

        End If

    End Sub

End Class
