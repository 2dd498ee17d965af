Public Class dlgAñadirColores
    Public NArticulo As String
    Public NGrupoColores As String
    ''' <summary>
    ''' While True, unchecking a color skips the usage lookup; the Load handler resets it to False,
    ''' so every uncheck made after the form loads is checked.
    ''' </summary>
    Public Cargando As Boolean
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The dialog returns OK only when at least one color is checked; with none checked it
        ' stays open after showing the message.
        If Me.lstColores.CheckedItems.Count > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("Marque una o mas tallas para añadirlas al artículo.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub dlgAñadirColores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cargando = False
    End Sub

    Private Sub btnSeleccionarTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodas.Click
        ' Each item set here raises ItemChecked, but with Checked True the usage lookup is
        ' skipped.
        For Each l As ListViewItem In Me.lstColores.Items
            l.Checked = True
        Next
    End Sub

    Private Sub lstColores_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lstColores.ItemChecked
        If e.Item.Checked = False And Cargando = False Then
            ' The group, the item's text and the article are passed together, so the lookup is per
            ' color within this article's group.
            If clsDatosArticulo.ExisteColorEnMovimientos(NGrupoColores, e.Item.Text, NArticulo) = True Then
                MsgBox("No se puede eliminar el color '" & e.Item.Text & "'. se está utilizando en artículos.", MsgBoxStyle.Information)
                ' Re-checking raises ItemChecked again with Checked True, so it does not loop.
                e.Item.Checked = True
            End If
        End If
    End Sub

    Private Sub lstColores_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstColores.SelectedIndexChanged

    End Sub
End Class
