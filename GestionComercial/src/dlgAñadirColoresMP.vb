''' <summary>
''' Dialog that lets the user tick colours in lstColores to add to a raw material, closing with OK
''' only when at least one colour is checked. Unchecking a colour asks
''' clsMateriasPrimas.ExisteColorEnMovimientos whether it is in use for NMateriaPrima and re-checks
''' it if so. Cargando suppresses that check while True; Load resets it to False.
''' </summary>
Public Class dlgAñadirColoresMP
    ''' <summary>
    ''' Raw-material identifier passed to the usage check when a colour is unchecked.
    ''' </summary>
    Public NMateriaPrima As String
    Public NGrupoColores As String
    Public Cargando As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' With nothing checked, the dialog stays open and DialogResult is left unchanged.
        If lstColores.CheckedItems.Count > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("Marque uno o mas colores para añadirlos a la materia prima.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub dlgAñadirColoresMP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cargando = False
    End Sub

    Private Sub btnSeleccionarTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodas.Click
        Dim Item As ListViewItem

        ' Each check raises ItemChecked, but the handler acts only on unchecks, so no usage query
        ' runs here.
        For Each Item In lstColores.Items
            Item.Checked = True
        Next
    End Sub

    Private Sub lstColores_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lstColores.ItemChecked

        If Not e.Item.Checked And Not Cargando Then
            If clsMateriasPrimas.ExisteColorEnMovimientos(e.Item.Text, NMateriaPrima) Then
                MsgBox("No se puede eliminar el color '" & e.Item.Text & "'. se está utilizando en materias primas.", MsgBoxStyle.Information)
                ' Re-checking raises ItemChecked again with Checked True, which the handler
                ' ignores, so it does not loop.
                e.Item.Checked = True
            End If
        End If

    End Sub

    Private Sub lstColores_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstColores.SelectedIndexChanged

    End Sub
End Class
