''' <summary>
''' Lets the user pick an article, then one of its stocked sizes, colours and measures plus a
''' quantity, and hands these back to the caller through public fields. Opening the dialog runs the
''' article search at once. Each picked article reloads the three combo boxes from its stock data.
''' Choosing a size reloads the colours, and choosing a colour reloads the measures. The fields are
''' filled only when Aceptar passes validation, so the caller should read them only after a
''' DialogResult of OK.
''' </summary>
Public Class dlgAñadirArticuloPreparacion
    ''' <summary>
    ''' These public fields keep their defaults unless Aceptar succeeds.
    ''' </summary>
    Public NArticulo As Integer
    Public Talla As String
    Public Color As String
    Public Medida As String
    Public Cantidad As Decimal

    Private Sub dlgAñadirArticuloPreparacion_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub
    Private Sub dlgAñadirArticuloPreparacion_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Clicking the search button here means the dialog opens straight into article selection.
        Me.btnBuscarArticulo.PerformClick()

    End Sub
    Private Sub btnCancelar_Click(sender As Object, e As System.EventArgs) Handles btnCancelar.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub
    Private Sub btnAceptar_Click(sender As Object, e As System.EventArgs) Handles btnAceptar.Click

        ' Checks run in screen order. The first empty field shows a message, gets focus and stops
        ' the save.
        If Me.cmbTalla.Text = "" Then
            MsgBox("Debe seleccionar una talla", MsgBoxStyle.Information)
            Me.cmbTalla.Focus()
            Exit Sub
        End If

        If Me.cmbColor.Text = "" Then
            MsgBox("Debe seleccionar un color", MsgBoxStyle.Information)
            Me.cmbColor.Focus()
            Exit Sub
        End If

        If Me.cmbMedida.Text = "" Then
            MsgBox("Debe seleccionar una medida", MsgBoxStyle.Information)
            Me.cmbMedida.Focus()
            Exit Sub
        End If

        If Me.txtCantidad.Text = "" Then
            MsgBox("Debe seleccionar una cantidad", MsgBoxStyle.Information)
            Me.txtCantidad.Focus()
            Exit Sub
        End If


        ' Tag holds the article code, which is set only after a search returns OK.
        NArticulo = Me.lbReferencia.Tag

        Talla = Me.cmbTalla.Text
        Color = Me.cmbColor.Text
        Medida = Me.cmbMedida.Text

        ' The text is converted to Decimal implicitly.
        Cantidad = Me.txtCantidad.Text

        ' Setting DialogResult closes the modal dialog and returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub
    Private Sub btnBuscarArticulo_Click(sender As Object, e As System.EventArgs) Handles btnBuscarArticulo.Click

        Dim dlg As New dlgBuscadorArticulosTactil

        dlg.Owner = Me
        dlg.ShowDialog()

        If dlg.OK Then

            Me.lbReferencia.Text = dlg.Referencia
            Me.lbArticulo.Text = dlg.Nombre
            Me.lbReferencia.Tag = dlg.Codigo
            ' The order matters because colours are filtered by the current size text, and
            ' measures by both size and colour.
            CargarTallas()
            CargarColores()
            CargarMedidas()

        End If

    End Sub
    Private Sub CargarTallas()
        Dim SqlStr As String

        SqlStr = "SELECT DISTINCT Talla FROM StockArticulos WHERE NArticulo='" & Me.lbReferencia.Tag & "' ORDER BY Talla"

        ComboSQL(SqlStr, Me.cmbTalla)
    End Sub
    Private Sub CargarColores()
        Dim SqlStr As String

        ' Single quotes in the size are doubled so they stay inside the SQL string literal.
        SqlStr = "SELECT DISTINCT Color FROM StockArticulos WHERE NArticulo='" & Me.lbReferencia.Tag & "' AND Talla='" & Replace(Me.cmbTalla.Text, "'", "''") & "' ORDER BY Color"

        ComboSQL(SqlStr, Me.cmbColor)
    End Sub
    Private Sub CargarMedidas()
        Dim SqlStr As String

        SqlStr = "SELECT DISTINCT NMedida FROM MedidasArticulos WHERE NArticulo='" & Me.lbReferencia.Tag & "' AND Talla='" & Replace(Me.cmbTalla.Text, "'", "''") & "' AND Color='" & Replace(Me.cmbColor.Text, "'", "''") & "' ORDER BY NMedida"

        ComboSQL(SqlStr, Me.cmbMedida)
    End Sub

    Private Sub txtCantidad_TextChanged(sender As Object, e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    ''' <summary>
    ''' Changing the size refreshes only the colours. Measures update when the colour selection
    ''' changes.
    ''' </summary>
    Private Sub cmbTalla_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTalla.SelectedIndexChanged
        CargarColores()
    End Sub

    Private Sub cmbColor_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbColor.SelectedIndexChanged
        CargarMedidas()
    End Sub
End Class
