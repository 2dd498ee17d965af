' Manages the article rows of the invoice detail grid and the header controls around it. Rows are
' validated against article size, color and measure combinations, and are copied between grid rows
' and DetalleFacturaSalida dataset rows in both directions. Changes to discount settings or the
' prompt-payment discount recompute the row amounts and commissions as well as the invoice total,
' and removing a row recomputes the total. The return checkbox switches the return panels and the
' invoice series. The bank account boxes refresh the IBAN label, and the delivery address combo
' reloads the address fields from Factura. While BloqueoCalculos is set, the account and address
' reloads are skipped so controls can be filled from code without cascading.
Imports System.Data.SqlClient
Imports ModuloComun
Imports System.Math
Imports System.Data
Imports GestionComercial.clsDialogosMemoria
Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets the row's ErrorText to explain why its article, size/color combination or measure is
    ''' invalid, or sets the cell tooltips from the loaded article data when the row is valid. If
    ''' the exact lookup fails, a second lookup by article number alone tells an existing article
    ''' with a bad combination apart from a missing article. For example, if article 12 exists but
    ''' has no size M in red, the first lookup fails, the second finds 12, and ExisteCombinacion is
    ''' false, so the combination message is shown.
    ''' </summary>
    Private Sub ValidarDatosFila(ByVal Fila As Integer)
        ' The grid's placeholder new row holds no data and is never validated.
        If dgConceptos.Rows(Fila).IsNewRow Then
            Exit Sub
        End If
        Dim Datos As New clsDatosArticulo


        ' Clears any earlier error first, so a corrected row loses its mark; the branches below
        ' only set a message when something is wrong.
        dgConceptos.Rows(Fila).ErrorText = ""
        Datos.CargarDatosDesdeColumna(dgConceptos(cNArticulo.Name, Fila).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(cMedida.Name, Fila).Value, "", txtNCliente.Text, "", "", False, "", "")
        If Datos.NArticulo <= 0 Then
            Datos.CargarDatosDesdeColumna(dgConceptos(cNArticulo.Name, Fila).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
            If Datos.NArticulo > 0 Then
                If clsDatosArticulo.ExisteCombinacion(dgConceptos(cNArticulo.Name, Fila).Value, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value) Then
                    dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                Else
                    dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                End If
            Else
                ' With no matching article and an empty reference, the row is a manual concept and
                ' gets no error; only a filled reference marks it.
                If dgConceptos(cReferencia.Name, Fila).Value <> "" Then
                    dgConceptos.Rows(Fila).ErrorText = "No se ha especificado un artículo o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                End If
            End If
        Else
            ' Even after a successful lookup, the combination and the measure are checked
            ' separately. Tooltips are set only when both checks pass, so an invalid row keeps
            ' whatever tooltips it had.
            If Not clsDatosArticulo.ExisteCombinacion(dgConceptos(cNArticulo.Name, Fila).Value, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value) Then
                dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
            Else
                If (Not clsDatosArticulo.ExisteMedida(dgConceptos(cNArticulo.Name, Fila).Value, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(cMedida.Name, Fila).Value)) Then
                    dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                Else

                    dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = Datos.InformacionArticulo
                    dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = Datos.InformacionArticulo
                    dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = Datos.InformacionTallas
                    dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = Datos.InformacionColores
                    dgConceptos.Rows(Fila).Cells(cMedida.Name).ToolTipText = Datos.InformacionMedidas
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Any removed row changes the invoice sum, so the total is recalculated.
    ''' </summary>
    Private Sub dgConceptos_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgConceptos.RowsRemoved
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' The column for the amount after the first discount is shown only when both discounts are
    ''' enabled and calculation mode index 1 is chosen. If either discount is unchecked, its
    ''' visibility is left as it was.
    ''' </summary>
    Private Sub cbTipoCalculoDescuentos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoCalculoDescuentos.SelectedIndexChanged
        If chDescuento.Checked And chDescuento2.Checked Then
            If cbTipoCalculoDescuentos.SelectedIndex = 1 Then
                cImporteConDto1.Visible = True
            Else
                cImporteConDto1.Visible = False
            End If
        End If
        ' Every data row's amount and commission is recalculated before CalcularTotal, so the
        ' total is computed only after each row reflects the newly chosen mode.
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                CalcularImporteFila(Fila.Index)
                ActualizarComisionFila(Fila.Index)
            End If
        Next
        CalcularTotal()
    End Sub


    ''' <summary>
    ''' Fills a grid row from a stored detail row for display. Numeric values of zero become empty
    ''' strings instead of "0", and prices, the commission and the amount after the first discount
    ''' use the DecimVenta format.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.DetalleFacturaSalidaRow, ByRef FilaGrid As DataGridViewRow)

        FilaGrid.Cells(cNArticulo.Name).Value = CStr(Row.NArticulo)
        FilaGrid.Cells(cReferencia.Name).Value = Row.Referencia
        FilaGrid.Cells(cCodBarras.Name).Value = Row.CodBarras
        FilaGrid.Cells(cCodBarras2.Name).Value = Row.CodBarras2
        FilaGrid.Cells(cReferenciaCliente.Name).Value = Row.ReferenciaCliente
        FilaGrid.Cells(cCodBarrasCliente.Name).Value = Row.CodBarrasCliente
        FilaGrid.Cells(cReferenciaProveedor.Name).Value = Row.ReferenciaProveedor
        FilaGrid.Cells(cCodBarrasProveedor.Name).Value = Row.CodBarrasProveedor
        FilaGrid.Cells(cArticulo.Name).Value = Row.Concepto
        FilaGrid.Cells(cColor.Name).Value = Row.Color
        FilaGrid.Cells(cTalla.Name).Value = Row.Talla
        ' IIf evaluates both branches, so Row.Cantidad is converted even when the empty string is
        ' chosen.
        FilaGrid.Cells(cCantidad.Name).Value = CStr(IIf(Row.Cantidad = 0, "", Row.Cantidad))
        FilaGrid.Cells(cMedida.Name).Value = Row.NMedida
        FilaGrid.Cells(cCantidadMedida.Name).Value = CStr(Row.CantidadMedida)
        FilaGrid.Cells(cPrecio.Name).Value = IIf(Row.Precio = 0, "", Row.Precio.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cDto.Name).Value = IIf(Row.Dto = 0, "", Row.Dto.ToString())
        FilaGrid.Cells(cImporteConDto1.Name).Value = IIf(Row.ImporteConDto1 = 0, "", Row.ImporteConDto1.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cDto2.Name).Value = IIf(Row.Dto2 = 0, "", Row.Dto2.ToString)
        FilaGrid.Cells(cImporte.Name).Value = IIf(Row.Importe = 0, "", Row.Importe.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cTipoIva.Name).Value = Row.NombreTipoIva
        FilaGrid.Cells(cNTipoIva.Name).Value = Row.NTipoIva
        FilaGrid.Cells(cNAlbaran.Name).Value = Row.NAlbaran
        FilaGrid.Cells(cPorcCom.Name).Value = IIf(Row.PorcentajeComision = 0, "", Row.PorcentajeComision.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cValCom.Name).Value = IIf(Row.ValorComision = 0, "", Row.ValorComision.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cNMotivoDevolucion.Name).Value = Row.NMotivoDevolucion
        FilaGrid.Cells(cMotivoDevolucion.Name).Value = Row.NombreMotivoDevolucion
        FilaGrid.Cells(cCoste.Name).Value = Row.CosteArticulo
        FilaGrid.Cells(cPrecioTarifa.Name).Value = Row.PrecioTarifa.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cPrecioOfertaTarifa.Name).Value = Row.PrecioOfertaTarifa.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cOfertaActivaTarifa.Name).Value = Row.OfertaActivaTarifa
        FilaGrid.Cells(cCodigoIntrastat.Name).Value = Row.CodigoIntrastat
        ' The tax total starts at 0 and adds the Precio of each TasasDocumentos row kept in the
        ' Tag of the cTasas cell. For example, tax rows of 1.50 and 0.25 give 1.75. Without a Tag
        ' the cell is set to an empty string.
        FilaGrid.Cells(cTotalTasas.Name).Value = 0
        If Not FilaGrid.Cells(Me.cTasas.Index).Tag Is Nothing Then
            Dim TasasBBDD As dsAplicacion.TasasDocumentosDataTable = FilaGrid.Cells(Me.cTasas.Index).Tag
            For Each RowTasas As dsAplicacion.TasasDocumentosRow In TasasBBDD.Rows
                FilaGrid.Cells(Me.cTotalTasas.Name).Value += TextoNumerico(RowTasas.Precio, "0", -1, False)
            Next
        Else
            FilaGrid.Cells(Me.cTotalTasas.Name).Value = ""
        End If
        ' The price cell is highlighted with an "Oferta Activa" tooltip only when the row's price
        ' equals the active tariff offer price. Otherwise the style and tooltip are reset, so a
        ' reused grid row does not keep an old highlight.
        If Row.Precio = Row.PrecioOfertaTarifa And Row.OfertaActivaTarifa Then
            FilaGrid.Cells(cPrecio.Name).Style.BackColor = Color.Coral
            FilaGrid.Cells(cPrecio.Name).ToolTipText = "Oferta Activa"
        Else
            FilaGrid.Cells(cPrecio.Name).Style.BackColor = Color.Empty
            FilaGrid.Cells(cPrecio.Name).ToolTipText = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Does the reverse of AsignarDatosFilaTabla and builds a DetalleFacturaSalidaRow from the grid
    ''' cells. The row comes from a new local table and is never added to it, so the caller decides
    ''' where it goes.
    ''' </summary>
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As DataGridViewRow) As dsAplicacion.DetalleFacturaSalidaRow
        Dim Tabla As New dsAplicacion.DetalleFacturaSalidaDataTable
        AsignarDatosTablaFila = Tabla.NewDetalleFacturaSalidaRow
        ' NConcepto is the grid index, so the concept numbering follows the current visual order
        ' of the rows.
        AsignarDatosTablaFila.NConcepto = FilaGrid.Index
        ' The article number passes through ExtraeCampo first and defaults to Nothing rather than
        ' "0", unlike the other numeric cells.
        AsignarDatosTablaFila.NArticulo = TextoNumerico(ExtraeCampo(FilaGrid.Cells(cNArticulo.Name).Value, "", "dd/MM/yy"), Nothing, -1, False)
        AsignarDatosTablaFila.Referencia = ExtraeCampo(FilaGrid.Cells(cReferencia.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.CodBarras = ExtraeCampo(FilaGrid.Cells(cCodBarras.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.CodBarras2 = ExtraeCampo(FilaGrid.Cells(cCodBarras2.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.ReferenciaCliente = ExtraeCampo(FilaGrid.Cells(cReferenciaCliente.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.CodBarrasCliente = ExtraeCampo(FilaGrid.Cells(cCodBarrasCliente.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.ReferenciaProveedor = ExtraeCampo(FilaGrid.Cells(cReferenciaProveedor.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.CodBarrasProveedor = ExtraeCampo(FilaGrid.Cells(cCodBarrasProveedor.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.Concepto = ExtraeCampo(FilaGrid.Cells(cArticulo.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.Color = ExtraeCampo(FilaGrid.Cells(cColor.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.Talla = ExtraeCampo(FilaGrid.Cells(cTalla.Name).Value, "", "dd/MM/yy")
        ' Numeric cells use TextoNumerico with a "0" default, so the empty strings written for
        ' zero values by AsignarDatosTablaFila's counterpart read back as 0.
        AsignarDatosTablaFila.Cantidad = TextoNumerico(FilaGrid.Cells(cCantidad.Name).Value, "0", -1, False)
        AsignarDatosTablaFila.NMedida = ExtraeCampo(FilaGrid.Cells(cMedida.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.CantidadMedida = TextoNumerico(FilaGrid.Cells(cCantidadMedida.Name).Value, "0", -1, False)
        AsignarDatosTablaFila.Precio = TextoNumerico(FilaGrid.Cells(cPrecio.Name).Value, "0", -1, False)
        AsignarDatosTablaFila.Dto = TextoNumerico(FilaGrid.Cells(cDto.Name).Value, "0", -1, False)
        AsignarDatosTablaFila.ImporteConDto1 = TextoNumerico(FilaGrid.Cells(cImporteConDto1.Name).Value, "0", -1, False)
        AsignarDatosTablaFila.Dto2 = TextoNumerico(FilaGrid.Cells(cDto2.Name).Value, "0", -1, False)
        AsignarDatosTablaFila.Importe = TextoNumerico(FilaGrid.Cells(cImporte.Name).Value, "0", -1, False)
        AsignarDatosTablaFila.NombreTipoIva = ExtraeCampo(FilaGrid.Cells(cTipoIva.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.NTipoIva = ExtraeCampo(FilaGrid.Cells(cNTipoIva.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.NAlbaran = ExtraeCampo(FilaGrid.Cells(cNAlbaran.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.PorcentajeComision = TextoNumerico(FilaGrid.Cells(cPorcCom.Name).Value, "0", -1, False)
        AsignarDatosTablaFila.ValorComision = TextoNumerico(FilaGrid.Cells(cValCom.Name).Value, "0", -1, False)
        AsignarDatosTablaFila.NMotivoDevolucion = FilaGrid.Cells(cNMotivoDevolucion.Name).Value
        AsignarDatosTablaFila.NombreMotivoDevolucion = ExtraeCampo(FilaGrid.Cells(cMotivoDevolucion.Name).Value, "", "dd/MM/yy")
        AsignarDatosTablaFila.CosteArticulo = FilaGrid.Cells(cCoste.Name).Value
        AsignarDatosTablaFila.PrecioTarifa = TextoNumerico(FilaGrid.Cells(cPrecioTarifa.Name).Value, "0", -1, False)
        AsignarDatosTablaFila.PrecioOfertaTarifa = TextoNumerico(FilaGrid.Cells(cPrecioOfertaTarifa.Name).Value, "0", -1, False)
        ' The offer flag falls back to False when the cell has no value.
        AsignarDatosTablaFila.OfertaActivaTarifa = ExtraeCampo(FilaGrid.Cells(cOfertaActivaTarifa.Name).Value, False, "dd/MM/yy")
        AsignarDatosTablaFila.CodigoIntrastat = ExtraeCampo(FilaGrid.Cells(cCodigoIntrastat.Name).Value, "", "dd/MM/yy")
    End Function

    ''' <summary>
    ''' Opens the search dialog in sales-invoice mode. An empty Codigo, meaning nothing was chosen,
    ''' leaves the invoice number unchanged.
    ''' </summary>
    Private Sub btnBuscarFacturaRectificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFacturaRectificar.Click
        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.FacturasVenta
        f.ShowDialog()
        If f.Codigo <> "" Then
            txtNFacturaRectificar.Text = f.Codigo
        End If
    End Sub

    ''' <summary>
    ''' NullValue only changes what is displayed in cells of the motive column that have no value;
    ''' the cells stay empty until the motive is assigned to the detail rows. No selection (-1)
    ''' keeps the previous default.
    ''' </summary>
    Private Sub cbMotivoDevolucionDefecto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMotivoDevolucionDefecto.SelectedIndexChanged
        If cbMotivoDevolucionDefecto.SelectedIndex >= 0 Then
            cMotivoDevolucion.DefaultCellStyle.NullValue = cbMotivoDevolucionDefecto.Text
        End If
    End Sub

    ''' <summary>
    ''' Turning return mode on shows the return panels and the motive column, and selects the return
    ''' series. If that series is missing, the user is warned and the first series is selected
    ''' instead. Turning it off hides them and picks a series again.
    ''' </summary>
    Private Sub ckDevolucion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckDevolucion.CheckedChanged
        If ckDevolucion.Checked Then
            PanelMotivoDevolucionDefecto.Visible = True
            PanelFacturaRectificar.Visible = True
            cMotivoDevolucion.Visible = True
            cbSerie.SelectedIndex = cbSerie.FindStringExact(SerieDevolucion)
            If cbSerie.SelectedIndex < 0 Then
                MsgBox("No se encuentra la serie de devoluciones en las series de facturas.", MsgBoxStyle.Exclamation)
                If cbSerie.Items.Count > 0 Then
                    cbSerie.SelectedIndex = 0
                End If
            End If
        Else
            PanelMotivoDevolucionDefecto.Visible = False
            PanelFacturaRectificar.Visible = False
            cMotivoDevolucion.Visible = False
            If cbSerie.Items.Count > 0 Then
                If Me.Factura.NFacturaModificando <> "" Then
                    ' The series is identified by the first character of the invoice being
                    ' modified. For example, "A123" selects series "A". An invoice from the return
                    ' series, or a series that is not in the list, falls back to index 0.
                    If Mid(Me.Factura.NFacturaModificando, 1, 1) = SerieDevolucion Then
                        cbSerie.SelectedIndex = 0
                    Else
                        cbSerie.SelectedIndex = cbSerie.FindStringExact(Mid(Me.Factura.NFacturaModificando, 1, 1))
                        If cbSerie.SelectedIndex < 0 Then
                            cbSerie.SelectedIndex = 0
                        End If
                    End If
                Else
                    cbSerie.SelectedIndex = 0
                End If
            End If
        End If

    End Sub

    Private Sub txtNFacturaRectificar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNFacturaRectificar.TextChanged
        FormatoTextBox(sender, 56)

    End Sub

    Private Sub btnComprobarHuecos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComprobarHuecos.Click
        ActualizarCodigoFactura(True)
    End Sub

    ''' <summary>
    ''' The customer's risk is shown only when a customer number has been entered.
    ''' </summary>
    Private Sub btnRiesgoCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRiesgoCliente.Click
        If txtNCliente.Text <> "" Then
            clsCliente.MostrarRiesgoCliente(txtNCliente.Text)
        End If
    End Sub

    ''' <summary>
    ''' Here the total is recalculated before the row commissions, and row amounts are not
    ''' recalculated, because only the prompt-payment discount changed.
    ''' </summary>
    Private Sub txtDtoPPago_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDtoPPago.TextChanged
        FormatoTextBox(sender, 5)
        CalcularTotal()
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                ActualizarComisionFila(Fila.Index)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the default motive, both its value and its text, to each row whose article number is
    ''' greater than zero. Manual concept rows, with an empty or zero article, are skipped.
    ''' </summary>
    Private Sub btnAsignarMotivoDevolucionDetalle_Click(sender As Object, e As EventArgs) Handles btnAsignarMotivoDevolucionDetalle.Click
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                If CInt(TextoNumerico(Fila.Cells(cNArticulo.Name).Value, "0", -1, False)) > 0 Then
                    Fila.Cells(cNMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.SelectedValue
                    Fila.Cells(cMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.Text
                End If
            End If
        Next
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub


    ''' <summary>
    ''' All four account boxes recalculate the IBAN label on every text change.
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
    ''' The IBAN is shown only when CalcularCuentaCorrecta accepts the four parts; otherwise the
    ''' label is cleared, so a half-typed account never shows an old IBAN.
    ''' </summary>
    Private Sub CalcularIBANCuenta()


        If ModuloComun.CalcularCuentaCorrecta(txtEntidadCuenta.Text, txtOficinaCuenta.Text, txtDCCuenta.Text, txtCuentaCuenta.Text) Then

            lbIBANCuenta.Text = CalculoIBAN(txtEntidadCuenta.Text, txtOficinaCuenta.Text, txtDCCuenta.Text, txtCuentaCuenta.Text)
        Else
            lbIBANCuenta.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Skipped while BloqueoCalculos is set, so a combo filled from code does not overwrite the
    ''' account fields.
    ''' </summary>
    Private Sub cbCuentas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCuentas.SelectedIndexChanged
        If BloqueoCalculos Then Exit Sub
        CargarCuentaBancaria()
    End Sub

    ''' <summary>
    ''' Loads the chosen account of the current customer. Each Text assignment fires its TextChanged
    ''' handler, so the IBAN is recalculated four times and only the last run sees all four new
    ''' parts.
    ''' </summary>
    Private Sub CargarCuentaBancaria()
        Dim NCuenta As clsCliente.strCuentaBancaria = clsCliente.CargarCuentaBancariaCliente(txtNCliente.Text, ModuloComun.ExtraeCampo(cbCuentas.SelectedValue, "", "dd/MM/yy"))
        txtEntidadCuenta.Text = NCuenta.Entidad
        txtOficinaCuenta.Text = NCuenta.Oficina
        txtDCCuenta.Text = NCuenta.DC
        txtCuentaCuenta.Text = NCuenta.Cuenta
    End Sub

    Private Sub CargaComboDirecciones(ByVal NCliente As String)
        Dim Combotabla As New DataTable
        Dim SentenciaSql As String
        If NCliente <> "" Then
            ' The first item is a blank entry with NDireccion -1 that means no delivery address.
            ' Quotes in the customer number are doubled so they cannot end the SQL string literal.
            SentenciaSql = "SELECT '' AS Nombre , -1 AS NDireccion " & " UNION ALL " & "Select Nombre,NDireccion FROM DireccionesEntregaCliente WHERE (NCliente = '" & Replace(NCliente, "'", "''") & "')"
            ModuloComun.ConsultaSQL(SentenciaSql, Combotabla, -1)
            cbDirecciones.DisplayMember = "Nombre"
            cbDirecciones.ValueMember = "NDireccion"
            ' Assigning DataSource can change the selection and raise SelectedIndexChanged, so the
            ' address may also be loaded before the explicit call below.
            cbDirecciones.DataSource = Combotabla
        End If
        ' Runs even for an empty customer, in which case the combo keeps its previous data source.
        CargarDireccionEnvioFacturaCliente()
    End Sub

    Private Sub cbDirecciones_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDirecciones.SelectedIndexChanged
        CargarDireccionEnvioFacturaCliente()
    End Sub

    ''' <summary>
    ''' Asks Factura to load the delivery address for the customer and the selected address id, then
    ''' copies its fields into the text boxes. Nothing happens while BloqueoCalculos is set.
    ''' </summary>
    Private Sub CargarDireccionEnvioFacturaCliente()
        If BloqueoCalculos Then
            Exit Sub
        End If
        Me.Factura.CargarDireccionEnvioFactura(txtNCliente.Text, cbDirecciones.SelectedValue)
        Me.txtDireccion.Text = Me.Factura.DireccionEntrega
        Me.txtCodPostal.Text = Me.Factura.CPostal
        txtPoblacion.Text = Me.Factura.Poblacion
        txtProvincia.Text = Me.Factura.Provincia
        txtPais.Text = Me.Factura.Pais
    End Sub
End Class
