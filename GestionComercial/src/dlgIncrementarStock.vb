''' <summary>
''' A dialog collecting either an increment or replacement values for current and minimum stock,
''' chosen by a radio button, and returning them through public fields. The caller sets
''' mostrarMinimos before showing it, then reads ok, and reads incremento to know whether
''' incStock/incStockMin or Stock/StockMin hold the entry. Accept checks only the selected pair of
''' boxes. Cancel and Escape both leave ok False.
''' </summary>
Public Class dlgIncrementarStock

    'Interface

    Public ok As Boolean
    ''' <summary>
    ''' True when the accepted values are increments, False when they are absolute values;
    ''' meaningful only when ok is True.
    ''' </summary>
    Public incremento As Boolean

    Public incStock As Double
    Public incStockMin As Double
    Public StockMin As Double
    Public Stock As Double

    ''' <summary>
    ''' Read in Load, so it must be set before the form is shown; False hides both minimum boxes and
    ''' Label2.
    ''' </summary>
    Public mostrarMinimos As Boolean

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' The pair of fields for the other mode is left untouched, keeping whatever value it held
        ' before.
        If rbIncrementar.Checked Then

            If txtIncStock.Text = "" Or txtIncStockMin.Text = "" Then
                MsgBox("Debe indicar un valor para el incremento de stock (actual y mínimo) ", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' Only empty text is rejected above; CDbl parses with the current culture.
            incStock = CDbl(txtIncStock.Text)
            incStockMin = CDbl(txtIncStockMin.Text)

            incremento = True
            ok = True
            Me.Close()

        Else

            If txtStock.Text = "" Or txtStockMin.Text = "" Then
                MsgBox("Debe indicar un valor para el stock (actual y mínimo)", MsgBoxStyle.Information)
                Exit Sub
            End If

            StockMin = CDbl(txtStockMin.Text)
            Stock = CDbl(txtStock.Text)
            incremento = False

            ok = True
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Keeps the two pairs of boxes mutually exclusive: one pair is enabled while the other is
    ''' disabled.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)

        txtIncStock.Enabled = activo
        txtIncStockMin.Enabled = activo

        txtStock.Enabled = Not activo
        txtStockMin.Enabled = Not activo

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub txtIncStock_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIncStock.TextChanged
        ' Every numeric box calls the shared FormatoTextBox helper with the same argument on each
        ' change.
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub dlgIncrementarStock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ok = False
                Me.Close()
            Case Keys.Enter
                SendEnter(Me)
        End Select
    End Sub

    Private Sub dlgIncrementarStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not mostrarMinimos Then
            txtIncStockMin.Visible = False
            txtStockMin.Visible = False
            Label2.Visible = False
        End If
    End Sub

    Private Sub rbIncrementar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbIncrementar.CheckedChanged
        ' Runs on both check and uncheck, so the enabled pair follows the radio button in either
        ' direction.
        If rbIncrementar.Checked Then
            Habilitar(True)
        Else
            Habilitar(False)
        End If
    End Sub

    Private Sub txtStock_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStock.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub txtIncStockMin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIncStockMin.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub txtStockMin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStockMin.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

End Class
