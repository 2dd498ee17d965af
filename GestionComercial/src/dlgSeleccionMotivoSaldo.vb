''' <summary>
''' Chooses the reason (MotivosSaldo) a unit is downgraded; after Aceptar, ok is True and
''' NMotivoSaldo and MotivoSaldo hold it.
''' </summary>
Public Class dlgSeleccionMotivoSaldo
    Public NMotivoSaldo As Integer
    Public MotivoSaldo As String = ""
    Public ok As Boolean
    ''' <summary>
    ''' True when opened from the office screens instead of the terminal.
    ''' </summary>
    Public ValidacionOficina As Boolean

    Private Sub dlgSeleccionMotivoSaldo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        ConsultaSQL("SELECT Codigo, Nombre FROM MotivosSaldo ORDER BY Nombre", dt, -1)
        dgMotivos.AutoGenerateColumns = False
        dgMotivos.DataSource = dt
        dgMotivos.ClearSelection()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If dgMotivos.SelectedRows.Count = 0 Then
            MsgBox("Debe seleccionar un motivo", MsgBoxStyle.Information)
            Exit Sub
        End If
        NMotivoSaldo = CInt(ExtraeCampo(dgMotivos.SelectedRows(0).Cells(cCodigo.Index).Value, 0, "dd/MM/yy"))
        MotivoSaldo = CStr(ExtraeCampo(dgMotivos.SelectedRows(0).Cells(cNombre.Index).Value, "", "dd/MM/yy"))
        ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub
End Class
