' Drives the optional filters and grid menu of the sales-by-article order listing: each checkbox
' shows or hides the panel or combo holding its filter, and the grouping combo reveals a second
' grouping panel. The province button opens a search dialog limited to the chosen country. Two
' menu items select every grid row and copy the selection to the clipboard.
Partial Public Class frmListadoVentasArtPedidos
    Inherits System.Windows.Forms.Form

    Private Sub btnBuscarProvincia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProvincia.Click
        Dim frmB As New dlgBuscador
        ' Only -1 (nothing selected) is rejected, so every country in the list, the first
        ' included, opens the province search.
        If cbPais.SelectedIndex < 0 Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
        Else
            ' The dialog's owner, search type and country are set before ShowDialog, which blocks
            ' until the dialog closes.
            frmB.Owner = Me
            frmB.TipoBuscador = dlgBuscador.Buscadores.Provincias
            frmB.NPais = cbPais.SelectedValue
            frmB.Cargar = True
            frmB.ShowDialog()
            ' An empty Codigo means nothing was picked, so the current province is kept; otherwise
            ' the code becomes the combo's SelectedValue.
            If frmB.Codigo <> "" Then
                cbProvincia.SelectedValue = frmB.Codigo
            End If
        End If
    End Sub

    Private Sub ckPais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPais.CheckedChanged
        If ckPais.Checked Then
            PanelPais.Visible = True
        Else
            PanelPais.Visible = False

        End If
    End Sub

    Private Sub ckProvincia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckProvincia.CheckedChanged
        If ckProvincia.Checked Then
            PanelProvincia.Visible = True
        Else
            PanelProvincia.Visible = False

        End If
    End Sub

    Private Sub SeleccionarTodoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeleccionarTodoToolStripMenuItem.Click
        ' SelectAll is called only when the grid holds at least one node.
        If TreeGrid.Nodes.Count > 0 Then
            TreeGrid.SelectAll()
        End If
    End Sub

    Private Sub CopiarSelecciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarSelecciónToolStripMenuItem.Click
        Dim contenido As DataObject = TreeGrid.GetClipboardContent()
        ' The clipboard is replaced only when the grid returned content to copy.
        If contenido IsNot Nothing Then
            Clipboard.SetDataObject(contenido)
        End If
    End Sub

    Private Sub chEstado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEstado.CheckedChanged
        If chEstado.Checked Then
            cbEstado.Visible = True
        Else
            cbEstado.Visible = False

        End If
    End Sub

    Private Sub cbAgrupacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAgrupacion.SelectedIndexChanged
        ' Index 0 counts as no grouping: index 1 or higher shows PanelAgrupacion2, while 0 or -1
        ' (no selection) hides it.
        If cbAgrupacion.SelectedIndex > 0 Then
            PanelAgrupacion2.Visible = True
        Else
            PanelAgrupacion2.Visible = False
        End If
    End Sub

    Private Sub ckFechaEntrega_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaEntrega.CheckedChanged
        If ckFechaEntrega.Checked Then
            PanelFechaEntrega.Visible = True
            ' Focus moves to the start date so the range can be typed at once; unchecking hides
            ' the panel without resetting its dates.
            dtDesdeFechaEntrega.Focus()
        Else
            PanelFechaEntrega.Visible = False

        End If
    End Sub

End Class
