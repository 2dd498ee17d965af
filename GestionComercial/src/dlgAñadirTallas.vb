''' <summary>
''' Dialog where the user checks sizes in a list to add to an article. Accept returns OK only when
''' at least one item is checked. While Cargando is False, unchecking an item calls
''' clsDatosArticulo.ExisteTallaEnMovimientos with NGrupoTallas, the item text and NArticulo, and
''' re-checks the item when that returns True. The Load handler resets Cargando to False.
''' </summary>
Public Class dlgAñadirTallas

    Public NGrupoTallas As String
    Public NArticulo As String
    Public Cargando As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' With nothing checked, the dialog stays open and DialogResult is not set.
        If Me.lstTallas.CheckedItems.Count > 0 Then
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox("Marque una o mas tallas para añadirlas al artículo.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Close()

    End Sub

    Private Sub dlgAñadirTallas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cargando = False
    End Sub
    Private Sub btnSeleccionarTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodas.Click
        Dim lista As ListViewItem
        ' Each check raises ItemChecked, but that handler acts only on unchecks, so no movement
        ' lookup runs here.
        For Each lista In Me.lstTallas.Items
            lista.Checked = True
        Next
    End Sub

    Private Sub lstTallas_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lstTallas.ItemChecked
        If e.Item.Checked = False And Cargando = False Then
            'quiere desmarcar alguno, se comprueba si esta en movimientos y no puede
            If clsDatosArticulo.ExisteTallaEnMovimientos(NGrupoTallas, e.Item.Text, NArticulo) Then
                MsgBox("No se puede eliminar la talla '" & e.Item.Text & "'. se está utilizando en movimientos.", MsgBoxStyle.Information)
                ' Re-checking raises ItemChecked again with Checked True, which the handler
                ' ignores, so it does not loop.
                e.Item.Checked = True
            End If
        End If
    End Sub

    Private Sub lstTallas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTallas.SelectedIndexChanged

    End Sub
End Class
