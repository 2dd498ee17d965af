''' <summary>
''' A dialog for renaming one of three packaging levels and setting whether units are created
''' automatically, with how many per package. The caller sets TipoEnvase, the three names,
''' CreacionAutomatica and CantidadAutomatica before showing it. Load copies the name of the
''' selected level and the automatic settings into the controls. Accept validates the input, writes
''' the edited name back only to the field of that level, and stores the check box and quantity. The
''' caller reads the fields after a DialogResult of OK.
''' </summary>
Public Class dlgCambiarNombreEnvase
    Public NombreEnvase1 As String
    Public NombreEnvase2 As String
    Public NombreEnvase3 As String
    Public CantidadAutomatica As Integer
    Public CreacionAutomatica As Boolean
    ''' <summary>
    ''' TipoEnvase must hold 1, 2 or 3 before the dialog is shown. With any other value the name box
    ''' starts empty and Accept stores no name, though it still stores the automatic settings.
    ''' </summary>
    Public TipoEnvase As Integer

    ''' <summary>
    ''' Values of TipoEnvase: the packaging level (1 to 3) whose name is changed.
    ''' </summary>
    Public Enum EnTipoEnvase
        TipoEnvase1 = 1
        TipoEnvase2 = 2
        TipoEnvase3 = 3
    End Enum

    Private Sub txtNombreEnvase_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombreEnvase.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        Call FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' The name is always required. The quantity is required only while automatic creation is
        ' checked.
        If txtNombreEnvase.Text = "" Then
            MsgBox("Debe indicar un nombre para el envase", MsgBoxStyle.Information)
            txtNombreEnvase.Focus()
            Exit Sub
        End If

        If chCreacionAutomatica.Checked Then
            If txtCantidad.Text = "" Then
                MsgBox("Atención: No puede dejar sin asignar la cantidad de unidades por envase", MsgBoxStyle.Information)
                txtCantidad.Focus()
                Exit Sub
            End If
        End If

        ' Only the field of the selected level is overwritten, so the other two names return to
        ' the caller exactly as they were passed in.
        Select Case TipoEnvase

            Case EnTipoEnvase.TipoEnvase1

                NombreEnvase1 = txtNombreEnvase.Text

            Case EnTipoEnvase.TipoEnvase2

                NombreEnvase2 = txtNombreEnvase.Text

            Case EnTipoEnvase.TipoEnvase3

                NombreEnvase3 = txtNombreEnvase.Text


        End Select

        CreacionAutomatica = chCreacionAutomatica.Checked
        ' The quantity is read from the box even when automatic creation is unchecked, so a hidden
        ' value left from Load is still stored.
        CantidadAutomatica = TextoNumerico(txtCantidad.Text, "0", -1, False)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Escape goes through the Cancel button so DialogResult is set to Cancel. Enter is handed to
    ''' SendEnter.
    ''' </summary>
    Private Sub dlgCambiarNombreEnvase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        ElseIf e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub

    Private Sub dlgCambiarNombreEnvase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case TipoEnvase

            Case EnTipoEnvase.TipoEnvase1

                txtNombreEnvase.Text = NombreEnvase1

            Case EnTipoEnvase.TipoEnvase2

                txtNombreEnvase.Text = NombreEnvase2

            Case EnTipoEnvase.TipoEnvase3

                txtNombreEnvase.Text = NombreEnvase3


        End Select

        ' CheckedChanged fires only when the value actually changes. If CreacionAutomatica is
        ' False and the box is already unchecked, the quantity controls keep their designer
        ' visibility.
        chCreacionAutomatica.Checked = CreacionAutomatica
        ' The Integer is converted implicitly to text, so 0 shows as "0" rather than an empty box.
        txtCantidad.Text = CantidadAutomatica


    End Sub


    Private Sub chCreacionAutomatica_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCreacionAutomatica.CheckedChanged
        If chCreacionAutomatica.Checked Then

            Label2.Visible = True
            Label1.Visible = True
            txtCantidad.Visible = True
        Else

            Label2.Visible = False
            Label1.Visible = False
            txtCantidad.Visible = False
        End If
    End Sub
End Class
