' Fills the order dialog's controls from the Pedido object and recalculates what the form shows.
' The Cargar... methods fill the representative, carrier, rate and currency combos, and they must
' run before ActualizarDatosControles, because SelectedValue can only pick a row already in the
' bound table. ActualizarDatosControles raises BloqueoCalculos, copies each Pedido field into its
' control and rebuilds the concept and history grids. It then attaches each line's taxes to the
' concept grid rows and calls CambioDivisa and ActualizarDatosControlesCalculados. That last
' method shows the totals, checks the client's risk and rebuilds the due-date and VAT grids.
Partial Public Class dlgPedido
    Inherits System.Windows.Forms.Form

#Region " Pestaña general "

    Private Sub CargarComboRepresentantes()
        Dim dtRepresentantes As New DataTable
        ' The UNION adds a blank row with value '0' for "no representative". UNION also drops
        ' duplicate rows, and there is no ORDER BY, so the row order comes from the database.
        ConsultaSQL("SELECT '' AS Nombre, '0' as NRepresentante UNION SELECT Nombre,NRepresentante FROM Representantes", dtRepresentantes, -1)
        ' The value and display columns are set before DataSource, so the binding uses them as
        ' soon as the table is attached.
        cbRepresentante.ValueMember = "NRepresentante"
        cbRepresentante.DisplayMember = "Nombre"
        cbRepresentante.DataSource = dtRepresentantes
        ' Only in the representatives version is the current representative preselected. In every
        ' other case the first returned row is selected.
        If VersionRepresentantes Then
            If NRepresentanteActual <> "" Then
                cbRepresentante.SelectedValue = NRepresentanteActual
            Else
                cbRepresentante.SelectedIndex = 0
            End If
        Else
            cbRepresentante.SelectedIndex = 0
        End If
    End Sub

    Private Sub CargarComboTransportistas()
        Dim dtTransportistas As New DataTable
        ' As with representatives, a blank row with value '0' lets the order have no carrier.
        ConsultaSQL("SELECT '' AS Nombre, '0' as NTransportista UNION SELECT Nombre,NTransportista FROM Transportistas", dtTransportistas, -1)
        cbTransportista.ValueMember = "NTransportista"
        cbTransportista.DisplayMember = "Nombre"
        cbTransportista.DataSource = dtTransportistas
    End Sub

    Private Sub CargarComboTarifas()
        Dim dtTarifas As New DataTable

        ' The same combo holds either rate groups or active rates (Desactivada = '0'), depending
        ' on FuncionamientoGruposTarifas. The label changes to match, and ActualizarDatosControles
        ' checks the same flag to choose NGrupoTarifa or NTarifa.
        If Aplicacion.FuncionamientoGruposTarifas Then
            'Cargamos los grupos de tarifas
            ConsultaSQL("SELECT 0 AS NGrupo, '' AS Referencia UNION SELECT NGrupo,Referencia FROM GruposTarifas ORDER BY Referencia", dtTarifas, -1)
            cbTarifas.ValueMember = "NGrupo"
            cbTarifas.DisplayMember = "Referencia"
            cbTarifas.DataSource = dtTarifas
            Label9.Text = "Grupo Tarifa:"
        Else
            ConsultaSQL("SELECT 0 AS NTarifa, '' AS Referencia UNION SELECT NTarifa,Referencia FROM Tarifas WHERE Desactivada ='0' ORDER BY Referencia", dtTarifas, -1)
            cbTarifas.ValueMember = "NTarifa"
            cbTarifas.DisplayMember = "Referencia"
            cbTarifas.DataSource = dtTarifas
            Label9.Text = "Tarifa:"
        End If
        ' With ORDER BY Referencia, the blank Referencia row sorts first, so index 0 is the empty
        ' choice.
        If cbTarifas.Items.Count > 0 Then
            cbTarifas.SelectedIndex = 0
        End If
    End Sub

    Private Sub CargarComboDivisas()
        Dim Divisa As New clsDivisa

        cbDivisa.ValueMember = "NDivisa"
        cbDivisa.DisplayMember = "Nombre"
        ' The currency list comes from clsDivisa.CargarTablaDivisas, bound by NDivisa and Nombre.
        cbDivisa.DataSource = clsDivisa.CargarTablaDivisas()
    End Sub

