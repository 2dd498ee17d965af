''' <summary>
''' Dialog that shows an article, size and color set by the caller, lets the user pick one row of
''' Tabla, and returns that row's second column as Linea with DialogResult OK, or Cancel otherwise.
''' </summary>
Public Class dlgSelecionarPedido

    ''' <summary>
    ''' Set only on accept, so read it only after the dialog returns OK.
    ''' </summary>
    Public Linea As Integer
    Public Articulo As String
    Public Talla As String
    Public Color As String

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    Private Sub Aceptar()
        If Tabla.SelectedIndices.Count <= 0 Then
            MsgBox("Seleccione un pedido para poder continuar.", MsgBoxStyle.Exclamation)
        Else
            ' Takes the first selected row's second column; CInt throws if that text is not
            ' numeric.
            Linea = CInt(Tabla.Items(Tabla.SelectedIndices(0)).SubItems(1).Text)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancelar()
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgSelecionarPedido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Keys depend on ModoPda2: F21/F22 when false, Escape/Enter when true.
        If (Not ModoPda2 And e.KeyCode = Keys.F21) Or (ModoPda2 And e.KeyCode = Keys.Escape) Then Cancelar() : Exit Sub
        If (Not ModoPda2 And e.KeyCode = Keys.F22) Or (ModoPda2 And e.KeyCode = Keys.Enter) Then Aceptar() : Exit Sub
    End Sub

    Private Sub dlgSelecionarPedido_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbArticulo.Text = Articulo
        lbTalla.Text = Talla
        lbColor.Text = Color
        ' Preselecting row 0 lets Enter accept at once; with an empty list Aceptar only warns.
        If Tabla.Items.Count > 0 Then
            Tabla.Focus()
            Tabla.Items(0).Selected = True
        End If
    End Sub

End Class
