''' <summary>
''' Modal dialog for entering or editing one filter of a designed listing: a name, a filter type, a
''' search-control type, the SQL fragment, the SQL variable it is placed in, and the value used when
''' the filter is inactive. The caller sets the public fields before showing the form. Load fills
''' the two combos from clsListadoDiseñado and then copies the fields into the controls. Accepting
''' validates the controls, writes them back into the same fields and returns OK; cancelling leaves
''' most fields as the caller set them.
''' </summary>
Public Class dlgAñadirFiltroListadoDiseñado

    Public Nombre As String
    Public TipoFiltro As Integer
    Public TipoBuscador As Integer
    Public CodigoSQL As String
    Public VariableSQL As String
    ''' <summary>
    ''' Pre-fills txtValorFiltroInactivo when the caller does not supply another value.
    ''' </summary>
    Public ValorFiltroInactivo As String = "1=1"

    Private Sub dlgAñadirFiltroListadoDiseñado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        If e.KeyChar = Convert.ToChar(13) Then ' Convierte Enter pulsado a Tab
            ' txtObservaciones is the only control whose Enter key press is left unhandled.
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            e.Handled = True
        End If

    End Sub

    Private Sub dlgAñadirFiltroListadoDiseñado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must run before the assignments below, because SelectedValue can only pick an item once
        ' DataSource is bound.
        GenerarCombos()

        txtNombre.Text = Nombre

        ' A zero value keeps the first item, which GenerarCombos already selected.
        If TipoFiltro <> 0 Then cbTipoFiltro.SelectedValue = TipoFiltro
        If TipoBuscador <> 0 Then cbTipoBuscador.SelectedValue = TipoBuscador

        txtCodigoSQL.Text = CodigoSQL
        txtVariableSQL.Text = VariableSQL
        txtValorFiltroInactivo.Text = ValorFiltroInactivo

    End Sub

    Private Sub GenerarCombos()

        cbTipoFiltro.ValueMember = "NTipo"
        cbTipoFiltro.DisplayMember = "Nombre"
        cbTipoFiltro.DataSource = clsListadoDiseñado.CargarTablaTiposFiltros()
        ' Selecting index 0 raises SelectedValueChanged, so the buscador panel and the SQL note
        ' are set even when the caller gives no type.
        cbTipoFiltro.SelectedIndex = 0

        cbTipoBuscador.ValueMember = "NTipo"
        cbTipoBuscador.DisplayMember = "Nombre"
        cbTipoBuscador.DataSource = clsListadoDiseñado.CargarTablaTiposBuscadores()
        cbTipoBuscador.SelectedIndex = 0

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If

        If cbTipoFiltro.SelectedIndex < 0 Then
            MsgBox("Seleccione un tipo de filtro", MsgBoxStyle.Exclamation)
            cbTipoFiltro.Focus()
            Exit Sub
        End If

        ' The panel is hidden for the three Texto_Simple_*_Buscador filter types, and the buscador
        ' combo is then ignored.
        If PanelTipoBuscador.Visible = True Then
            If cbTipoBuscador.SelectedIndex < 0 Then
                MsgBox("Seleccione un tipo de buscador", MsgBoxStyle.Exclamation)
                cbTipoBuscador.Focus()
                Exit Sub
            Else
                ' TipoBuscador is assigned before the remaining checks, so a later failed check
                ' leaves it already changed.
                TipoBuscador = cbTipoBuscador.SelectedValue
            End If
        Else
            TipoBuscador = 1 'Caja de texto por defecto
        End If

        If txtCodigoSQL.Text = "" Then
            MsgBox("Debe introducir el código SQL del filtro", MsgBoxStyle.Exclamation)
            txtCodigoSQL.Focus()
            Exit Sub
        End If

        If txtVariableSQL.Text = "" Then
            MsgBox("Debe introducir la variable SQL donde se incluirá el código SQL del filtro", MsgBoxStyle.Exclamation)
            txtVariableSQL.Focus()
            Exit Sub
        End If

        If txtValorFiltroInactivo.Text = "" Then
            MsgBox("Debe introducir un valor para el filtro inactivo.", MsgBoxStyle.Exclamation)
            txtValorFiltroInactivo.Focus()
            Exit Sub
        End If

        ' These fields are written only after every check has passed.
        Nombre = txtNombre.Text
        TipoFiltro = cbTipoFiltro.SelectedValue
        CodigoSQL = txtCodigoSQL.Text
        VariableSQL = txtVariableSQL.Text
        ValorFiltroInactivo = txtValorFiltroInactivo.Text

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub dlgAñadirFiltroListadoDiseñado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter is passed to ModuloComun.SendEnter, and the KeyPress handler marks the
                ' same key as handled.
                ModuloComun.SendEnter(Me)
            Case Keys.Escape
                btnCancelar.PerformClick()
        End Select
    End Sub

    Private Sub cbTipoFiltro_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoFiltro.SelectedIndexChanged

    End Sub

    Private Sub cbTipoFiltro_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoFiltro.SelectedValueChanged

        Dim Valor As Object = cbTipoFiltro.SelectedValue

        ' Valor is an Object, so each comparison with the enum values is resolved at run time.
        If Valor <> clsListadoDiseñado.TiposFiltrosListados.Texto_Simple_Codigo_Buscador _
            AndAlso Valor <> clsListadoDiseñado.TiposFiltrosListados.Texto_Simple_Nombre_Buscador _
            AndAlso Valor <> clsListadoDiseñado.TiposFiltrosListados.Texto_Simple_Referencia_Buscador Then
            PanelTipoBuscador.Visible = True
        Else
            PanelTipoBuscador.Visible = False
        End If
        ' For example, Fecha_Inicio_Fin tells the user to write "Fecha BETWEEN '@inicio' AND
        ' '@fin'". Every other type uses the single @valor placeholder.
        Select Case cbTipoFiltro.SelectedValue
            Case clsListadoDiseñado.TiposFiltrosListados.Fecha_Inicio_Fin
               lbNotaCodigoSQL.Text = "Nota: los valores de inicio y fin a filtrar deben ser especificados con las cadenas @inicio y @fin respectivamente (ejemplo: Fecha BETWEEN '@inicio' AND '@fin')"
            Case Else
                lbNotaCodigoSQL.Text = "Nota: el valor a filtrar debe ser especificado con la cadena @valor (ejemplo: Campo='@valor')"
        End Select

    End Sub
End Class
