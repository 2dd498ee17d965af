' Event handlers for a listing form that set its filters and work its result grid. A search
' dialog, dlgBuscador, picks the subfamily, country and province, and returns the chosen code,
' reference and name. A family must be chosen before a subfamily, and a country before a province.
' Check boxes show or hide filter panels. The cost-type combo switches the compare columns between
' purchase and cost figures.
Partial Public Class frmListadoBeneficiosArt
    Inherits System.Windows.Forms.Form

    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        ' The family code lives in lbRefFamilia.Tag, and CStr turns an unset Tag (Nothing) into
        ' "", so both count as no family chosen.
        If CStr(lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
        Else
            Dim f As New dlgBuscador()
            f.Owner = Me
            f.NFamilia = lbRefFamilia.Tag
            f.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
            f.ShowDialog()
            ' The dialog's results are copied only when Codigo is numeric, so any other Codigo
            ' leaves the current subfamily untouched.
            If IsNumeric(f.Codigo) Then
                lbRefSubfamilia.Tag = f.Codigo
                lbRefSubfamilia.Text = f.Referencia
                lbSubfamilia.Text = f.Nombre
            End If
        End If

    End Sub

    Private Sub cbPais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        ' Every country change reloads the province list, so it only offers provinces of that
        ' country.
        CargarComboProvincias()
    End Sub

    Private Sub btnBuscarPais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPais.Click
        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Paises
        f.Cargar = True
        f.ShowDialog()
        If f.Codigo <> "" Then
            cbPais.SelectedValue = f.Codigo
            ' This explicit reload also runs when the returned country was already selected, since
            ' then no change event fires.
            CargarComboProvincias()
        End If

    End Sub

    Private Sub btnBuscarProvincia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProvincia.Click
        Dim f As New dlgBuscador
        ' Only -1, when nothing is selected, counts as no country chosen. Provinces can only be
        ' searched within a country.
        If cbPais.SelectedIndex < 0 Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
        Else
            f.Owner = Me
            f.TipoBuscador = dlgBuscador.Buscadores.Provincias
            ' NPais limits the search to provinces of the selected country.
            f.NPais = cbPais.SelectedValue
            f.Cargar = True
            f.ShowDialog()
            ' An empty Codigo means nothing was picked, and the current province is kept.
            If f.Codigo <> "" Then
                cbProvincia.SelectedValue = f.Codigo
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

    Private Sub ckProvincia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckProvincia.CheckedChanged
        If ckProvincia.Checked Then
            PanelProvincia.Visible = True
        Else
            PanelProvincia.Visible = False
        End If
    End Sub

    Private Sub SeleccionarTodoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeleccionarTodoToolStripMenuItem.Click
        ' SelectAll only runs when the grid has nodes.
        If TreeGrid.Nodes.Count > 0 Then
            TreeGrid.SelectAll()
        End If

    End Sub

    Private Sub CopiarSelecciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarSelecciónToolStripMenuItem.Click
        Dim contenido As DataObject = TreeGrid.GetClipboardContent()
        ' The clipboard is only replaced when the grid returned content, so an empty result leaves
        ' it as it was.
        If contenido IsNot Nothing Then
            Clipboard.SetDataObject(contenido)
        End If

    End Sub

    Private Sub cbAgrupacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAgrupacion.SelectedIndexChanged
        ' Index 0 hides the second grouping panel, and any later choice shows it.
        If cbAgrupacion.SelectedIndex > 0 Then
            PanelAgrupacion2.Visible = True
        Else
            PanelAgrupacion2.Visible = False
        End If
    End Sub

    Private Sub chFechaC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFechaC.CheckedChanged
        If chFechaC.Checked Then
            panelFechaC.Visible = True
            ' Focus goes to the start date so it can be typed straight away.
            dtDesdeC.Focus()
        Else
            panelFechaC.Visible = False
        End If
    End Sub

    Private Sub cbTipoCoste_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoCoste.SelectedIndexChanged
        ' Index 1 relabels the columns as cost figures and disables the purchase-date filter. This
        ' does not uncheck chFechaC or hide its panel. Any other index restores the purchase
        ' labels.
        If cbTipoCoste.SelectedIndex = 1 Then
            panelFechaC.Enabled = False
            chFechaC.Enabled = False
            cPrecioCompra.HeaderText = "Pr. Coste"
            cImporteCompra.HeaderText = "Imp. Coste"
        Else
            panelFechaC.Enabled = True
            chFechaC.Enabled = True
            cPrecioCompra.HeaderText = "Pr. Medio Compra"
            cImporteCompra.HeaderText = "Imp. Compra"
        End If
    End Sub
End Class
