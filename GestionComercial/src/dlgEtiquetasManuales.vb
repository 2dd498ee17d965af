''' <summary>
''' Builds a printable sheet of shipping labels for one customer, with the destination filled from
''' the database or entered by hand. A customer code, typed in or picked through a search or
''' maintenance dialog, drives CargarDatosCliente, which sets the name and fills the
''' delivery-address combo. Choosing an address then loads the recipient, postal code and the
''' country, province and town combos. Those three combos are chained: a new country reloads
''' provinces, a new province reloads towns, and each item keeps its code at the end of its text,
''' which later lookups cut off with Right. On accept, blank and filled rows go into a report
''' dataset that is shown in a print dialog.
''' </summary>
Public Class dlgEtiquetasManuales

    ''' <summary>
    ''' Enter with a code loads that customer, while Enter on an empty box opens the customer search
    ''' by clicking the search button in code.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNCliente.Text <> "" Then
                CargarDatosCliente()
            Else
                btnBuscar.PerformClick()
            End If
        End If
    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        ' Same helper and argument as the package-count box, while the recipient, goods and agency
        ' boxes pass 55.
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Opens the customer search modally; an empty Codigo after it closes means nothing was chosen,
    ''' and then every field is left as it was.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click

        Dim buscador As New dlgBuscador
        buscador.TipoBuscador = dlgBuscador.Buscadores.Clientes
        buscador.Owner = Me
        buscador.Cargar = True
        buscador.ShowDialog()

        If buscador.Codigo <> "" Then
            txtNCliente.Text = buscador.Codigo
            lblNombre.Text = buscador.Nombre
            ' Called even though the name is already set, because it is also what fills the
            ' delivery-address combo.
            CargarDatosCliente()
        End If

    End Sub

    ''' <summary>
    ''' Opens the customer maintenance form; its code and name are taken only when it reports ok.
    ''' </summary>
    Private Sub btnClientes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClientes.Click
        Dim clientes As New frmClientes
        clientes.Owner = Me
        clientes.ShowDialog()

        If clientes.ok Then
            txtNCliente.Text = clientes.codigo
            lblNombre.Text = clientes.nombre
            CargarDatosCliente()
        End If
    End Sub

    ''' <summary>
    ''' The query uses LIKE with a leading % and no trailing one, so it matches codes that end with
    ''' the typed text; typing 25 can match 25 or 125, and the first row returned replaces the typed
    ''' text with its full code. With no match, the name is cleared and focus returns to the code
    ''' box, but the address combo keeps its previous items.
    ''' </summary>
    Private Sub CargarDatosCliente()
        Dim dsDatos As New DataSet

        ' An empty code skips the lookup entirely, so nothing is cleared.
        If txtNCliente.Text <> "" Then
            ConsultaSQL(" SELECT  Clientes.NCliente AS Codigo, Clientes.Nombre " & _
                        "FROM Clientes WHERE NCliente LIKE '%" & _
                        Replace(Trim(txtNCliente.Text), "'", "''") & "'", dsDatos)

            If dsDatos.Tables(0).Rows.Count > 0 Then
                txtNCliente.Text = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Codigo"))
                lblNombre.Text = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Nombre"))

                ' The code from the matched row is passed on, not the partial text that was typed.
                CargaComboDirecciones(ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Codigo")))
            Else
                lblNombre.Text = ""
                txtNCliente.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Item 0 is always the " - Ninguno - " placeholder, so index 0 means no delivery address. When
    ''' the customer has addresses, index 1 is selected, which raises
    ''' cbDirecciones_SelectedIndexChanged and loads that address's details.
    ''' </summary>
    Private Sub CargaComboDirecciones(ByVal NCliente As String)
        'Cargar las direcciones de entrega
        Dim dsDirecciones As New DataSet
        ConsultaSQL("Select Direccion FROM DireccionesEntregaCliente WHERE (NCliente = '" & Replace(NCliente, "'", "''") & "')", dsDirecciones)
        cbDirecciones.Items.Clear()
        cbDirecciones.Items.Add(" - Ninguno - ")

        For Each fila As DataRow In dsDirecciones.Tables(0).Rows
            cbDirecciones.Items.Add(ExtraeCampo(fila.Item("Direccion")))
        Next
        ' More than one item means at least one real address besides the placeholder.
        If cbDirecciones.Items.Count > 1 Then
            cbDirecciones.SelectedIndex = 1
        Else
            ' Clear left the index at -1, so this change raises the handler, which clears the
            ' destination fields before the customer's own data below is written.
            cbDirecciones.SelectedIndex = 0
            'esto se hace para los tipos que no tienen direccion de entrega pero aparecen en maestro de clientes como r.comercial
            ConsultaSQL("Select Clientes.Direccion,Clientes.Nombre,Clientes.CPostal,Poblaciones.Nombre AS Poblacion,Clientes.NPais,Clientes.NProvincia,Clientes.NPoblacion," & _
                " Paises.Nombre As Pais, Provincias.Nombre As Provincia " & _
                " from Clientes LEFT OUTER JOIN Paises " & _
                        "ON Clientes.NPais = Paises.Codigo LEFT OUTER JOIN Poblaciones " & _
                        "ON Clientes.NPoblacion = Poblaciones.Codigo LEFT OUTER JOIN Provincias " & _
                        "ON Clientes.NProvincia = Provincias.Codigo " & _
                        "Where NCLiente='" & Replace(NCliente, "'", "''") & "'", dsDirecciones)
            ' The customer's own address is added as item 1, so the combo still has something to
            ' print.
            If dsDirecciones.Tables(0).Rows.Count > 0 Then
                cbDirecciones.Items.Add(ExtraeCampo(dsDirecciones.Tables(0).Rows(0).Item("Direccion")))
                txtDestinatario.Text = ExtraeCampo(dsDirecciones.Tables(0).Rows(0).Item("Nombre"))
                txtCodPostal.Text = ExtraeCampo(dsDirecciones.Tables(0).Rows(0).Item("CPostal"))
                ' The strings are built as "Name - Code" to match the items the combo loaders add,
                ' since SelectedItem only selects an exact match. Setting the country first raises
                ' the province reload, and the province then raises the town reload, so each list
                ' holds the right items before its own value is set.
                cbPais.SelectedItem = ExtraeCampo(dsDirecciones.Tables(0).Rows(0).Item("Pais")) + " - " + ExtraeCampo(dsDirecciones.Tables(0).Rows(0).Item("NPais"))
                cbProvincia.SelectedItem = ExtraeCampo(dsDirecciones.Tables(0).Rows(0).Item("Provincia")) + " - " + ExtraeCampo(dsDirecciones.Tables(0).Rows(0).Item("NProvincia"))
                cbPoblacion.SelectedItem = ExtraeCampo(dsDirecciones.Tables(0).Rows(0).Item("Poblacion")) + " - " + ExtraeCampo(dsDirecciones.Tables(0).Rows(0).Item("CPostal")) + " - " + ExtraeCampo(dsDirecciones.Tables(0).Rows(0).Item("NPoblacion"))
                ' Selecting the added item raises the change handler. It finds no delivery address
                ' with that text and falls back to the Clientes row, so the same fields are loaded
                ' a second time.
                cbDirecciones.SelectedIndex = 1
            Else
                ' No customer row at all, so the destination fields are emptied and every location
                ' combo goes back to its placeholder.
                txtDestinatario.Text = ""
                txtCodPostal.Text = ""
                cbPais.SelectedIndex = 0
                cbProvincia.SelectedIndex = 0
                cbPoblacion.SelectedIndex = 0
            End If

        End If
    End Sub

    Private Sub txtNumBultos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumBultos.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Index 0 is the placeholder, and any higher index holds the address text. The WHERE clause on
    ''' DireccionesEntregaCliente columns drops rows where that table has no match, and the inner
    ''' joins need a country, province and town that fit together. An address whose codes do not
    ''' form a known town therefore returns no row and uses the fallback below.
    ''' </summary>
    Private Sub cbDirecciones_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDirecciones.SelectedIndexChanged
        If cbDirecciones.SelectedIndex > 0 Then
            'Si ha seleccionado una direccion de entrega, cargamos sus datos de Destinatario, CP, Poblacion, Pais y Provincia
            Dim dsDatos As New DataSet

            ConsultaSQL("Select DireccionesEntregaCliente.*, Poblaciones.Nombre AS Poblacion, " & _
                        " Paises.Nombre As Pais, Provincias.Nombre As Provincia " & _
                        "  FROM         Provincias INNER JOIN Paises ON Provincias.NPais = Paises.Codigo" & _
                        " INNER JOIN Poblaciones ON Provincias.Codigo = Poblaciones.NProvincia AND Paises.Codigo = Poblaciones.NPais" & _
                        " LEFT OUTER JOIN DireccionesEntregaCliente ON Paises.Codigo = DireccionesEntregaCliente.NPais AND Provincias.Codigo = DireccionesEntregaCliente.NProvincia AND" & _
                        "  Poblaciones.Codigo = DireccionesEntregaCliente.NPoblacion   Where Direccion='" & Replace(cbDirecciones.Text, "'", "''") & "' and DireccionesEntregaCliente.NCliente='" & Replace(txtNCliente.Text, "'", "''") & "'", dsDatos)

            If dsDatos.Tables(0).Rows.Count > 0 Then

                txtDestinatario.Text = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Nombre"))
                txtCodPostal.Text = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("CPostal"))
                ' Set in this order for the same cascade reason as in CargaComboDirecciones:
                ' country, then province, then town.
                cbPais.SelectedItem = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Pais")) + " - " + ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("NPais"))
                cbProvincia.SelectedItem = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Provincia")) + " - " + ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("NProvincia"))
                cbPoblacion.SelectedItem = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Poblacion")) + " - " + ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("CPostal")) + " - " + ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("NPoblacion"))
            Else

                ' Fallback to the customer record. The right outer join keeps the Clientes row
                ' even when its location codes match no town, so Nombre and CPostal are still read
                ' while the location names come back empty.
                ConsultaSQL("Select Clientes.Direccion,Clientes.Nombre,Clientes.CPostal,Poblaciones.Nombre AS Poblacion,Clientes.NPais,Clientes.NProvincia,Clientes.NPoblacion," & _
                    " Paises.Nombre As Pais, Provincias.Nombre As Provincia " & _
                    " FROM         Provincias INNER JOIN " & _
                    " Paises ON Provincias.NPais = Paises.Codigo INNER JOIN " & _
                    " Poblaciones ON Paises.Codigo = Poblaciones.NPais AND Provincias.Codigo = Poblaciones.NProvincia RIGHT OUTER JOIN " & _
                    " Clientes ON Paises.Codigo = Clientes.NPais AND Provincias.Codigo = Clientes.NProvincia AND Poblaciones.Codigo = Clientes.NPoblacion " & _
                    " Where NCliente='" & Replace(txtNCliente.Text, "'", "''") & "'", dsDatos)
                If dsDatos.Tables(0).Rows.Count > 0 Then

                    txtDestinatario.Text = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Nombre"))
                    txtCodPostal.Text = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("CPostal"))
                    cbPais.SelectedItem = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Pais")) + " - " + ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("NPais"))
                    cbProvincia.SelectedItem = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Provincia")) + " - " + ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("NProvincia"))
                    cbPoblacion.SelectedItem = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Poblacion")) + " - " + ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("CPostal")) + " - " + ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("NPoblacion"))
                Else
                    txtDestinatario.Text = ""
                    txtCodPostal.Text = ""
                    cbPais.SelectedIndex = 0
                    cbProvincia.SelectedItem = 0
                    cbPoblacion.SelectedItem = 0
                End If
            End If
        Else
            ' The placeholder was chosen, so the destination is cleared. Resetting the country to
            ' index 0 also raises the province reload, and through it the town reload.
            txtDestinatario.Text = ""
            txtCodPostal.Text = ""
            cbPais.SelectedIndex = 0
            cbProvincia.SelectedItem = 0
            cbPoblacion.SelectedItem = 0
        End If
    End Sub

    Private Sub txtDestinatario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDestinatario.TextChanged
        ' Recipient, goods and agency share the 55 argument.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtMercancia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMercancia.TextChanged
        FormatoTextBox(sender, 55)
    End Sub


    Private Sub txtAgencia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAgencia.TextChanged
        FormatoTextBox(sender, 55)
    End Sub


    ''' <summary>
    ''' numEtiqueta gives the slot to start on in a partly used sheet, and txtNumEtiq, read through
    ''' TextoNumerico, gives how many identical labels follow. For example, numEtiqueta 4 and
    ''' txtNumEtiq 2 add 3 blank rows and then 2 filled ones, so printing starts in the fourth slot.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        Dim dsDatosPoblacion As New DataSet
        Dim dsDatos As New DataSet
        Dim GestionInformes As New DataSetImp

        Dim Inicio As Integer = TextoNumerico(txtNumEtiq.Text, 1)
        Dim Fin As Integer = numEtiqueta.Value


        ' With a start value of 1 or less this loop does not run, and the labels begin in the
        ' first slot.
        For i As Integer = 1 To Fin - 1
            GestionInformes.EtiquetaEnvio.AddEtiquetaEnvioRow("", "", "", "", "", "", "", "", "", "", "", "")
        Next
        'añade el rellenar la hoja el numero de etiquetas en blanco deseadas
        For i As Integer = 1 To Inicio

            ' Every row has twelve string columns, in the same positions as the blank rows. The
            ' town text loses its last 7 characters and the province text its last 4. With a
            ' placeholder still selected, the province prints as "<NING", which is "<NINGUNO>"
            ' less 4 characters. Any text shorter than the cut gives Left a negative length, and
            ' Left then throws.
            GestionInformes.EtiquetaEnvio.AddEtiquetaEnvioRow( _
                                            "REMITE :" & vbCrLf & _
                                             NombreEmpresa & vbCrLf & _
                                             "12345 VILLAEJEMPLO (PROVINCIA)", _
                                            "", _
                                             "DESTINO :" & vbCrLf & _
                                             Microsoft.VisualBasic.Left(cbPoblacion.Text, cbPoblacion.Text.Length - 7), _
                                             "PERS. CONTACTO: " & txtDestinatario.Text, _
                                             "DOMICILIO : " & cbDirecciones.Text, _
                                             "PROVINCIA : " & Microsoft.VisualBasic.Left(cbProvincia.Text, cbProvincia.Text.Length - 4), _
                                             "MERCANCIA : " & txtMercancia.Text, _
                                             "Nº Bultos : " & txtNumBultos.Text, _
                                             "", _
                                             "", _
                                             "", _
                                             "AGENCIA : " & txtAgencia.Text)


        Next i

        ' The dialog's viewer shows the EtiquetaEnvio report, which is bound to the rows built
        ' above.
        Dim dlg As New dlgImprimir
        dlg.Owner = Me

        Dim informe As New EtiquetaEnvio

        ' The data is bound before the report is handed to the viewer, and Refresh then draws the
        ' rows that were just added.
        informe.SetDataSource(GestionInformes)

        dlg.Impresora.ReportSource = informe
        dlg.Impresora.Refresh()
        dlg.ShowDialog()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Close()
    End Sub

    Private Sub dlgEtiquetasManuales_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only countries are loaded here. Selecting the country placeholder raises the province
        ' reload, which in turn loads the towns, so all three combos start at their placeholders.
        CargarComboPaises()
    End Sub
    ''' <summary>
    ''' The country code is the last 3 characters of the cbPais text. With "&lt;NINGUNO&gt;" that is
    ''' "NO&gt;", which matches no country, so only the placeholder is listed. BeginUpdate and
    ''' EndUpdate stop the list from being redrawn while it is refilled.
    ''' </summary>
    Private Sub CargarComboProvincias()
        Dim dsDatos As New DataSet

        cbProvincia.BeginUpdate()
        cbProvincia.Items.Clear()

        ConsultaSQL("SELECT * FROM Provincias WHERE NPais='" & Replace(Microsoft.VisualBasic.Right(cbPais.Text, 3), "'", "''") & "' ORDER BY Nombre", dsDatos)
        cbProvincia.Items.Add("<NINGUNO>")

        For Each fila As DataRow In dsDatos.Tables(0).Rows
            ' The code goes last, after " - ", so other methods can take it back with Right.
            cbProvincia.Items.Add(fila.Item("Nombre") + " - " + fila.Item("Codigo"))

        Next
        ' Setting the index raises cbProvincia_SelectedIndexChanged, so any reload of provinces
        ' also resets the town list.
        cbProvincia.SelectedIndex = 0
        cbProvincia.EndUpdate()

    End Sub

    ''' <summary>
    ''' Towns are filtered by the last 3 characters of the country text and the last 2 of the
    ''' province text, and each is listed as "Name - CPostal - Code".
    ''' </summary>
    Private Sub CargarComboPoblaciones()
        Dim dsDatos As New DataSet

        cbPoblacion.BeginUpdate()
        cbPoblacion.Items.Clear()

        ConsultaSQL("SELECT * FROM Poblaciones WHERE NPais='" & Replace(Microsoft.VisualBasic.Right(cbPais.Text, 3), "'", "''") & "' AND NProvincia='" & Replace(Microsoft.VisualBasic.Right(cbProvincia.Text, 2), "'", "''") & "' ORDER BY Nombre", dsDatos)
        cbPoblacion.Items.Add("<NINGUNO>")

        For Each fila As DataRow In dsDatos.Tables(0).Rows
            cbPoblacion.Items.Add(fila.Item("Nombre") & " - " & fila.Item("CPostal") & " - " & fila.Item("Codigo"))
        Next

        ' Index 0 raises the town change handler, which does nothing for the placeholder, so the
        ' postal code box is not touched.
        cbPoblacion.SelectedIndex = 0
        cbPoblacion.EndUpdate()
    End Sub

    ''' <summary>
    ''' The country list is rebuilt from scratch in name order, and setting index 0 raises the
    ''' province reload.
    ''' </summary>
    Private Sub CargarComboPaises()
        Dim dsDatos As New DataSet

        cbPais.BeginUpdate()
        cbPais.Items.Clear()

        ConsultaSQL("SELECT * FROM Paises ORDER BY Nombre", dsDatos)
        cbPais.Items.Add("<NINGUNO>")

        For Each fila As DataRow In dsDatos.Tables(0).Rows
            cbPais.Items.Add(fila.Item("Nombre") + " - " + fila.Item("Codigo"))
        Next
        cbPais.SelectedIndex = 0

        cbPais.EndUpdate()
    End Sub
    Private Sub cbPais_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPais.KeyPress
        ' RellenaCombo's result decides whether the keystroke is consumed before the combo sees
        ' it.
        e.Handled = RellenaCombo(cbPais, Asc(e.KeyChar))
    End Sub

    Private Sub cbPais_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        CargarComboProvincias()
    End Sub

    Private Sub cbProvincia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbProvincia.KeyPress
        ' Without a country the message appears, and the keystroke is left unhandled, so it still
        ' reaches the combo.
        If cbPais.SelectedIndex > 0 Then
            e.Handled = RellenaCombo(cbProvincia, Asc(e.KeyChar))
        Else
            MsgBox("Debe escoger primero un pais para poder escoger la provincia", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub cbProvincia_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbProvincia.SelectedIndexChanged
        CargarComboPoblaciones()
    End Sub

    ''' <summary>
    ''' CargarComboProvincias reads the last 3 characters of the text set here as the country code,
    ''' so it is called after the text is written.
    ''' </summary>
    Private Sub btnBuscarPais_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarPais.Click
        Dim dlgPais As New dlgBuscador
        dlgPais.Owner = Me
        dlgPais.TipoBuscador = dlgBuscador.Buscadores.Paises
        dlgPais.Cargar = True
        dlgPais.ShowDialog()

        If dlgPais.Codigo <> "" Then
            cbPais.Text = dlgPais.Nombre & " - " & dlgPais.Codigo
            CargarComboProvincias()
        End If
    End Sub

    ''' <summary>
    ''' Countries are reloaded first so that one just created in the maintenance form is present
    ''' before its text is set and its provinces are loaded.
    ''' </summary>
    Private Sub btnPaises_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPaises.Click
        Dim dlgPais As New dlgPaises
        dlgPais.Origen = True
        dlgPais.Owner = Me
        dlgPais.ShowDialog()

        If dlgPais.Ok Then
            CargarComboPaises()
            cbPais.Text = dlgPais.Nombre & " - " & dlgPais.NPais
            CargarComboProvincias()
        End If
    End Sub

    ''' <summary>
    ''' The check compares the exact placeholder text, and the search is limited to the country
    ''' taken from the last 3 characters of cbPais.
    ''' </summary>
    Private Sub btnBuscarProvincia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarProvincia.Click
        Dim dlgProvincia As New dlgBuscador

        If cbPais.Text = "<NINGUNO>" Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
        Else
            dlgProvincia.Owner = Me
            dlgProvincia.TipoBuscador = dlgBuscador.Buscadores.Provincias
            dlgProvincia.NPais = Microsoft.VisualBasic.Right(cbPais.Text, 3)
            dlgProvincia.Cargar = True
            dlgProvincia.ShowDialog()

            If dlgProvincia.Codigo <> "" Then
                cbProvincia.Text = dlgProvincia.Nombre & " - " & dlgProvincia.Codigo
                CargarComboPoblaciones()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The same steps as for countries: reload the provinces, set the chosen one as text, then load
    ''' its towns.
    ''' </summary>
    Private Sub btnProvincias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProvincias.Click
        Dim dlgProvincia As New dlgProvincias

        If cbPais.Text = "<NINGUNO>" Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia.", MsgBoxStyle.Exclamation)
        Else
            dlgProvincia.Origen = True
            dlgProvincia.Owner = Me
            dlgProvincia.NPais = Microsoft.VisualBasic.Right(cbPais.Text, 3)
            dlgProvincia.ShowDialog()

            If dlgProvincia.Ok Then
                CargarComboProvincias()
                cbProvincia.Text = dlgProvincia.Nombre & " - " & dlgProvincia.NProvincia
                CargarComboPoblaciones()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The town search needs both a country and a province. After a choice, the town is read again
    ''' to get its postal code, and the text is written as "Name (CPostal) - Code".
    ''' </summary>
    Private Sub btnBuscarPoblacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarPoblacion.Click
        Dim dlgPoblacion As New dlgBuscador
        Dim dsDatos As New DataSet

        If cbPais.Text = "<NINGUNO>" Or cbProvincia.Text = "<NINGUNO>" Then
            MsgBox("Debe seleccionar un país y una provincia antes de elegir " & _
                    "una población.", MsgBoxStyle.Exclamation)
        Else
            dlgPoblacion.Owner = Me
            dlgPoblacion.TipoBuscador = dlgBuscador.Buscadores.Poblaciones
            dlgPoblacion.NPais = Microsoft.VisualBasic.Right(cbPais.Text, 3)
            dlgPoblacion.NProvincia = Microsoft.VisualBasic.Right(cbProvincia.Text, 2)
            dlgPoblacion.Cargar = True
            dlgPoblacion.ShowDialog()

            If dlgPoblacion.Codigo <> "" Then
                ConsultaSQL("SELECT * FROM Poblaciones WHERE NPais='" & _
                            Replace(Microsoft.VisualBasic.Right(cbPais.Text, 3), "'", "''") & _
                            "' AND NProvincia='" & Replace(Microsoft.VisualBasic.Right(cbProvincia.Text, 2), "'", "''") & _
                                "' AND Codigo='" & Replace(dlgPoblacion.Codigo, "'", "''") & "'", dsDatos)

                ' The town's name and postal code come from the row read back, and its code comes
                ' from the search dialog.
                cbPoblacion.Text = ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("Nombre")) + " (" + ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("CPostal")) + ")" + " - " + dlgPoblacion.Codigo

            End If

        End If
    End Sub

    ''' <summary>
    ''' Towns are reloaded so that one created in the maintenance form is listed. The returned
    ''' NPoblacion is then used to fetch its postal code for the text.
    ''' </summary>
    Private Sub btnPoblaciones_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPoblaciones.Click
        Dim dlgPoblacion As New dlgPoblaciones
        Dim dsDatos As New DataSet


        If cbPais.Text = "<NINGUNO>" Or cbProvincia.Text = "<NINGUNO>" Then
            MsgBox("Debe seleccionar un país y una provincia antes de elegir " & _
                    "una población", MsgBoxStyle.Exclamation)
        Else
            dlgPoblacion.Origen = True
            dlgPoblacion.Owner = Me
            dlgPoblacion.NPais = Microsoft.VisualBasic.Right(cbPais.Text, 3)
            dlgPoblacion.NProvincia = Microsoft.VisualBasic.Right(cbProvincia.Text, 2)
            dlgPoblacion.ShowDialog()

            If dlgPoblacion.Ok Then
                CargarComboPoblaciones()
                ConsultaSQL("SELECT * FROM Poblaciones WHERE NPais='" & _
                    Replace(Microsoft.VisualBasic.Right(cbPais.Text, 3), "'", "''") & _
                    "' AND NProvincia='" & Replace(Microsoft.VisualBasic.Right(cbProvincia.Text, 2), "'", "''") & _
                        "' AND Codigo='" & Replace(dlgPoblacion.NPoblacion, "'", "''") & "'", dsDatos)
                cbPoblacion.Text = dlgPoblacion.Nombre + " (" + ExtraeCampo(dsDatos.Tables(0).Rows(0).Item("CPostal")) + ")" + " - " + dlgPoblacion.NPoblacion

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same guard as the province combo, based on the province index.
    ''' </summary>
    Private Sub cbPoblacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPoblacion.KeyPress
        If cbProvincia.SelectedIndex > 0 Then
            e.Handled = RellenaCombo(cbPoblacion, Asc(e.KeyChar))
        Else
            MsgBox("Debe escoger primero una provincia para poder escoger la población.", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Only a real town fills the postal code, using the last 5 characters of the item as the town
    ''' code. If that code finds no row, the box keeps its current value.
    ''' </summary>
    Private Sub cbPoblacion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPoblacion.SelectedIndexChanged
        Dim dsDatos As New DataSet

        If cbPoblacion.SelectedIndex > 0 Then
            ConsultaSQL("SELECT CPostal FROM Poblaciones Where Codigo='" & Replace(Microsoft.VisualBasic.Right(cbPoblacion.Text, 5), "'", "''") & "' ORDER BY Nombre", dsDatos)
            If dsDatos.Tables(0).Rows.Count > 0 Then
                txtCodPostal.Text = dsDatos.Tables(0).Rows(0).Item("CPostal")
            End If
        End If
    End Sub

End Class
