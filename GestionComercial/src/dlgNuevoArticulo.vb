''' <summary>
''' Collects the settings for a new article: whether it is compound, whether it uses size and colour
''' groups, and which pricing, raw-material and measurement groups are shown. Checkbox handlers
''' share one routine, HabilitarTallaColor, which resets the size and colour fields and switches the
''' dependent panels and radio buttons. Changing a Checked value in code raises the matching
''' CheckedChanged handler, so these handlers chain into each other. Accept checks that the chosen
''' groups are filled in before returning OK, and Load first disables size/colour, then hides the
''' sections for the web article mode.
''' </summary>
Public Class dlgNuevoArticulo

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' Each check fails on an empty label: HabilitarTallaColor(True) clears the texts to "",
        ' and any picked group gives at least " - " (three characters), so a length below 2 means
        ' nothing was chosen yet.
        If ckTallaColor.Checked And chTallas.Checked = False And chColores.Checked = False Then
            MsgBox("Debe especificar un grupo de tallas o de colores.", MsgBoxStyle.Information)
        ElseIf chTallas.Checked = True And lbGrupoTallas.Text.Length < 2 Then
            MsgBox("Debe especificar un grupo de tallas o de colores.", MsgBoxStyle.Information)
        ElseIf chColores.Checked = True And lbGrupoColores.Text.Length < 2 Then
            MsgBox("Debe especificar un grupo de tallas o de colores.", MsgBoxStyle.Information)
        Else
            ' Any DialogResult other than None closes a modal form, so a failed check leaves the
            ' dialog open.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub chTallas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chTallas.CheckedChanged
        If chTallas.Checked Then
            lbGrupoTallas.Visible = True
            btnTallas.Visible = True
        Else
            lbGrupoTallas.Visible = False
            btnTallas.Visible = False
        End If
    End Sub

    Private Sub chColores_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chColores.CheckedChanged
        If chColores.Checked Then
            lbGrupoColores.Visible = True
            btnColores.Visible = True
        Else
            lbGrupoColores.Visible = False
            btnColores.Visible = False
        End If
    End Sub

    Private Sub ckTallaColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTallaColor.CheckedChanged

        HabilitarTallaColor(ckTallaColor.Checked)

    End Sub

    Private Sub HabilitarTallaColor(ByVal Habilit As Boolean)

        If Habilit Then
            PanelTallasColores.Visible = True
            ' Unchecking raises the two CheckedChanged handlers, which hide the group labels and
            ' their pick buttons.
            chTallas.Checked = False
            chColores.Checked = False
            lbGrupoTallas.Text = ""
            lbGrupoColores.Text = ""
            gbDatosGeneralesPrecios.Visible = True
            If moduloProduccion Then
                gbDatosGeneralesMateriasPrimas.Visible = True
            End If
            If Not VersionArticulosWeb Then
                gbDatosGeneralesMedidas.Visible = True
            End If
            rbPrecioTallaColor.Enabled = True
            rbMateriasPrimasTallaColor.Enabled = True
            rbMedidasTallaColor.Enabled = True
        Else
            PanelTallasColores.Visible = False
            ' Both boxes are checked and given placeholder groups, so Accept's checks pass without
            ' the user choosing anything.
            chTallas.Checked = True
            chColores.Checked = True
            lbGrupoTallas.Text = "SIN TALLA - 00"
            lbGrupoColores.Text = "SIN COLOR - 00"
            ' Tag holds the colour code separately from the display text, as btnColores_Click also
            ' sets it.
            lbGrupoColores.Tag = "0"
            gbDatosGeneralesPrecios.Visible = False
            gbDatosGeneralesMateriasPrimas.Visible = False
            gbDatosGeneralesMedidas.Visible = False
            rbPrecioUnico.Checked = True
            rbPrecioTallaColor.Enabled = False
            rbMateriasPrimasUnicas.Checked = True
            rbMateriasPrimasTallaColor.Enabled = False
            rbMedidasUnicas.Checked = True
            rbMedidasTallaColor.Enabled = False
        End If
    End Sub

    Private Sub btnTallas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTallas.Click
        Dim dlg As New dlgTallas
        dlg.Owner = Me
        dlg.ShowDialog()
        ' On cancel, Ok stays false, so the previous group text is kept.
        If dlg.Ok Then
            lbGrupoTallas.Text = dlg.Descripcion + " - " + dlg.Codigo
        End If
    End Sub

    Private Sub btnColores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColores.Click
        Dim dlg As New dlgColores
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.Ok Then
            lbGrupoColores.Text = dlg.Descripcion + " - " + dlg.Codigo
            lbGrupoColores.Tag = dlg.Codigo
        End If
    End Sub

    Private Sub chCompuesto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCompuesto.CheckedChanged
        If chCompuesto.Checked Then
            ' Changing ckTallaColor raises its handler, which calls HabilitarTallaColor. The call
            ' below also covers the case where the value did not change and no event fires.
            ckTallaColor.Checked = False
            Me.Height = 159
        Else
            ckTallaColor.Checked = True
            Me.Height = 493
        End If
        HabilitarTallaColor(Not chCompuesto.Checked)

    End Sub

    Private Sub CargaVersionModulos()
        If VersionArticulosWeb Then
            GroupBox4.Visible = False
            gbDatosGeneralesMateriasPrimas.Visible = False
            gbDatosGeneralesMedidas.Visible = False
        End If
    End Sub

    Private Sub dlgNuevoArticulo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This runs before CargaVersionModulos, so the web-mode hiding is applied last and is not
        ' undone by this reset.
        HabilitarTallaColor(False)
        CargaVersionModulos()

    End Sub
End Class
