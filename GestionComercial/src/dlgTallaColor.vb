''' <summary>
''' Dialog for editing a name and an English name for either a size or a color. The caller sets
''' talla, nombre and nombreIngles before showing it. Load relabels the form for color when talla is
''' False and fills both boxes. Accept copies the text back and sets ok, while Cancel or Escape
''' clears ok, so the caller checks ok after the form closes.
''' </summary>
Public Class dlgTallaColor

    ''' <summary>
    ''' Only a successful Accept sets this True; otherwise nombre and nombreIngles keep their
    ''' incoming values.
    ''' </summary>
    Public ok As Boolean
    Public nombre As String
    Public nombreIngles As String
    Public talla As Boolean

    Private Sub txtNombre_TextChanged(sender As Object, e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgTallaColor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        End If
    End Sub

    Private Sub dlgTallaColor_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If Not talla Then
            Me.Text = "Color"
            lbTallaColor.Text = "Color :"
            Label1.Text = "Color Inglés :"
            txtNombre.MaxLength = 100
            txtNombreIngles.MaxLength = 100
        Else
            txtNombre.MaxLength = 100
            txtNombreIngles.MaxLength = 100
        End If

        txtNombre.Text = nombre
        txtNombreIngles.Text = nombreIngles
    End Sub

    Private Sub btnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click
        ' Only the first name is required; an empty English name is accepted and stored.
        If txtNombre.Text = "" Then
            MsgBox("Debe indicar un nombre para continuar", MsgBoxStyle.Information)
        Else
            nombre = txtNombre.Text
            nombreIngles = txtNombreIngles.Text
            ok = True
            Me.Close()
        End If
    End Sub

    Private Sub txtNombreIngles_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNombreIngles.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
End Class
