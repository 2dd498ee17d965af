''' <summary>
''' Dialog that collects criteria for a client listing and turns them into three outputs that are
''' read after it closes: a SQL condition fragment in filtro, a readable summary in condiciones and
''' an ORDER BY clause in orden. The check boxes only show or hide their input controls. Nothing is
''' read until Aceptar, which builds filtro from the ticked boxes alone and sets ok. On load the
''' country, VAT type and client type combos are filled. The country, province and town combos form
''' a cascade in which choosing one reloads the next from the database. Lookup buttons open
''' dlgBuscador modally and copy back the chosen name.
''' </summary>
Public Class dlgFiltroClientes
    ''' <summary>
    ''' True only after Aceptar has built the outputs, and Cancelar sets it False, so callers should
    ''' check it before reading filtro.
    ''' </summary>
    Public ok As Boolean
    ''' <summary>
    ''' filtro and orden hold SQL text. condiciones gets one line per criterion appended in Aceptar
    ''' and is not reset there, so it keeps any text it already held.
    ''' </summary>
    Public filtro, condiciones, orden As String
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ticking shows the input and focuses it so the user can type at once. Aceptar decides by the
    ''' check box, not by control visibility.
    ''' </summary>
    Private Sub chRepresentante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
        If chRepresentante.Checked Then
            txtRepresentante.Visible = True
            btnBuscarRepresentante.Visible = True
            txtRepresentante.Focus()
        Else
            txtRepresentante.Visible = False
            btnBuscarRepresentante.Visible = False
        End If
    End Sub

    Private Sub chTarifa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTarifa.CheckedChanged
        If chTarifa.Checked Then
            txtTarifa.Visible = True
            btnBuscaTarifa.Visible = True
            txtTarifa.Focus()
        Else
            txtTarifa.Visible = False
            btnBuscaTarifa.Visible = False
        End If
    End Sub

    Private Sub chNombre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombre.CheckedChanged
        If chNombre.Checked Then
            txtNombre.Visible = True
        Else
            txtNombre.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' One box reveals all three place combos together. Aceptar then filters on each one only when
    ''' its own selection is past &lt;NINGUNO&gt;.
    ''' </summary>
    Private Sub chPoblacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPoblacion.CheckedChanged
        If chPoblacion.Checked Then
            lbPoblacion.Visible = True
            cbPoblacion.Visible = True

            lbProvincia.Visible = True
            cbProvincia.Visible = True

            lbPais.Visible = True
            cbPais.Visible = True
        Else
            lbPoblacion.Visible = False
            cbPoblacion.Visible = False

            lbProvincia.Visible = False
            cbProvincia.Visible = False

            lbPais.Visible = False
            cbPais.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' An empty Codigo means nothing was chosen, so the text box is left untouched. Only the name
    ''' is copied, because the tariff filter matches by name with LIKE.
    ''' </summary>
    Private Sub btnBuscaTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaTarifa.Click
        Dim dlgEnésimo As New dlgBuscador
        dlgEnésimo.Owner = Me
        dlgEnésimo.TipoBuscador = dlgBuscador.Buscadores.Tarifas
        dlgEnésimo.ShowDialog()
        If dlgEnésimo.Codigo <> "" Then
            txtTarifa.Text = dlgEnésimo.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Same lookup flow as the tariff search, using the representatives finder.
    ''' </summary>
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim dlgEnésimo As New dlgBuscador
        dlgEnésimo.Owner = Me
        dlgEnésimo.TipoBuscador = dlgBuscador.Buscadores.Representantes
        dlgEnésimo.ShowDialog()
        If dlgEnésimo.Codigo <> "" Then
            txtRepresentante.Text = dlgEnésimo.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Builds one fragment per ticked criterion. Each fragment starts with AND so the joined string
    ''' can follow an existing condition, and typed text has single quotes doubled before it is
    ''' embedded. Any query given filtro must expose Clientes, Tarifas, Representantes, the alias R2
    ''' and TiposClientes, since the fragments name them.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim strNombre As String
        Dim strPoblacion As String
        Dim strProvincia As String
        Dim strPais As String
        Dim strTarifa As String
        Dim strRepresentante As String
        Dim strrepresentante2 As String
        Dim strtipo As String
        Dim stTipoIva As String
        Dim strCondPoblacion As String
        If chNombre.Checked Then
            ' Partial match anywhere in the name: typing ana yields like '%ana%'.
            strNombre = " AND Clientes.Nombre like '%" & Replace(txtNombre.Text, "'", "''") & "%'"
            condiciones = condiciones + "Cliente : " + txtNombre.Text + vbCrLf
        Else
            strNombre = ""
        End If

        If chPoblacion.Checked Then
            ' Index 0 is <NINGUNO>, so only a real choice adds a condition. The code is the last 3
            ' characters of the 'Nombre - Codigo' entry, and Left with length minus 6 drops ' - '
            ' plus those 3 characters to recover the name, which relies on country codes being
            ' exactly 3 characters long.
            If cbPais.SelectedIndex > 0 Then
                strPoblacion = " AND Clientes.NPais ='" & Replace(Microsoft.VisualBasic.Right(cbPais.Text, 3), "'", "''") & "' "
                strCondPoblacion = strCondPoblacion + "País : " + Microsoft.VisualBasic.Left(cbPais.Text, cbPais.Text.Length - 6) + " "
            End If
            If cbProvincia.SelectedIndex > 0 Then
                ' Same slicing with 2-character province codes: length minus 5 removes ' - ' and
                ' the code.
                strPoblacion = strPoblacion + " AND Clientes.NProvincia ='" & Replace(Microsoft.VisualBasic.Right(cbProvincia.Text, 2), "'", "''") & "' "
                strCondPoblacion = strCondPoblacion + "Provincia : " + Microsoft.VisualBasic.Left(cbProvincia.Text, cbProvincia.Text.Length - 5) + " "
            End If
            If cbPoblacion.SelectedIndex > 0 Then
                ' Town entries read 'Nombre - CPostal - Codigo', and the code is the last 5
                ' characters. For example, 'Centro - 28001 - 00123' gives code 00123, and Left
                ' with length minus 8 leaves 'Centro - 28001', so the summary keeps the postal
                ' code.
                strPoblacion = strPoblacion + " AND Clientes.NPoblacion ='" & Replace(Microsoft.VisualBasic.Right(cbPoblacion.Text, 5), "'", "''") & "' "
                strCondPoblacion = strCondPoblacion + "Población : " + Microsoft.VisualBasic.Left(cbPoblacion.Text, cbPoblacion.Text.Length - 8) + " "
            End If
            ' The three places share one summary line, written only when at least one combo had a
            ' selection.
            If strCondPoblacion <> "" Then
                condiciones = condiciones + strCondPoblacion + vbCrLf
            End If
        Else
            strPoblacion = ""
        End If

        If chTarifa.Checked Then
            ' The collation makes the SQL Server comparison case- and accent-insensitive, so a
            ' name typed without accents still matches.
            strTarifa = " AND Tarifas.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtTarifa.Text, "'", "''") & "%'"
            condiciones = condiciones + "Tarifa : " + txtTarifa.Text + vbCrLf
        Else
            strTarifa = ""
        End If

        If chRepresentante.Checked Then
            strRepresentante = " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtRepresentante.Text, "'", "''") & "%'"
            condiciones = condiciones + "Representante : " + txtRepresentante.Text + vbCrLf
        Else
            strRepresentante = ""
        End If

        If chRepresentante2.Checked Then
            ' Second representative, matched against the alias R2 and reported as Sub Agente.
            strrepresentante2 = " AND R2.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtRepresentante2.Text, "'", "''") & "%'"
            condiciones = condiciones + "Sub Agente : " + txtRepresentante2.Text + vbCrLf
        Else
            strrepresentante2 = ""
        End If

        ' orden is set even when nothing is ticked: the first entry sorts by client number, and
        ' any other sorts by name.
        If cbOrden.SelectedIndex = 0 Then
            orden = " order by Clientes.NCliente"
        Else
            orden = " order by Clientes.Nombre"
        End If

        If chTipo.Checked Then
            ' Exact match on the type name picked from the combo, not a LIKE.
            strtipo = " and TiposClientes.Nombre='" + Replace(cbTipoCliente.Text, "'", "''") + "'"
            condiciones = condiciones + "Tipo de Cliente : " + cbTipoCliente.Text + vbCrLf
        Else
            strtipo = ""
        End If

        If chTipoIva.Checked Then
            ' SelectedValue is the NIVA column bound in CargarComboIVA. The <NINGUNO> row carries
            ' an empty NIVA, so leaving it selected filters on NIva=''.
            stTipoIva = " and Clientes.NIva='" & cbTipoIVA.SelectedValue & "'"
            condiciones = condiciones + "Clientes con el Tipo de Iva : " + cbTipoIVA.Text + vbCrLf
        Else
            stTipoIva = ""
        End If

        ' Unticked criteria add empty strings, so with nothing ticked filtro is empty and only
        ' orden applies.
        filtro = strNombre + strPoblacion + strPais + strProvincia + strTarifa + strRepresentante + strrepresentante2 + strtipo + stTipoIva
        ok = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Filling countries ends by setting index 0, which fires cbPais_SelectedIndexChanged and
    ''' through it the province and town reloads, so the cascade is filled before the form shows.
    ''' </summary>
    Private Sub dlgFiltroClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarComboPaises()
        CargarComboIVA()
        CargarTiposClientes()

        cbOrden.SelectedIndex = 0
    End Sub

    Private Sub CargarComboIVA()
        Dim valores As New DataTable
        ' The UNION puts a <NINGUNO> row with an empty NIVA ahead of the real types, and
        ' SelectedIndex 0 below selects it.
        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'' as NIVA UNION ALL SELECT Nombre,NIVA FROM TiposIVA", valores, -1)
        cbTipoIVA.ValueMember = "NIVA"
        cbTipoIVA.DisplayMember = "Nombre"
        cbTipoIVA.DataSource = valores
        cbTipoIVA.SelectedIndex = 0
    End Sub

    Private Sub CargarTiposClientes()
        Dim dataset As Data.DataSet
        Dim datarow As Data.DataRow

        ConsultaSQL("SELECT Nombre FROM TiposClientes ORDER BY Nombre", dataset)

        cbTipoCliente.Items.Clear()

        ' Each name passes through ExtraeCampo before being listed. The first type is preselected
        ' only when rows came back, since index 0 on an empty list would throw.
        For Each datarow In dataset.Tables(0).Rows
            cbTipoCliente.Items.Add(ExtraeCampo(datarow("Nombre"), "", "dd/MM/yy"))
        Next
        If (cbTipoCliente.Items.Count > 0) Then cbTipoCliente.SelectedIndex = 0
    End Sub

    Private Sub CargarComboProvincias()
        Dim dsContador As New Data.DataSet
        Dim drContador As Data.DataRow

        ' BeginUpdate and EndUpdate suspend repainting while the list is rebuilt. Provinces are
        ' filtered by the country code cut from cbPais.Text, so they depend on the current country
        ' entry.
        cbProvincia.BeginUpdate()
        cbProvincia.Items.Clear()

        ConsultaSQL("SELECT * FROM Provincias WHERE NPais='" & Replace(Microsoft.VisualBasic.Right(cbPais.Text, 3), "'", "''") & "' ORDER BY Nombre", dsContador)
        cbProvincia.Items.Add("<NINGUNO>")
        For Each drContador In dsContador.Tables(0).Rows
            cbProvincia.Items.Add(drContador("Nombre") + " - " + drContador("Codigo"))

        Next

        ' Selecting <NINGUNO> fires cbProvincia_SelectedIndexChanged, which reloads the towns for
        ' the new province list.
        cbProvincia.SelectedIndex = 0
        cbProvincia.EndUpdate()
    End Sub

    Private Sub CargarComboPoblaciones()
        Dim dsContador As New Data.DataSet
        Dim drContador As Data.DataRow

        cbPoblacion.BeginUpdate()
        cbPoblacion.Items.Clear()

        ' Towns need both codes: the last 3 characters of the country text and the last 2 of the
        ' province text.
        ConsultaSQL("SELECT * FROM Poblaciones" + _
                    " WHERE NPais='" + Replace(Microsoft.VisualBasic.Right(cbPais.Text, 3), "'", "''") + _
                    "' AND NProvincia='" + Replace(Microsoft.VisualBasic.Right(cbProvincia.Text, 2), "'", "''") + "' ORDER BY Nombre", dsContador)
        cbPoblacion.Items.Add("<NINGUNO>")
        For Each drContador In dsContador.Tables(0).Rows
            ' This 'Nombre - CPostal - Codigo' format is what Aceptar slices apart.
            cbPoblacion.Items.Add(drContador("Nombre") & " - " & drContador("CPostal") & " - " & drContador("Codigo"))
        Next

        cbPoblacion.SelectedIndex = 0
        cbPoblacion.EndUpdate()
    End Sub

    Private Sub CargarComboPaises()
        Dim dsContador As New Data.DataSet
        Dim drContador As Data.DataRow

        cbPais.BeginUpdate()
        cbPais.Items.Clear()

        ConsultaSQL("SELECT * FROM Paises ORDER BY Nombre", dsContador)
        cbPais.Items.Add("<NINGUNO>")
        For Each drContador In dsContador.Tables(0).Rows
            ' Entries are built as 'Nombre - Codigo', the format that the slicing in Aceptar and
            ' CargarComboProvincias depends on.
            cbPais.Items.Add(drContador("Nombre") + " - " + drContador("Codigo"))
        Next

        cbPais.SelectedIndex = 0
        cbPais.EndUpdate()
    End Sub

    Private Sub cbPais_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPais.KeyPress
        ' RellenaCombo receives the key code, and its Boolean result decides whether the key is
        ' consumed.
        e.Handled = RellenaCombo(cbPais, Asc(e.KeyChar))
    End Sub

    ''' <summary>
    ''' Any change of country, including back to &lt;NINGUNO&gt;, rebuilds the provinces and,
    ''' through them, the towns.
    ''' </summary>
    Private Sub cbPais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        CargarComboProvincias()
    End Sub

    Private Sub cbProvincia_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbProvincia.KeyPress
        ' Keys go to RellenaCombo only once a country is chosen. Otherwise a message is shown and
        ' e.Handled stays False, so the key reaches the combo normally.
        If cbPais.SelectedIndex > 0 Then
            e.Handled = RellenaCombo(cbProvincia, Asc(e.KeyChar))
        Else
            MsgBox("Debe escoger primero un País para poder escoger la Provincia", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub cbProvincia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProvincia.SelectedIndexChanged
        CargarComboPoblaciones()
    End Sub

    Private Sub cbPoblacion_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPoblacion.KeyPress
        ' Same guard one level down: town typing needs a province chosen first.
        If cbProvincia.SelectedIndex > 0 Then
            e.Handled = RellenaCombo(cbPoblacion, Asc(e.KeyChar))
        Else
            MsgBox("Debe escoger primero una provincia para poder escoger la población", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' The town choice is read only in Aceptar, and no further combo depends on it.
    ''' </summary>
    Private Sub cbPoblacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPoblacion.SelectedIndexChanged
    End Sub

    Private Sub chRepresentante2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chRepresentante2.CheckedChanged
        If chRepresentante2.Checked Then
            txtRepresentante2.Visible = True
            btnBuscarRepresentante2.Visible = True
            txtRepresentante2.Focus()
        Else
            txtRepresentante2.Visible = False
            btnBuscarRepresentante2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same lookup flow as the first representative, but it fills the Sub Agente text box.
    ''' </summary>
    Private Sub btnBuscarRepresentante2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante2.Click
        Dim dlgRepresentantes As New dlgBuscador
        dlgRepresentantes.Owner = Me
        dlgRepresentantes.TipoBuscador = dlgBuscador.Buscadores.Representantes
        dlgRepresentantes.ShowDialog()
        If dlgRepresentantes.Codigo <> "" Then
            txtRepresentante2.Text = dlgRepresentantes.Nombre
        End If
    End Sub

    Private Sub chTipo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTipo.CheckedChanged
        If chTipo.Checked Then
            cbTipoCliente.Visible = True
        Else
            cbTipoCliente.Visible = False
        End If
    End Sub

    Private Sub chTipoIva_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTipoIva.CheckedChanged
        If chTipoIva.Checked Then
            cbTipoIVA.Visible = True
        Else
            cbTipoIVA.Visible = False
        End If
    End Sub
End Class
