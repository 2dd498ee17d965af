''' <summary>
''' Edits the local label-printer settings and the Azkar country code table. On load it reads the
''' first ImpresoraEtiquetas row from a new clsDatosLocales, fills the printer combo with installed
''' printers, copies the row into the controls and binds dtPaisesAzkar to the grid. Accepting
''' rebuilds the table as a single row from the controls, saves it, and passes the grid-edited
''' country table to clsEnvio for saving. Cancelling saves nothing. The two radio buttons choose
''' whether a port or an installed printer is offered for selection.
''' </summary>
Public Class dlgConfigGeneral
    ''' <summary>
    ''' Filled in Load and saved in btnAceptar_Click. Because it is the grid's DataSource, edits
    ''' made in dgPaisesAzkar land directly in this table.
    ''' </summary>
    Dim dtPaisesAzkar As DataTable

    Private Sub txtVenta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCompra_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Nothing is written, so the stored settings stay as they were loaded.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim datosLcoales As New clsDatosLocales

        ' Clearing first keeps the table at exactly one row, the row that Load reads at index 0.
        ' The arguments follow the column order of AddImpresoraEtiquetasRow.
        datosLcoales.DatosLocales.ImpresoraEtiquetas.Rows.Clear()
        datosLcoales.DatosLocales.ImpresoraEtiquetas.AddImpresoraEtiquetasRow(cbPuertoEtiq.Text, txtRuta.Text, txtRutaEnvio.Text, txtRutaEnvio2.Text, txtRutaAzkar.Text, txtRutaUbicaciones.Text, rbImpresora.Checked, cbImpresoraEtiquetas.Text)
        datosLcoales.Guardar()
        clsEnvio.GuardarTablaCodigosPaisAzkar(dtPaisesAzkar)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dlgConfigGeneral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim datosLocales As New clsDatosLocales
        ' Index 0 means the table must already hold a row when the dialog opens.
        Dim rowImpresoraEtiquetas As dsDatosLocales.ImpresoraEtiquetasRow = datosLocales.DatosLocales.ImpresoraEtiquetas(0)

        ' Runs before the stored name is assigned, so the first installed printer is only a
        ' default that the saved NombreImpresora then replaces.
        CargarComboImpresoras()
        ' Any failure reading these values is swallowed. The radio buttons and printer combo then
        ' keep their defaults, while the port and path fields below are still loaded.
        Try
            rbImpresora.Checked = rowImpresoraEtiquetas.Impresora
            rbPuerto.Checked = Not rowImpresoraEtiquetas.Impresora
            cbImpresoraEtiquetas.Text = rowImpresoraEtiquetas.NombreImpresora
        Catch
        End Try
        cbPuertoEtiq.Text = rowImpresoraEtiquetas.Puerto
        txtRuta.Text = rowImpresoraEtiquetas.RutaEtiquetas
        txtRutaEnvio.Text = rowImpresoraEtiquetas.RutaEtiquetasEnvio
        txtRutaEnvio2.Text = rowImpresoraEtiquetas.RutaEtiquetasEnvio2
        txtRutaAzkar.Text = rowImpresoraEtiquetas.RutaAzkar
        txtRutaUbicaciones.Text = rowImpresoraEtiquetas.RutaUbicaciones
        dtPaisesAzkar = clsEnvio.CargarTablaCodigosPaisAzkar("")
        ' Without this the grid would add a column for every table field. Only the three designer
        ' columns, mapped by field name below, are shown.
        dgPaisesAzkar.AutoGenerateColumns = False
        cNPais.DataPropertyName = "NPais"
        cPais.DataPropertyName = "Nombre"
        cCodigoAzkar.DataPropertyName = "Codigo"
        dgPaisesAzkar.DataSource = dtPaisesAzkar
    End Sub

    Private Sub CargarComboImpresoras()
        For Each impresora As String In Printing.PrinterSettings.InstalledPrinters
            cbImpresoraEtiquetas.Items.Add(impresora)
        Next
        If cbImpresoraEtiquetas.Items.Count > 0 Then
            cbImpresoraEtiquetas.SelectedItem = cbImpresoraEtiquetas.Items.Item(0)
        End If
    End Sub

    Private Sub btnCarpetas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarpetas.Click
        ' The text changes only on OK, so cancelling the file dialog keeps the current path.
        If Abrir.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtRuta.Text = Abrir.FileName
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Abrir.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtRutaEnvio.Text = Abrir.FileName
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Abrir.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtRutaEnvio2.Text = Abrir.FileName
        End If
    End Sub

    Private Sub btnRutaAzkar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRutaAzkar.Click
        ' Uses Abrir2, a separate file dialog from the one the other path buttons share.
        If Abrir2.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtRutaAzkar.Text = Abrir2.FileName
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Abrir.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtRutaUbicaciones.Text = Abrir.FileName
        End If
    End Sub

    Private Sub rbImpresora_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbImpresora.CheckedChanged
        ' Exactly one of the two combos is visible: the installed-printer list when rbImpresora is
        ' checked, the port list otherwise.
        cbPuertoEtiq.Visible = Not rbImpresora.Checked
        cbImpresoraEtiquetas.Visible = rbImpresora.Checked
    End Sub

    Private Sub rbPuerto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPuerto.CheckedChanged
        ' Uses the same logic as rbImpresora_CheckedChanged and also reads rbImpresora, so the
        ' result is the same whichever radio raises the event.
        cbPuertoEtiq.Visible = Not rbImpresora.Checked
        cbImpresoraEtiquetas.Visible = rbImpresora.Checked
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub
End Class
