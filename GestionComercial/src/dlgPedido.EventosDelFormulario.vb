' Controls the order dialog's screen behaviour: it shows or hides grid columns, panels and labels
' according to whether the order is priced, which discounts apply and which currency is shown, and
' it responds to buttons, combos, text boxes, a timer and a context menu. Handlers that change
' order lines follow one chain: change the row, recalculate or validate that row, then call
' CalcularTotal for the whole order, so the totals follow the rows. State is shared through the
' form's Pedido object and the flags BloqueoCalculos and Editando, which stop some handlers from
' acting. A timer reloads the send history and a progress text into the dialog on every tick.
Partial Public Class dlgPedido
    Inherits System.Windows.Forms.Form

#Region " Declaraciones "

#End Region

#Region " Eventos del formulario "

#Region " ControlesTotales "

    ''' <summary>
    ''' Sets visibility from the current state: the chValorado check, IVA per line, the two discount
    ''' checks, the discount-calculation combo, the selected currency and
    ''' Pedido.VisualizarDivisaEmpresa. It only writes Visible and header or label text, so it can
    ''' be run again after any of those inputs changes. When chValorado is off, the Else branch
    ''' hides every price, discount, fee and total column and panel, whatever the other settings
    ''' are.
    ''' </summary>
    Private Sub EstadoControlesValoraciones()
        'valoraciones
        If chValorado.Checked Then
            ' IVA is shown either per line in the cTipoIva column or once for the whole order in
            ' pIva, never both at the same time.
            If chIvaXLinea.Checked Then
                pIva.Visible = False
                dgConceptos.Columns.Item(cTipoIva.Name).Visible = True
            Else
                dgConceptos.Columns.Item(cTipoIva.Name).Visible = False
                pIva.Visible = True
            End If


            If chDescuento.Checked Then
                dgConceptos.Columns.Item(cDto.Name).Visible = True
            Else
                dgConceptos.Columns.Item(cDto.Name).Visible = False
            End If
            If chDescuento2.Checked Then
                dgConceptos.Columns.Item(cDto2.Name).Visible = True
            Else
                dgConceptos.Columns.Item(cDto2.Name).Visible = False
            End If
            ' The discount-calculation panel appears only when both discounts are checked. For
            ' example, with both checked and combo index 1, one first-discount amount column is
            ' shown (company or order currency, chosen by VisualizarDivisaEmpresa). Any other
            ' index keeps the panel visible but hides both of those columns.
            If chDescuento.Checked And chDescuento2.Checked Then
                Select Case cbTipoCalculoDescuentos.SelectedIndex
                    Case 1
                        'Sistema 1 
                        dgConceptos.Columns.Item(cImporteConDto1.Index).Visible = Me.Pedido.VisualizarDivisaEmpresa
                        dgConceptos.Columns.Item(cImporteConDto1Divisa.Index).Visible = Not Me.Pedido.VisualizarDivisaEmpresa
                        PanelTipoCalculoDescuento.Visible = True

                    Case Else

                        dgConceptos.Columns.Item(cImporteConDto1.Index).Visible = False
                        dgConceptos.Columns.Item(cImporteConDto1Divisa.Index).Visible = False
                        PanelTipoCalculoDescuento.Visible = True

                End Select
            Else
                dgConceptos.Columns.Item(cImporteConDto1.Index).Visible = False
                dgConceptos.Columns.Item(cImporteConDto1Divisa.Index).Visible = False
                PanelTipoCalculoDescuento.Visible = False
            End If

            ' A currency value of zero or less is treated as no foreign currency: the IVA group,
            ' the per-line IVA switch and the IVA, surcharge and withholding amounts are shown,
            ' and the conversion factor and currency-view group are hidden. Any positive value
            ' reverses all of these.
            If cbDivisa.SelectedValue <= 0 Then
                pFactorConversion.Visible = False
                gbIVA.Visible = True
                cPrecio.Visible = False
                cImporte.Visible = False
                gbVisualizacionDivisa.Visible = False
                chIvaXLinea.Visible = True
                lbImporteIVA.Visible = True
                lbLabelImporteIVA.Visible = True
                lbImporteRecargo.Visible = True
                lbLabelImporteRecargo.Visible = True
                lbImporteRetencion.Visible = True
                cbTipoRetencion.Visible = True
                lbLabelRetencion.Visible = True
                lbSimboloImporteIva.Visible = True
                lbSimboloImporteRecargo.Visible = True
                lbSimboloImporteRetencion.Visible = True

            Else
                pFactorConversion.Visible = True
                gbIVA.Visible = False
                cPrecio.Visible = True
                cImporte.Visible = True
                gbVisualizacionDivisa.Visible = True
                chIvaXLinea.Visible = False
                lbImporteIVA.Visible = False
                lbLabelImporteIVA.Visible = False
                lbImporteRecargo.Visible = False
                lbLabelImporteRecargo.Visible = False
                lbImporteRetencion.Visible = False
                cbTipoRetencion.Visible = False
                lbLabelRetencion.Visible = False
                lbSimboloImporteIva.Visible = False
                lbSimboloImporteRecargo.Visible = False
                lbSimboloImporteRetencion.Visible = False
            End If

            ' The totals labels show the company's currency symbol when the order is viewed in
            ' company currency, and the order's own symbol otherwise.
            If Me.Pedido.VisualizarDivisaEmpresa Then
                lbSimboloBase2.Text = Aplicacion.DatosEmpresa.SimboloDivisa
                lbSimboloBase.Text = Aplicacion.DatosEmpresa.SimboloDivisa
                lbSimboloImporteDto.Text = Aplicacion.DatosEmpresa.SimboloDivisa
                lbSimboloTotal.Text = Aplicacion.DatosEmpresa.SimboloDivisa
                lbSimboloTotalVencimientos.Text = Aplicacion.DatosEmpresa.SimboloDivisa
            Else
                lbSimboloBase2.Text = Pedido.SimboloDivisa
                lbSimboloBase.Text = Pedido.SimboloDivisa
                lbSimboloImporteDto.Text = Pedido.SimboloDivisa
                lbSimboloTotal.Text = Pedido.SimboloDivisa
                lbSimboloTotalVencimientos.Text = Pedido.SimboloDivisa
            End If
            ' Headers get the order's currency symbol only when NDivisa is positive; otherwise
            ' they keep the text they already had.
            If Me.Pedido.NDivisa > 0 Then
                dgConceptos.Columns(cPrecioDivisa.Index).HeaderText = "Precio (" & Me.Pedido.SimboloDivisa & ")"
                dgConceptos.Columns(cImporteConDto1Divisa.Index).HeaderText = "Imp. Dto (" & Me.Pedido.SimboloDivisa & ")"
                dgConceptos.Columns(cImporteDivisa.Index).HeaderText = "Importe (" & Me.Pedido.SimboloDivisa & ")"
                dgConceptos.Columns(cTotalTasasDivisa.Index).HeaderText = "Imp. Tasas (" & Me.Pedido.SimboloDivisa & ")"
                dgVencimientos.Columns(cTotalDivisa.Index).HeaderText = "Total (" & Me.Pedido.SimboloDivisa & ")"
            End If
            ' The company-currency and order-currency versions of the price, amount and fees
            ' columns are exclusive pairs, each switched by VisualizarDivisaEmpresa. The totals
            ' pair in dgVencimientos below works the same way.
            dgConceptos.Columns.Item(cPrecio.Index).Visible = Me.Pedido.VisualizarDivisaEmpresa
            dgConceptos.Columns.Item(cImporte.Index).Visible = Me.Pedido.VisualizarDivisaEmpresa
            dgConceptos.Columns.Item(cTotalTasas.Index).Visible = Me.Pedido.VisualizarDivisaEmpresa
            dgConceptos.Columns.Item(cPrecioDivisa.Index).Visible = Not Me.Pedido.VisualizarDivisaEmpresa
            dgConceptos.Columns.Item(cImporteDivisa.Index).Visible = Not Me.Pedido.VisualizarDivisaEmpresa
            dgConceptos.Columns.Item(cTotalTasasDivisa.Index).Visible = Not Me.Pedido.VisualizarDivisaEmpresa


            dgConceptos.Columns.Item(cTasas.Index).Visible = True

            dgVencimientos.Columns.Item(cTotal.Index).Visible = Me.Pedido.VisualizarDivisaEmpresa
            dgVencimientos.Columns.Item(cTotalDivisa.Index).Visible = Not Me.Pedido.VisualizarDivisaEmpresa

            chDescuento.Visible = True
            chDescuento2.Visible = True
            PanelTotales.Visible = True
            frVencimientos.Visible = True
        Else
            ' Unpriced order: every price, discount and fee column is hidden, along with the
            ' totals and due-date areas and the discount checks themselves.
            dgConceptos.Columns.Item(cTipoIva.Name).Visible = False
            dgConceptos.Columns.Item(cDto.Name).Visible = False
            dgConceptos.Columns.Item(cDto2.Name).Visible = False

            dgConceptos.Columns.Item(cPrecio.Index).Visible = False
            dgConceptos.Columns.Item(cImporteConDto1.Index).Visible = False
            dgConceptos.Columns.Item(cImporte.Index).Visible = False
            dgConceptos.Columns.Item(cPrecioDivisa.Index).Visible = False
            dgConceptos.Columns.Item(cImporteConDto1Divisa.Index).Visible = False
            dgConceptos.Columns.Item(cImporteDivisa.Index).Visible = False
            dgConceptos.Columns.Item(cTasas.Index).Visible = False
            dgConceptos.Columns.Item(cTotalTasas.Index).Visible = False
            dgConceptos.Columns.Item(cTotalTasasDivisa.Index).Visible = False

            PanelTipoCalculoDescuento.Visible = False
            chDescuento.Visible = False
            chDescuento2.Visible = False
            PanelTotales.Visible = False
            frVencimientos.Visible = False
        End If
    End Sub

