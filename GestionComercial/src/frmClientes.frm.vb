' Handles the customer maintenance form. Bank accounts and delivery addresses are edited in list
' views through modal dialogs. Payment method, tariff, sales representatives and the
' country–province–town chain are picked either through a generic search dialog or through that
' entity's maintenance dialog. After a maintenance dialog reports Ok, the matching combo is
' reloaded before its SelectedValue is set, and a country or province change reloads the next
' combo down. The delivery-notes tab rebuilds its list from a SQL query filtered by checkboxes and
' date pickers, and a timer restarted on every filter change delays that rebuild so a burst of
' changes runs one query.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb


Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the bank-account dialog pre-filled from the first selected row. Column 3 holds the
    ''' account as four dash-separated parts, which are split apart here and joined again on save.
    ''' Changes are written back only when the dialog reports Ok and no other row already uses the
    ''' new name.
    ''' </summary>
    Private Sub btnModificarCuenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarCuenta.Click
        If TablaCuentas.SelectedItems.Count > 0 Then
            Dim C = New dlgCuentasBancarias
            C.Owner = Me
            C.Nombre = TablaCuentas.SelectedItems(0).SubItems(1).Text
            C.IBAN = TablaCuentas.SelectedItems(0).SubItems(2).Text
            ' Mid is 1-based and the dashes sit at positions 5, 10 and 13, so
            ' "1111-2222-33-4444444444" yields Entidad "1111", Oficina "2222", DC "33" and Cuenta
            ' "4444444444".
            C.Entidad = Mid(TablaCuentas.SelectedItems(0).SubItems(3).Text, 1, 4)
            C.Oficina = Mid(TablaCuentas.SelectedItems(0).SubItems(3).Text, 6, 4)
            C.DC = Mid(TablaCuentas.SelectedItems(0).SubItems(3).Text, 11, 2)
            C.Cuenta = Mid(TablaCuentas.SelectedItems(0).SubItems(3).Text, 14, 10)
            C.ShowDialog()
            If C.Ok Then
                Dim BRepes As Boolean = False
                For I As Integer = 0 To TablaCuentas.Items.Count - 1
                    ' The selected row is excluded by its code in column 0, so keeping the same
                    ' name on the row being edited is not treated as a clash.
                    If TablaCuentas.Items(I).SubItems(1).Text = C.Nombre And TablaCuentas.Items(I).Text <> TablaCuentas.SelectedItems(0).Text Then
                        BRepes = True
                    End If
                Next
                ' On a clash the dialog's edits are discarded and the row keeps its old values.
                If BRepes Then
                    MsgBox("Ya existe una cuenta bancaria con el mismo nombre", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                TablaCuentas.SelectedItems(0).SubItems(1).Text = C.Nombre
                TablaCuentas.SelectedItems(0).SubItems(2).Text = C.IBAN
                ' Rebuilds the same dash-joined layout that the Mid calls above take apart, so the
                ' two must stay in step.
                TablaCuentas.SelectedItems(0).SubItems(3).Text = C.Entidad + "-" + C.Oficina + "-" + C.DC + "-" + C.Cuenta

            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a new account row after the dialog reports Ok. The row holds an ordinal code in column
    ''' 0, followed by the name, the IBAN and the joined account number.
    ''' </summary>
    Private Sub btnAñadirCuenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirCuenta.Click
        Dim C = New dlgCuentasBancarias
        C.Owner = Me
        C.ShowDialog()
        If C.Ok Then
            Dim Cod As String
            If TablaCuentas.Items.Count = 0 Then
                Cod = "01"
            Else
                ' The new code is the last row's code plus one, not the highest code. A last row
                ' of "07" gives CDbl 7, plus 1 is 8, formatted "08"; past 99 the "00" format
                ' widens to "100". If the last row was deleted, its code is issued again.
                Cod = Format(CDbl(TablaCuentas.Items(TablaCuentas.Items.Count - 1).Text) + 1, "00")
            End If
            ' Names must be unique across all rows. The check runs after the code is worked out,
            ' and on a duplicate nothing is added.
            Dim BRepes As Boolean = False
            For I As Integer = 0 To TablaCuentas.Items.Count - 1
                If TablaCuentas.Items(I).SubItems(1).Text = C.Nombre Then
                    BRepes = True
                End If
            Next
            If BRepes Then
                MsgBox("Ya existe una cuenta bancaria con el mismo nombre", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            TablaCuentas.Items.Add(Cod)
            TablaCuentas.Items(TablaCuentas.Items.Count - 1).SubItems.Add(C.Nombre)
            TablaCuentas.Items(TablaCuentas.Items.Count - 1).SubItems.Add(C.IBAN)
            ' Subitems must be added in column order (name, IBAN, account) because the edit
            ' handler reads them back at positions 1, 2 and 3.
            TablaCuentas.Items(TablaCuentas.Items.Count - 1).SubItems.Add(C.Entidad + "-" + C.Oficina + "-" + C.DC + "-" + C.Cuenta)
        End If
    End Sub

    ''' <summary>
    ''' Removes only the first selected row, even when several are selected.
    ''' </summary>
    Private Sub btnEliminarCuenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarCuenta.Click
        If TablaCuentas.SelectedItems.Count > 0 Then
            TablaCuentas.Items.RemoveAt(TablaCuentas.SelectedItems(0).Index)
        End If
    End Sub


    ''' <summary>
    ''' An empty Codigo from the search dialog means nothing was chosen, so the current payment
    ''' method stays.
    ''' </summary>
    Private Sub btnBuscarFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFPago.Click
        Dim BuscarF As New dlgBuscador
        BuscarF.Owner = Me
        BuscarF.TipoBuscador = dlgBuscador.Buscadores.FormasPago
        BuscarF.ShowDialog()
        If BuscarF.Codigo <> "" Then
            lbNFPago.Text = BuscarF.Codigo
            lbFPago.Text = BuscarF.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Opens the payment-method maintenance dialog with Origen set. On Ok, its code and description
    ''' replace the ones shown.
    ''' </summary>
    Private Sub btnFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim FP = New dlgFpago
        FP.Origen = True
        FP.Owner = Me
        FP.ShowDialog()
        If FP.Ok Then
            lbNFPago.Text = FP.FPago
            lbFPago.Text = FP.Descripcion
        End If

    End Sub

    ''' <summary>
    ''' Each text box passes itself and a numeric argument to FormatoTextBox on every change. The
    ''' argument differs by field (55, 57, 1 or 5) and has to be chosen per field when adding boxes.
    ''' </summary>
    Private Sub txtNIF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNIF.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtDireccion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDireccion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono2.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtFax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFax.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtWeb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWeb.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEMail.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodContable_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodContable.TextChanged
        FormatoTextBox(sender, 57)
    End Sub

    ''' <summary>
    ''' Pressing Enter replaces the typed text with the result of CodigoContable applied to it.
    ''' </summary>
    Private Sub txtCodNorma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodNorma.KeyDown
        If e.KeyCode = Keys.Enter Then txtCodNorma.Text = CodigoContable(txtCodNorma.Text)
    End Sub


    Private Sub txtCodNorma_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodNorma.TextChanged
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservacionesAlbaranes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservacionesFacturas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub


    ''' <summary>
    ''' Index 0 hides every payment-term control: the method labels and buttons, the non-payment
    ''' month, the three payment days and their labels. Any other index shows them all, so both
    ''' branches must list the same controls.
    ''' </summary>
    Private Sub cbFormaPago_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged
        If cbFormaPago.SelectedIndex = 0 Then
            lbNFPago.Visible = False
            lbFPago.Visible = False
            btnFPago.Visible = False
            btnBuscarFPago.Visible = False
            cbMesNoPago.Visible = False
            txtDiaPago1.Visible = False
            txtDiaPago2.Visible = False
            txtDiaPago3.Visible = False
            Label27.Visible = False
            Label28.Visible = False
            Label29.Visible = False
            Label30.Visible = False
        Else
            lbNFPago.Visible = True
            lbFPago.Visible = True
            btnFPago.Visible = True
            btnBuscarFPago.Visible = True
            cbMesNoPago.Visible = True
            txtDiaPago1.Visible = True
            txtDiaPago2.Visible = True
            txtDiaPago3.Visible = True
            Label27.Visible = True
            Label28.Visible = True
            Label29.Visible = True
            Label30.Visible = True
        End If
    End Sub

    Private Sub txtDiaPago1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiaPago1.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDiaPago2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiaPago2.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDiaPago3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiaPago3.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtRiesgoMaximo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRiesgoMaximo.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    ''' <summary>
    ''' Edits the first selected delivery address. The dialog is seeded with the name, street,
    ''' postal code, observations and the coded town, province and country. On Ok every column is
    ''' overwritten, including the display names the dialog returns.
    ''' </summary>
    Private Sub btnModificarDireccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarDireccion.Click

        If ListaDirecciones.SelectedItems.Count > 0 Then
            Dim D As New dlgAñadirDireccion
            ' Subitems are addressed by each column header's Index. That Index must match the
            ' order in which the add handler appends the subitems.
            D.Nombre = ListaDirecciones.SelectedItems(0).SubItems(cNombreDirEntrega.Index).Text
            'Guarda aquí 7 datos
            D.Direccion = ListaDirecciones.SelectedItems(0).SubItems(cDireccionDirEntrega.Index).Text
            D.CodPostal = ListaDirecciones.SelectedItems(0).SubItems(cCPostalDirEntrega.Index).Text
            D.NPoblacion = ListaDirecciones.SelectedItems(0).SubItems(cNPoblacionDirEntrega.Index).Text
            D.NProvincia = ListaDirecciones.SelectedItems(0).SubItems(cNProvinciaDirEntrega.Index).Text
            D.NPais = ListaDirecciones.SelectedItems(0).SubItems(cNPaisDirEntrega.Index).Text
            D.Observaciones = ListaDirecciones.SelectedItems(0).SubItems(cObservacionesDirEntrega.Index).Text
            D.Owner = Me
            D.ShowDialog()

            ' Only an Ok result writes back; cancelling leaves the row untouched.
            If D.Ok Then
                ListaDirecciones.SelectedItems(0).SubItems(cNombreDirEntrega.Index).Text = D.Nombre
                ListaDirecciones.SelectedItems(0).SubItems(cDireccionDirEntrega.Index).Text = D.Direccion
                ListaDirecciones.SelectedItems(0).SubItems(cCPostalDirEntrega.Index).Text = D.CodPostal
                ListaDirecciones.SelectedItems(0).SubItems(cPoblacionDirEntrega.Index).Text = D.Poblacion
                ListaDirecciones.SelectedItems(0).SubItems(cProvinciaDirEntrega.Index).Text = D.Provincia
                ListaDirecciones.SelectedItems(0).SubItems(cPaisDirEntrega.Index).Text = D.Pais
                ListaDirecciones.SelectedItems(0).SubItems(cObservacionesDirEntrega.Index).Text = D.Observaciones
                ListaDirecciones.SelectedItems(0).SubItems(cNPoblacionDirEntrega.Index).Text = D.NPoblacion
                ListaDirecciones.SelectedItems(0).SubItems(cNProvinciaDirEntrega.Index).Text = D.NProvincia
                ListaDirecciones.SelectedItems(0).SubItems(cNPaisDirEntrega.Index).Text = D.NPais
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts the dialog with every seeded field empty. On Ok it appends a row with a two-digit
    ''' ordinal code, unless an existing row already has the same name.
    ''' </summary>
    Private Sub btnAñadirDireccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirDireccion.Click
        Dim D As New dlgAñadirDireccion
        D.Nombre = ""
        D.Direccion = ""
        D.CodPostal = ""
        D.NPoblacion = ""
        D.NProvincia = ""
        D.NPais = ""
        D.Observaciones = ""
        D.ShowDialog()

        If D.Ok Then
            Dim sItemIdent As String
            If ListaDirecciones.Items.Count = 0 Then
                sItemIdent = "01"
            Else
                ' As with accounts, the code is the last row's number plus one: "03" becomes 4 and
                ' is formatted "04".
                sItemIdent = Format(CInt(ListaDirecciones.Items(ListaDirecciones.Items.Count - 1).Text) + 1, "00")
            End If
            Dim SubItem As Boolean
            SubItem = False
            ' Stops at the first row whose name matches. Only the name is compared, so two
            ' different addresses cannot share a name.
            For i = 0 To ListaDirecciones.Items.Count - 1
                If ListaDirecciones.Items(i).SubItems(cNombreDirEntrega.Index).Text = D.Nombre Then
                    SubItem = True
                    Exit For
                End If
            Next
            If SubItem = True Then
                MsgBox("Ya existe esta direccion de entrega", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                ' Items.Add returns the new row so its subitems can be appended in the order the
                ' edit handler's Index lookups rely on: name, address, postal code, town,
                ' province, country, observations, then the three codes.
                Dim L As ListViewItem = ListaDirecciones.Items.Add(sItemIdent)
                L.SubItems.Add(D.Nombre)
                L.SubItems.Add(D.Direccion)
                L.SubItems.Add(D.CodPostal)
                L.SubItems.Add(D.Poblacion)
                L.SubItems.Add(D.Provincia)
                L.SubItems.Add(D.Pais)
                L.SubItems.Add(D.Observaciones)
                L.SubItems.Add(D.NPoblacion)
                L.SubItems.Add(D.NProvincia)
                L.SubItems.Add(D.NPais)
                L = Nothing
            End If
        End If

    End Sub

    Private Sub btnEliminarDireccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarDireccion.Click
        ' Removing an item shrinks SelectedItems, so the loop keeps taking index 0 until every
        ' selected address is gone.
        While ListaDirecciones.SelectedItems.Count > 0
            ListaDirecciones.Items.Remove(ListaDirecciones.SelectedItems(0))
        End While
    End Sub

    Private Sub txtDtoProntoPago_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDtoProntoPago.TextChanged
        FormatoTextBox(sender, 5)
    End Sub


    ''' <summary>
    ''' Any country change reloads the province list.
    ''' </summary>
    Private Sub cbPais_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        CargarComboProvincias()
    End Sub

    ''' <summary>
    ''' Picks a country through the search dialog. A non-empty returned code becomes the combo's
    ''' SelectedValue, and the province list is reloaded for it.
    ''' </summary>
    Private Sub btnBuscarPais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPais.Click
        Dim Bc = New dlgBuscador
        Bc.Owner = Me
        Bc.TipoBuscador = dlgBuscador.Buscadores.Paises
        Bc.Cargar = True
        Bc.ShowDialog()
        If Bc.Codigo <> "" Then
            cbPais.SelectedValue = Bc.Codigo
            CargarComboProvincias()
        End If
    End Sub

    ''' <summary>
    ''' The country list is reloaded before SelectedValue is set, so a country just created in the
    ''' dialog is present in the combo. The provinces are then reloaded to match.
    ''' </summary>
    Private Sub btnPaises_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaises.Click
        Dim P = New dlgPaises
        P.Origen = True
        P.Owner = Me
        P.ShowDialog()
        If P.Ok Then
            CargarComboPaises()
            cbPais.SelectedValue = P.NPais
            CargarComboProvincias()
        End If
    End Sub

    Private Sub cbProvincia_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbProvincia.SelectedIndexChanged
        CargarComboPoblaciones()
    End Sub

    ''' <summary>
    ''' SelectedIndex &lt;= 0 rejects both no selection (-1) and the first entry (0). A country
    ''' other than the first item must therefore be chosen before the province search, which is
    ''' filtered by that country's code.
    ''' </summary>
    Private Sub btnBuscarProvincia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProvincia.Click
        Dim Bc = New dlgBuscador
        If cbPais.SelectedIndex <= 0 Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Bc.Owner = Me
        Bc.TipoBuscador = dlgBuscador.Buscadores.Provincias
        Bc.NPais = cbPais.SelectedValue
        Bc.Cargar = True
        Bc.ShowDialog()
        If Bc.Codigo <> "" Then
            cbProvincia.SelectedValue = Bc.Codigo
            CargarComboPoblaciones()
        End If

    End Sub

    ''' <summary>
    ''' Uses the same precondition as the province search. On Ok the provinces are reloaded first so
    ''' the returned province can be selected, and then the towns follow.
    ''' </summary>
    Private Sub btnProvincias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProvincias.Click
        Dim P = New dlgProvincias
        If cbPais.SelectedIndex <= 0 Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        P.Origen = True
        P.Owner = Me
        P.NPais = cbPais.SelectedValue
        P.ShowDialog()
        If P.Ok Then
            CargarComboProvincias()
            cbProvincia.SelectedValue = P.NProvincia
            CargarComboPoblaciones()
        End If

    End Sub

    ''' <summary>
    ''' Fills the postal code from the Poblaciones row of the selected town. The first entry is
    ''' skipped, and if no row matches, the postal code is left as it was. Quotes in the code are
    ''' doubled so they stay inside the SQL literal.
    ''' </summary>
    Private Sub cbPoblacion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPoblacion.SelectedIndexChanged
        Dim DS As New DataSet
        If cbPoblacion.SelectedIndex > 0 Then
            ConsultaSQL("SELECT CPostal FROM Poblaciones Where Codigo='" & Replace(CStr(cbPoblacion.SelectedValue), "'", "''") & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                txtCodPostal.Text = DS.Tables(0).Rows(0)("CPostal")
            End If
        End If
    End Sub

    Private Sub btnBuscarPoblacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPoblacion.Click
        Dim Bc = New dlgBuscador
        ' Needs both a country and a province beyond the first entry, and the search is filtered
        ' by both codes.
        If cbPais.SelectedIndex <= 0 Or cbProvincia.SelectedIndex <= 0 Then
            MsgBox("Debe seleccionar un país y una provincia antes de elegir una población", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Bc.Owner = Me
        Bc.TipoBuscador = dlgBuscador.Buscadores.Poblaciones
        Bc.NPais = cbPais.SelectedValue
        Bc.NProvincia = cbProvincia.SelectedValue
        Bc.Cargar = True
        Bc.ShowDialog()
        If Bc.Codigo <> "" Then
            cbPoblacion.SelectedValue = Bc.Codigo
        End If

    End Sub

    Private Sub btnPoblaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPoblaciones.Click
        Dim P = New dlgPoblaciones
        If cbPais.SelectedIndex <= 0 Or cbProvincia.SelectedIndex <= 0 Then
            MsgBox("Debe seleccionar un país y una provincia antes de elegir una población", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        P.Origen = True
        P.Owner = Me
        P.NPais = cbPais.SelectedValue
        P.NProvincia = cbProvincia.SelectedValue
        P.ShowDialog()
        ' The town list is reloaded before the returned town is selected, so a newly created town
        ' can be found in the combo.
        If P.Ok Then
            CargarComboPoblaciones()
            cbPoblacion.SelectedValue = P.NPoblacion
        End If
    End Sub

    Private Sub txtCodPostal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodPostal.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Opens the customer import dialog modally; nothing on this form is refreshed afterwards.
    ''' </summary>
    Private Sub btnImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportar.Click
        Dim dlg As New dlgImportacionClientes
        dlg.Owner = Me
        dlg.ShowDialog()
    End Sub

    Private Sub btnImportarDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportarDir.Click
        Dim dlg As New dlgImportacionDirecciones
        dlg.Owner = Me
        dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' After a tariff is picked, its currency name is looked up by joining Tarifas to Divisas. The
    ''' labels change only when the tariff row exists, with the code kept in lbRefTarifa.Tag and the
    ''' reference in its Text.
    ''' </summary>
    Private Sub btnTarifas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTarifas.Click
        Dim T = New dlgTarifas
        T.Origen = True
        T.Owner = Me
        T.ShowDialog()
        If T.Ok Then
            Dim DT As New DataTable
            ConsultaSQL("SELECT Divisas.Nombre AS Divisa FROM Tarifas LEFT OUTER JOIN Divisas ON Tarifas.NDivisa = Divisas.NDivisa " & _
                        " WHERE NTarifa='" + Replace(T.Codigo, "'", "''") + "'", DT, -1)
            If DT.Rows.Count > 0 Then
                ' A tariff without a matching currency row yields a null Divisa from the left
                ' outer join, and that value is what ExtraeCampo receives here along with "EURO".
                lbDivisaTarifa.Text = ExtraeCampo(DT.Rows(0)("Divisa"), "EURO", "dd/MM/yy")
                lbRefTarifa.Tag = T.Codigo
                lbRefTarifa.Text = T.Referencia
                lbTarifa.Text = T.Descripcion
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the representatives combo before selecting the code returned by the dialog, so a
    ''' representative created there can be found.
    ''' </summary>
    Private Sub btnRepresentantes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepresentantes.Click
        Dim R = New dlgRepresentantes
        R.Origen = True
        R.Owner = Me
        R.ShowDialog()
        If R.Ok Then
            CargarComboRepresentantes()
            cbRepresentante.SelectedValue = R.Codigo
        End If
    End Sub


    ''' <summary>
    ''' Same pattern for the second representative combo, which is reloaded through its own loader.
    ''' </summary>
    Private Sub btnRepresentantes2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepresentantes2.Click
        Dim R = New dlgRepresentantes
        R.Origen = True
        R.Owner = Me
        R.ShowDialog()
        If R.Ok Then
            CargarComboRepresentantes2()
            cbRepresentante2.SelectedValue = R.Codigo
        End If

    End Sub

    Private Sub txtDto2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDto2.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

#Region "Documentos Cliente"
    ''' <summary>
    ''' Restarts the timer so its interval counts from this call. Each filter change pushes the
    ''' refresh back, and only the Tick after the last change rebuilds the list.
    ''' </summary>
    Private Sub IniciaTimer(ByRef Tmr As Timer)
        Tmr.Stop()
        Tmr.Enabled = False
        Tmr.Enabled = True
        Tmr.Start()
    End Sub
    ''' <summary>
    ''' Rebuilds the customer's delivery notes, orders, invoices, item and ordered-item lists and
    ''' quotes, one after another.
    ''' </summary>
    Private Sub DatosDocumentosCliente()
        GeneraTablaAlbaranes()
        GeneraTablaPedidos()
        GeneraTablaFacturas()
        GeneraTablaArticulos()
        GeneraTablaArticulosPedidos()
        GeneraTablaPresupuestos()

    End Sub

#Region "ALBARANES"


    ''' <summary>
    ''' The date panel is visible exactly when the date filter is applied in GeneraTablaAlbaranes.
    ''' </summary>
    Private Sub ckAlbaranesFechas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAlbaranesFechas.CheckedChanged

        If ckAlbaranesFechas.Checked Then
            PanelAlbaranesFechas.Visible = True
        Else
            PanelAlbaranesFechas.Visible = False
        End If

        IniciaTimer(tmrAlbaranes)

    End Sub

    Private Sub ckAlbaranesFacturados_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAlbaranesFacturados.CheckedChanged
        IniciaTimer(tmrAlbaranes)

    End Sub

    Private Sub ckAlbaranesArchivados_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAlbaranesArchivados.CheckedChanged
        IniciaTimer(tmrAlbaranes)

    End Sub

    Private Sub dtFinAlbaranes_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFinAlbaranes.ValueChanged
        IniciaTimer(tmrAlbaranes)

    End Sub

    Private Sub dtInicioAlbaranes_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInicioAlbaranes.ValueChanged
        IniciaTimer(tmrAlbaranes)

    End Sub

    ''' <summary>
    ''' Opens the detail form for the first selected delivery note through Principal.AbrirForm,
    ''' titled with the note number. With no selection nothing happens.
    ''' </summary>
    Private Sub btnVerAlbaran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerAlbaran.Click

        If TablaAlbaranes.SelectedItems.Count > 0 Then
            Dim f As New frmDetalleAlbaran
            f.NAlbaranCargar = TablaAlbaranes.SelectedItems(0).Text
            Principal.AbrirForm(f, "Albarán " + f.NAlbaranCargar)

        End If


    End Sub
    ''' <summary>
    ''' Stopping and disabling first makes the timer one-shot, so the list is rebuilt once per burst
    ''' of filter changes.
    ''' </summary>
    Private Sub tmrAlbaranes_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAlbaranes.Tick
        tmrAlbaranes.Stop()
        tmrAlbaranes.Enabled = False
        GeneraTablaAlbaranes()
    End Sub
    ''' <summary>
    ''' Builds the WHERE clause from the filters and queries the customer's delivery notes joined to
    ''' their series. It then refills the list and sums base and total across the returned rows.
    ''' </summary>
    Private Sub GeneraTablaAlbaranes()
        Dim Valor As Object = ""
        Dim S As String = ""

        If ckAlbaranesFechas.Checked Then
            ' Both bounds are inclusive under BETWEEN and are sent as dd/MM/yyyy text inside the
            ' SQL.
            S &= " AND (Fecha BETWEEN '" & dtInicioAlbaranes.Value.ToString("dd/MM/yyyy") & _
                 "' AND '" & dtFinAlbaranes.Value.ToString("dd/MM/yyyy") & "')"
        End If

        ' Unless invoiced notes are requested, only notes with a null or empty NFactura are kept.
        If ckAlbaranesFacturados.Checked = False Then
            S &= " AND isnull(NFactura,'') = ''"
        End If

        ' Archived notes are likewise excluded unless requested, with a null Archivado treated as
        ' '0'.
        If ckAlbaranesArchivados.Checked = False Then
            S &= " AND isnull(Archivado,'0') = '0'"
        End If

        ' When hidden series are not to be shown, notes whose series has OcultarSerie set are
        ' dropped. Notes with no series row count as visible because isnull turns their null into
        ' 0.
        If Aplicacion.MostrarSeriesOcultas = False Then
            Valor = " AND isnull(SeriesAlbaranes.OcultarSerie,0)=0"
        End If

        Dim Tabla As New DataSet
        Dim Base As Double = 0
        Dim Total As Double = 0
        ' BeginUpdate suspends repainting while the list is cleared and refilled, so the EndUpdate
        ' at the end must always be reached.
        TablaAlbaranes.BeginUpdate()
        TablaAlbaranes.Items.Clear()
        ' The series is the first character of NAlbaran, matched with Substring. The customer code
        ' is quote-escaped, and rows come back ordered by note number.
        ConsultaSQL("SELECT * FROM Albaranes LEFT OUTER JOIN " & _
                    "SeriesAlbaranes ON SeriesAlbaranes.Serie=Substring(Albaranes.NAlbaran,1,1) " & _
                    "WHERE NCliente='" + Replace(txtCodigo.Text, "'", "''") + "' " + S & Valor & " ORDER BY NAlbaran", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            For Each row As DataRow In Tabla.Tables(0).Rows
                Dim Li As ListViewItem = TablaAlbaranes.Items.Add(ExtraeCampo(row("NAlbaran"), "", "dd/MM/yy"))
                Li.SubItems.Add(ExtraeCampo(row("Fecha"), "", "dd/MM/yy"))
                ' Base and total are shown with two decimals, while the unrounded values are added
                ' to the sums below.
                Li.SubItems.Add(Format(ExtraeCampo(row("BaseImponible"), 0, "dd/MM/yy"), "0.00"))
                Li.SubItems.Add(Format(ExtraeCampo(row("Total"), 0, "dd/MM/yy"), "0.00"))
                Li.SubItems.Add(ExtraeCampo(row("NFactura"), "", "dd/MM/yy"))

                Li = Nothing
                Base += ExtraeCampo(row("BaseImponible"), 0, "dd/MM/yy")
                Total += ExtraeCampo(row("Total"), 0, "dd/MM/yy")
            Next

        End If
        ' With no rows both totals show 0.00; bases of 100 and 50.5, for example, show 150.50.
        lbAlbaranesBaseImp.Text = Base.ToString("0.00")
        lbAlbaranesTotal.Text = Total.ToString("0.00")
        TablaAlbaranes.EndUpdate()
    End Sub

    ''' <summary>
    ''' Double-clicking a row reuses the view button's handler, so both paths behave the same.
    ''' </summary>
    Private Sub TablaAlbaranes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaAlbaranes.DoubleClick
        btnVerAlbaran.PerformClick()

    End Sub

#End Region

#End Region


End Class
