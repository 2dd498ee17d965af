' Handles the shipment-detail form's country, province and population pickers, its grid of
' packages, pricing the shipment and printing the agency sheet. The pickers hold text in the form
' "Nombre - Codigo", and later steps recover the codes by taking a fixed number of characters from
' the right: 3 for the country, 2 for the province and 5 for the population. Because of this, the
' user must choose a country before a province, and a province before a population. The grid Tabla
' feeds both the pricing step, which sets cost and carrier, and Imprimir2, which builds the agency
' sheet.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class dlgDetalleEnvioAntigua
    Inherits System.Windows.Forms.Form

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        ' tablaCargada is False only while the new row is being filled, and is set back to True
        ' once its cells hold values.
        tablaCargada = False
        Tabla.Rows.Add()
        ' The first cell gets the new row count, so rows are numbered from 1; for example, the
        ' third row added gets 3. Cells 1 to 5 start at 0, and cell 6 (kilos, read by
        ' btnVerListado_Click) is left empty.
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(0).Value = Tabla.Rows.Count
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(1).Value = 0
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(2).Value = 0
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(3).Value = 0
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(4).Value = 0
        Tabla.Rows(Tabla.Rows.Count - 1).Cells(5).Value = 0
        tablaCargada = True
    End Sub

    Private Sub cbPais_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPais.KeyPress
        ' The typed character's code goes to RellenaCombo, and its Boolean result decides whether
        ' the keystroke is swallowed.
        e.Handled = RellenaCombo(cbPais, Asc(e.KeyChar))
    End Sub

    Private Sub cbPais_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        CargarComboProvincias()
    End Sub

    Private Sub btnBuscarPais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPais.Click

        Dim frm As New dlgBuscador
        frm.Owner = Me
        frm.TipoBuscador = dlgBuscador.Buscadores.Paises
        frm.Cargar = True
        frm.ShowDialog()
        ' An empty Codigo means the search closed without a choice, so the combo is left as it
        ' was.
        If frm.Codigo <> "" Then
            ' The same "Nombre - Codigo" layout is used so that Strings.Right can later cut the
            ' 3-character country code from this text.
            cbPais.Text = frm.Nombre & " - " & frm.Codigo
            CargarComboProvincias()
        End If
        frm.Dispose()
    End Sub

    Private Sub btnPaises_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaises.Click
        Dim dlgPaises As New dlgPaises
        dlgPaises.Origen = True
        dlgPaises.Owner = Me
        dlgPaises.ShowDialog()
        If dlgPaises.Ok Then
            CargarComboPaises()
            ' CargarComboPaises runs first so that a country just created in dlgPaises is in the
            ' list before its text is assigned.
            cbPais.Text = dlgPaises.Nombre & " - " & dlgPaises.NPais
            CargarComboProvincias()
        End If
        dlgPaises.Dispose()
    End Sub

    Private Sub cbProvincia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbProvincia.KeyPress
        ' Index 0 counts as no country chosen. In that case the key is not marked handled, so it
        ' still reaches the combo after the message.
        If cbPais.SelectedIndex > 0 Then
            e.Handled = RellenaCombo(cbProvincia, Asc(e.KeyChar))
        Else
            MsgBox("Debe escoger primero un pais para poder escoger la provincia", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub cbProvincia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProvincia.SelectedIndexChanged
        CargarComboPoblaciones()
    End Sub

    Private Sub btnBuscarProvincia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProvincia.Click
        Dim frm As New dlgBuscador

        ' The country is checked by its text "<NINGUNO>" here, while the KeyPress handlers check
        ' the selected index instead.
        If cbPais.Text = "<NINGUNO>" Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
        Else
            frm.Owner = Me
            frm.TipoBuscador = dlgBuscador.Buscadores.Provincias
            ' The last 3 characters of the country text are the country code, which limits the
            ' search to that country's provinces.
            frm.NPais = Strings.Right(cbPais.Text, 3)

            frm.Cargar = True
            frm.ShowDialog()
            If frm.Codigo <> "" Then
                cbProvincia.Text = frm.Nombre & " - " & frm.Codigo
                CargarComboPoblaciones()

            End If
        End If
        ' frm is created before the check, so it is disposed on both branches.
        frm.Dispose()
    End Sub

    Private Sub btnProvincias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProvincias.Click

        Dim dlgProvincias As New dlgProvincias

        If cbPais.Text = "<NINGUNO>" Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
        Else
            dlgProvincias.Origen = True
            dlgProvincias.Owner = Me
            ' The province dialog is limited to the chosen country by the 3-character code at the
            ' end of the country text.
            dlgProvincias.NPais = Strings.Right(cbPais.Text, 3)
            dlgProvincias.ShowDialog()
            If dlgProvincias.Ok Then
                CargarComboProvincias()
                cbProvincia.Text = dlgProvincias.Nombre & " - " & dlgProvincias.NProvincia
                CargarComboPoblaciones()
            End If
        End If
        dlgProvincias.Dispose()

    End Sub

    Private Sub cbPoblacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPoblacion.KeyPress
        ' Index 0 counts as no province chosen, following the same rule as the province KeyPress
        ' check on the country.
        If cbProvincia.SelectedIndex > 0 Then
            e.Handled = RellenaCombo(cbPoblacion, Asc(e.KeyChar))
        Else
            MsgBox("Debe escoger primero una provincia para poder escoger la población", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub cbPoblacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPoblacion.SelectedIndexChanged
        Dim Ds As New DataSet
        If cbPoblacion.SelectedIndex > 0 Then
            ' The last 5 characters of the population text are its code. Only the first matching
            ' row fills the postal code; if nothing matches, txtCodPostal keeps its previous
            ' value.
            ConsultaSQL("SELECT CPostal FROM Poblaciones Where Codigo='" & Replace(Strings.Right(cbPoblacion.Text, 5), "'", "''") & "' ORDER BY Nombre", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                txtCodPostal.Text = CStr(Ds.Tables(0).Rows(0).Item("CPostal"))
            End If

        End If
    End Sub

    Private Sub btnBuscarPoblacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPoblacion.Click
        Dim frm As New dlgBuscador
        Dim Ds As New DataSet

        If cbPais.Text = "<NINGUNO>" Or cbProvincia.Text = "<NINGUNO>" Then
            MsgBox("Debe seleccionar un país y una provincia antes de elegir una población", MsgBoxStyle.Exclamation)
        Else
            frm.Owner = Me
            frm.TipoBuscador = dlgBuscador.Buscadores.Poblaciones
            frm.NPais = Strings.Right(cbPais.Text, 3)
            frm.NProvincia = Strings.Right(cbProvincia.Text, 2)

            frm.Cargar = True
            frm.ShowDialog()
            If frm.Codigo <> "" Then


                ' The lookup is narrowed by country (3 characters), province (2 characters) and
                ' the code returned by the search, and only row 0 of the result is read.
                ConsultaSQL("SELECT * FROM Poblaciones WHERE NPais='" & Replace(Strings.Right(cbPais.Text, 3), "'", "''") & "' AND " & _
                            "NProvincia='" & Replace(Strings.Right(cbProvincia.Text, 2), "'", "''") & "' AND " & _
                            "Codigo='" & Replace(frm.Codigo, "'", "''") & "'", Ds)

                ' This builds "Nombre (CPostal) - Codigo", for example "Nombre (CP) - 12345", so
                ' the population code stays as the last 5 characters.
                cbPoblacion.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy") + _
                                   " (" + ExtraeCampo(Ds.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy") + ")" + _
                                   " - " + frm.Codigo

            End If
        End If
        frm.Dispose()
    End Sub

    Private Sub btnPoblaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPoblaciones.Click
        Dim dlgPoblaciones As New dlgPoblaciones
        Dim Ds As New DataSet

        If cbPais.Text = "<NINGUNO>" Or cbProvincia.Text = "<NINGUNO>" Then
            MsgBox("Debe seleccionar un país y una provincia antes de elegir una población", MsgBoxStyle.Exclamation)
        Else
            dlgPoblaciones.Origen = True
            dlgPoblaciones.Owner = Me
            dlgPoblaciones.NPais = Strings.Right(cbPais.Text, 3)
            dlgPoblaciones.NProvincia = Strings.Right(cbProvincia.Text, 2)

            dlgPoblaciones.ShowDialog()

            If dlgPoblaciones.Ok Then
                ' The list is reloaded before the text is set, so a population just created in the
                ' dialog can be matched. The name comes from the dialog, and only the postal code
                ' comes from the query.
                CargarComboPoblaciones()


                ConsultaSQL("SELECT * FROM Poblaciones WHERE NPais='" & Replace(Strings.Right(cbPais.Text, 3), "'", "''") & "' AND " & _
                            "NProvincia='" & Replace(Strings.Right(cbProvincia.Text, 2), "'", "''") & "' AND " & _
                            "Codigo='" & Replace(dlgPoblaciones.NPoblacion, "'", "''") & "'", Ds)

                cbPoblacion.Text = dlgPoblaciones.Nombre + " (" + ExtraeCampo(Ds.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy") + ")" + _
                                   " - " + dlgPoblaciones.NPoblacion


            End If

        End If
        dlgPoblaciones.Dispose()
    End Sub
    Private Sub txtCodPostal_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodPostal.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnVerListado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerListado.Click

        Dim dlg As dlgListadoPrecios
        Dim Bultos As String
        Dim CantTotal As Double
        Dim KilosTotales As String
        Dim MetrosTotales As String

        ' Index 0 counts as no population. The population check comes before the package check, so
        ' only one message is shown.
        If cbPoblacion.SelectedIndex <= 0 Then
            MsgBox("Debe indicar la población para poder valorar el envio.", MsgBoxStyle.Information)
            Exit Sub
        ElseIf Tabla.Rows.Count <= 0 Then
            MsgBox("Debe indicar al menos un bulto para poder valorar el envio.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Bultos is a String, so the row count is stored as text, for example "4".
        Bultos = Tabla.RowCount
        MetrosTotales = 0
        KilosTotales = 0
        Dim Cant As Double = 0
        Dim Metros As Double = 0
        Dim Kilos As Double = 0


        For Each Fila As DataGridViewRow In Tabla.Rows
            Try
                ' Quantity is column 1, cubic metres column 5 and kilos column 6. Any value that
                ' cannot be converted to Double becomes 0 through the Catch, so one bad cell does
                ' not stop the pricing.
                Cant = Fila.Cells(1).Value
            Catch ex As Exception
                Cant = 0
            End Try

            Try
                Metros = Fila.Cells(5).Value
            Catch ex As Exception
                Metros = 0
            End Try

            Try
                Kilos = Fila.Cells(6).Value
            Catch ex As Exception
                Kilos = 0
            End Try

            ' MetrosTotales and KilosTotales are Strings, so each + converts the text back to a
            ' number and stores the result as text again. For example, rows (qty 2, m3 3.5, kg
            ' 1.2) and (1, 10, 0.8) give MetrosTotales 17, KilosTotales 3.2 and CantTotal 3.
            MetrosTotales = MetrosTotales + Cant * Metros
            KilosTotales = KilosTotales + Cant * Kilos

            ' CantTotal adds up quantities, while Bultos counts rows; two rows with quantities 2
            ' and 1 give CantTotal 3 and Bultos "2".
            CantTotal = CantTotal + Cant


        Next

        dlg = New dlgListadoPrecios
        dlg.Owner = Me
        dlg.NProvincia = Strings.Right(cbProvincia.Text, 2)
        dlg.NPais = Strings.Right(cbPais.Text, 3)
        dlg.NPoblacion = Strings.Right(cbPoblacion.Text, 5)
        dlg.metros = MetrosTotales
        dlg.kgs = KilosTotales
        ' The grid itself is passed to the pricing dialog, not a copy of its values.
        dlg.tablaAux = Tabla
        dlg.cantTotal = CantTotal
        dlg.bultos = Bultos
        dlg.ShowDialog()

        If dlg.Ok Then
            Dim Ds As New DataSet
            ' The chosen price is shown with two decimals; for example, 12.5 is shown as "12.50"
            ' (the decimal sign depends on the current culture).
            txtPrecioCoste.Text = Format(dlg.Precio, "0.00")

            ' The LIKE matches any carrier code ending in the returned value. If several match,
            ' the shortest, the returned code itself when it exists, is used.
            ConsultaSQL("SELECT * FROM Transportistas WHERE NTransportista LIKE '%" & Replace(dlg.NTransportista, "'", "''") & "' ORDER BY LEN(NTransportista)", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                txtNTransportista.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NTransportista"), "", "dd/MM/yy")
                lbTransportista.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Else
                ' When no carrier matches, the code box is cleared and focused so the user can
                ' type one. lbTransportista keeps whatever it showed before.
                txtNTransportista.Text = ""
                txtNTransportista.Focus()
            End If

        End If

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Tabla.SelectedRows.Count > 0 Then

            ' Only the first selected row is removed. Numbers already in column 0 of the remaining
            ' rows are not renumbered.
            Tabla.Rows.RemoveAt(Tabla.SelectedRows(0).Index)

        End If
    End Sub

    Private Sub ETIQUETASENVIOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ETIQUETASENVIOToolStripMenuItem.Click
        Imprimir()
    End Sub

    Private Sub HOJAAGENCIAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HOJAAGENCIAToolStripMenuItem.Click

        Imprimir2()
    End Sub
    Private Function TextoMes(ByVal mes As Integer) As String

        ' This maps 1 to 12 to Spanish month names. Any other value leaves the result unset, which
        ' is Nothing.
        Select Case mes
            Case 1
                TextoMes = "Enero"
            Case 2
                TextoMes = "Febrero"
            Case 3
                TextoMes = "Marzo"
            Case 4
                TextoMes = "Abril"
            Case 5
                TextoMes = "Mayo"
            Case 6
                TextoMes = "Junio"
            Case 7
                TextoMes = "Julio"
            Case 8
                TextoMes = "Agosto"
            Case 9
                TextoMes = "Septiembre"
            Case 10
                TextoMes = "Octubre"
            Case 11
                TextoMes = "Noviembre"
            Case 12
                TextoMes = "Diciembre"
        End Select

    End Function

    Private Sub Imprimir2()
        Dim ObsRef As String
        Dim KgTotales As Double
        Dim Ds As New DataSetImp
        Dim DsCliente As New DataSet
        Dim Telefono As String

        ' CargarDatosEmpresa fills Ds, and the company name is then read from the first Cabecera
        ' row.
        CargarDatosEmpresa(Ds, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)
        Dim Empresa As String

        Empresa = ExtraeCampo(Ds.Cabecera.Rows(0).Item("Nombre"), "", "dd/MM/yy")


        For Each Fila As DataGridViewRow In Tabla.Rows
            Dim cantidad As Double
            Dim Kilos As Double
            ' Empty cells count as 0. Kilos are added per row without being multiplied by the
            ' quantity, unlike in btnVerListado_Click.
            If CStr(Fila.Cells(Kilo.Name).Value) <> "" Then
                Kilos = Fila.Cells(Kilo.Name).Value
            Else
                Kilos = 0
            End If
            If CStr(Fila.Cells(cCant.Name).Value) <> "" Then
                cantidad = Fila.Cells(cCant.Name).Value
            Else
                cantidad = 0
            End If
            KgTotales = Kilos + KgTotales
            ' ObsRef collects " quantity-text" for each row from column 8; for example, rows (2,
            ' "CAJA") and (1, "PALET") give " 2-CAJA 1-PALET".
            ObsRef = ObsRef & " " & cantidad & "-" & CStr(Fila.Cells(8).Value)
        Next
        ConsultaSQL("Select telefono from Clientes Where NCliente='" & Replace(txtNCliente.Text, "'", "''") & "'", DsCliente)
        ' If the customer is not found, Telefono stays unset, and the address block ends with
        ' "Telf. " and nothing after it.
        If DsCliente.Tables(0).Rows.Count > 0 Then
            Telefono = ExtraeCampo(DsCliente.Tables(0).Rows(0).Item("telefono"), "", "dd/MM/yy")
        End If


        With Ds.HojaAgencia
            ' Population and province names are the text before the first hyphen, which drops the
            ' " - code" suffix. The package count comes from txtNumBultos, not from the grid's
            ' rows.
            .AddHojaAgenciaRow(Empresa, _
                               lblNombre.Text & vbNewLine & cbDirecciones.Text & vbNewLine & txtCodPostal.Text & " " & cbPoblacion.Text.Split("-")(0) & "(" & cbProvincia.Text.Split("-")(0) & ")" & vbNewLine & "Telf. " & Telefono, _
                              txtNumBultos.Text, _
                               KgTotales, _
                               ObsRef, _
                               IIf(chPortes.Checked, "DEBIDOS", "PAGADOS"), _
                               txtObservaciones.Text, _
                               fechaAlbaran.Day, _
                               TextoMes(fechaAlbaran.Month), _
                               fechaAlbaran.Year, _
                               "", _
                               lbTransportista.Text)
        End With

        Dim dlg As dlgImprimir
        dlg = New dlgImprimir
        dlg.Owner = Me
        ' Delivery notes whose number starts with "P" print with hojaAgenciaB2Antiguo, and all
        ' others print with hojaAgencia2Antiguo. Both are bound to the same data set.
        If Not Strings.Left(lbNAlbaran.Text, 1) = "P" Then
            Dim Cr As New hojaAgencia2Antiguo
            Cr.SetDataSource(Ds)
            dlg.Impresora.ReportSource = Cr
            dlg.Impresora.Refresh()
            dlg.ShowDialog()
        Else
            Dim Cr As New hojaAgenciaB2Antiguo
            Cr.SetDataSource(Ds)
            dlg.Impresora.ReportSource = Cr
            dlg.Impresora.Refresh()
            dlg.ShowDialog()
        End If
    End Sub


End Class
