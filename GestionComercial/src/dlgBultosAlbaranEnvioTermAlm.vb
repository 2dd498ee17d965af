''' <summary>
''' Lets the user choose which packages of one delivery note are to be sent, working on the rows of
''' Envio.dtDetalleEnvio whose NAlbaran matches the NAlbaran field. Both public fields must be set
''' before the form loads, because Load builds the filtered view from them. Clicking a cell, or
''' pressing the select-all or select-none button, changes the Enviar column directly on the shared
''' table. ActualizarColores then repaints each grid row green or salmon to match. Accept commits
''' all pending changes of the whole table, while Cancel only closes the form and leaves any edits
''' uncommitted.
''' </summary>
Public Class dlgBultosAlbaranEnvioTermAlm

#Region "Variables de control"

    Public Envio As clsEnvio
    Public NAlbaran As String
    Private dv As DataView

#End Region

#Region "Eventos del Control"

    Private Sub dlgBultosAlbaranEnvioTermAlm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The view keeps only the current rows of this note, sorted by NBulto. Because it is a
        ' view, edits made through it land in dtDetalleEnvio itself.
        dv = New DataView(Envio.dtDetalleEnvio, "NAlbaran='" & NAlbaran & "'", "NBulto", DataViewRowState.CurrentRows)
        lbNAlbaran.Text = NAlbaran
        Dim NColumnas As Integer = dgBultos.Columns.Count
        ' Turning off auto-generation limits the grid to the four designer columns bound below.
        dgBultos.AutoGenerateColumns = False
        cNBulto.DataPropertyName = "NBulto"
        cTipoBulto.DataPropertyName = "NombreTipoBulto"
        cVolumen.DataPropertyName = "Volumen"
        cEnviar.DataPropertyName = "Enviar"
        dgBultos.DataSource = dv
        ActualizarColores()
    End Sub

    Private Sub dgConceptos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgBultos.CellClick
        ' Header clicks give a negative index and have no bound row.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Dim drw As DataRow = dgBultos.Rows(e.RowIndex).DataBoundItem.Row
            ' A click anywhere on a row flips its Enviar value, not only a click in the Enviar
            ' column.
            If ExtraeCampo(drw("Enviar"), False, "dd/MM/yy") = True Then
                drw("Enviar") = False
            Else
                drw("Enviar") = True
            End If
            ActualizarColores()
        End If
    End Sub

    Private Sub dgBultos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgBultos.CellContentClick

    End Sub

    Private Sub btnSeleccionarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodos.Click
        For Each drv As DataRowView In dv
            drv.Row("Enviar") = True
            ActualizarColores()
        Next
    End Sub

    Private Sub btnSeleccionarNinguno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarNinguno.Click
        For Each drv As DataRowView In dv
            drv.Row("Enviar") = False
        Next
        ActualizarColores()
    End Sub

    ''' <summary>
    ''' Row colours follow the data row, so this must run after every change to Enviar.
    ''' </summary>
    Private Sub ActualizarColores()
        For Each dgRw As DataGridViewRow In dgBultos.Rows
            Dim drw As DataRow = dgRw.DataBoundItem.Row
            If drw("Enviar") = True Then
                dgRw.DefaultCellStyle.BackColor = Color.LightGreen
            Else
                dgRw.DefaultCellStyle.BackColor = Color.LightSalmon
            End If
        Next
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.ValidateChildren()
        ' AcceptChanges covers every row of dtDetalleEnvio, including rows of other notes, and
        ' marks them all unchanged.
        Envio.dtDetalleEnvio.AcceptChanges()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

#End Region

End Class
