''' <summary>
''' Lists the containers of one type (TipoEnvase 1 to 3) of an order line and returns the chosen
''' one in NEnvase. ok is True only when a container was chosen with Aceptar.
''' </summary>
Public Class dlgSeleccionEnvase
    Public NOrden As String
    Public IDLinea As Integer
    Public TipoEnvase As Integer
    Public NEnvase As Integer
    Public ok As Boolean
    ''' <summary>
    ''' True when opened from the office screens (mouse and keyboard) instead of the terminal.
    ''' </summary>
    Public ValidacionOficina As Boolean
    ''' <summary>
    ''' True when the chosen container is going to be deleted: the caller asks for it.
    ''' </summary>
    Public Eliminar As Boolean

    Private Sub dlgSeleccionEnvase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Eliminar Then Label1.Text = "ELIMINAR ENVASE"
        dgEnvases.AutoGenerateColumns = False
        dgEnvases.DataSource = clsOrdenProduccion.ObtenerListadoEnvases(NOrden, IDLinea, TipoEnvase)
        ' The current container of the type starts selected.
        Dim Actual As Integer = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase)
        dgEnvases.ClearSelection()
        For Each Fila As DataGridViewRow In dgEnvases.Rows
            If CInt(ExtraeCampo(Fila.Cells(cNEnvase.Index).Value, 0, "dd/MM/yy")) = Actual Then
                Fila.Selected = True
                dgEnvases.FirstDisplayedScrollingRowIndex = Fila.Index
                Exit For
            End If
        Next
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If dgEnvases.SelectedRows.Count > 0 Then
            NEnvase = CInt(ExtraeCampo(dgEnvases.SelectedRows(0).Cells(cNEnvase.Index).Value, 0, "dd/MM/yy"))
            ok = True
            Me.Close()
        Else
            MsgBox("Debe seleccionar un envase", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub dgEnvases_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEnvases.CellDoubleClick
        If e.RowIndex >= 0 Then btnAceptar.PerformClick()
    End Sub
End Class
