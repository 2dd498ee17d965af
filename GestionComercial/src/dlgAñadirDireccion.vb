''' <summary>
''' Modal dialog for entering or editing a delivery address, exchanging data with its caller through
''' public fields. The caller fills the fields before showing it, and Load pushes them into the
''' controls. Country, province and town are chained combo boxes: changing the selection in one
''' reloads the next through SelectedIndexChanged, and picking a town copies its postal code. Each
''' list starts with a '&lt;NINGUNO&gt;' row at index 0 that means no choice. Aceptar checks the
''' chain, copies the display texts and codes back to the fields and sets Ok, so the caller should
''' read Ok after ShowDialog returns.
''' </summary>
Public Class dlgAñadirDireccion
    ''' <summary>
    ''' Plain fields hold the display text. After Aceptar, Poblacion includes the " - CPostal"
    ''' suffix shown in the town combo.
    ''' </summary>
    Public Nombre As String
    Public Direccion As String
    Public CodPostal As String
    Public Poblacion As String
    Public Provincia As String
    Public Pais As String

    ''' <summary>
    ''' N-prefixed fields hold the Codigo values of the chained combos. They are read on Load to
    ''' preselect and written on Aceptar.
    ''' </summary>
    Public NPoblacion As String
    Public NProvincia As String
    Public NPais As String

    Public Observaciones As String
    ''' <summary>
    ''' Only Aceptar sets this to True. Cancel sets it to False, and closing the window any other
    ''' way leaves its prior value.
    ''' </summary>
    Public Ok As Boolean

    Private Sub dlgAñadirDireccion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed everywhere except in txtObservaciones, so only the remarks box can
        ' receive a line break.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            e.Handled = True
        End If
    End Sub

    Private Sub dlgAñadirDireccion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarComboPaises()
        ' The order of the three selections below matters. Setting the country reloads provinces
        ' and resets them to index 0, and setting the province does the same to towns, so a child
        ' set before its parent would be wiped.
        Application.DoEvents()
        If NPais <> "" Then cbPais.SelectedValue = NPais
        If NProvincia <> "" Then cbProvincia.SelectedValue = NProvincia
        ' Selecting a town fills txtCodPostal from the Poblaciones table, but the next line
        ' overwrites it with the caller's CodPostal.
        If NPoblacion <> "" Then cbPoblacion.SelectedValue = NPoblacion
        txtCodPostal.Text = CodPostal
        txtNombre.Text = Nombre
        txtDireccion.Text = Direccion
        txtObservaciones.Text = Observaciones
    End Sub

    Private Sub CargarComboProvincias()
        Dim ds As New DataTable

        ' The placeholder row gets Tabla 1 and real rows Tabla 2, so ordering by Tabla first keeps
        ' '<NINGUNO>' at index 0 whatever the names sort to.
        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'' as Codigo, 1 AS Tabla UNION ALL SELECT Nombre, Codigo, 2 AS Tabla FROM Provincias WHERE NPais='" & ExtraeCampo(cbPais.SelectedValue, "", "dd/MM/yy") & "' ORDER BY Tabla,Nombre", ds, -1)

        cbProvincia.ValueMember = "Codigo"
        cbProvincia.DisplayMember = "Nombre"

        cbProvincia.DataSource = ds
        ' Forcing index 0 resets any previous province, which in turn reloads the towns for an
        ' empty province.
        cbProvincia.SelectedIndex = 0
    End Sub

    Private Sub CargarComboPoblaciones()
        Dim ds As New DataTable

        ' The display text joins name and postal code, so a town "Centro" with CPostal "12345"
        ' shows as "Centro - 12345". The same name with different postal codes therefore stays
        ' distinguishable.
        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'' as Codigo,'' as CPostal, 1 AS Tabla UNION ALL SELECT Nombre + ' - ' + CPostal as Nombre, Codigo,CPostal, 2 AS Tabla FROM Poblaciones WHERE NPais='" & ExtraeCampo(cbPais.SelectedValue, "", "dd/MM/yy") & "' AND NProvincia='" & ExtraeCampo(cbProvincia.SelectedValue, "", "dd/MM/yy") & "' ORDER BY Tabla,Nombre,CPostal", ds, -1)

        cbPoblacion.ValueMember = "Codigo"
        cbPoblacion.DisplayMember = "Nombre"

        cbPoblacion.DataSource = ds
        cbPoblacion.SelectedIndex = 0
    End Sub

    Private Sub CargarComboPaises()
        Dim ds As New DataTable

        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'' as Codigo, 1 AS Tabla UNION ALL SELECT Nombre, Codigo, 2 as Tabla FROM Paises ORDER BY Tabla,Nombre", ds, -1)

        cbPais.ValueMember = "Codigo"
        cbPais.DisplayMember = "Nombre"

        cbPais.DataSource = ds
        ' With index 0 (no country), the cascade queries provinces for an empty NPais.
        cbPais.SelectedIndex = 0
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
        ElseIf cbPais.SelectedIndex <= 0 Then
            MsgBox("Debe escojer un pais para la dirección de entrega", MsgBoxStyle.Information)
        ElseIf cbProvincia.SelectedIndex <= 0 Then
            MsgBox("Debe escojer una provincia para la dirección de entrega", MsgBoxStyle.Information)
        ElseIf cbPoblacion.SelectedIndex <= 0 Then
            MsgBox("Debe escojer una población para la dirección de entrega", MsgBoxStyle.Information)
        ElseIf cbPais.SelectedIndex <= 0 Then
            MsgBox("Debe escojer una zona para la dirección de entrega", MsgBoxStyle.Information)
        Else
            Ok = True

            Nombre = txtNombre.Text
            Direccion = txtDireccion.Text
            CodPostal = txtCodPostal.Text
            ' The Text properties hold what the combos display, while SelectedValue below holds
            ' the Codigo column.
            Poblacion = cbPoblacion.Text
            Provincia = cbProvincia.Text
            Pais = cbPais.Text

            NPoblacion = cbPoblacion.SelectedValue
            NProvincia = cbProvincia.SelectedValue
            NPais = cbPais.SelectedValue

            Observaciones = txtObservaciones.Text
            Me.Close()
        End If
    End Sub

    Private Sub dlgAñadirDireccion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendEnter(Me)
            Case Keys.Escape
                ' Escape goes through the Cancel button so Ok is cleared the same way as a click.
                btnCancelar.PerformClick()
        End Select
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtDireccion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDireccion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtProvincia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodPostal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtPais_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub cbPais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        ' A country change rebuilds the province list, which cascades to rebuild the town list.
        CargarComboProvincias()
    End Sub

    Private Sub btnBuscarPais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPais.Click
        Dim newBuscador As New dlgBuscador
        With newBuscador
            .Owner = Me
            .TipoBuscador = dlgBuscador.Buscadores.Paises
            .Cargar = True
            .ShowDialog()
            ' An empty Codigo is treated as the search being closed without a choice.
            If .Codigo <> "" Then
                cbPais.SelectedValue = .Codigo
                ' The explicit reload runs even when the chosen country was already selected and
                ' no index change fired.
                CargarComboProvincias()
            End If
        End With
    End Sub

    Private Sub btnPaises_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaises.Click
        Dim newPaises As New dlgPaises
        With newPaises
            .Origen = True
            .Owner = Me
            .ShowDialog()
            If .Ok Then
                ' The country list is queried again before selecting .NPais, so the selection uses
                ' the current table contents rather than the rows loaded earlier.
                CargarComboPaises()
                cbPais.SelectedValue = .NPais
                CargarComboProvincias()
            End If
        End With
    End Sub


    Private Sub cbProvincia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProvincia.SelectedIndexChanged
        CargarComboPoblaciones()
    End Sub

    Private Sub btnBuscarProvincia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProvincia.Click
        Dim newBuscador As New dlgBuscador

        ' Province lookups are filtered by country, so they are blocked while the country is the
        ' placeholder.
        If cbPais.SelectedIndex <= 0 Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        With newBuscador
            .Owner = Me
            .TipoBuscador = dlgBuscador.Buscadores.Provincias
            .NPais = cbPais.SelectedValue
            .Cargar = True
            .ShowDialog()
            If .Codigo <> "" Then
                cbProvincia.SelectedValue = .Codigo
                CargarComboPoblaciones()
            End If
        End With
    End Sub

    Private Sub btnProvincias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProvincias.Click
        Dim newProvincias As New dlgProvincias

        If cbPais.SelectedIndex <= 0 Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        With newProvincias
            .Origen = True
            .Owner = Me
            .NPais = cbPais.SelectedValue
            .ShowDialog()
            If .Ok Then
                CargarComboProvincias()
                ' Setting the province after the reload lets the town list be rebuilt for it on
                ' the next line.
                cbProvincia.SelectedValue = .NProvincia
                CargarComboPoblaciones()
            End If
        End With
    End Sub

    Private Sub cbPoblacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPoblacion.SelectedIndexChanged
        Dim Ds As New DataSet

        ' Index 0 is the placeholder with an empty code, so choosing it leaves the postal code box
        ' as it was.
        If cbPoblacion.SelectedIndex > 0 Then
            ConsultaSQL("SELECT CPostal FROM Poblaciones Where Codigo='" & ExtraeCampo(cbPoblacion.SelectedValue, "", "dd/MM/yy") & "'", Ds)
            ' Only the first matching row is used. If no row matches, the postal code box is left
            ' unchanged.
            If Ds.Tables(0).Rows.Count > 0 Then txtCodPostal.Text = Ds.Tables(0).Rows(0).Item("CPostal")
        End If
    End Sub

    Private Sub btnBuscarPoblacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPoblacion.Click
        Dim newBuscador As dlgBuscador

        If cbPais.SelectedIndex <= 0 Or cbProvincia.SelectedIndex <= 0 Then
            MsgBox("Debe seleccionar un país y una provincia antes de elegir una población", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        newBuscador = New dlgBuscador
        With newBuscador
            .Owner = Me
            .TipoBuscador = dlgBuscador.Buscadores.Poblaciones
            .NPais = cbPais.SelectedValue
            .NProvincia = cbProvincia.SelectedValue
            .Cargar = True
            .ShowDialog()
            ' No explicit reload is needed here because towns are the last level. The selection
            ' change itself fills the postal code.
            If .Codigo <> "" Then cbPoblacion.SelectedValue = .Codigo
        End With
    End Sub

    Private Sub btnPoblaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPoblaciones.Click
        Dim newPoblaciones As dlgPoblaciones

        If cbPais.SelectedIndex <= 0 Or cbProvincia.SelectedIndex <= 0 Then
            MsgBox("Debe seleccionar un país y una provincia antes de elegir una población", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        newPoblaciones = New dlgPoblaciones
        With newPoblaciones
            .Origen = True
            .Owner = Me
            .NPais = cbPais.SelectedValue
            .NProvincia = cbProvincia.SelectedValue
            .ShowDialog()
            If .Ok Then
                CargarComboPoblaciones()
                ' The town list is queried again before selecting .NPoblacion, so the selection
                ' uses the current table contents.
                cbPoblacion.SelectedValue = .NPoblacion
            End If
        End With
    End Sub

    ''' <summary>
    ''' This is the handler actually attached to txtCodPostal.TextChanged. Every text box here
    ''' passes the same 55 to FormatoTextBox.
    ''' </summary>
    Private Sub txtCodPostal_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodPostal.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

End Class