#End Region

#Region " Email "

    Private Sub rbEnvioEMail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbEnvioEMail.CheckedChanged
        ' The email address box is visible exactly while the email option is checked.
        If rbEnvioEMail.Checked Then
            txtEmailEnvioCliente.Visible = True
        Else
            txtEmailEnvioCliente.Visible = False
        End If
    End Sub

    Private Sub chEnviarCopiaCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chEnviarCopiaCliente.CheckedChanged
        ' The copy-to-customer panel follows the check box state.
        If chEnviarCopiaCliente.Checked Then
            pEnvioCopiaCliente.Visible = True
        Else
            pEnvioCopiaCliente.Visible = False
        End If
    End Sub

#End Region

#Region " Botones Formulario "

    Private Sub btnExportarPedido_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExportarPedido.Click
        ' EnviarCorreoWeb receives a collection, so the current order is passed as a one-item
        ' ArrayList.
        Dim Pedidos As New ArrayList
        Pedidos.Add(Pedido)
        clsPedidoSalida.EnviarCorreoWeb(Pedidos)


    End Sub

    ''' <summary>
    ''' Opens the visual article finder for the current customer. On OK, it adds each chosen size
    ''' and colour combination to dgConceptos, merging with a matching existing row, and then
    ''' recalculates the order total once. The tariff selection goes either to the tariff argument
    ''' or to the tariff-group argument, depending on Aplicacion.FuncionamientoGruposTarifas; the
    ''' other one receives an empty string.
    ''' </summary>
    Private Sub btnBuscadorVisual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscadorVisual.Click
        Dim Index As Integer
        Dim BuscadorVisual As New GestionComercial.dlgBuscadorArticulosVisual
        BuscadorVisual.NCliente = txtNCliente.Text
        BuscadorVisual.Owner = Me

        If BuscadorVisual.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim dtCombinaciones As New dsAplicacion.CombinacionesArticuloVariosDataTable
            Dim Datos As New clsDatosArticulo
            ' IIf evaluates both branches and returns Object; cbTarifas.SelectedValue reaches
            ' exactly one of the two tariff parameters.
            Datos.CargarDatosDesdeColumna(BuscadorVisual.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, String.Empty, _
                                          String.Empty, String.Empty, String.Empty, txtNCliente.Text, String.Empty, IIf(Not Aplicacion.FuncionamientoGruposTarifas, _
                                                                                                                        cbTarifas.SelectedValue, String.Empty), _
                                                             False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, String.Empty), _
                                          String.Empty)
            dtCombinaciones = BuscadorVisual.CombinacionesSeleccionadas
            Dim filaCombinacion As DataRow


            For Each filaCombinacion In dtCombinaciones.Rows
                Datos.CargarDatosDesdeColumna(filaCombinacion.Item("NArticulo"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, _
                                              filaCombinacion.Item("Talla"), filaCombinacion.Item("Color"), String.Empty, String.Empty, txtNCliente.Text, String.Empty, _
                                              IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, String.Empty), _
                                              False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, String.Empty), _
                                              String.Empty)
                ' Each combination line is given the article's default sale measure and default
                ' measure quantity.
                Datos.NMedida = Datos.NMedidaVentaDefecto
                Datos.CantidadMedida = Datos.CantidadMedidaVentaDefecto

                Dim bEncontrado As Boolean = False
                Dim dgRow As DataGridViewRow
                For Each dgRow In dgConceptos.Rows
                    ' A picked combination counts as already in the order when the row Tag equals
                    ' the article number and both size and colour match. Then its quantity
                    ' grows, and no second row is added.
                    If dgRow.Tag = filaCombinacion.Item("NArticulo") And dgRow.Cells(cTalla.Name).Value = filaCombinacion.Item("talla") And dgRow.Cells(cColor.Name).Value = filaCombinacion.Item("Color") Then
                        bEncontrado = True
                        Exit For
                    End If
                Next
                ' Merging adds the picked quantity to the row's current quantity, formatted
                ' through TextoNumerico. For example, a row holding 2 plus a pick of 3 becomes 5,
                ' and only that row's amount is recalculated. A new row is filled by
                ' AsignarDatosFilaConceptos instead. Either way the same Index then goes to
                ' validation and the stock check.
                If bEncontrado Then
                    dgRow.Cells(cCantidad.Name).Value = TextoNumerico(dgRow.Cells(cCantidad.Name).Value + CDbl(filaCombinacion.Item("Cantidad")))
                    Index = dgRow.Index
                    CalcularImporteFila(Index, Pedido.VisualizarDivisaEmpresa)
                Else
                    Index = NuevaFilaConceptos()

                    'cargar datos a la fila
                    AsignarDatosFilaConceptos(Index, Datos, filaCombinacion.Item("Cantidad"), String.Empty)

                End If
                'comprobar datos fila
                ValidarDatosFila(Index)
                'comprobar stock del articulo en esta fila
                ComprobarStockDisponibleFila(Index, True)
            Next

            ' The order total is computed once, after every combination has been merged or added.
            CalcularTotal()
        End If

    End Sub

    ''' <summary>
    ''' Shown fires once the dialog is visible, so the warning appears over the open form. It is
    ''' shown only for an order that has a PDA number, is not being modified and has internal notes.
    ''' </summary>
    Private Sub dlgPedido_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Me.Pedido.NPedidoPDA <> "" And Me.Pedido.NPedidoModificando = "" Then
            If Me.Pedido.ObservacionesInternas <> "" Then
                MsgBox("El pedido tiene observaciones internas: " & vbCrLf & vbCrLf & Me.Pedido.ObservacionesInternas, MsgBoxStyle.Exclamation)
            End If
        End If
    End Sub

#End Region

#Region " Formato Texto "

    Private Sub txtEmailEnvioCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmailEnvioCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtFaxEnvioCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFaxEnvioCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Every change to any of the four account fields reformats that box and recomputes the IBAN
    ''' label, so the label tracks partial input.
    ''' </summary>
    Private Sub txtEntidadCuenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEntidadCuenta.TextChanged
        FormatoTextBox(sender, 1)
        CalcularIBANCuenta()
    End Sub

    Private Sub txtCuentaCuenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCuentaCuenta.TextChanged
        FormatoTextBox(sender, 1)
        CalcularIBANCuenta()
    End Sub

    Private Sub txtDCCuenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDCCuenta.TextChanged
        FormatoTextBox(sender, 1)
        CalcularIBANCuenta()
    End Sub

    Private Sub txtOficinaCuenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOficinaCuenta.TextChanged
        FormatoTextBox(sender, 1)
        CalcularIBANCuenta()
    End Sub

    ''' <summary>
    ''' The IBAN label is filled only when CalcularCuentaCorrecta accepts entity, office, check
    ''' digits and account number together. Otherwise it is cleared, so a rejected or incomplete
    ''' account never leaves an earlier IBAN on screen.
    ''' </summary>
    Private Sub CalcularIBANCuenta()
        If CalcularCuentaCorrecta(txtEntidadCuenta.Text, txtOficinaCuenta.Text, txtDCCuenta.Text, txtCuentaCuenta.Text) Then
            lbIBANCuenta.Text = CalculoIBAN(txtEntidadCuenta.Text, txtOficinaCuenta.Text, txtDCCuenta.Text, txtCuentaCuenta.Text)
        Else
            lbIBANCuenta.Text = ""
        End If
    End Sub

