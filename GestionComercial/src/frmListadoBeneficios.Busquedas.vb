' Drives the filter panel of the profit listing form. Each check box shows or hides the panel
' holding one filter. Each search button opens the shared lookup dialog in a given mode and, when
' a numeric code comes back, stores that code in a label's Tag and shows its reference or code and
' its name in labels. Loading sets the default cost type and the start date. Ctrl+Alt+N cycles the
' form-level field tipo through 0, 1 and 2, then reruns the filter through btnFiltrar.
Imports GestionComercial.ModUtilidades
Imports GestionComercial.ModConstantes
Imports GestionComercial.ModConstantesWeb


Partial Public Class frmListadoBeneficios
    Inherits System.Windows.Forms.Form

    Private Sub frmListadoBeneficios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Each Ctrl+Alt+N press moves tipo from 0 to 1, 1 to 2 and 2 back to 0. The only visible
        ' sign of the mode is the title, which gets a trailing apostrophe at 1, two apostrophes at
        ' 2, and none at 0.
        If e.Control And e.Alt And e.KeyCode = Keys.N Then
            ' If tipo holds any value other than 0, 1 or 2, no case matches, so both the title and
            ' tipo stay as they are.
            Select Case tipo
                Case 0
                    Me.Text = "Listado de Beneficios '"
                    tipo = 1
                Case 1
                    Me.Text = "Listado de Beneficios ''"
                    tipo = 2
                Case 2
                    Me.Text = "Listado de Beneficios "
                    tipo = 0
            End Select
            ' This runs the filter again so the listing reflects the new tipo at once, and it runs
            ' even when no case matched above.
            btnFiltrar.PerformClick()
        End If
    End Sub

    Private Sub frmListadoBeneficios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting index 0 requires the combo box to already hold at least one item; with an empty
        ' list the assignment throws.
        cbTipoCoste.SelectedIndex = 0
        ' When this flag is set, the size and color controls stay hidden for the whole life of the
        ' form, because nothing in this file shows them again.
        If ModuloComun.moduloSinTallaColor Then
            'Si no se gestiona color y talla.
            cTalla.Visible = False
            cColor.Visible = False
        End If
        'Pongo las fechas con el mes actual
        dtDesde.Value = CDate("1/" & Now.Month & "/" & Now.Year)
    End Sub

    Private Sub frmListadoBeneficios_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Every resize, including the first layout, removes the title-bar buttons. That leaves
        ' btnCerrar as the on-form way to close.
        ControlBox = False
    End Sub
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub ckCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        ' The same pattern repeats for every filter check box below: the panel's visibility simply
        ' mirrors the box's checked state.
        If ckCategoria.Checked Then
            PanelCategoria.Visible = True
        Else
            PanelCategoria.Visible = False
        End If
    End Sub

    Private Sub ckFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
    End Sub

    Private Sub chSubfamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chSubfamilia.CheckedChanged
        If chSubfamilia.Checked Then
            PanelSubfamilia.Visible = True
        Else
            PanelSubfamilia.Visible = False
        End If
    End Sub

    Private Sub ckMarca_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        If ckMarca.Checked Then
            PanelMarca.Visible = True
        Else
            PanelMarca.Visible = False
        End If
    End Sub

    Private Sub ckCalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCalidad.CheckedChanged
        If ckCalidad.Checked Then
            PanelCalidad.Visible = True
        Else
            PanelCalidad.Visible = False
        End If
    End Sub

    Private Sub ckTemporada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTemporada.CheckedChanged
        If ckTemporada.Checked Then
            PanelTemporada.Visible = True
        Else
            PanelTemporada.Visible = False
        End If
    End Sub

    Private Sub ckArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckArticulo.CheckedChanged
        If ckArticulo.Checked Then
            PanelArticulo.Visible = True
            ' Focus moves to the reference box so the user can type the article straight away.
            txtRefArticulo.Focus()
        Else
            PanelArticulo.Visible = False
        End If
    End Sub

    Private Sub ckFechaLiquidación_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaLiquidación.CheckedChanged
        If ckFechaLiquidación.Checked Then
            PanelFecha.Visible = True
            ' Focus goes to the start date, which Load has already set to the first of the month.
            dtDesde.Focus()
        Else
            PanelFecha.Visible = False
        End If
    End Sub

    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        ' Each search follows the same pattern. It opens the lookup modally with this form as
        ' owner, in the mode given by TipoBuscador, and then reads the chosen values back from the
        ' dialog once it closes.
        Dim frmB As New dlgBuscador
        frmB.Owner = Me
        frmB.TipoBuscador = dlgBuscador.Buscadores.Categorias
        frmB.ShowDialog()

        ' A non-numeric code, such as one left when nothing is chosen, leaves the earlier
        ' selection untouched. Only a numeric code replaces the Tag and the two labels.
        If IsNumeric(frmB.Codigo) Then
            ' The Tag holds the code, while the label text holds the reference shown to the user.
            ' The two are kept separate.
            Me.lbRefCategoria.Tag = frmB.Codigo
            Me.lbRefCategoria.Text = frmB.Referencia
            Me.lbCategoria.Text = frmB.Nombre
        End If
    End Sub

    Private Sub btnBuscarFamila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamila.Click
        Dim frmB As New dlgBuscador
        frmB.Owner = Me
        frmB.TipoBuscador = dlgBuscador.Buscadores.Familias
        frmB.ShowDialog()

        If IsNumeric(frmB.Codigo) Then
            Me.lbRefFamilia.Tag = frmB.Codigo
            Me.lbRefFamilia.Text = frmB.Referencia
            Me.lbFamilia.Text = frmB.Nombre
        End If
    End Sub

    Private Sub btnBuscarSubfamila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamila.Click
        Dim frmB As New dlgBuscador
        frmB.Owner = Me
        frmB.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        frmB.ShowDialog()

        If IsNumeric(frmB.Codigo) Then
            Me.lbRefSubfamilia.Tag = frmB.Codigo
            Me.lbRefSubfamilia.Text = frmB.Referencia
            Me.lbSubfamilia.Text = frmB.Nombre
        End If
    End Sub

    Private Sub btnBuscarCalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
        Dim frmB As New dlgBuscador
        frmB.Owner = Me
        frmB.TipoBuscador = dlgBuscador.Buscadores.Calidades
        frmB.ShowDialog()

        If IsNumeric(frmB.Codigo) Then
            Me.lbRefCalidad.Tag = frmB.Codigo
            Me.lbRefCalidad.Text = frmB.Referencia
            Me.lbCalidad.Text = frmB.Nombre
        End If
    End Sub

    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim frmB As New dlgBuscador
        frmB.Owner = Me
        frmB.TipoBuscador = dlgBuscador.Buscadores.Marcas
        frmB.ShowDialog()

        If IsNumeric(frmB.Codigo) Then
            Me.lbRefMarca.Tag = frmB.Codigo
            Me.lbRefMarca.Text = frmB.Referencia
            Me.lbMarca.Text = frmB.Nombre
        End If
    End Sub

    Private Sub btnBuscarTemporada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
        Dim frmB As New dlgBuscador
        frmB.Owner = Me
        frmB.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        frmB.ShowDialog()

        If IsNumeric(frmB.Codigo) Then
            Me.lbRefTemporada.Tag = frmB.Codigo
            Me.lbRefTemporada.Text = frmB.Referencia
            Me.lbTemporada.Text = frmB.Nombre
        End If
    End Sub

    Private Sub chAgrupar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chAgrupar.CheckedChanged
        ' Shows or hides the grouping options together with the check box.
        If chAgrupar.Checked Then
            gbAgrupar.Visible = True
        Else
            gbAgrupar.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' This searches customer types. Unlike the catalogue searches, it shows the code itself in the
    ''' number label, since no reference is read back.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frmB As New dlgBuscador
        frmB.Owner = Me
        frmB.TipoBuscador = dlgBuscador.Buscadores.TiposClientes
        frmB.ShowDialog()

        If IsNumeric(frmB.Codigo) Then
            Me.lbNtipoCliente.Tag = frmB.Codigo
            Me.lbNtipoCliente.Text = frmB.Codigo
            Me.lbTipoCliente.Text = frmB.Nombre
        End If
    End Sub

    Private Sub chTipoCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTipoCliente.CheckedChanged
        If chTipoCliente.Checked Then
            pTipoCliente.Visible = True
        Else
            pTipoCliente.Visible = False
        End If
    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            pCliente.Visible = True
        Else
            pCliente.Visible = False
        End If
    End Sub

    Private Sub btnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaCliente.Click
        Dim frmB As New dlgBuscador
        frmB.Owner = Me
        frmB.TipoBuscador = dlgBuscador.Buscadores.Clientes
        frmB.ShowDialog()

        If IsNumeric(frmB.Codigo) Then
            ' For customers the code serves as both the stored Tag and the displayed number, with
            ' the name beside it.
            Me.lbNCliente.Tag = frmB.Codigo
            Me.lbNCliente.Text = frmB.Codigo
            Me.lbCliente.Text = frmB.Nombre
        End If
    End Sub


End Class
