''' <summary>
''' Chooses the new state of a production order. The caller sets EstadoInicial, which starts checked; ok is True
''' only when Aceptar chose a state other than it, which is then in EstadoFinal.
''' </summary>
Public Class dlgCambioEstadoOrden
    Public EstadoInicial As Integer
    Public EstadoFinal As Integer
    Public ok As Boolean
    ''' <summary>
    ''' True when opened from the office screens instead of the terminal.
    ''' </summary>
    Public ValidacionOficina As Boolean

    ''' <summary>
    ''' The buttons in state order: button N stands for state N of clsOrdenProduccion.EstadosOrden.
    ''' </summary>
    Private Function Botones() As RadioButton()
        Return New RadioButton() {rbEstado0, rbEstado1, rbEstado2, rbEstado3}
    End Function

    Private Sub dlgCambioEstadoOrden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rb() As RadioButton = Botones()
        If EstadoInicial >= 0 And EstadoInicial < rb.Length Then rb(EstadoInicial).Checked = True
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim rb() As RadioButton = Botones()
        For i As Integer = 0 To rb.Length - 1
            If rb(i).Checked Then EstadoFinal = i
        Next
        If EstadoFinal = EstadoInicial Then
            MsgBox("Debe seleccionar un estado distinto del actual", MsgBoxStyle.Information)
            Exit Sub
        End If
        ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub
End Class
