''' <summary>
''' Records which of two options the user picks and then closes, leaving the choice in ok and stock
''' for the caller to read. Key 1 or btnNuevo sets stock True, key 2 or btnAlbaranesEntrada sets it
''' False, and both set ok True.
''' </summary>
Public Class dlgStockInventario

    ''' <summary>
    ''' True only after one of the two options was chosen; starts False on a new instance.
    ''' </summary>
    Public ok As Boolean

    ''' <summary>
    ''' Meaningful only when ok is True.
    ''' </summary>
    Public stock As Boolean

    Private Sub dlgStockInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.D1 Then
            CrearNuevo()
        ElseIf e.KeyCode = Keys.D2 Then
            Modificar()
        ElseIf e.KeyCode = Keys.F21 Then
            ' F21 cancels exactly as btnSalir does.
            ok = False
            Close()
        End If
    End Sub

    Private Sub dlgStockInventario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CrearNuevo()
        stock = True
        ok = True
        Close()
    End Sub

    Private Sub Modificar()
        stock = False
        ok = True
        Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        CrearNuevo()
    End Sub

    Private Sub btnAlbaranesEntrada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAlbaranesEntrada.Click
        Modificar()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ok = False
        Close()
    End Sub
End Class
