' Edits and saves a quote (presupuesto) in this dialog: validating the form, copying control
' values into the shared Presupuesto object and saving it, plus the due-date (vencimientos) grid
' and the lookup dialogs for client, carrier, payment method and representative.
' ActualizarDatosClase is the single path from controls to Presupuesto, and it is called before
' every calculation. CalcularTotal, GenerarVencimientos and TotalVencimientos each sync the class,
' let Presupuesto compute, and then write the results back to labels or controls. Row-level
' ErrorText set by grid validation is what Guardar later checks to block the save. BloqueoCalculos
' is a shared flag that suppresses recalculation and due-date generation while set.
Partial Public Class dlgPresupuesto
    Inherits System.Windows.Forms.Form

    Private Sub Guardar()
        'Comprobamos que el código de cliente exista
        Dim rsCliente As New DataSet

        ' The typed client code is looked up with quotes doubled. If no client matches, the user
        ' may still save the quote without a client: the code box is cleared, so
        ' Presupuesto.NCliente ends up empty.
        ModuloComun.ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & txtNCliente.Text.Replace("'", "''") & "'", rsCliente)
        If rsCliente.Tables(0).Rows.Count = 0 Then
            If MsgBox("Atención: El código de cliente especificado no existe, ¿Desea guardar el presupuesto sin vinculación a cliente?", vbYesNo + vbInformation) = MsgBoxResult.No Then
                txtNCliente.Focus()
                Exit Sub
            Else
                txtNCliente.Text = ""
            End If
        End If

        'Comprobamos que se haya introducido el nombre del cliente
        If txtCliente.Text.Trim = "" Then
            MsgBox("El nombre del cliente no ha sido especificado.", vbInformation)
            txtCliente.Focus()
            Exit Sub
        End If

        'Comprobamos si ha habido algún error en alguna línea
        dgConceptos.EndEdit()
        dgVencimientos.EndEdit()

        ValidateChildren()
        Dim Fila As New DataGridViewRow
        'Variable que indica el ErrorText de la línea
        For Each Fila In dgConceptos.Rows
            'Comprobamos si hay algún error en la línea.Si lo hay salimos.
            If Not Fila.IsNewRow Then
                If Fila.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas del detalle del presupuesto. Revise las filas marcadas con un asterisco rojo.", vbInformation)
                    ' Only the first row with an error is selected and scrolled into view; the
                    ' save stops there.
                    Fila.Selected = True
                    dgConceptos.FirstDisplayedCell = Fila.Cells(0)
                    Exit Sub
                End If
            End If
        Next

        ' The payment method and due-date checks apply only to valued quotes. Index 1 of
        ' cbFormaPago is the choice that shows the payment-method controls (see
        ' cbFormaPago_SelectedIndexChanged), so a name must have been picked there.
        Dim vlocValorado As Boolean = chValorado.Checked
        If vlocValorado Then
            'Se comprueba sólo en caso de que sea valorado

            If cbFormaPago.SelectedIndex = 1 And lbFPago.Text = "" Then
                MsgBox("Debe introducir la forma de pago del presupuesto", vbExclamation)
                Exit Sub
            End If

        End If


        '********** COMPROBAMOS ANTES DE GUARDAR QUE NO FALTAN VENCIMIENTOS POR DEFINIR ****
        If vlocValorado Then
            For Each Fila In dgVencimientos.Rows
                'Comprobamos si hay algún error en la línea.Si lo hay salimos.
                If Not Fila.IsNewRow Then
                    ' This ErrorText is set by dgVencimientos_RowValidating when a row's total is
                    ' not numeric.
                    If Fila.ErrorText <> "" Then
                        MsgBox("Atención: Algún vencimiento no está indicado correctamente." & vbNewLine & _
                               "Revise los vencimientos marcados", vbExclamation)
                        Exit Sub
                    End If
                End If
            Next

            ' Both labels must contain numeric text, or CDbl throws. Totals of 100.00 and 99.99
            ' differ, so the save is refused until the due dates add up to the quote total.
            If CDbl(lblTotalVencim.Text) <> CDbl(lbTotal.Text) Then
                MsgBox("Atención: La suma de vencimientos no coincide con el total del presupuesto", vbExclamation)
                Exit Sub
            End If
        End If

        'Actualizamos los datos de la clase
        ActualizarDatosClase()

        '***************** Comprobamos el riesgo ***********
        Dim vlocPresupuestoAnterior As clsPresupuesto

        ' The risk check runs only when the label is flagged as exceeded. It compares against the
        ' stored version of the same quote, so an edit that leaves the total unchanged (e.g. 500
        ' before and 500 now), or a zero total, is not blocked. Whether an exceeded risk only asks
        ' for confirmation or forbids saving depends on clsPresupuesto.PermitirRiesgo.
        If lbRiesgoExcedido.Tag = True Then
            vlocPresupuestoAnterior = New clsPresupuesto(Presupuesto.NPresupuestoModificando)
            If Presupuesto.Total <> vlocPresupuestoAnterior.Total And Presupuesto.Total > 0 Then
                If clsPresupuesto.PermitirRiesgo Then
                    If MsgBox("El riesgo del cliente ha sido excedido. ¿Está seguro de guardar?", vbQuestion + vbYesNo + vbCritical) = vbNo Then
                        Exit Sub
                    End If
                Else
                    MsgBox("El riesgo del cliente ha sido excedido. No se puede guardar el presupuesto.", vbExclamation)
                    Exit Sub
                End If

            End If
        End If


        ' The quote's shipping address fields are checked against the client's stored addresses; a
        ' mismatch only asks for confirmation.
        If Not clsCliente.ComprobarDireccionEnvioClienteExiste(Presupuesto.NCliente, Presupuesto.DireccionEnvio, Presupuesto.DireccionEntrega, Presupuesto.CPostal, Presupuesto.Poblacion, Presupuesto.Provincia, Presupuesto.Pais) Then
            If MsgBox("La dirección de envio del presupuesto es distinta a las direcciones de envío del cliente." & vbNewLine & _
                      "¿Está seguro de guardar?", vbQuestion + vbYesNo + vbCritical) = vbNo Then
                Exit Sub
            End If
        End If
        'Guardamos el presupuesto

        Dim vlocError As String = ""

        ' Presupuesto.Guardar reports failure through the ByRef message. On success, the quote is
        ' reloaded by number, the controls are refreshed from the saved data, and the form is put
        ' back into non-editing mode.
        If Not Presupuesto.Guardar(vlocError) Then
            MsgBox(vlocError, vbInformation)
        Else
            Presupuesto = New clsPresupuesto(Presupuesto.NPresupuestoModificando)
            ActualizarDatosControles()
            Habilitar(False)
        End If


    End Sub

    ''' <summary>
    ''' Copies every control into Presupuesto, then rebuilds the detail, due-date and VAT tables
    ''' from their grids and recalculates the amounts. It is called on every recalculation as well
    ''' as before saving, so it must not depend on earlier calls.
    ''' </summary>
    Private Sub ActualizarDatosClase()
        Dim Fila As DataGridViewRow

        'Aquí debemos asignar los datos de los controles a la clase
        'Datos de presupuesto
        Presupuesto.SeriePresupuesto = cbSerie.Text
        ' The quote number is the series text followed by the code label, e.g. series "A" and code
        ' "0001" give "A0001". btnImprimir_Click builds the same key.
        Presupuesto.NPresupuesto = cbSerie.Text & lbCodigo.Text
        Presupuesto.FechaPresupuesto = dtFechaPresupuesto.Value
        ' An unchecked response date is stored as an empty string.
        Presupuesto.FechaRespuesta = IIf(dtFechaRespuesta.Checked, dtFechaRespuesta.Value, "")
        Presupuesto.Estado = lbEstado.Text
        Presupuesto.Observaciones = txtObservaciones.Text
        Presupuesto.IvaXLinea = chIvaXLinea.Checked

        ' The tariff combo holds either a tariff group or a single tariff, depending on the
        ' application setting, and only the matching property is set.
        If ModuloComun.Aplicacion.FuncionamientoGruposTarifas Then
            Presupuesto.NGrupoTarifa = cbTarifas.SelectedValue
        Else
            Presupuesto.NTarifa = cbTarifas.SelectedValue
        End If

        Presupuesto.NDivisa = cbDivisa.SelectedValue
        Presupuesto.FactorConversionDivisa = TextoNumerico(txtFactorConversion.Text, "0", -1, False)

        'Datos del Cliente
        Presupuesto.NCliente = txtNCliente.Text
        Presupuesto.NombreCliente = txtCliente.Text
        Presupuesto.Valorado = chValorado.Checked
        Presupuesto.NTransportista = ExtraeCampo(cbTransportista.SelectedValue, "", "dd/MM/yy")

        'Datos de trabajo
        Presupuesto.Descuento = chDescuento.Checked
        Presupuesto.Descuento2 = chDescuento2.Checked

        Presupuesto.TipoCalculoDescuentoComercial = cbTipoCalculoDescuentos.SelectedIndex

        Presupuesto.NombreTipoIva = IIf(cbTipoIVA.SelectedIndex < 0, "", cbTipoIVA.Text)
        Presupuesto.NTipoIva = IIf(cbTipoIVA.SelectedIndex < 0, "", cbTipoIVA.SelectedValue)

        Presupuesto.NombreTipoRetencion = IIf(cbTipoRetencion.SelectedIndex <= 0, "", cbTipoRetencion.Text)
        Presupuesto.NTipoRetencion = IIf(cbTipoRetencion.SelectedIndex < 0, "", cbTipoRetencion.SelectedValue)


        Presupuesto.DescuentoProntoPago = TextoNumerico(txtDtoPPago.Text, "0", -1, False)


        ' The combo index is stored first and normalised further down, where anything other than
        ' FormaPago becomes Contado.
        Presupuesto.TipoFormaPago = cbFormaPago.SelectedIndex

        Presupuesto.DireccionEnvio = cbDirecciones.Text
        Presupuesto.DireccionEntrega = txtDireccion.Text
        Presupuesto.CPostal = txtCodPostal.Text
        Presupuesto.Poblacion = txtPoblacion.Text
        Presupuesto.Provincia = txtProvincia.Text
        Presupuesto.Pais = txtPais.Text

        Presupuesto.ObservacionesEnvio = txtObservacionesEnvio.Text
        Presupuesto.ImprimirObservaciones = chImprimirObservaciones.Checked
        Presupuesto.CopiarObservacionesAlPedido = chCopiarObservacionesAlPedido.Checked

        ' A specific payment method keeps the code and name from the labels. Otherwise both are
        ' cleared so no stale method is saved with a cash quote.
        If Presupuesto.TipoFormaPago = clsPresupuesto.TiposFormasPago.FormaPago Then

            Presupuesto.NFormaPago = lbNFPago.Text
            Presupuesto.NombreFormaPago = lbFPago.Text

        Else

            Presupuesto.NFormaPago = ""
            Presupuesto.NombreFormaPago = ""
            Presupuesto.TipoFormaPago = clsPresupuesto.TiposFormasPago.Contado

        End If

        ' Without the representatives module, the representative is always stored empty.
        If moduloRepresentantes Then
            Presupuesto.NRepresentante = ExtraeCampo(cbRepresentante.SelectedValue, "", "dd/MM/yy")
        Else
            Presupuesto.NRepresentante = ""
        End If


        ' Each table is replaced by a fresh instance rather than appended to. Because this method
        ' runs repeatedly, reusing the old table would duplicate rows on each call. The grid's
        ' new-row placeholder is skipped in every loop.
        Presupuesto.dtDetallePresupuesto = New dsAplicacion.DetallePresupuestoDataTable

        For Each Fila In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                'Pasamos el contenido del DataGridView a Detalle presupuesto
                Presupuesto.dtDetallePresupuesto.Rows.Add(AsignarDatosTablaFila(Fila).ItemArray)
            End If
        Next

        Presupuesto.dtVencimientos = New dsAplicacion.VencimientosDataTable
        For Each Fila In dgVencimientos.Rows
            If Not Fila.IsNewRow Then
                ' Each due-date row stores number, date, total, class name, class number derived
                ' from that name, currency total, and an empty final field. Numeric cells go
                ' through TextoNumerico with "0" as its second argument.
                Presupuesto.dtVencimientos.AddVencimientosRow(TextoNumerico(Fila.Cells(cNumero.Name).Value, "0", -1, False), Fila.Cells(cFecha.Name).Value, TextoNumerico(Fila.Cells(cTotal.Name).Value, "0", -1, False), Fila.Cells(cClase.Name).Value, clsAlbaranSalida.NumeroClaseVencimiento(Fila.Cells(cClase.Name).Value), TextoNumerico(Fila.Cells(cTotalDivisa.Name).Value, "0", -1, False), "")
            End If
        Next

        Presupuesto.dtIva = New dsAplicacion.IvaDataTable

        For Each Fila In lstIva.Rows
            If Not Fila.IsNewRow Then
                'Pasamos el contenido de la lista a la tabla
                Presupuesto.dtIva.AddIvaRow(Fila.Cells(cNTipoIvaDetIva.Name).Value, Fila.Cells(cNombreTipoIvaDetIva.Name).Value, TextoNumerico(Fila.Cells(cBaseImponibleDetIva.Name).Value, "0", -1, False), TextoNumerico(Fila.Cells(cCuotaIvaDetIva.Name).Value, "0", -1, False), TextoNumerico(Fila.Cells(cCuotaRecargoDetIva.Name).Value, "0", -1, False), TextoNumerico(Fila.Cells(CTotalDetIva.Name).Value, "0", -1, False))
            End If
        Next


        'Calculamos los importes
        Presupuesto.CalcularImportes()


    End Sub

    Private Sub CalcularTotal()
        ' While BloqueoCalculos is set, neither the class nor the calculated controls are touched.
        If BloqueoCalculos Then
            Exit Sub
        End If

        ActualizarDatosClase()
        ActualizarDatosControlesCalculados()

    End Sub


    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        ' Both branches open the same listing dialog, preloaded with the client's print design.
        ' Printing happens only if the user confirms it.
        If Not moduloSinTallaColor Then
            Dim dlgListado As New dlgTipoListadoPresupuesto

            dlgListado.Owner = Me
            dlgListado.NDiseño = clsDiseñosImpresion.CargarDiseñoCliente(txtNCliente.Text)
            dlgListado.ShowDialog()
            If dlgListado.ok Then clsPresupuesto.Imprimir(cbSerie.Text & lbCodigo.Text, True, dlgListado.NDiseño, True, False, Nothing)
        Else
            Dim dlgListado As New dlgTipoListadoPresupuesto

            dlgListado.Owner = Me
            dlgListado.NDiseño = clsDiseñosImpresion.CargarDiseñoCliente(txtNCliente.Text)
            dlgListado.ShowDialog()
            If dlgListado.ok Then clsPresupuesto.Imprimir(cbSerie.Text & lbCodigo.Text, True, dlgListado.NDiseño, True, False, Nothing)
        End If

    End Sub


    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        ' Enter with a code loads that client directly; Enter on an empty box opens the client
        ' search instead.
        If e.KeyCode = Keys.Return Then
            If txtNCliente.Text <> "" Then
                CargarDatosCliente()
            Else
                btnBuscar.PerformClick()
            End If
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim frmB As New dlgBuscador

        frmB.TipoBuscador = dlgBuscador.Buscadores.Clientes
        frmB.Owner = Me
        frmB.Cargar = True
        frmB.ShowDialog()
        ' An empty Codigo means the search was closed without choosing, so the current client is
        ' kept.
        If frmB.Codigo <> "" Then
            txtNCliente.Text = frmB.Codigo
            txtCliente.Text = frmB.Nombre
            CargarDatosCliente()
        End If
    End Sub

    Private Sub btnClientes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClientes.Click
        Dim frmC As New frmClientes

        frmC.Owner = Me
        frmC.ShowDialog()
        ' The client maintenance form returns a client only when it reports ok.
        If frmC.ok Then
            txtNCliente.Text = frmC.codigo
            txtCliente.Text = frmC.nombre
            CargarDatosCliente()
        End If


    End Sub

    Private Sub txtOperario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Toggling valuation first updates the controls that depend on it. When the discount
    ''' checkboxes are on, each detail line's discounts are reset to the client's defaults, and then
    ''' each line's amount and commission are recomputed before the totals.
    ''' </summary>
    Private Sub chValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        Dim Fila As DataGridViewRow

        'Deshabilita o habilita el resto de campos dependientes de valoración
        EstadoControlesValoraciones()

        For Each Fila In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                If chDescuento.Checked Then
                    If Not Fila.IsNewRow Then Fila.Cells(cDto.Name).Value = Presupuesto.DescuentoDefectoCliente
                End If

                If chDescuento2.Checked Then
                    If Not Fila.IsNewRow Then Fila.Cells(cDto2.Name).Value = Presupuesto.Descuento2DefectoCliente
                End If


                CalcularImporteFila(Fila.Index, Presupuesto.VisualizarDivisaEmpresa)
                ActualizarComisionFila(Fila.Index)
            End If
        Next

        CalcularTotal()
    End Sub

    Private Sub btnBuscarTransportista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTransportista.Click
        Dim frmB As New dlgBuscador

        frmB.Owner = Me
        frmB.TipoBuscador = dlgBuscador.Buscadores.Transportistas

        frmB.ShowDialog()
        ' The carrier combo is set only when the search returns a code; the dialog is disposed
        ' either way.
        If frmB.Codigo <> "" Then cbTransportista.SelectedValue = frmB.Codigo
        frmB.Dispose()
    End Sub

    Private Sub btnTransportistas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransportistas.Click
        Dim frmT As New dlgTransportistas

        frmT.Owner = Me
        frmT.Origen = True

        frmT.ShowDialog()

        If frmT.Ok Then
            ' The combo is reloaded before selecting, so a carrier just created in the dialog
            ' exists in its list.
            CargarComboTransportistas()
            cbTransportista.SelectedValue = frmT.Codigo
        End If
        frmT.Dispose()
    End Sub

    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ActualizarCodigoPresupuesto()

    End Sub

    Private Sub cbFormaPago_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged
        ' Only index 1 uses a specific payment method, so its code, name and buttons are shown
        ' just for that choice. Any change regenerates the due dates.
        If cbFormaPago.SelectedIndex = 1 Then
            lbNFPago.Visible = True
            lbFPago.Visible = True
            btnBuscarFPago.Visible = True
            btnFPago.Visible = True
        Else
            lbNFPago.Visible = False
            lbFPago.Visible = False
            btnBuscarFPago.Visible = False
            btnFPago.Visible = False

        End If

        GenerarVencimientos()
    End Sub

    Private Sub btnBuscarFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFPago.Click
        Dim frmB As New dlgBuscador

        frmB.Owner = Me
        frmB.TipoBuscador = dlgBuscador.Buscadores.FormasPago
        frmB.ShowDialog()
        If frmB.Codigo <> "" Then
            lbNFPago.Text = frmB.Codigo
            lbFPago.Text = frmB.Nombre
        End If
        frmB.Dispose()
    End Sub

    Private Sub GenerarVencimientos()
        ' Respects the same BloqueoCalculos guard as CalcularTotal. Presupuesto must be synced
        ' before it generates due dates from the current total and payment method.
        If BloqueoCalculos Then
            Exit Sub
        End If

        ActualizarDatosClase()
        Presupuesto.GenerarVencimientos()
        ActualizarDatosControlesCalculados()

    End Sub
    Private Sub TotalVencimientos()
        ActualizarDatosClase()
        Presupuesto.CalcularTotalVencimientos()
        ' The label shows the company-currency total or the foreign-currency total, whichever the
        ' quote is set to display, with two decimals. Guardar compares this text with lbTotal.
        If Presupuesto.VisualizarDivisaEmpresa Then
            lblTotalVencim.Text = Presupuesto.TotalVencimientos.ToString("0.00")
        Else
            lblTotalVencim.Text = Presupuesto.TotalVencimientosDivisa.ToString("0.00")
        End If

    End Sub

    Private Sub btnFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim frmF As New dlgFpago

        frmF.Origen = True
        frmF.Owner = Me
        frmF.ShowDialog()

        ' The payment-method labels change only if the dialog reports Ok.
        If frmF.Ok Then
            lbNFPago.Text = frmF.FPago
            lbFPago.Text = frmF.Descripcion

        End If

        frmF.Dispose()
    End Sub
    Private Sub dgVencimientos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellEndEdit

        ' The TextChanged handler attached in EditingControlShowing is detached when editing ends.
        ' DataGridView reuses its editing control, so leaving it attached would stack a new
        ' handler on each edit.
        If Not TextodgVencimientos Is Nothing Then RemoveHandler TextodgVencimientos.TextChanged, AddressOf TextodgTextoVencimientos_TextChanged

        'Cuando cambiamos algo en el Grid actualizamos la base imponible
        TotalVencimientos()

        If e.RowIndex >= 0 Then

            Select Case e.ColumnIndex
                ' When either amount column is edited, both amounts are copied into a detached row
                ' from a throwaway table. That row is adjusted by CalcularImporteFilaVencimiento
                ' against the current due-date totals and the quote totals, and the results are
                ' written back with two decimals. The label is then recalculated to reflect the
                ' adjusted row.
                Case cTotal.Index, cTotalDivisa.Index
                    Dim Vto As New dsAplicacion.VencimientosDataTable
                    Dim fila As dsAplicacion.VencimientosRow = Vto.NewRow()
                    fila.Total = TextoNumerico(ExtraeCampo(dgVencimientos.Rows(e.RowIndex).Cells(cTotal.Name).Value, 0, "dd/MM/yy"), "0", -1, False)
                    fila.TotalDivisa = TextoNumerico(ExtraeCampo(dgVencimientos.Rows(e.RowIndex).Cells(cTotalDivisa.Name).Value, 0, "dd/MM/yy"), "0", -1, False)


                    clsPresupuesto.CalcularImporteFilaVencimiento(fila, Presupuesto.VisualizarDivisaEmpresa, Presupuesto.TotalVencimientos, Presupuesto.TotalVencimientosDivisa, Presupuesto.Total, Presupuesto.TotalDivisa)

                    dgVencimientos.Rows(e.RowIndex).Cells(cTotal.Name).Value = fila.Total.ToString("0.00")
                    dgVencimientos.Rows(e.RowIndex).Cells(cTotalDivisa.Name).Value = fila.TotalDivisa.ToString("0.00")

                    TotalVencimientos()
            End Select
        End If
    End Sub
    Private Sub TextodgTextoVencimientos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Applied only to the editing text box of the two amount columns.
        FormatoTextBox(sender, 6)
    End Sub
    Private Sub dgVencimientos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgVencimientos.EditingControlShowing
        Dim vlocNombreColumna As String
        ' The column is taken from the cell being edited. With no selection, no handler is
        ' attached.
        If dgVencimientos.SelectedCells.Count > 0 Then
            vlocNombreColumna = dgVencimientos.Columns(dgVencimientos.CurrentCell.ColumnIndex).Name
            Select Case vlocNombreColumna
                Case cTotal.Name, cTotalDivisa.Name

                    ' The editing control is kept in TextodgVencimientos so CellEndEdit can detach
                    ' the same handler later.
                    TextodgVencimientos = e.Control
                    AddHandler TextodgVencimientos.TextChanged, AddressOf TextodgTextoVencimientos_TextChanged

            End Select
        End If
    End Sub
    ''' <summary>
    ''' The event is never cancelled: the user can leave an invalid row, but its ErrorText stays set
    ''' and Guardar refuses to save while it is there. A row with a numeric total has its error
    ''' cleared.
    ''' </summary>
    Private Sub dgVencimientos_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgVencimientos.RowValidating
        'VALIDA Que el vencimiento no esté vacio
        If e.RowIndex < 0 Then Exit Sub

        'Comprobamos que el total esté informado
        If Not IsNumeric(dgVencimientos.Rows(e.RowIndex).Cells(cTotal.Name).Value) Then
            dgVencimientos.Rows(e.RowIndex).ErrorText = "El importe total del vencimiento no puede estar en blanco"
            Exit Sub
        End If

        'Borramos el texto del error en la fila
        dgVencimientos.Rows(e.RowIndex).ErrorText = ""

    End Sub
    Private Sub btnRepresentantes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRepresentantes.Click
        Dim frmR As New dlgRepresentantes

        frmR.Origen = True
        frmR.Owner = Me

        frmR.ShowDialog()

        If frmR.Ok Then
            ' Same reload-then-select order as for carriers, so a newly created representative can
            ' be selected.
            CargarComboRepresentantes()
            cbRepresentante.SelectedValue = frmR.Codigo
        End If
        frmR.Dispose()
    End Sub
    Private Sub btnAñadirVto_Click(sender As Object, e As EventArgs) Handles btnAñadirVto.Click
        Dim vlocNFilaAñadida As Integer

        'Comprobamos que el cliente esté identificado
        Dim rsCliente As New DataSet

        ' A due date can be added only when the typed client code matches an existing client.
        ModuloComun.ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & txtNCliente.Text.Replace("'", "''") & "'", rsCliente)

        If rsCliente.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente válido", vbInformation)
            Exit Sub
        End If

        vlocNFilaAñadida = dgVencimientos.Rows.Add()

        'El campo Número está informado de manera automática
        dgVencimientos.Rows(vlocNFilaAñadida).Cells(cNumero.Name).Value = dgVencimientos.Rows.Count
        'La fecha es la del presupuesto
        dgVencimientos.Rows(vlocNFilaAñadida).Cells(cFecha.Name).Value = Format(dtFechaPresupuesto.Value, "dd/MM/yyyy")
        'El importe se pone a cero para que el vendedor lo rellene con el importe del vencimiento
        dgVencimientos.Rows(vlocNFilaAñadida).Cells(cTotal.Name).Value = 0
        'La clase se supone de Contado aunque también se puede cambiar a Efectos
        dgVencimientos.Rows(vlocNFilaAñadida).Cells(cClase.Name).Value = clsAlbaranSalida.NombreClaseVencimiento(clsAlbaranSalida.ClasesVencimientos.Contado)

        ' The label is refreshed so the new zero-amount row is counted immediately.
        TotalVencimientos()
    End Sub
End Class
