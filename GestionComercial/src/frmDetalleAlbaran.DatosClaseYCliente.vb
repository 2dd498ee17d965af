' Copies the delivery-note form's controls into the Albaran object and loads a customer's default
' terms into the form. ActualizarDatosClase copies header fields, the totals shown in labels and
' every grid row into fresh tables on Albaran, then calls Albaran.CalcularImportes. A customer is
' chosen by typing a code and pressing Enter, through the search dialog, or through the customer
' window; each of these paths calls CargarDatosCliente once it has a code. CargarDatosCliente
' reads the customer, runs the risk check, fills the form, and recalculates the existing lines,
' due dates and bank accounts. mClienteRechazadoPorRiesgo carries the risk-check outcome from
' CargarDatosCliente back to the Enter-key handler.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports TextBoxConFormatoVB
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Printing

Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CargarDatosCliente resets this at the start of each call and sets it only when the risk
    ''' check rejects the customer. Both a rejection and an unknown code leave txtNCliente empty, so
    ''' txtNCliente_KeyDown reads this flag to tell the two cases apart.
    ''' </summary>
    Private mClienteRechazadoPorRiesgo As Boolean = False

    ''' <summary>
    ''' Each collection on Albaran is replaced by a new table and refilled from the grids, so a row
    ''' deleted on screen never survives into Albaran. The amounts are parsed from the labels, so
    ''' they are whatever the last on-screen calculation displayed.
    ''' </summary>
    Private Sub ActualizarDatosClase()

        Me.Albaran.SerieAlbaran = cbSerie.Text
        ' The document number is the series followed by the code label: series "A" and code
        ' "000123" give "A000123".
        Me.Albaran.NAlbaran = cbSerie.Text & lbCodigo.Text
        Me.Albaran.Fecha = dtFecha.Value

        Me.Albaran.Observaciones = txtObservaciones.Text

        Me.Albaran.IvaXLinea = chIvaXLinea.Checked

        Me.Albaran.NCliente = txtNCliente.Text
        Me.Albaran.DireccionEntrega = cbDirecciones.Text
        Me.Albaran.NombreCliente = txtCliente.Text
        Me.Albaran.Valorado = chValorado.Checked
        Me.Albaran.Descuento = chDescuento.Checked
        Me.Albaran.Descuento2 = chDescuento2.Checked
        Me.Albaran.TipoCalculoDescuentoComercial = CType(cbTipoCalculoDescuentos.SelectedIndex, clsDatosArticulo.TiposCalculoDescuentoComercial)
        ' A negative SelectedIndex means no IVA type is selected, and both name and number are
        ' then stored as empty strings.
        Me.Albaran.NombreTipoIva = IIf(cbTipoIVA.SelectedIndex < 0, "", cbTipoIVA.Text)
        Me.Albaran.NTipoIva = IIf(cbTipoIVA.SelectedIndex < 0, "", cbTipoIVA.SelectedValue)

        ' The name test uses <= 0 but the number test on the next line uses < 0, so the entry at
        ' index 0 keeps its number with an empty name. CargarDatosCliente also treats index 0 as
        ' "no retention chosen".
        Me.Albaran.NombreTipoRetencion = IIf(cbTipoRetencion.SelectedIndex <= 0, "", cbTipoRetencion.Text)
        Me.Albaran.NTipoRetencion = IIf(cbTipoRetencion.SelectedIndex < 0, "", cbTipoRetencion.SelectedValue)
        Me.Albaran.DescuentoProntoPago = TextoNumerico(txtDtoPPago.Text, "0", -1, False)
        Me.Albaran.TipoFormaPago = cbFormaPago.SelectedIndex

        ' Importe comes from lbBase2 and BaseImponible from lbBase. They are different labels,
        ' read after the prompt-payment discount shown in lbImporteDto.
        Me.Albaran.Importe = TextoNumerico(lbBase2.Text, "0", -1, False)
        Me.Albaran.ImporteDescuentoProntoPago = TextoNumerico(lbImporteDto.Text, "0", -1, False)
        Me.Albaran.BaseImponible = TextoNumerico(lbBase.Text, "0", -1, False)
        Me.Albaran.ImporteIva = TextoNumerico(lbImporteIVA.Text, "0", -1, False)
        Me.Albaran.ImporteRetencion = TextoNumerico(lbImporteRetencion.Text, "0", -1, False)
        Me.Albaran.ImporteRecargo = TextoNumerico(lbImporteRecargo.Text, "0", -1, False)
        Me.Albaran.Total = TextoNumerico(lbTotal.Text, "0", -1, False)
        Me.Albaran.TotalVencimientos = TextoNumerico(lblTotalVencim.Text, "0", -1, False)
        Me.Albaran.Devolucion = ckDevolucion.Checked
        Me.Albaran.NMotivoDevolucionDefecto = cbMotivoDevolucionDefecto.SelectedValue

        Me.Albaran.NTransportista = IIf(IsNothing(cbTransportista.SelectedValue), "", cbTransportista.SelectedValue)
        Me.Albaran.NombreTransportista = cbTransportista.Text
        ' DireccionEntrega, set from the combo earlier, is overwritten below by txtDireccion, so
        ' the combo text ends up only in DireccionEnvio.
        Me.Albaran.DireccionEnvio = cbDirecciones.Text
        Me.Albaran.DireccionEntrega = txtDireccion.Text
        Me.Albaran.CPostal = txtCodPostal.Text
        Me.Albaran.Poblacion = txtPoblacion.Text
        Me.Albaran.Provincia = txtProvincia.Text
        Me.Albaran.Pais = txtPais.Text
        Me.Albaran.ObservacionesEnvio = txtObservacionesEnvio.Text

        Me.Albaran.EnviarCopiaCliente = chEnviarCopiaCliente.Checked
        ' Copy methods map to codes 1 e-mail, 2 post, 3 fax and 0 for no copy. The e-mail address
        ' or fax number is written only for its own method. If the box is checked but no option is
        ' chosen, TipoEnvioCopiaCliente keeps its previous value.
        If chEnviarCopiaCliente.Checked Then
            If rbEnvioEMail.Checked Then
                Me.Albaran.TipoEnvioCopiaCliente = 1
                Me.Albaran.EmailEnvioCliente = txtEmailEnvioCliente.Text
            ElseIf rbEnvioCorreoPostal.Checked Then
                Me.Albaran.TipoEnvioCopiaCliente = 2
            ElseIf rbEnvioFax.Checked Then
                Me.Albaran.TipoEnvioCopiaCliente = 3
                Me.Albaran.FaxEnvioCliente = txtFaxEnvioCliente.Text
            End If
        Else
            Me.Albaran.TipoEnvioCopiaCliente = 0
        End If
        Me.Albaran.EnviarCopiaRepresentante = chEnviarCopiaRepresentante.Checked

        ' Only the FormaPago type keeps the payment-term code and name. Any other index is
        ' normalised to Contado with blank fields, which overrides the index stored above.
        If Me.Albaran.TipoFormaPago = clsAlbaranSalida.TiposFormasPago.FormaPago Then
            Me.Albaran.NFormaPago = lbNFPago.Text
            Me.Albaran.NombreFormaPago = lbFPago.Text
        Else
            Me.Albaran.NFormaPago = ""
            Me.Albaran.NombreFormaPago = ""
            Me.Albaran.TipoFormaPago = clsAlbaranSalida.TiposFormasPago.Contado
        End If

        ' The representative is stored only when moduloRepresentantes is on; otherwise it is
        ' blanked even if the combo shows one.
        If moduloRepresentantes Then
            Me.Albaran.NRepresentante = ExtraeCampo(cbRepresentante.SelectedValue, "", "dd/MM/yy")
        Else
            Me.Albaran.NRepresentante = ""
        End If

        Me.Albaran.Bultos = TextoNumerico(txtBultos.Text, "0", -1, False)

        Me.Albaran.ImprimirObservaciones = chImprimirObservaciones.Checked
        Me.Albaran.CopiarObservacionesALaFactura = chCopiarObservacionesALaFactura.Checked

        Me.Albaran.NCuentaBancaria = ExtraeCampo(cbCuentas.SelectedValue, "", "dd/MM/yy")
        Me.Albaran.NombreCuentaBancaria = cbCuentas.Text
        Me.Albaran.IBANCuentaBancaria = lbIBANCuenta.Text
        Me.Albaran.EntidadCuentaBancaria = txtEntidadCuenta.Text
        Me.Albaran.OficinaCuentaBancaria = txtOficinaCuenta.Text
        Me.Albaran.DCCuentaBancaria = txtDCCuenta.Text
        Me.Albaran.CuentaCuentaBancaria = txtCuentaCuenta.Text

        Me.Albaran.dtDetalleAlbaran = New dsAplicacion.DetalleAlbaranSalidaDataTable
        Me.Albaran.dtTasas = New dsAplicacion.TasasDocumentosDataTable
        ' The placeholder new row is skipped in this and every later grid loop.
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                Me.Albaran.dtDetalleAlbaran.Rows.Add(AsignarDatosTablaFila(Fila).ItemArray)
                ' A line's fees travel in the Tag of its cTasas cell as a
                ' TasasDocumentosDataTable. Each fee is copied into Albaran.dtTasas with the row's
                ' Tag and grid index, which tie it back to its detail line.
                If Not Fila.Cells(cTasas.Name).Tag Is Nothing Then
                    Dim dtTasas As New dsAplicacion.TasasDocumentosDataTable
                    dtTasas = CType(Fila.Cells(cTasas.Name).Tag, dsAplicacion.TasasDocumentosDataTable)
                    For Each Dr As DataRow In dtTasas.Rows
                        Me.Albaran.dtTasas.AddTasasDocumentosRow(Fila.Tag, CType(Dr("NTasa"), Short), Dr("Nombre"), Dr("Precio"), Fila.Index)
                    Next
                End If
            End If
        Next

        Me.Albaran.dtDetalleUbicaciones = New dsAplicacion.DetalleUbicacionesDataTable
        ' Locations are gathered in a separate pass after all detail rows exist.
        ' AsignarDatosUbicacionesTablaClase writes into the table created just above.
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                AsignarDatosUbicacionesTablaClase(Fila)
            End If
        Next

        Me.Albaran.dtDetalleArticulosBultos = New dsAplicacion.DetalleArticulosBultosAlbaranDataTable
        For Each Fila As DataGridViewRow In dgBultos.Rows
            If Not Fila.IsNewRow Then
                Me.Albaran.dtDetalleArticulosBultos.Rows.Add(AsignarDatosTablaFilaBultos(Fila).ItemArray)
            End If
        Next

        Me.Albaran.dtVencimientos = New dsAplicacion.VencimientosDataTable
        For Each Fila As DataGridViewRow In dgVencimientos.Rows
            If Not Fila.IsNewRow Then

                ' Each due date stores its class text together with the numeric class that
                ' clsAlbaranSalida.NumeroClaseVencimiento derives from that text, plus the amount
                ' in the document currency and in the other currency.
                Me.Albaran.dtVencimientos.AddVencimientosRow( _
                 TextoNumerico(Fila.Cells(cNumero.Name).Value, "0", -1, False), _
                  CType(Fila.Cells(cFecha.Name).Value, Date), _
                         TextoNumerico(Fila.Cells(cTotal.Name).Value, "0", -1, False), _
                      Fila.Cells(cClase.Name).Value, _
                      clsAlbaranSalida.NumeroClaseVencimiento(Fila.Cells(cClase.Name).Value), _
                           TextoNumerico(Fila.Cells(cTotalDivisa.Name).Value, "0", -1, False), _
                      "")
            End If
        Next

        Me.Albaran.dtIva = New dsAplicacion.IvaDataTable
        ' The IVA breakdown is copied one row per tax type: base, IVA amount, surcharge amount and
        ' total.
        For Each Fila As DataGridViewRow In lstIva.Rows
            If Not Fila.IsNewRow Then

                Me.Albaran.dtIva.AddIvaRow( _
                     Fila.Cells(cNTipoIvaDetIva.Name).Value, _
                      Fila.Cells(cNombreTipoIvaDetIva.Name).Value, _
                   TextoNumerico(Fila.Cells(cBaseImponibleDetIva.Name).Value, "0", -1, False), _
                         TextoNumerico(Fila.Cells(cCuotaIvaDetIva.Name).Value, "0", -1, False), _
                      TextoNumerico(Fila.Cells(cCuotaRecargoDetIva.Name).Value, "0", -1, False), _
                      TextoNumerico(Fila.Cells(CTotalDetIva.Name).Value, "0", -1, False))
            End If
        Next
        ' This runs last so the recalculation sees the tables just rebuilt above.
        Me.Albaran.CalcularImportes()

    End Sub

    Private Sub rbEnvioEMail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbEnvioEMail.CheckedChanged

        ' The e-mail box is visible only while the e-mail option is selected. Fax and post show
        ' nothing extra here.
        If rbEnvioEMail.Checked Then
            txtEmailEnvioCliente.Visible = True
        Else
            txtEmailEnvioCliente.Visible = False
        End If

    End Sub

    Private Sub chEnviarCopiaCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEnviarCopiaCliente.CheckedChanged
        ' The panel of copy-method options appears only while a copy to the customer is requested.
        If chEnviarCopiaCliente.Checked Then
            pEnvioCopiaCliente.Visible = True
        Else
            pEnvioCopiaCliente.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Imprime el albaran
    ''' </summary>
    ''' <param name="Resumen">Tipo listado</param>
    Private Sub ImprimirTablaCruzadaAlbaran(ByVal Resumen As Boolean, ByVal SinValorar As Boolean)
        Dim dialog As New PrintDialog

        dialog.PrinterSettings = New System.Drawing.Printing.PrinterSettings

        ' The crosstab printout uses the number held in Albaran, which ActualizarDatosClase builds
        ' from series and code. Resumen is passed as -1 when true and 0 when false.
        clsAlbaranSalida.ImprimirTablaCruzada(Albaran.NAlbaran, True, False, Nothing, False, IIf(Resumen, -1, 0), SinValorar)

    End Sub


    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown

        If e.KeyCode = Keys.Enter Then


            ' Enter with a code loads that customer. Enter on an empty box opens the search dialog
            ' instead.
            If txtNCliente.Text <> "" Then

                CargarDatosCliente()

                ' CargarDatosCliente empties the code box both for an unknown code and for a risk
                ' rejection. The message is shown only for the unknown code, and focus returns to
                ' the box in both cases.
                If txtNCliente.Text = "" Then
                    If Not mClienteRechazadoPorRiesgo Then MsgBox("No existe el cliente especificado", vbExclamation)
                    txtNCliente.Focus()
                End If
            Else
                btnBuscar.PerformClick()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The order matters. The customer row is read, the user may cancel a reload of the same
    ''' customer, the risk check runs, and only then are defaults, existing lines, due dates and
    ''' bank accounts refreshed.
    ''' </summary>
    Private Sub CargarDatosCliente()
        Dim DS2 As New DataSet
        Dim DS As New DataSet
        mClienteRechazadoPorRiesgo = False

        If txtNCliente.Text <> "" Then
            ' The typed code is trimmed and left-padded with zeros to the box's MaxLength, then
            ' passed through SqlStr: with MaxLength 6, "42" becomes "000042". Left joins keep the
            ' customer row when it has no payment term or representative; those names are then
            ' null.
            ConsultaSQL("SELECT Clientes.NCliente as Codigo,Clientes.AlbValorado,Clientes.DtoProntoPago,Clientes.Dto,Clientes.Dto2, Clientes.Nombre, Clientes.NIVA, Clientes.NRetencion, Clientes.ObservacionesAlbaran,Clientes.ImprimirObservacionesAlbaran,Clientes.CopiarObservacionesALaFactura, FormasPago.Descripcion as FormaPago, FormasPago.CPago,Clientes.FPago, Representantes.Nombre As Representante, Clientes.NRepresentante, Clientes.NombreComercial, Clientes.NIF, Clientes.EMail, Clientes.Fax, Clientes.Telefono FROM Clientes LEFT OUTER JOIN Tarifas ON Clientes.NTarifa = Tarifas.NTarifa  LEFT OUTER JOIN FormasPago ON Clientes.CPago = FormasPago.CPago  LEFT OUTER JOIN Representantes ON CLientes.NRepresentante=Representantes.Nrepresentante WHERE Clientes.NCliente = '" & SqlStr(Trim(txtNCliente.Text).PadLeft(txtNCliente.MaxLength, "0"c)) & "'", DS)

            If DS.Tables(0).Rows.Count > 0 Then

                ' Re-entering the customer already on the document asks before overwriting.
                ' Answering No restores the stored code and leaves the rest of the form untouched.
                If Albaran.NCliente = ExtraeCampo(DS.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy") Then
                    If MsgBox("¿Quiere volver a cargar los datos predeterminados del cliente y sobreescribir los especificados en el documento?", vbYesNo) = MsgBoxResult.No Then
                        txtNCliente.Text = Albaran.NCliente

                        Exit Sub
                    End If
                End If
                ' The box is rewritten with the code as stored, so a padded code replaces what was
                ' typed.
                txtNCliente.Text = ExtraeCampo(DS.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy")
                txtCliente.Text = ExtraeCampo(DS.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")


                ' If the risk check returns True, the customer is cleared, Albaran.NCliente
                ' becomes empty and none of the customer's defaults are loaded.
                If clsCliente.ExisteRiesgoCliente(txtNCliente.Text, clsAlbaranSalida.PermitirRiesgo(), clsCliente.TiposDocumentosCliente.Albaran, 0D, True) Then
                    txtNCliente.Text = ""
                    txtCliente.Text = ""
                    Albaran.NCliente = ""
                    mClienteRechazadoPorRiesgo = True
                    Exit Sub
                End If
                ' Albaran.NCliente changes only after the risk check has passed.
                Albaran.NCliente = txtNCliente.Text

                cbTipoIVA.SelectedValue = ExtraeCampo(DS.Tables(0).Rows(0)("NIVA"), "", "dd/MM/yy")

                txtDtoPPago.Text = ExtraeCampo(DS.Tables(0).Rows(0)("DtoProntoPago"), 0, "dd/MM/yy")

                ' The customer's FPago value is used directly as the payment-method combo index.
                ' Index 1 is tested further down to show the payment-term controls.
                cbFormaPago.SelectedIndex = ExtraeCampo(DS.Tables(0).Rows(0)("FPago"), 0, "dd/MM/yy")

                cbTipoRetencion.SelectedValue = ExtraeCampo(DS.Tables(0).Rows(0)("NRetencion"), "", "dd/MM/yy")

                CargaComboDirecciones(ExtraeCampo(DS.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy"))


                chValorado.Checked = ExtraeCampo(DS.Tables(0).Rows(0)("AlbValorado"), False, "dd/MM/yy")


                txtObservaciones.Text = ExtraeCampo(DS.Tables(0).Rows(0)("ObservacionesAlbaran"), "", "dd/MM/yy")

                chImprimirObservaciones.Checked = ExtraeCampo(DS.Tables(0).Rows(0)("ImprimirObservacionesAlbaran"), True, "dd/MM/yy")
                chCopiarObservacionesALaFactura.Checked = ExtraeCampo(DS.Tables(0).Rows(0)("CopiarObservacionesALaFactura"), True, "dd/MM/yy")

                Albaran.DescuentoDefectoCliente = ExtraeCampo(DS.Tables(0).Rows(0)("Dto"), 0, "dd/MM/yy")
                Albaran.Descuento2DefectoCliente = ExtraeCampo(DS.Tables(0).Rows(0)("Dto2"), 0, "dd/MM/yy")

                Albaran.NombreComercialCliente = ExtraeCampo(DS.Tables(0).Rows(0)("NombreComercial"), "", "dd/MM/yy")

                Albaran.NIF = ExtraeCampo(DS.Tables(0).Rows(0)("NIF"), "", "dd/MM/yy")
                Albaran.Email = ExtraeCampo(DS.Tables(0).Rows(0)("Email"), "", "dd/MM/yy")
                Albaran.Fax = ExtraeCampo(DS.Tables(0).Rows(0)("Fax"), "", "dd/MM/yy")
                Albaran.Telefono = ExtraeCampo(DS.Tables(0).Rows(0)("Telefono"), "", "dd/MM/yy")


                ' Each discount checkbox is ticked exactly when the customer's default for it is
                ' non-zero.
                If Not Albaran.DescuentoDefectoCliente = 0 Then
                    chDescuento.Checked = True
                Else
                    chDescuento.Checked = False
                End If

                If Not Albaran.Descuento2DefectoCliente = 0 Then
                    chDescuento2.Checked = True
                Else
                    chDescuento2.Checked = False
                End If
                ' The count is tested against 1 because the loop skips the placeholder new row.
                ' Lines already entered receive the customer's discounts and are recalculated
                ' under the new customer.
                If dgConceptos.Rows.Count > 1 Then

                    For Each Fila As DataGridViewRow In dgConceptos.Rows
                        If Not Fila.IsNewRow Then

                            Fila.Cells(cDto2.Name).Value = Albaran.Descuento2DefectoCliente
                            Fila.Cells(cDto.Name).Value = Albaran.DescuentoDefectoCliente

                            Dim DatosArticulo As New clsDatosArticulo
                            ' The article is looked up again by reference with the new customer's
                            ' code. Its data is reapplied to the row only when the lookup finds an
                            ' article (NArticulo > 0).
                            DatosArticulo.CargarDatosDesdeColumna(Fila.Cells(cReferencia.Name).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                            If DatosArticulo.NArticulo > 0 Then
                                AsignarDatosFilaConceptos(Fila.Index, DatosArticulo, "", cReferencia.Name, "")
                            End If

                            ' The line amount and commission are recalculated even when the
                            ' article is not found, so the new discounts still take effect. The
                            ' document total is recalculated once after the loop.
                            CalcularImporteFila(Fila.Index)
                            ActualizarComisionFila(Fila.Index)
                        End If
                    Next
                    CalcularTotal()
                End If
                If cbFormaPago.SelectedIndex = 1 Then
                    lbNFPago.Visible = True
                    lbFPago.Visible = True
                    btnBuscarFPago.Visible = True
                    btnFPago.Visible = True
                    lbNFPago.Text = ExtraeCampo(DS.Tables(0).Rows(0)("CPago"), "", "dd/MM/yy")
                    lbFPago.Text = ExtraeCampo(DS.Tables(0).Rows(0)("FormaPago"), "", "dd/MM/yy")
                Else
                    lbNFPago.Visible = False
                    lbFPago.Visible = False
                    btnBuscarFPago.Visible = False
                    btnFPago.Visible = False
                End If

                ' If the customer's IVA type does not match any combo value, the first IVA type in
                ' the list is used.
                If cbTipoIVA.SelectedIndex < 0 And cbTipoIVA.Items.Count > 0 Then
                    cbTipoIVA.SelectedIndex = 0
                End If
                ' Index 0 counts as no retention, so the first retention type marked Predefinido=1
                ' is selected when one exists.
                If cbTipoRetencion.SelectedIndex = 0 Then
                    ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", DS2)
                    If DS2.Tables(0).Rows.Count > 0 Then
                        cbTipoRetencion.SelectedValue = ExtraeCampo(DS2.Tables(0).Rows(0)("NRetencion"), "", "dd/MM/yy")
                    End If
                End If

                ' A non-empty representative name means the join found the customer's
                ' representative. Otherwise the combo falls back to its first entry.
                If ExtraeCampo(DS.Tables(0).Rows(0)("Representante"), "", "dd/MM/yy") <> "" Then
                    cbRepresentante.SelectedValue = ExtraeCampo(DS.Tables(0).Rows(0)("NRepresentante"), "", "dd/MM/yy")
                Else
                    cbRepresentante.SelectedIndex = 0
                End If

                ' Due dates are generated only after the payment method and terms above are set.
                ' The bank-account combo is then reloaded for this customer, and focus moves on to
                ' the series.
                GenerarVencimientos()
                CargarComboCuentasBancarias(txtNCliente.Text)
                cbSerie.Focus()
            Else
                ' No matching customer: both boxes are cleared and focus returns to the code.
                ' Albaran.NCliente keeps its previous value.
                txtCliente.Text = ""
                txtNCliente.Text = ""
                txtNCliente.Focus()

            End If
        End If

    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dl As New dlgBuscador

        dl.TipoBuscador = dlgBuscador.Buscadores.Clientes

        dl.Owner = Me

        dl.Cargar = True

        dl.ShowDialog()

        ' Closing the search without choosing leaves the form unchanged. The name filled in here
        ' is replaced by CargarDatosCliente from the database.
        If dl.Codigo <> "" Then
            txtNCliente.Text = dl.Codigo
            txtCliente.Text = dl.Nombre
            CargarDatosCliente()
        End If

    End Sub

    Private Sub btnClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClientes.Click
        Dim Ventana As New frmClientes

        Ventana.Owner = Me
        Ventana.ShowDialog()
        ' Only a window closed with ok set supplies a code; the customer is then loaded exactly as
        ' if it had been typed.
        If Ventana.ok Then
            txtNCliente.Text = Ventana.codigo
            txtCliente.Text = Ventana.nombre
            CargarDatosCliente()
        End If

    End Sub

    Private Sub txtOperario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

End Class
