' Loads one Envios record by NEnvio into this form's header controls and its package grid, and
' lets the user pick a client or carrier by typed code, a search dialog or a maintenance form.
' CargarEnvio reads the record joined to location, carrier and client names. It rebuilds the
' address list through CargaComboDirecciones, fills Tabla from DetalleBultos and finishes with
' CalculaTotal. Client selection from any route ends in CargarDatosCliente, which refreshes the
' address list and the destination fields. Bloquear and Habilitar switch buttons and group boxes
' between browsing and editing, and the grid's edit handlers detach editing-control TextChanged
' handlers when an edit ends.
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrinterSettings
Imports System.Drawing
Imports System.data

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine.ReportDocument
Imports CrystalDecisions.Shared.TableLogOnInfo
Imports CrystalDecisions.Shared.ConnectionInfo
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class dlgDetalleEnvioAntigua
    Inherits System.Windows.Forms.Form

#Region "subciones privados"
    ''' <summary>
    ''' Only the first row of the query is used, and only if one exists; when NEnvio matches
    ''' nothing, every control, the grid and the total keep their previous contents.
    ''' </summary>
    Private Sub CargarEnvio()

        Dim oDS As New DataSet
        Dim oDSAux As New DataSet

        ' The RIGHT OUTER JOIN keeps the Envios row even when its country, province and town codes
        ' do not all match a location chain; the Pais, Provincia and Poblacion columns are then
        ' null. Single quotes in NEnvio are doubled so the literal stays closed.
        ConsultaSQL("SELECT  *,Clientes.Nombre, Poblaciones.Nombre AS Poblacion, Paises.Nombre As Pais, Provincias.Nombre As Provincia,  Transportistas.Nombre AS Transportista, Clientes.Nombre AS Cliente " & _
        " FROM Poblaciones INNER JOIN Paises ON Poblaciones.NPais = Paises.Codigo INNER JOIN Provincias ON Poblaciones.NProvincia = Provincias.Codigo AND Paises.Codigo = Provincias.NPais RIGHT OUTER JOIN" & _
        " Envios ON Paises.Codigo = Envios.NPais AND Poblaciones.Codigo = Envios.NPoblacion AND Provincias.Codigo = Envios.NProvincia LEFT OUTER JOIN" & _
        " Transportistas ON Envios.NTransportista = Transportistas.NTransportista LEFT OUTER JOIN" & _
        " Clientes ON Envios.NCliente = Clientes.NCliente" & _
        " WHERE Envios.NEnvio='" & Replace(NEnvio, "'", "''") & "'", oDS)

        If oDS.Tables(0).Rows.Count > 0 Then
            Dim oFila As DataRow
            lbCodigo.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("NEnvio"), "", "dd/MM/yy")
            txtNExpedicion.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("NumExpedicion"), "", "dd/MM/yy")
            txtNCliente.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("NCliente"), "", "dd/MM/yy")
            ' The second argument to ExtraeCampo changes by column: Oficial gets True,
            ' PortesDebidos False, the two dates Now and the prices 0, while text columns get an
            ' empty string.
            chOficial.Checked = ExtraeCampo(oDS.Tables(0).Rows(0)("Oficial"), True, "dd/MM/yy")
            chPortes.Checked = ExtraeCampo(oDS.Tables(0).Rows(0)("PortesDebidos"), False, "dd/MM/yy")
            ' This call must come before the lines that set cbDirecciones.Text, destination,
            ' postal code and location combos. It clears and refills the address list and may
            ' overwrite those fields with the client's own data; the stored record values are then
            ' written over them.
            CargaComboDirecciones((ExtraeCampo(oDS.Tables(0).Rows(0)("NCliente"), "", "dd/MM/yy")))
            cbDirecciones.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("Direccion"), "", "dd/MM/yy")
            lblNombre.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("Cliente"), "", "dd/MM/yy")
            dtFecha.Value = ExtraeCampo(oDS.Tables(0).Rows(0)("FechaEnvio"), Now, "dd/MM/yy")
            dtFechaEntrega.Value = ExtraeCampo(oDS.Tables(0).Rows(0)("FechaPrevistaLlegada"), Now, "dd/MM/yy")
            txtObservaciones.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("Observaciones"), "", "dd/MM/yy")
            txtNTransportista.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("NTransportista"), "", "dd/MM/yy")
            lbTransportista.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("Transportista"), "", "dd/MM/yy")
            txtNumBultos.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("NumBultos"), "", "dd/MM/yy")
            ' The combos are matched by composed text "Name - Code"; for example, Pais "Francia"
            ' and NPais "33" give "Francia - 33", so the item text must match exactly.
            cbPais.SelectedItem = ExtraeCampo(oDS.Tables(0).Rows(0)("Pais"), "", "dd/MM/yy") + " - " + ExtraeCampo(oDS.Tables(0).Rows(0)("NPais"), "", "dd/MM/yy")
            cbProvincia.SelectedItem = ExtraeCampo(oDS.Tables(0).Rows(0)("Provincia"), "", "dd/MM/yy") + " - " + ExtraeCampo(oDS.Tables(0).Rows(0)("NProvincia"), "", "dd/MM/yy")
            ' Town items carry the postal code in the middle: Poblacion "Lyon", CPostal "69001"
            ' and NPoblacion "7" give "Lyon - 69001 - 7".
            cbPoblacion.SelectedItem = ExtraeCampo(oDS.Tables(0).Rows(0)("Poblacion"), "", "dd/MM/yy") + " - " + ExtraeCampo(oDS.Tables(0).Rows(0)("CPostal"), "", "dd/MM/yy") + " - " + ExtraeCampo(oDS.Tables(0).Rows(0)("NPoblacion"), "", "dd/MM/yy")
            txtCodPostal.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("CPostal"), "", "dd/MM/yy")
            txtDestinatario.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("NombreDestinatario"), "", "dd/MM/yy")
            txtPrecioCoste.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("PrecioCoste"), 0, "dd/MM/yy")
            txtPrecioVenta.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("PrecioVenta"), 0, "dd/MM/yy")
            txtDestino.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("Destino"), 0, "dd/MM/yy")
            lbNAlbaran.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("Nalbaran"), 0, "dd/MM/yy")

            ' Estado falls back to "PENDIENTE" when null; only ENVIADO (yellow) and FINALIZADO
            ' (green) change lbEstado, and any other value leaves the label as it was.
            Select Case ExtraeCampo(oDS.Tables(0).Rows(0)("Estado"), "PENDIENTE", "dd/MM/yy")
                Case "ENVIADO"
                    lbEstado.Text = "ENVIADO"
                    lbEstado.BackColor = Color.FromArgb(252, 250, 148)

                Case "FINALIZADO"
                    lbEstado.Text = "FINALIZADO"
                    lbEstado.BackColor = Color.FromArgb(176, 255, 184)
            End Select

            ' tablaCargada is False for the whole time grid rows are being added and returns to
            ' True only after the last one, so code that reads it can tell a fill from user edits.
            tablaCargada = False
            'cargar tabla con los datos del envio

            ConsultaSQL("SELECT *  FROM DetalleBultos INNER JOIN " & _
            " Envios ON DetalleBultos.NEnvio = Envios.NEnvio " & _
            " WHERE DetalleBultos.NEnvio='" & Replace(NEnvio, "'", "''") & "' ORDER BY NBulto", oDSAux)

            ' Rows are appended to whatever Tabla already holds, in NBulto order; the join with
            ' Envios only limits rows to this NEnvio. Cells 0–8 are, in order: NBulto, Cantidad,
            ' Ancho, Hondo, Largo, metrosCub, kilos, descripcion, tipoBulto.
            For Each oFila In oDSAux.Tables(0).Rows
                Tabla.Rows.Add()
                ' Tabla.Rows.Count - 1 addresses the row just added by Rows.Add().
                Tabla.Rows(Tabla.Rows.Count - 1).Cells(0).Value = ExtraeCampo(oFila("NBulto"), 0, "dd/MM/yy")
                Tabla.Rows(Tabla.Rows.Count - 1).Cells(1).Value = ExtraeCampo(oFila("Cantidad"), 0, "dd/MM/yy")
                Tabla.Rows(Tabla.Rows.Count - 1).Cells(2).Value = ExtraeCampo(oFila("Ancho"), 0, "dd/MM/yy")
                Tabla.Rows(Tabla.Rows.Count - 1).Cells(3).Value = ExtraeCampo(oFila("Hondo"), 0, "dd/MM/yy")
                Tabla.Rows(Tabla.Rows.Count - 1).Cells(4).Value = ExtraeCampo(oFila("Largo"), 0, "dd/MM/yy")
                Tabla.Rows(Tabla.Rows.Count - 1).Cells(5).Value = ExtraeCampo(oFila("metrosCub"), 0, "dd/MM/yy")
                Tabla.Rows(Tabla.Rows.Count - 1).Cells(6).Value = ExtraeCampo(oFila("kilos"), 0, "dd/MM/yy")
                Tabla.Rows(Tabla.Rows.Count - 1).Cells(7).Value = ExtraeCampo(oFila("descripcion"), "", "dd/MM/yy")
                Tabla.Rows(Tabla.Rows.Count - 1).Cells(8).Value = ExtraeCampo(oFila("tipoBulto"), "", "dd/MM/yy")

            Next
            tablaCargada = True
            ' Runs after the fill so lbTotal reflects the metrosCub values just loaded into column
            ' 5.
            CalculaTotal()

        End If


    End Sub
    ''' <summary>
    ''' Sums column 5 (cubic metres) of every grid row. A cell that cannot convert to Double
    ''' counts as 0, so cells 0.5, "abc" and 1.25 give "1.75".
    ''' </summary>
    Private Sub CalculaTotal()
        Dim MetrosLinea As Double
        Dim Total As Double = 0
        For Each fila As DataGridViewRow In Tabla.Rows
            Try
                ' The implicit conversion from the cell's Object value is what can throw; an empty
                ' cell (Nothing) converts to 0 without an exception.
                MetrosLinea = fila.Cells(5).Value
            Catch ex As Exception
                MetrosLinea = 0
            End Try

            Total = Total + MetrosLinea
        Next
        lbTotal.Text = Format(Total, "0.00")

    End Sub
    ''' <summary>
    ''' The prefix is the last two digits of the current year, since Mid from position 3 of "2025"
    ''' gives "25". If no NEnvio starts with "25", the result is "2500001". Otherwise characters 3–7
    ''' of the string maximum are incremented: "2500057" gives "00057", so 57 + 1 = 58 and the
    ''' result is "2500058". After "2599999" the counter becomes 100000 and the result has eight
    ''' characters.
    ''' </summary>
    Private Function AsignarCodigoEnvio() As String

        'Creamos los DataSet
        Dim oDS As New DataSet

        ConsultaSQL("SELECT MAX(NEnvio) as Maximo FROM Envios WHERE NEnvio" & " LIKE '" & Mid(Year(Date.Now), 3, 4) & "%'", oDS)

        ' MAX always returns one row, null when nothing matches, so Rows(0) exists and the empty
        ' default marks the first number of the year.
        If ExtraeCampo(oDS.Tables(0).Rows(0)(0), "", "dd/MM/yy") = "" Then
            Return Mid(Year(Date.Now), 3, 4) & "00001"
        Else
            Return Mid(Year(Date.Now), 3, 4) & Format(CDbl(Mid(ExtraeCampo(oDS.Tables(0).Rows(0)(0), "", "dd/MM/yy"), 3, 5)) + 1, "00000")
        End If
    End Function
    ''' <summary>
    ''' True is the editing state: only Guardar and Cancelar are active, while Nuevo, Modificar,
    ''' Imprimir and Cerrar are off. False reverses every button, so the two groups are never
    ''' enabled together.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)


        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnImprimir.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo

        btnCerrar.Enabled = Not activo

    End Sub
    ''' <summary>
    ''' Disabling a group box disables all controls inside it, so this locks or unlocks the client,
    ''' shipment-data and GroupBox1 sections as a whole.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)

        gbCliente.Enabled = activo
        gbDatosEnvio.Enabled = activo
        GroupBox1.Enabled = activo

    End Sub
    ''' <summary>
    ''' Enter with a code runs the lookup; Enter on an empty box opens the client search instead.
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
    Private Sub CargarDatosCliente()
        Dim oDS As New DataSet


        If txtNCliente.Text <> "" Then

            ' The leading % makes this a suffix match: typing "12" can match "12", "0012" or
            ' "112". The first returned row wins and its full code replaces the typed text.
            ConsultaSQL(" SELECT  Clientes.NCliente AS Codigo, Clientes.Nombre FROM Clientes" & _
            " WHERE NCliente LIKE '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "'", oDS)

            If oDS.Tables(0).Rows.Count > 0 Then
                txtNCliente.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy")
                lblNombre.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                txtNExpedicion.Focus()
                ' Focus moves on before the address list loads, so the user continues with the
                ' expedition number.
                CargaComboDirecciones(ExtraeCampo(oDS.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy"))

            Else
                ' With no match the typed code is kept, the name is cleared and focus returns for
                ' correction.
                lblNombre.Text = ""
                txtNCliente.Focus()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Item 0 is always " - Ninguno - ". With stored delivery addresses, the first of them (index
    ''' 1) is selected and the destination fields are untouched. Without them, the client's own
    ''' address becomes item 1 and fills destinatario, postal code and location combos. If the
    ''' client itself is missing, those fields are cleared and the combos reset to index 0.
    ''' </summary>
    Private Sub CargaComboDirecciones(ByVal NCliente As String)

        Dim oDS As New DataSet
        Dim oFila As DataRow

        ConsultaSQL("Select Direccion FROM DireccionesEntregaCliente WHERE (NCliente = '" & Replace(NCliente, "'", "''") & "')", oDS)

        cbDirecciones.Items.Clear()
        cbDirecciones.Items.Add(" - Ninguno - ")
        For Each oFila In oDS.Tables(0).Rows
            cbDirecciones.Items.Add(ExtraeCampo(oFila("Direccion"), "", "dd/MM/yy"))
        Next

        If cbDirecciones.Items.Count > 1 Then
            cbDirecciones.SelectedIndex = 1

        Else
            cbDirecciones.SelectedIndex = 0
            ' LEFT joins return the client even without matching country, province or town;
            ' Provincias is joined on its code alone.
            ConsultaSQL("Select Clientes.Direccion,Clientes.Nombre,Clientes.CPostal,Poblaciones.Nombre AS Poblacion,Clientes.NPais,Clientes.NProvincia,Clientes.NPoblacion, Paises.Nombre As Pais, Provincias.Nombre As Provincia " & _
            " from Clientes LEFT OUTER JOIN Paises ON Clientes.NPais = Paises.Codigo LEFT OUTER JOIN Poblaciones ON Clientes.NPoblacion = Poblaciones.Codigo LEFT OUTER JOIN Provincias ON Clientes.NProvincia = Provincias.Codigo" & _
            " Where NCLiente='" & Replace(NCliente, "'", "''") & "'", oDS)

            If oDS.Tables(0).Rows.Count > 0 Then
                cbDirecciones.Items.Add(ExtraeCampo(oDS.Tables(0).Rows(0)("Direccion"), "", "dd/MM/yy"))
                txtDestinatario.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                txtCodPostal.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("CPostal"), "", "dd/MM/yy")
                cbPais.SelectedItem = ExtraeCampo(oDS.Tables(0).Rows(0)("Pais"), "", "dd/MM/yy") + " - " + ExtraeCampo(oDS.Tables(0).Rows(0)("NPais"), "", "dd/MM/yy")
                cbProvincia.SelectedItem = ExtraeCampo(oDS.Tables(0).Rows(0)("Provincia"), "", "dd/MM/yy") + " - " + ExtraeCampo(oDS.Tables(0).Rows(0)("NProvincia"), "", "dd/MM/yy")
                cbPoblacion.SelectedItem = ExtraeCampo(oDS.Tables(0).Rows(0)("Poblacion"), "", "dd/MM/yy") + " - " + ExtraeCampo(oDS.Tables(0).Rows(0)("CPostal"), "", "dd/MM/yy") + " - " + ExtraeCampo(oDS.Tables(0).Rows(0)("NPoblacion"), "", "dd/MM/yy")
                ' Index 1 is the client's main address added just above, after " - Ninguno - ".
                cbDirecciones.SelectedIndex = 1
            Else
                txtDestinatario.Text = ""
                txtCodPostal.Text = ""
                cbPais.SelectedIndex = 0
                cbProvincia.SelectedIndex = 0
                cbPoblacion.SelectedIndex = 0
            End If

        End If
    End Sub
    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
    'Cuando hace click en el buscador, abre un formulario y en caso de que este lo cierre con el botón Aceptar,
    'comprueba la variable código del formulario de búsqueda
    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        ' An empty Codigo after the dialog closes means nothing was chosen. Otherwise
        ' CargarDatosCliente queries again so the address list and destination fields follow the
        ' new client.
        Dim oBuscador As New dlgBuscador
        oBuscador.TipoBuscador = dlgBuscador.Buscadores.Clientes
        oBuscador.Owner = Me
        oBuscador.Cargar = True
        oBuscador.ShowDialog()
        If oBuscador.Codigo <> "" Then
            txtNCliente.Text = oBuscador.Codigo
            lblNombre.Text = oBuscador.Nombre
            CargarDatosCliente()
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here once its
        ' results have been read.
        oBuscador.Dispose()
    End Sub
    Private Sub btnClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClientes.Click
        Dim oClientes As New frmClientes
        oClientes.Owner = Me

        oClientes.ShowDialog()

        ' ok is read before Dispose so the chosen codigo and nombre are still available.
        If oClientes.ok Then
            txtNCliente.Text = oClientes.codigo
            lblNombre.Text = oClientes.nombre
            CargarDatosCliente()
        End If
        oClientes.Dispose()
    End Sub
    Private Sub txtNTransportista_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNTransportista.KeyDown
        Dim oDS As New DataSet
        ' Same suffix match as the client lookup, but a failed lookup clears the typed code
        ' instead of keeping it.
        If e.KeyCode = Keys.Enter And txtNTransportista.Text <> "" Then


            ConsultaSQL("SELECT * FROM Transportistas WHERE NTransportista" & " LIKE '%" & Replace(Trim(txtNTransportista.Text), "'", "''") & "'", oDS)

            If oDS.Tables(0).Rows.Count > 0 Then
                txtNTransportista.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("NTransportista"), "", "dd/MM/yy")
                lbTransportista.Text = ExtraeCampo(oDS.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
            Else
                txtNTransportista.Text = ""
                txtNTransportista.Focus()
            End If
        ElseIf e.KeyCode = Keys.Enter And txtNTransportista.Text = "" Then
            btnBuscarTransportista.PerformClick()
        End If
    End Sub
    Private Sub txtNTransportista_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNTransportista.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
    ''' <summary>
    ''' Unlike the client search, this one fills only the code and name and runs no further query.
    ''' </summary>
    Private Sub btnBuscarTransportista_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarTransportista.Click
        Dim oBuscador As New dlgBuscador
        oBuscador.Owner = Me
        oBuscador.TipoBuscador = dlgBuscador.Buscadores.Transportistas
        oBuscador.ShowDialog()
        If oBuscador.Codigo <> "" Then
            txtNTransportista.Text = oBuscador.Codigo
            lbTransportista.Text = oBuscador.Nombre
        End If
        oBuscador.Dispose()
    End Sub
    ''' <summary>
    ''' Origen is set to True before the dialog opens; on Ok the returned Codigo and Descripcion
    ''' fill the carrier fields.
    ''' </summary>
    Private Sub btnTransportistas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransportistas.Click
        Dim f As New dlgTransportistas
        f.Owner = Me
        f.Origen = True
        f.ShowDialog()

        If f.Ok Then
            txtNTransportista.Text = f.Codigo
            lbTransportista.Text = f.Descripcion
        End If
        f.Dispose()
    End Sub
    Private Sub Tabla_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellClick
        If Tabla.SelectedCells.Count > 0 Then
            ' Entering edit mode on a single click, with the cell text selected, lets the user
            ' type over a value straight away.
            Tabla.BeginEdit(True)
        End If
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub
    Private Sub Tabla_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellEndEdit


        ' The grid reuses its editing controls, so the TextChanged handlers come off after each
        ' edit. Otherwise the same handler would run once more for every past edit. The Nothing
        ' checks cover edits in which a field was never set.
        If Not EditingControlNum Is Nothing Then
            RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        End If
        If Not EditingControlCar Is Nothing Then
            RemoveHandler EditingControlCar.TextChanged, AddressOf editingControlCar_TextChanged
        End If

    End Sub
    ''' <summary>
    ''' Detached in Tabla_CellEndEdit; passes 6 to FormatoTextBox, whereas the handler for
    ''' EditingControlCar passes 55.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, 6)

    End Sub
    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, 55)

    End Sub
#End Region

End Class