#End Region

    Private Sub ActualizarDatosControles()
        ' Stays True until the end of the method, so the many control assignments below are made
        ' while calculations are blocked.
        BloqueoCalculos = True
        'Carga los valores de la tabla actual
        '----------

        If Pedido.Estado = "IMPORTADO" Then cbSerie.Items.Add("@")
        ' Imported orders get an extra "@" series so FindStringExact can match it. If the stored
        ' series is not found, the next line falls back to the first series.
        cbSerie.SelectedIndex = cbSerie.FindStringExact(Pedido.SeriePedido)
        If cbSerie.SelectedIndex < 0 And cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
        dtFecha.Value = Pedido.FechaPedido
        dtFechaEntrega.Value = Pedido.FechaEntrega
        ' A PDA order that is not being modified shows its PDA number and hides the series combo.
        ' Otherwise, outside the representatives version, Mid(..., 2) drops the first character of
        ' NPedido before showing it.
        If Pedido.NPedidoPDA <> "" And Pedido.NPedidoModificando = "" Then
            cbSerie.Visible = False
            lbCodigo.Text = Pedido.NPedidoPDA
        Else
            If Not VersionRepresentantes Then
                lbCodigo.Text = Mid(Pedido.NPedido, 2)
            Else
                lbCodigo.Text = Pedido.NPedido
            End If
        End If

        lbPedidoPDA.Text = Pedido.NPedidoPDA
        If Pedido.NPedidoPDA <> "" Then
            Label29.Visible = True
            lbPedidoPDA.Visible = True
        Else
            Label29.Visible = False
            lbPedidoPDA.Visible = False
        End If

        txtNPedidoCliente.Text = Pedido.NPedidoCliente
        chIvaXLinea.Checked = Pedido.IvaXLinea
        If Aplicacion.FuncionamientoGruposTarifas Then
            cbTarifas.SelectedValue = Pedido.NGrupoTarifa
        Else
            cbTarifas.SelectedValue = Pedido.NTarifa
        End If
        cbDivisa.SelectedValue = Pedido.NDivisa
        txtFactorConversion.Text = Pedido.FactorConversionDivisa
        txtNCliente.Text = Pedido.NCliente

        'Buscamos las direcciones disponibles 
        CargaComboDirecciones(Pedido.NCliente)

        ' The value is reset first, then Text is set to the stored address name, so the saved text
        ' shows even if it matches no listed address.
        cbDirecciones.SelectedValue = 0
        cbDirecciones.Text = Pedido.DireccionEnvio

        txtDireccion.Text = Pedido.DireccionEntrega
        txtCodPostal.Text = Pedido.CPostal
        txtPoblacion.Text = Pedido.Poblacion
        txtProvincia.Text = Pedido.Provincia
        txtPais.Text = Pedido.Pais
        txtObservacionesEnvio.Text = Pedido.ObservacionesEnvio

        txtCliente.Text = Pedido.NombreCliente
        txtObservaciones.Text = Pedido.Observaciones
        txtObservacionesInternas.Text = Pedido.ObservacionesInternas
        chImprimirObservaciones.Checked = Pedido.ImprimirObservaciones
        chCopiarObservacionesAlAlbaran.Checked = Pedido.CopiarObservacionesAlAlbaran
        chValorado.Checked = Pedido.Valorado
        cbTransportista.SelectedValue = Pedido.NTransportista

        chDescuento.Checked = Pedido.Descuento
        chDescuento2.Checked = Pedido.Descuento2
        ' SelectedIndex is taken straight from the stored number. A value below -1 or not below
        ' the item count makes the ComboBox throw ArgumentOutOfRangeException.
        cbTipoCalculoDescuentos.SelectedIndex = Pedido.TipoCalculoDescuentoComercial

        cbTipoIVA.SelectedValue = Pedido.NTipoIva
        cbTipoRetencion.SelectedValue = Pedido.NTipoRetencion
        txtDtoPPago.Text = Pedido.DescuentoProntoPago.ToString
        lbNFPago.Text = Pedido.NFormaPago
        lbFPago.Text = Pedido.NombreFormaPago
        cbFormaPago.SelectedIndex = Pedido.TipoFormaPago

        ckDevolucion.Checked = Pedido.Devolucion
        cbMotivoDevolucionDefecto.SelectedValue = Pedido.NMotivoDevolucionDefecto
        If VersionRepresentantes Then ckNuevoCliente.Checked = Pedido.NuevoClienteRepresentante

        ' If the stored default return reason is not in the list, the first reason is chosen.
        If cbMotivoDevolucionDefecto.SelectedIndex < 0 And cbMotivoDevolucionDefecto.Items.Count > 0 Then cbMotivoDevolucionDefecto.SelectedIndex = 0

        chEnviarCopiaCliente.Checked = Pedido.EnviarCopiaCliente
        ' 1 selects e-mail, 2 postal mail and 3 fax. Only e-mail and fax fill their text boxes,
        ' and any other value leaves the radio buttons as they were.
        Select Case Pedido.TipoEnvioCopiaCliente
            Case 1
                rbEnvioEMail.Checked = True
                txtEmailEnvioCliente.Text = Pedido.EmailEnvioCliente
            Case 2
                rbEnvioCorreoPostal.Checked = True
            Case 3
                rbEnvioFax.Checked = True
                txtFaxEnvioCliente.Text = Pedido.FaxEnvioCliente
        End Select
        chEnviarCopiaRepresentante.Checked = Pedido.EnviarCopiaRepresentante

        ' In the representatives version the combo was already set from NRepresentanteActual by
        ' CargarComboRepresentantes, so the stored representative is not applied.
        If Not VersionRepresentantes Then
            cbRepresentante.SelectedValue = Pedido.NRepresentante
        End If

        lbEstado.Text = Pedido.Estado
        ' ARCHIVADO and ENVIADO share the same blue. IMPORTADO also regenerates the due dates and
        ' loads the client's delivery address, before the due-date grid is rebuilt further down.
        Select Case Pedido.Estado
            Case "PENDIENTE"
                lbEstado.BackColor = Color.FromArgb(247, 137, 134)
            Case "SERVIDO PARC"
                lbEstado.BackColor = Color.FromArgb(252, 250, 148)
            Case "SERVIDO"
                lbEstado.BackColor = Color.FromArgb(176, 255, 184)
            Case "ARCHIVADO"
                lbEstado.BackColor = Color.FromArgb(148, 184, 250)
            Case "ENVIADO"
                lbEstado.BackColor = Color.FromArgb(148, 184, 250)
            Case "IMPORTADO"
                lbEstado.BackColor = Color.Thistle
                Pedido.GenerarVencimientos()
                CargarDireccionEntregaCliente()
        End Select

        ' As with addresses, the account combo is loaded for the client, and Text then shows the
        ' stored account name even if no value matches.
        CargarComboCuentasBancarias(Pedido.NCliente)
        cbCuentas.SelectedValue = Pedido.NCuentaBancaria
        cbCuentas.Text = Pedido.NombreCuentaBancaria
        txtEntidadCuenta.Text = Pedido.EntidadCuentaBancaria
        txtOficinaCuenta.Text = Pedido.OficinaCuentaBancaria
        txtDCCuenta.Text = Pedido.DCCuentaBancaria
        txtCuentaCuenta.Text = Pedido.CuentaCuentaBancaria
        lbIBANCuenta.Text = Pedido.IBANCuentaBancaria

        dgConceptos.Rows.Clear()

        Dim NFila As Integer
        ' Each detail row gets a new grid row whose index NFila equals its position. For imported
        ' orders, the representative's commission is recalculated for each row.
        For Each fila As dsAplicacion.DetallePedidoSalidaRow In Pedido.dtDetallePedido
            NFila = dgConceptos.Rows.Add()
            AsignarDatosFilaTabla(fila, dgConceptos.Rows(NFila))
            If Pedido.Estado = "IMPORTADO" Then
                'Actualizamos las comisiones del representante
                ActualizarComisionFila(NFila)
            End If
        Next

        dgHistorial.Rows.Clear()
        For Each Fila As dsAplicacion.HistorialEnvioRow In Pedido.dtHistorialEnvios
            dgHistorial.Rows.Add(Format(Fila.Fecha, "dd/MM/yy HH:mm"), Fila.ACliente, Fila.ARepresentante)
        Next

        'COMPROBAMOS SI EL PEDIDO TIENE LÍNEAS CON TASAS
        Dim dvTasas As DataView = New DataView(Pedido.dtTasas, "", "NLinea", DataViewRowState.CurrentRows)
        ' Tax rows sorted by NLinea are grouped by line. When NLinea changes, the finished group's
        ' table, its sum and the sum times FactorConversionDivisa are written to the previous
        ' line's grid row. NLinea is used directly as a grid row index, so it must match the
        ' position of the detail row. Example: (0, 1.50), (0, 0.50), (2, 3.00) gives row 0 a total
        ' of 2.00 and row 2 a total of 3.00.
        Dim dtNuevasTasas As New dsAplicacion.TasasDocumentosDataTable

        ' -1 means no group has been started yet, so the first tax row stores nothing.
        Dim NProducto As Integer = -1, totalTasas As Decimal

        For Each fila As DataRow In dvTasas.ToTable.Rows
            If NProducto <> fila("NLinea") Then
                If NProducto <> -1 Then
                    dgConceptos.Rows(NProducto).Cells(cTasas.Index).Tag = dtNuevasTasas
                    dgConceptos.Rows(NProducto).Cells(cTotalTasas.Index).Value = totalTasas
                    dgConceptos.Rows(NProducto).Cells(cTotalTasasDivisa.Index).Value = totalTasas * Pedido.FactorConversionDivisa
                    dtNuevasTasas = New dsAplicacion.TasasDocumentosDataTable
                    totalTasas = 0
                End If
            End If

            NProducto = fila("Nlinea")
            ' Each tax row is copied into the current group, keyed by the Tag that
            ' AsignarDatosFilaTabla left on that grid row.
            dtNuevasTasas.AddTasasDocumentosRow(dgConceptos.Rows(NProducto).Tag, fila("NTasa"), fila("Nombre"), fila("Precio"), NProducto)
            totalTasas += fila("Precio")
        Next
        ' The last group is never closed inside the loop, so it is written here. If there are no
        ' taxes, nothing is written.
        If dtNuevasTasas.Rows.Count > 0 Then
            dgConceptos.Rows(NProducto).Cells(cTasas.Index).Tag = dtNuevasTasas
            dgConceptos.Rows(NProducto).Cells(cTotalTasas.Index).Value = totalTasas
            dgConceptos.Rows(NProducto).Cells(cTotalTasasDivisa.Index).Value = totalTasas * Pedido.FactorConversionDivisa
        End If

        ' Currency conversion runs before the calculated labels, so the totals read the converted
        ' amounts.
        CambioDivisa()
        ActualizarDatosControlesCalculados()

        'Se habilitan los datos para su modificacion
        '----------
        BloqueoCalculos = False
    End Sub

    Private Sub ActualizarDatosControlesCalculados()
        ' VisualizarDivisaEmpresa picks company-currency amounts. In the foreign-currency view,
        ' VAT, retention and surcharge show 0.00, and the discount amount is shown without "0.00"
        ' formatting.
        If Pedido.VisualizarDivisaEmpresa Then
            lbBase2.Text = Format(Pedido.Importe, "0.00")
            lbImporteDto.Text = Pedido.ImporteDescuentoProntoPago
            lbBase.Text = Format(Pedido.BaseImponible, "0.00")
            lbImporteIVA.Text = Format(Pedido.ImporteIva, "0.00")
            lbImporteRetencion.Text = Format(Pedido.ImporteRetencion, "0.00")
            lbImporteRecargo.Text = Format(Pedido.ImporteRecargo, "0.00")
            lbTotal.Text = Format(Pedido.Total, "0.00")
        Else
            lbBase2.Text = Format(Pedido.ImporteDivisa, "0.00")
            lbImporteDto.Text = Pedido.ImporteDescuentoProntoPagoDivisa
            lbBase.Text = Format(Pedido.BaseImponibleDivisa, "0.00")
            lbImporteIVA.Text = Format(0, "0.00")
            lbImporteRetencion.Text = Format(0, "0.00")
            lbImporteRecargo.Text = Format(0, "0.00")
            lbTotal.Text = Format(Pedido.TotalDivisa, "0.00")
        End If

        ' Loads the saved version of the order being modified. The risk check is given
        ' Pedido.Total - unPedido.Total, so only the change is tested. Example: saved 100, now
        ' 130, so 30 is checked against the client's risk.
        Dim unPedido As New clsPedidoSalida(Pedido.NPedidoModificando)

        If Not VersionRepresentantes Then
            If clsCliente.ExisteRiesgoCliente(txtNCliente.Text, clsPedidoSalida.PermitirRiesgo(), clsCliente.TiposDocumentosCliente.Pedido, Pedido.Total - unPedido.Total, False) Then
                ' The Tag records that the warning is already showing, so the message box appears
                ' once until the risk clears. It only appears when the total has changed.
                If lbRiesgoExcedido.Tag = False Then
                    lbRiesgoExcedido.Tag = True
                    lbRiesgoExcedido.Visible = True
                    If Pedido.Total <> unPedido.Total Then MsgBox("Se ha superado el riesgo de este cliente.", vbExclamation)
                End If
            Else
                lbRiesgoExcedido.Tag = False
                lbRiesgoExcedido.Visible = False
            End If
        End If

        ' The due-date grid is rebuilt from dtVencimientos each time. Its total label follows the
        ' same currency choice as the totals above.
        dgVencimientos.Rows.Clear()
        Dim NFila As Integer
        For Each fila As dsAplicacion.VencimientosRow In Pedido.dtVencimientos.Rows
            NFila = dgVencimientos.Rows.Add()
            dgVencimientos.Rows(NFila).Cells(cNumero.Name).Value = fila.Numero.ToString
            dgVencimientos.Rows(NFila).Cells(cFecha.Name).Value = fila.Fecha.ToString("dd/MM/yyyy")
            dgVencimientos.Rows(NFila).Cells(cTotal.Name).Value = fila.Total.ToString("0.00")
            dgVencimientos.Rows(NFila).Cells(cTotalDivisa.Name).Value = fila.TotalDivisa.ToString("0.00")
            dgVencimientos.Rows(NFila).Cells(cClase.Name).Value = fila.NombreClase
        Next
        If Pedido.VisualizarDivisaEmpresa Then
            lblTotalVencim.Text = Pedido.TotalVencimientos.ToString("0.00")
        Else
            lblTotalVencim.Text = Pedido.TotalVencimientosDivisa.ToString("0.00")
        End If

        ' The VAT breakdown is cleared and refilled from dtIva, with one row per VAT type and
        ' amounts formatted to two decimals.
        lstIva.Rows.Clear()

        If Pedido.dtIva.Rows.Count > 0 Then
            For Each fila As dsAplicacion.IvaRow In Pedido.dtIva.Rows
                NFila = lstIva.Rows.Add()
                lstIva.Rows(NFila).Cells(cNTipoIvaDetIva.Name).Value = fila.NTipoIva
                lstIva.Rows(NFila).Cells(cBaseImponibleDetIva.Name).Value = fila.BaseImponible.ToString("0.00")
                lstIva.Rows(NFila).Cells(cNombreTipoIvaDetIva.Name).Value = fila.NombreTipoIva
                lstIva.Rows(NFila).Cells(cCuotaIvaDetIva.Name).Value = fila.CuotaIva.ToString("0.00")
                lstIva.Rows(NFila).Cells(cCuotaRecargoDetIva.Name).Value = fila.CuotaRecargo.ToString("0.00")
                lstIva.Rows(NFila).Cells(CTotalDetIva.Name).Value = fila.Total.ToString("0.00")
            Next
        End If
    End Sub

End Class