#End Region

#Region " Envios "

    ''' <summary>
    ''' Loads the customer's bank accounts and inserts a blank row (empty NCuenta and Nombre) at
    ''' position 0, so the combo always offers an empty choice. If at least one real account exists,
    ''' the first real one (index 1) is preselected; otherwise the blank row is.
    ''' </summary>
    Private Sub CargarComboCuentasBancarias(ByVal NCliente As String)
        Dim dtCuentas As DataTable = clsCliente.CargarTablaCuentasBancariasCliente(NCliente)
        Dim drCuentas As DataRow = dtCuentas.NewRow
        drCuentas.Item("NCuenta") = ""
        drCuentas.Item("Nombre") = ""
        dtCuentas.Rows.InsertAt(drCuentas, 0)
        cbCuentas.DataSource = dtCuentas
        cbCuentas.DisplayMember = "Nombre"
        cbCuentas.ValueMember = "NCuenta"

        If cbCuentas.Items.Count > 1 Then
            cbCuentas.SelectedIndex = 1
        Else
            cbCuentas.SelectedIndex = 0
        End If

        ' Called directly so the account fields are filled even when the SelectedIndexChanged
        ' handler returns early because BloqueoCalculos is set.
        CargarCuentaBancaria()
    End Sub

    Private Sub cbCuentas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCuentas.SelectedIndexChanged
        ' While BloqueoCalculos is set, selection changes do not reload the account fields.
        If BloqueoCalculos Then
            Exit Sub
        Else
            CargarCuentaBancaria()
        End If
    End Sub

    Private Sub CargarCuentaBancaria()
        ' Looks up the selected account for the customer number currently in txtNCliente.
        Dim Datos As clsCliente.strCuentaBancaria = clsCliente.CargarCuentaBancariaCliente(txtNCliente.Text, ExtraeCampo(cbCuentas.SelectedValue, String.Empty))
        txtEntidadCuenta.Text = Datos.Entidad
        txtOficinaCuenta.Text = Datos.Oficina
        txtDCCuenta.Text = Datos.DC
        txtCuentaCuenta.Text = Datos.Cuenta
        ' Each Text assignment above fires that box's TextChanged handler and a partial IBAN
        ' check. This final call repeats the check once all four fields hold the new account.
        CalcularIBANCuenta()

    End Sub


    Private Sub btnReenviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReenviar.Click
        ' A resend happens only when the order has customer or representative copies enabled. The
        ' current radio selection is copied into PorCorreo, PorEmail and PorFax before
        ' EnviarCopias, so the resend uses the channel now on screen.
        If Me.Pedido.EnviarCopiaCliente Or Me.Pedido.EnviarCopiaRepresentante Then
            Me.Pedido.PorCorreo = rbEnvioCorreoPostal.Checked
            Me.Pedido.PorEmail = Me.rbEnvioEMail.Checked
            Me.Pedido.PorFax = Me.rbEnvioFax.Checked
            Me.Pedido.EnviarCopias()
        End If
    End Sub

#End Region

#Region " Historial "


    Private Sub TimerHistorial_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerHistorial.Tick
        ' The sending indicator shows the shared progress text while it is non-empty and is hidden
        ' otherwise.
        If ProgresoActualizacionEnvioCorreoPedido <> "" Then
            pEnviando.Visible = True
            lbEnviando.Text = ProgresoActualizacionEnvioCorreoPedido
        Else
            pEnviando.Visible = False
            lbEnviando.Text = ""
        End If

        ' The history grid is rebuilt from scratch on every tick, one row per entry. The date is
        ' formatted as day/month/two-digit year with 24-hour time.
        Me.Pedido.RecargarHistorial()
        dgHistorial.Rows.Clear()
        For Each dr As dsAplicacion.HistorialEnvioRow In Me.Pedido.dtHistorialEnvios
            dgHistorial.Rows.Add(Format(dr.Fecha, "dd/MM/yy HH:mm"), dr.ACliente, dr.ARepresentante)
        Next

    End Sub

#End Region

#Region " Opciones Precios "

    ''' <summary>
    ''' Acts only when the selected cell is in one of the two price columns. Whichever of them is
    ''' selected, the tariff's original price is written into cPrecioDivisa. The row amount is
    ''' recalculated with False as the currency flag, then commission and validation run, and the
    ''' order total is computed last.
    ''' </summary>
    Private Sub miCargarPrecioOriginalTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCargarPrecioOriginalTarifa.Click
        If dgConceptos.SelectedCells.Count > 0 Then
            If dgConceptos.SelectedCells.Item(0).ColumnIndex = cPrecioDivisa.Index Or dgConceptos.SelectedCells.Item(0).ColumnIndex = cPrecio.Index Then
                Dim Index As Integer = dgConceptos.SelectedCells.Item(0).RowIndex

                dgConceptos.Rows(Index).Cells(cPrecioDivisa.Name).Value = ExtraeCampo(dgConceptos.Rows.Item(Index).Cells(cPrecioTarifa.Name).Value, "0")

                CalcularImporteFila(Index, False)
                ActualizarComisionFila(Index)
                ValidarDatosFila(Index)
                CalcularTotal()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same chain as the original-price item, but it copies the tariff's offer price into
    ''' cPrecioDivisa.
    ''' </summary>
    Private Sub miCargarPrecioOfertaTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCargarPrecioOfertaTarifa.Click
        If dgConceptos.SelectedCells.Count > 0 Then
            If dgConceptos.SelectedCells.Item(0).ColumnIndex = cPrecioDivisa.Index Or dgConceptos.SelectedCells.Item(0).ColumnIndex = cPrecio.Index Then
                Dim Index As Integer = dgConceptos.SelectedCells.Item(0).RowIndex

                dgConceptos.Rows(Index).Cells(cPrecioDivisa.Name).Value = ExtraeCampo(dgConceptos.Rows.Item(Index).Cells(cPrecioOfertaTarifa.Name).Value, "0")


                CalcularImporteFila(Index, False)
                ActualizarComisionFila(Index)
                ValidarDatosFila(Index)
                CalcularTotal()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The price menu opens only while Editando is set, a price-column cell is selected and at
    ''' least one item would change the price. For example, price 10, tariff 12 and an inactive
    ''' offer enable only the original-price item. Price 12 equal to tariff 12 with an inactive
    ''' offer cancels the menu.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If Editando Then
            If dgConceptos.SelectedCells.Count > 0 Then
                If dgConceptos.SelectedCells.Item(0).ColumnIndex = cPrecioDivisa.Index Or dgConceptos.SelectedCells.Item(0).ColumnIndex = cPrecio.Index Then
                    Dim Index As Integer = dgConceptos.SelectedCells.Item(0).RowIndex
                    ' All three prices pass through TextoNumerico and CDec so they compare as
                    ' Decimal values.
                    Dim Precio As Decimal = CDec(TextoNumerico(ExtraeCampo(dgConceptos.Rows.Item(Index).Cells(cPrecioDivisa.Name).Value, "0")))
                    Dim Original As Decimal = CDec(TextoNumerico(ExtraeCampo(dgConceptos.Rows.Item(Index).Cells(cPrecioTarifa.Name).Value, "0")))
                    Dim Oferta As Decimal = CDec(TextoNumerico(ExtraeCampo(dgConceptos.Rows.Item(Index).Cells(cPrecioOfertaTarifa.Name).Value, "0")))
                    Dim Activo As Boolean = CBool(ExtraeCampo(dgConceptos.Rows.Item(Index).Cells(cOfertaActivaTarifa.Name).Value, False))
                    If Activo And Oferta <> Precio Then
                        miCargarPrecioOfertaTarifa.Enabled = True
                    Else
                        miCargarPrecioOfertaTarifa.Enabled = False
                    End If

                    ' A tariff price of zero never enables the original-price item, even when it
                    ' differs from the current price.
                    If Original <> Precio And Original <> 0 Then
                        miCargarPrecioOriginalTarifa.Enabled = True
                    Else
                        miCargarPrecioOriginalTarifa.Enabled = False
                    End If

                    If Not (miCargarPrecioOfertaTarifa.Enabled Or miCargarPrecioOriginalTarifa.Enabled) Then
                        e.Cancel = True
                    End If
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
            End If

        Else
            e.Cancel = True

        End If
    End Sub

