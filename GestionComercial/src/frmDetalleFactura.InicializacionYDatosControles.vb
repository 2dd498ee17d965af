' Runs the invoice detail form: it loads one of several invoice sources into a clsFacturaSalida
' held in Factura, copies that object into the form's controls, and refreshes the calculated
' totals, due dates, VAT breakdown and client risk warning. Load picks the source,
' ActualizarDatosControles fills every control, and ActualizarDatosControlesCalculados refreshes
' only the derived figures. CalcularTotal and GenerarVencimientos do the same refresh after edits.
' The shared BloqueoCalculos flag is raised around bulk control updates so that these two
' recalculation entry points return early while controls are being filled. A timer and a
' serial-port reader are started on load, reopened on activation, and stopped on close.
Imports GestionComercial.ModuloComun
Imports System.Math
Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records whether the last CargarDatosCliente call blanked the client because the risk check
    ''' rejected it. It is reset to False at the start of every such call.
    ''' </summary>
    Private mClienteRechazadoPorRiesgo As Boolean = False

    Private Sub frmDetalleFactura_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' Runs each time the form regains focus, so the serial reader is reopened if another form
        ' closed the shared port.
        If Not Principal.PuertoSerie.IsOpen Then Principal.IniciarLectorPuertoSerie()
    End Sub

    Private Sub frmDetalleFactura_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The timer is stopped before the port is closed, so no tick can run between the two
        ' steps.
        TimerLectorPuertoSerie.Stop()
        TimerLectorPuertoSerie.Enabled = False
        If Principal.PuertoSerie.IsOpen Then
            Principal.CerrarLectorPuertoSerie()
            Principal.PuertoSerie.Close()
        End If
    End Sub

    Private Sub frmDetalleFactura_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' The Ctrl+Alt+N jump between linked invoices is only offered outside edit mode, because
        ' it replaces Factura with a read-only copy.
        If Not Editando Then
            'Alt+Ctrl+N
            If e.Control And e.Alt And e.KeyCode = Keys.N And Not verB Then
                Dim dsSerieAutofacturaX As Data.DataSet
                ' Single quotes in the number are doubled so the value can sit inside the SQL
                ' string literal.
                ConsultaSQL("Select NFactura from Facturas Where NFactura2='" & Replace(NFacturaCargar, "'", "''") & "'", dsSerieAutofacturaX)
                ' If no linked invoice exists, nothing changes and verB keeps its value.
                If dsSerieAutofacturaX.Tables(0).Rows.Count > 0 Then
                    NFacturaCargar = ExtraeCampo(dsSerieAutofacturaX.Tables(0).Rows(0).Item("NFactura"), "", "dd/MM/yy")
                    Factura = New clsFacturaSalida(NFacturaCargar, False)
                    ActualizarDatosControles()
                    Habilitar(False)
                    verB = True
                    Me.Text = "Detalle de Factura '"
                End If
            ElseIf e.Control And e.Alt And e.KeyCode = Keys.N And verB Then
                Dim dsSerieAutofacturaX As Data.DataSet
                ConsultaSQL("Select NFactura2 from Facturas Where NFactura='" & Replace(NFacturaCargar, "'", "''") & "'", dsSerieAutofacturaX)
                If dsSerieAutofacturaX.Tables(0).Rows.Count > 0 Then
                    NFacturaCargar = ExtraeCampo(dsSerieAutofacturaX.Tables(0).Rows(0).Item("NFactura2"), "", "dd/MM/yy")
                    Factura = New clsFacturaSalida(NFacturaCargar, False)
                    ActualizarDatosControles()
                    Habilitar(False)
                    verB = False
                    Me.Text = "Detalle de Factura"
                End If
            End If

        End If

        Select Case e.KeyCode
            Case Keys.F2
                btnNuevo.PerformClick()
            Case Keys.F3
                btnModificar.PerformClick()
            Case Keys.Escape
                ' Escape cancels the current edit when Cancel is enabled; otherwise it closes the
                ' form.
                If btnCancelar.Enabled Then btnCancelar.PerformClick() Else btnCerrar.PerformClick()
            Case Keys.F4
                btnGuardar.PerformClick()
            Case Keys.Enter
                ' Enter is left alone in the observations box so it can take line breaks;
                ' elsewhere SendEnter moves focus onward.
                If ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
            Case Keys.N And e.Alt And e.Control
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                If NFacturaCargar = "" Then CargarComboSeries()
        End Select
    End Sub

    Private Sub frmDetalleFactura_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character 13 is Enter. Marking it handled stops the keystroke from reaching the focused
        ' control, which matches the focus move done in KeyDown.
        If e.KeyChar = Convert.ToChar(13) Then
            If ActiveControl.Name = "txtObservaciones" Then
                Exit Sub
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub CargarComboRepresentantes()
        Dim dtRepresentantes As New DataTable
        ' The UNION adds a row with an empty name and NRepresentante '0', so the combo can show
        ' "no representative".
        ConsultaSQL("SELECT '' AS Nombre, '0' as NRepresentante UNION SELECT Nombre,NRepresentante FROM Representantes", dtRepresentantes, -1)
        cbRepresentante.ValueMember = "NRepresentante"
        cbRepresentante.DisplayMember = "Nombre"
        cbRepresentante.DataSource = dtRepresentantes
    End Sub

    Private Sub CargaValoresPredeterminados()
        Dim dsConfiguracionGeneral As New Data.DataSet
        ConsultaSQL("Select * from ConfiguracionGeneral", dsConfiguracionGeneral)

        ' Only the first configuration row is read. With no rows, the column visibility set in the
        ' designer and the current SerieDevolucion are left as they are.
        If dsConfiguracionGeneral.Tables(0).Rows.Count > 0 Then
            ' Each flag read below shows or hides one grid column of the invoice lines.
            Dim bMostrarReferenciasVentas As Boolean = ExtraeCampo(dsConfiguracionGeneral.Tables(0).Rows(0).Item("MostrarReferenciaVentas"), False, "dd/MM/yy")
            If bMostrarReferenciasVentas Then
                cReferencia.Visible = True
            Else
                cReferencia.Visible = False
            End If

            Dim bMostrarCodBarrasVentas As Boolean = ExtraeCampo(dsConfiguracionGeneral.Tables(0).Rows(0).Item("MostrarCodBarrasVentas"), False, "dd/MM/yy")
            If bMostrarCodBarrasVentas Then
                cCodBarras.Visible = True
            Else
                cCodBarras.Visible = False
            End If

            Dim bMostrarCodBarras2Ventas As Boolean = ExtraeCampo(dsConfiguracionGeneral.Tables(0).Rows(0).Item("MostrarCodBarras2Ventas"), False, "dd/MM/yy")
            If bMostrarCodBarras2Ventas Then
                cCodBarras2.Visible = True
            Else
                cCodBarras2.Visible = False
            End If

            Dim bMostrarReferenciasClienteVentas As Boolean = ExtraeCampo(dsConfiguracionGeneral.Tables(0).Rows(0).Item("MostrarReferenciaClienteVentas"), False, "dd/MM/yy")
            If bMostrarReferenciasClienteVentas Then
                cReferenciaCliente.Visible = True
            Else
                cReferenciaCliente.Visible = False
            End If

            Dim bMostrarCodBarrasClienteVentas As Boolean = ExtraeCampo(dsConfiguracionGeneral.Tables(0).Rows(0).Item("MostrarCodBarrasClienteVentas"), False, "dd/MM/yy")
            If bMostrarCodBarrasClienteVentas Then
                cCodBarrasCliente.Visible = True
            Else
                cCodBarrasCliente.Visible = False
            End If

            Dim bMostrarReferenciasProveedorVentas As Boolean = ExtraeCampo(dsConfiguracionGeneral.Tables(0).Rows(0).Item("MostrarReferenciaProveedorVentas"), False, "dd/MM/yy")
            If bMostrarReferenciasProveedorVentas Then
                cReferenciaProveedor.Visible = True
            Else
                cReferenciaProveedor.Visible = False
            End If

            Dim bMostrarCodBarrasProveedorVentas As Boolean = ExtraeCampo(dsConfiguracionGeneral.Tables(0).Rows(0).Item("MostrarCodBarrasProveedorVentas"), False, "dd/MM/yy")
            If bMostrarCodBarrasProveedorVentas Then
                cCodBarrasProveedor.Visible = True
            Else
                cCodBarrasProveedor.Visible = False
            End If

            ' Falls back to "D" as the return series when the setting gives no value.
            SerieDevolucion = ExtraeCampo(dsConfiguracionGeneral.Tables(0).Rows(0).Item("SerieDevolucionesVentas"), "D", "dd/MM/yy")
        End If
    End Sub

    Private Sub frmDetalleFactura_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' An empty invoice is created first so that Factura is never Nothing while the combos
        ' load.
        Factura = New clsFacturaSalida()

        ConfiguracionVersionModulos()
        CargaValoresPredeterminados()
        Habilitar(False)

        ' Takes the first series flagged as proforma. If there is none, SerieProforma is not
        ' assigned.
        Dim dtSeries As DataTable = clsFacturaSalida.CargarTablaSeries("AND Proforma='True'")
        If dtSeries.Rows.Count > 0 Then SerieProforma = ExtraeCampo(dtSeries.Rows(0).Item("Serie"), "", "dd/MM/yy")

        ' The lock is held while the combos are filled, so any selection change they trigger does
        ' not start a recalculation.
        BloqueoCalculos = True
        CargarCombos()
        CargarComboSeries()
        CargarComboRepresentantes()
        BloqueoCalculos = False

        txtNCliente.Focus()


        ' The sources are tried in order: pending delivery notes, an invoice to view, an invoice
        ' to rectify, otherwise a new blank invoice. Only the first source that applies is used.
        If dtAlbaranes.Rows.Count > 0 Then
            Factura = New clsFacturaSalida(dtAlbaranes)

            ' An invoice built from delivery notes gets a new number for its series and date, and
            ' the form opens editable.
            Factura.NFactura = clsFacturaSalida.AsignarCodigo(Factura.SerieFactura, Factura.Fecha, True, Factura.NFactura)
            ActualizarDatosControles()
            Habilitar(True)
        ElseIf NFacturaCargar <> "" Then
            ' A plain lookup opens the stored invoice read-only.
            Factura = New clsFacturaSalida(NFacturaCargar, False)
            ActualizarDatosControles()
            Habilitar(False)
        ElseIf NFacturaRectificar <> "" Then
            ' The True argument asks for a rectifying copy. Like the delivery-note case, it gets a
            ' fresh number and opens editable, then the return-reason button is triggered so the
            ' user picks a reason.
            Factura = New clsFacturaSalida(NFacturaRectificar, True)

            Factura.NFactura = clsFacturaSalida.AsignarCodigo(Factura.SerieFactura, Factura.Fecha, True, Factura.NFactura)
            ActualizarDatosControles()
            Habilitar(True)

            btnAsignarMotivoDevolucionDetalle.PerformClick()
        Else
            Nuevo()
        End If

        TimerLectorPuertoSerie.Enabled = True
        TimerLectorPuertoSerie.Start()
    End Sub

    ''' <summary>
    ''' Only hides controls for modules that are switched off; nothing here makes a control visible
    ''' again.
    ''' </summary>
    Private Sub ConfiguracionVersionModulos()
        If VersionAutonomos Then
            cMedida.Visible = False
            cTasas.Visible = False
            cTotalTasas.Visible = False
        End If
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor.Visible = False
        End If

        If Not moduloRepresentantes Then
            gbRepresentante.Visible = False
            cPorcCom.Visible = False
            cValCom.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Copies every property of Factura into the controls. BloqueoCalculos stays raised for the
    ''' whole copy so that the many change events do not recalculate from half-filled controls.
    ''' </summary>
    Private Sub ActualizarDatosControles()
        BloqueoCalculos = True

        ckDevolucion.Checked = Factura.Devolucion
        txtNFacturaRectificar.Text = Factura.NFacturaRectificada
        cbMotivoDevolucionDefecto.SelectedValue = Factura.NMotivoDevolucionDefecto

        ' FindStringExact returns -1 when the series is not listed. The next line then falls back
        ' to the first series.
        cbSerie.SelectedIndex = cbSerie.FindStringExact(Factura.SerieFactura)
        If cbSerie.SelectedIndex < 0 And cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
        dtFecha.Value = Factura.Fecha
        ' Mid from position 2 drops the first character of the number. For example, "F00042" is
        ' shown as "00042".
        lbNFactura.Text = Mid(Factura.NFactura, 2)
        chIvaXLinea.Checked = Factura.IvaXLinea
        txtNCliente.Text = Factura.NCliente
        txtCliente.Text = Factura.NombreCliente
        txtObservaciones.Text = Factura.Observaciones
        chDescuento.Checked = Factura.Descuento
        chDescuento2.Checked = Factura.Descuento2
        cbTipoCalculoDescuentos.SelectedIndex = Factura.TipoCalculoDescuentoComercial
        cbTipoIVA.SelectedValue = Factura.NTipoIva
        cbTipoRetencion.SelectedValue = Factura.NTipoRetencion
        txtDtoPPago.Text = Factura.DescuentoProntoPago.ToString
        lbNFPago.Text = Factura.NFormaPago
        lbFPago.Text = Factura.NombreFormaPago
        cbFormaPago.SelectedIndex = Factura.TipoFormaPago
        txtEmailEnvioCliente.Text = Factura.EmailEnvioCliente
        txtFaxEnvioCliente.Text = Factura.FaxEnvioCliente

        If cbMotivoDevolucionDefecto.SelectedIndex < 0 And cbMotivoDevolucionDefecto.Items.Count > 0 Then cbMotivoDevolucionDefecto.SelectedIndex = 0

        cbRepresentante.SelectedValue = Factura.NRepresentante
        ckImprimirRepresentante.Checked = Factura.ImprimirRepresentante

        ' The address list for the client is loaded first, then the stored text is written over
        ' the selection. This way the invoice's own address shows even if it is not in the list.
        CargaComboDirecciones(Factura.NCliente)
        cbDirecciones.SelectedValue = 0
        cbDirecciones.Text = Factura.DireccionEnvio
        txtDireccion.Text = Factura.DireccionEntrega
        txtCodPostal.Text = Factura.CPostal
        txtPoblacion.Text = Factura.Poblacion
        txtProvincia.Text = Factura.Provincia
        txtPais.Text = Factura.Pais
        chImprimirObservaciones.Checked = Factura.ImprimirObservaciones
        txtPortes.Text = Factura.GastosSuplidos.ToString

        'Cuentas bancarias
        CargarComboCuentasBancarias(Factura.NCliente)
        ' Reloading the accounts preselects the first real account. These lines then override that
        ' with the account stored on the invoice.
        cbCuentas.SelectedValue = Factura.NCuentaBancaria
        cbCuentas.Text = Factura.NombreCuentaBancaria
        txtEntidadCuenta.Text = Factura.EntidadCuentaBancaria
        txtOficinaCuenta.Text = Factura.OficinaCuentaBancaria
        txtDCCuenta.Text = Factura.DCCuentaBancaria
        txtCuentaCuenta.Text = Factura.CuentaCuentaBancaria
        lbIBANCuenta.Text = Factura.IBANCuentaBancaria

        'Envio de copias
        chEnviarCopiaCliente.Checked = Factura.EnviarCopiaCliente

        ' Values 1, 2 and 3 pick e-mail, post or fax. Any other value leaves the radio buttons as
        ' they were.
        Select Case Factura.TipoEnvioCopiaCliente
            Case 1
                rbEnvioEMail.Checked = True
                txtEmailEnvioCliente.Text = Factura.EmailEnvioCliente
            Case 2
                rbEnvioCorreoPostal.Checked = True
            Case 3
                rbEnvioFax.Checked = True
                txtFaxEnvioCliente.Text = Factura.FaxEnvioCliente
        End Select


        chEnviarCopiaRepresentante.Checked = Factura.EnviarCopiaRepresentante

        ckIncluirEnIntrastat.Checked = Factura.IncluirEnIntrastat
        lbNNaturalezaTransaccionIntrastat.Text = Factura.NNaturalezaTransaccionIntrastat
        lbNombreNaturalezaTransaccionIntrastat.Text = Factura.NombreNaturalezaTransaccionIntrastat
        lbNModoTransporteIntrastat.Text = Factura.NModoTransporteIntrastat
        lbNombreModoTransporteIntrastat.Text = Factura.NombreModoTransporteIntrastat
        lbNPuertoIntrastat.Text = Factura.NPuertoIntrastat
        lbNombrePuertoIntrastat.Text = Factura.NombrePuertoIntrastat
        lbNIncotermIntrastat.Text = Factura.NIncotermIntrastat
        lbNombreIncotermIntrastat.Text = Factura.NombreIncotermIntrastat
        lbNRegimenEstadisticoIntrastat.Text = Factura.NRegimenEstadisticoIntrastat
        lbNombreRegimenEstadisticoIntrastat.Text = Factura.NombreRegimenEstadisticoIntrastat

        ' The line grid is rebuilt in the order of dtDetalleFactura. The tax loop below relies on
        ' this order when it uses NLinea as a row index.
        dgConceptos.Rows.Clear()
        For Each LineaFactura As dsAplicacion.DetalleFacturaSalidaRow In Factura.dtDetalleFactura
            Dim Pos As Integer = dgConceptos.Rows.Add
            AsignarDatosFilaTabla(LineaFactura, dgConceptos.Rows(Pos))
        Next

        dgHistorial.Rows.Clear()
        For Each filaHistorial As dsAplicacion.HistorialEnvioRow In Factura.dtHistorialEnvios
            dgHistorial.Rows.Add(Format(filaHistorial.Fecha, "dd/MM/yy HH:mm"), filaHistorial.ACliente, filaHistorial.ARepresentante)
        Next

        Dim representante As New clsRepresentante("")
        ' This replaces the value set from Factura.EnviarCopiaRepresentante above with the
        ' selected representative's saved option for invoices.
        chEnviarCopiaRepresentante.Checked = representante.CargaOpcionEnvioRepresentante(cbRepresentante.SelectedValue, clsOpcionEnviarRepresentante.TiposDocumentos.Factura)


        ' ''''''''Calcular importes''''''''
        Dim dvTasas As New DataView(Factura.dtTasas, "", "NLinea", DataViewRowState.CurrentRows)
        Dim dtTasasLinea As New dsAplicacion.TasasDocumentosDataTable()
        Dim importeTasasLinea As Decimal

        ' -1 marks that no group has started, so the first row does not flush an empty table.
        Dim lineaActual As Integer = -1
        For Each dfRow As DataRow In dvTasas.ToTable().Rows
            If lineaActual <> dfRow("NLinea") Then
                If lineaActual <> -1 Then
                    dgConceptos.Rows(lineaActual).Cells(cTasas.Index).Tag = dtTasasLinea
                    dgConceptos.Rows(lineaActual).Cells(cTotalTasas.Index).Value = importeTasasLinea
                    dtTasasLinea = New dsAplicacion.TasasDocumentosDataTable()
                    importeTasasLinea = 0
                End If
            End If
            lineaActual = CInt(dfRow("Nlinea"))

            ' The article number is taken from the grid row at index NLinea. This assumes NLinea
            ' matches the zero-based position of the line in dgConceptos.
            dtTasasLinea.AddTasasDocumentosRow(dgConceptos.Rows(lineaActual).Cells(cNArticulo.Index).Value, dfRow("NTasa"), dfRow("Nombre"), dfRow("Precio"), lineaActual)

            importeTasasLinea += dfRow("Precio")

        Next dfRow
        ' The loop flushes a group only when the next line starts, so the last group is written
        ' here. It is skipped when there are no taxes at all.
        If dtTasasLinea.Rows.Count > 0 Then
            dgConceptos.Rows(lineaActual).Cells(cTasas.Index).Tag = dtTasasLinea
            dgConceptos.Rows(lineaActual).Cells(cTotalTasas.Index).Value = importeTasasLinea
        End If
        'Fin importes tasas

        ActualizarDatosControlesCalculados()

        BloqueoCalculos = False
    End Sub

    ''' <summary>
    ''' Refreshes only the derived figures: totals, the risk warning, due dates and the VAT
    ''' breakdown. Line data is left untouched.
    ''' </summary>
    Private Sub ActualizarDatosControlesCalculados()
        lbBase2.Text = Format(Factura.Importe, "0.00")
        lbImporteDto.Text = Factura.ImporteDescuentoProntoPago
        lbBase.Text = Format(Factura.BaseImponible, "0.00")
        lbImporteIVA.Text = Format(Factura.ImporteIva, "0.00")
        lbImporteRetencion.Text = Format(Factura.ImporteRetencion, "0.00")
        lbImporteRecargo.Text = Format(Factura.ImporteRecargo, "0.00")
        lbTotal.Text = Format(Factura.Total, "0.00")
        'Vencimientos y riesgo
        Dim hayAlbaran As Boolean = False
        ' Counts the lines with a non-empty NAlbaran. Any such line marks the invoice as coming
        ' from delivery notes.
        If ExtraeCampo(Factura.dtDetalleFactura.Compute("COUNT(NAlbaran)", "NAlbaran<>''"), 0, "dd/MM/yy") > 0 Then hayAlbaran = True
        Dim facturaAModificar As New clsFacturaSalida(Factura.NFacturaModificando, False)
        ' The amount checked against the client's risk is the change in total compared with the
        ' saved invoice, or 0 when delivery notes are involved. For example, editing an invoice
        ' saved at 100.00 that now totals 150.00 checks 50.00.
        If clsCliente.ExisteRiesgoCliente(txtNCliente.Text, clsFacturaSalida.PermitirRiesgo(), clsCliente.TiposDocumentosCliente.Factura, IIf(hayAlbaran, 0, Factura.Total - facturaAModificar.Total), False) Then
            ' The label's Tag acts as a flag, so the warning shows once when the limit is first
            ' exceeded and not again on each recalculation. The flag is cleared once the risk is
            ' no longer exceeded.
            If lbRiesgoExcedido.Tag = False Then
                lbRiesgoExcedido.Tag = True
                lbRiesgoExcedido.Visible = True
                ' The message box is only raised when the total actually changed and no delivery
                ' notes are involved. The label appears in every case.
                If Factura.Total <> facturaAModificar.Total And Not hayAlbaran Then
                    MsgBox("Se ha superado el riesgo de este cliente.", MsgBoxStyle.Exclamation)
                End If
            End If
        Else
            lbRiesgoExcedido.Tag = False
            lbRiesgoExcedido.Visible = False
        End If

        ' The due-date grid is rebuilt from scratch each time, so its rows always mirror
        ' Factura.dtVencimientos.
        dgVencimientos.Rows.Clear()
        For Each filaVencimiento As dsAplicacion.VencimientosRow In Factura.dtVencimientos.Rows
            Dim NFila As Integer = dgVencimientos.Rows.Add
            dgVencimientos.Rows(NFila).Cells(cNumero.Name).Value = filaVencimiento.Numero.ToString
            dgVencimientos.Rows(NFila).Cells(cFecha.Name).Value = filaVencimiento.Fecha.ToString("dd/MM/yyyy")
            dgVencimientos.Rows(NFila).Cells(cTotal.Name).Value = filaVencimiento.Total.ToString("0.00")
            dgVencimientos.Rows(NFila).Cells(cClase.Name).Value = filaVencimiento.NombreClase
        Next
        lblTotalVencim.Text = Factura.TotalVencimientos.ToString("0.00")
        'fin vencimientos
        'Iva
        lstIva.Rows.Clear()
        If Factura.dtIva.Rows.Count > 0 Then
            For Each filaIva As dsAplicacion.IvaRow In Factura.dtIva.Rows
                Dim NFila As Integer = lstIva.Rows.Add
                lstIva.Rows(NFila).Cells(cNTipoIvaDetIva.Name).Value = filaIva.NTipoIva
                lstIva.Rows(NFila).Cells(cBaseImponibleDetIva.Name).Value = filaIva.BaseImponible.ToString("0.00")
                lstIva.Rows(NFila).Cells(cNombreTipoIvaDetIva.Name).Value = filaIva.NombreTipoIva
                lstIva.Rows(NFila).Cells(cCuotaIvaDetIva.Name).Value = filaIva.CuotaIva.ToString("0.00")
                lstIva.Rows(NFila).Cells(cCuotaRecargoDetIva.Name).Value = filaIva.CuotaRecargo.ToString("0.00")
                lstIva.Rows(NFila).Cells(CTotalDetIva.Name).Value = filaIva.Total.ToString("0.00")
            Next filaIva
        End If
        'Fin Iva
    End Sub

    ''' <summary>
    ''' Entry point after an edit: it does nothing while the lock is raised, otherwise it pulls
    ''' control values into Factura and refreshes the derived figures.
    ''' </summary>
    Private Sub CalcularTotal()
        If BloqueoCalculos Then Exit Sub
        ActualizarDatosClase()
        ActualizarDatosControlesCalculados()
    End Sub

    Private Sub CargarDatosCliente()
        mClienteRechazadoPorRiesgo = False
        'Cargar cliente
        If Factura.NCliente = txtNCliente.Text.PadLeft(6, "0"c) Then
            If MsgBox("¿Quiere volver a cargar los datos predeterminados del cliente y sobreescribir los especificados en el documento?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                txtNCliente.Text = Factura.NCliente
                Exit Sub
            End If
        End If
        'Controlar Riesgo
        If clsCliente.ExisteRiesgoCliente(txtNCliente.Text, clsFacturaSalida.PermitirRiesgo(), clsCliente.TiposDocumentosCliente.Factura, 0, True) Then
            txtNCliente.Text = ""
            txtCliente.Text = ""
            mClienteRechazadoPorRiesgo = True
        End If

        ' ActualizarDatosClase runs before the combos are reloaded for Factura.NCliente and before
        ' Factura.CargarDatosCliente. Finally every control is refilled from the updated invoice.
        ActualizarDatosClase()
        CargaComboDirecciones(Factura.NCliente)
        CargarComboCuentasBancarias(Factura.NCliente)
        Factura.CargarDatosCliente()
        ActualizarDatosControles()
    End Sub

    ''' <summary>
    ''' Like CalcularTotal it is skipped under the lock. It syncs the class from the controls,
    ''' regenerates the due dates, then refreshes the derived figures.
    ''' </summary>
    Private Sub GenerarVencimientos()
        If BloqueoCalculos Then Exit Sub

        ActualizarDatosClase()
        Factura.GenerarVencimientos()
        ActualizarDatosControlesCalculados()
    End Sub

    Private Sub CargarComboCuentasBancarias(ByVal NCliente As String)
        Dim dtCuentas As DataTable = clsCliente.CargarTablaCuentasBancariasCliente(NCliente)

        ' A blank row is inserted at position 0 so the combo can show no account.
        Dim drFila As DataRow = dtCuentas.NewRow
        drFila("NCuenta") = ""
        drFila("Nombre") = ""
        dtCuentas.Rows.InsertAt(drFila, 0)

        cbCuentas.DataSource = dtCuentas
        cbCuentas.DisplayMember = "Nombre"
        cbCuentas.ValueMember = "NCuenta"
        ' With at least one real account, index 1 selects the first one. Otherwise only the blank
        ' row is left, so index 0 is selected.
        If cbCuentas.Items.Count > 1 Then
            cbCuentas.SelectedIndex = 1 'Si hay cuentas, seleccionar la primera, menos la primera que estaba en blanco
        Else
            cbCuentas.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Resets the controls for a new invoice under the lock, so the resets do not trigger
    ''' recalculation. It does not touch Factura.
    ''' </summary>
    Private Sub Limpiar()
        BloqueoCalculos = True

        txtNCliente.Text = ""
        txtCliente.Text = ""
        lbNFactura.Text = ""
        dtFecha.Value = Now.Date
        txtObservaciones.Text = ""
        lbFPago.Text = ""
        lbNFPago.Text = ""
        cbSerie.SelectedIndex = 0
        cbFormaPago.SelectedIndex = 0
        chDescuento.Checked = False
        chDescuento2.Checked = False
        chImprimirObservaciones.Checked = False
        cbTipoIVA.SelectedIndex = 0
        cbTipoRetencion.SelectedIndex = 0
        dgConceptos.Rows.Clear()

        lbBase.Text = "0.00"
        lbBase2.Text = "0.00"
        lbImporteIVA.Text = "0.00"
        lbImporteRetencion.Text = "0.00"
        lbImporteRecargo.Text = "0.00"
        txtDtoPPago.Text = ""
        txtPortes.Text = ""
        cbCuentas.Text = ""
        lbIBANCuenta.Text = ""
        txtEntidadCuenta.Text = ""
        txtOficinaCuenta.Text = ""
        txtDCCuenta.Text = ""
        txtCuentaCuenta.Text = ""
        txtDireccion.Text = ""
        txtCodPostal.Text = ""
        txtPoblacion.Text = ""
        txtProvincia.Text = ""
        txtPais.Text = ""

        lstIva.Rows.Clear()
        lblTotalVencim.Text = ""
        lbTotal.Text = "0.00"
        chEnviarCopiaCliente.Checked = False
        rbEnvioEMail.Checked = True
        txtEmailEnvioCliente.Text = ""

        BloqueoCalculos = False

        ' The history grid is cleared after the lock is released. Clearing it does not pass
        ' through the recalculation methods.
        dgHistorial.Rows.Clear()
    End Sub


End Class