#End Region

    Private Sub ckNuevoCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckNuevoCliente.CheckedChanged
        ' Checking "new customer" hides the customer lookup and risk buttons and clears the number
        ' and name. The tariff group and combo become editable only for a new customer.
        txtNCliente.Visible = Not ckNuevoCliente.Checked
        txtCliente.Visible = Not ckNuevoCliente.Checked
        btnBuscar.Visible = Not ckNuevoCliente.Checked
        btnClientes.Visible = Not ckNuevoCliente.Checked
        btnRiesgoCliente.Visible = Not ckNuevoCliente.Checked
        txtNCliente.Text = ""
        txtCliente.Text = ""
        gbTarifa.Enabled = ckNuevoCliente.Checked
        cbTarifas.Enabled = ckNuevoCliente.Checked
    End Sub

    Private Sub btnRecalcularComisiones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecalcularComisiones.Click
        ' Only commissions are recomputed per row here; CalcularTotal is not called.
        For Each dr As DataGridViewRow In dgConceptos.Rows
            ActualizarComisionFila(dr.Index)
        Next
    End Sub

    Private Sub rbEnvioFax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEnvioFax.CheckedChanged

    End Sub

    Private Sub rbEnvioCorreoPostal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEnvioCorreoPostal.CheckedChanged

    End Sub

    Private Sub cbRepresentante_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRepresentante.SelectedIndexChanged
        ' The representative-copy check is set from the representative's stored sending option,
        ' read through a clsRepresentante built with an empty argument and keyed by the combo's
        ' SelectedValue.
        Dim Representante As New clsRepresentante("")
        chEnviarCopiaRepresentante.Checked = Representante.CargaOpcionEnvioRepresentante(cbRepresentante.SelectedValue, 0)
    End Sub

#End Region

End Class
